''' <summary>
''' A start screen of tiles: buttons sit in 130-pixel slot panels inside FlowLayoutPanel1, and the
''' user drags them between slots, clicks them to run functions of the main form, or drops them on
''' TrashPanel to park them in the side stack StackFlowPanel. PicDown, PicMove and PicUp share the
''' drag fields to tell a click from a drag, and the slot drop handlers move buttons and then save
''' the grid layout through SaveMeSerializeMe. On each resize of FlowLayoutPanel1,
''' deserializeListItems first puts saved buttons into stack slots named after their saved grid
''' slot, then addMissingPanels grows or shrinks the grid and pulls those slots back in.
''' m_panelStack holds the grid slots in order, and initDrags and addMissingPanels keep
''' m_currentTileCount in step with it for their index math.
''' </summary>
Public Class StartPanel
    ''' <summary>
    ''' Built from a snapshot of the pressed button in PicDown and shown by Panel_MoveFeedback while
    ''' a drag runs; the previous cursor is released before a new one is made.
    ''' </summary>
    Private dragcursor As Cursor
    ''' <summary>
    ''' Runtime type of the pressed button; the drop handlers use it as the data format to read the
    ''' dragged button back out of DragEventArgs.
    ''' </summary>
    Private dragtype As Type

    ''' <summary>
    ''' Read from the designer's Panel1 so that new slots and cleared highlights get the same
    ''' colour.
    ''' </summary>
    Private defaultBckClr As Drawing.Color

    ''' <summary>
    ''' Set on mouse down and cleared by PicUp; while it is set, every mouse move clears isClick.
    ''' </summary>
    Public isDragging As Boolean = False
    ''' <summary>
    ''' PicClick runs the button's action only while this is True; PicUp sets it from whether the
    ''' pointer moved.
    ''' </summary>
    Public isClick As Boolean = True
    Public StartPoint As Point
    Public FirstPoint As Point
    Public LastPoint As Point
    ''' <summary>
    ''' Set in PicDown and cleared after the first move, so only the first move after a press starts
    ''' DoDragDrop.
    ''' </summary>
    Private m_MouseIsDown As Boolean = False


    ''' <summary>
    ''' Base for new slot names: slot n is named "Panel" &amp; n. After every resize it equals
    ''' calcMaxTiles.
    ''' </summary>
    Private m_currentTileCount As Integer = 0
    ''' <summary>
    ''' Resize can fire while the designer is still building the control, before initDrags has
    ''' hooked handlers and filled m_panelStack.
    ''' </summary>
    Private m_initFinished As Boolean = False
    ''' <summary>
    ''' Slot n of the grid sits at index n - 1; addMissingPanels inserts and removes by that rule.
    ''' </summary>
    Private m_panelStack As New List(Of Panel)
    Private m_saveList As New ArrayList

    ''' <summary>
    ''' Records that TrashPanel was enlarged and shifted, so the undo in DragLeave or DragDrop is
    ''' applied once only.
    ''' </summary>
    Private trashPanelMoved As Boolean = False


    ''' <summary>
    ''' Bitmap.GetHicon makes a native icon handle that has to be released with DestroyIcon; PicDown
    ''' calls this before disposing the old drag cursor.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll")> _
    Private Shared Function DestroyIcon(ByVal hIcon As IntPtr) As Boolean
    End Function

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        defaultBckClr = Panel1.BackColor

        ' Runs after InitializeComponent because it walks the designer's panels and buttons.
        initDrags()

    End Sub

    Private Sub control_load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With no argument the toggle flips the stack width: if wider than 10 it collapses to 10,
        ' otherwise it expands to 118.
        toggle_StackParentPanel()


    End Sub

    ''' <summary>
    ''' Hooks the drop handlers to each designer Panel in both containers and makes each Button
    ''' inside draggable. Only grid panels go into m_panelStack and the count, so stack panels stay
    ''' outside the slot indexes. m_initFinished is set last, so resize work starts only after this.
    ''' </summary>
    Private Sub initDrags()
        Dim myControl As Control
        Dim myButton As Control

        m_currentTileCount = 0

        For Each myControl In FlowLayoutPanel1.Controls
            If TypeOf myControl Is Panel Then
                m_panelStack.Add(myControl)
                m_currentTileCount += 1
                AddHandler myControl.DragDrop, AddressOf Panel_DragDrop
                AddHandler myControl.DragEnter, AddressOf Panel_DragEnter
                AddHandler myControl.GiveFeedback, AddressOf Panel_MoveFeedback


                For Each myButton In myControl.Controls
                    If TypeOf myButton Is Button Then
                        MakeDraggable(myButton)
                    End If
                Next
            End If
        Next

        For Each myControl In StackFlowPanel.Controls
            If TypeOf myControl Is Panel Then
                AddHandler myControl.DragDrop, AddressOf Panel_DragDrop
                AddHandler myControl.DragEnter, AddressOf Panel_DragEnter
                AddHandler myControl.GiveFeedback, AddressOf Panel_MoveFeedback


                For Each myButton In myControl.Controls
                    If TypeOf myButton Is Button Then
                        MakeDraggable(myButton)
                    End If
                Next
            End If
        Next

        m_initFinished = True
    End Sub

    ''' <summary>
    ''' Order matters: saved buttons must be back in named stack slots before addMissingPanels looks
    ''' for slots named "Panel" &amp; n to move into the grid.
    ''' </summary>
    Private Sub flowpanel_resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlowLayoutPanel1.Resize

        ' if not yet initialized do nothing
        If m_initFinished = False Then Exit Sub
        deserializeListItems()
        addMissingPanels()

    End Sub

    ''' <summary>
    ''' Fits the slot count to calcMaxTiles. Example: grid of 400 by 270 gives 3 by 2 = 6 tiles;
    ''' with 4 current, slots Panel5 and Panel6 are first looked up in the stack and moved back if
    ''' tagged 1, otherwise created empty. Shrinking from 6 to 4 moves Panel5 and Panel6 out,
    ''' parking only the occupied ones in the stack.
    ''' </summary>
    Private Sub addMissingPanels()
        'We need to add panels to the panel to fill it
        Dim addedItems As Object
        Dim i As Integer
        Console.WriteLine("Adding panels")
        Dim maxTiles As Integer = calcMaxTiles()

        Console.WriteLine("Current tiles = " & CStr(m_currentTileCount) & " | Max tiles = " & CStr(maxTiles))

        If (m_currentTileCount < maxTiles) Then
            Dim difference As Integer = maxTiles - m_currentTileCount
            Dim newPanel As Panel

            Console.WriteLine("need to add panels: " & CStr(difference))

            For i = 1 To difference

                ' Searches only direct children of the stack, by the name the grid slot at this
                ' position would have.
                addedItems = StackFlowPanel.Controls.Find("Panel" & CStr(i + m_currentTileCount), False)
                If addedItems.Length > 0 Then
                    newPanel = addedItems(0)
                    ' Only a stack slot tagged 1 is taken back into the grid. deserializeListItems
                    ' tags restored slots 1, while slots pushed out by shrinking get Tag 0.
                    If newPanel.Tag = 1 Then
                        StackFlowPanel.Controls.Remove(newPanel)
                        ' Inserts at index n - 1 when the list is long enough, otherwise appends.
                        ' Example: with 4 current tiles and i = 1 the index is 4, which equals
                        ' Count 4, so it inserts at the end.
                        If m_panelStack.Count >= (i + m_currentTileCount) Then
                            m_panelStack.Insert(i + m_currentTileCount - 1, newPanel)
                        Else
                            m_panelStack.Add(newPanel)
                        End If
                        ' Grid tiles are 130 pixels, stack tiles 80, so a slot is resized each
                        ' time it changes container.
                        newPanel.Size = New Size(130, 130)
                        FlowLayoutPanel1.Controls.Add(newPanel)
                        Console.WriteLine("Panel found in stackpanel and moved: " & newPanel.Name)
                        ' Jumps past the creation of a new panel for this position, because the
                        ' stack slot has filled it.
                        GoTo doloop
                    End If
                End If

                newPanel = New Panel
                With newPanel
                    .Size = New Size(130, 130)
                    .Name = "Panel" & CStr(i + m_currentTileCount)
                    .AllowDrop = True
                    .BackColor = defaultBckClr
                    .Tag = 1
                End With
                FlowLayoutPanel1.Controls.Add(newPanel)
                If m_panelStack.Count >= (i + m_currentTileCount) Then
                    m_panelStack.Insert(i + m_currentTileCount - 1, newPanel)
                Else
                    m_panelStack.Add(newPanel)
                End If
                Console.WriteLine("Panel added: " & newPanel.Name)


                ' New slots get the same drop handlers as designer slots; they hold no buttons
                ' yet, so nothing is made draggable.
                AddHandler newPanel.DragDrop, AddressOf Panel_DragDrop
                AddHandler newPanel.DragEnter, AddressOf Panel_DragEnter
                AddHandler newPanel.GiveFeedback, AddressOf Panel_MoveFeedback
doloop:

            Next i

            ' we need to remove panels
        ElseIf (m_currentTileCount > maxTiles) Then
            Dim removeIndex As Integer

            Dim singlePanel As Panel

            Console.WriteLine("Removing panels - max = " & CStr(maxTiles) & " - current = " & CStr(m_currentTileCount))
            ' remove tiles from the end
            For removeIndex = maxTiles + 1 To m_currentTileCount
                ' Occupied slots go to the stack at stack size with Tag 0, so their buttons stay
                ' reachable; empty slots are just dropped. Adding a control to another container
                ' already takes it out of the grid, so the Remove below then only matters for
                ' empty slots.
                singlePanel = m_panelStack.Item(removeIndex - 1)
                If singlePanel.Controls.Count > 0 Then
                    singlePanel.Size = New Size(80, 80)
                    singlePanel.Tag = 0
                    StackFlowPanel.Controls.Add(singlePanel)
                End If
                FlowLayoutPanel1.Controls.Remove(singlePanel)
                Console.WriteLine("One panel removed, " & CStr(FlowLayoutPanel1.Controls.Count & " left in flowlayout"))

            Next removeIndex

            ' clear the removed items from the end of the stack
            For removeIndex = m_currentTileCount To maxTiles + 1 Step -1
                ' Runs from the end backwards so each RemoveAt leaves the lower indexes in place.
                ' Example: 6 down to 4 removes index 5, then index 4.
                m_panelStack.RemoveAt(removeIndex - 1)
            Next removeIndex
        End If
        ' Set after either branch; when the counts already match, nothing above changes.
        m_currentTileCount = maxTiles

        ' Walks backwards so removing a childless stack slot does not skip the next one.
        For stackIndex As Integer = StackFlowPanel.Controls.Count - 1 To 0 Step -1
            Dim stackControl As Control = StackFlowPanel.Controls(stackIndex)
            If Not stackControl.HasChildren Then StackFlowPanel.Controls.Remove(stackControl)
        Next
        StackFlowPanel.Invalidate()
        FlowLayoutPanel1.Invalidate()

    End Sub

    ''' <summary>
    ''' Counts how many 133-pixel tiles fit across and down after adding 6 to each size, using
    ''' integer division. Example: width 660 gives 666 \ 133 = 5 across. A side under 127 pixels
    ''' gives zero tiles.
    ''' </summary>
    Function calcMaxTiles() As Integer
        Dim ItemsHorizontal As Integer = 0
        Dim ItemsVertical As Integer = 0
        Dim whtiles As Integer


        ItemsHorizontal = CInt((FlowLayoutPanel1.Width + 6) \ 133)
        ItemsVertical = CInt((FlowLayoutPanel1.Height + 6) \ 133)
        whtiles = ItemsHorizontal * ItemsVertical

        Return whtiles

    End Function

    ''' <summary>
    ''' Mouse handlers drive click and drag detection. The drop handlers go on the button too, so a
    ''' drop onto a button is taken; Panel_DragDrop resolves the slot from the drop point, not the
    ''' sender.
    ''' </summary>
    Private Sub MakeDraggable(ByVal Control As Control)

        AddHandler Control.MouseClick, AddressOf PicClick
        AddHandler Control.MouseDown, AddressOf PicDown
        AddHandler Control.MouseMove, AddressOf PicMove
        AddHandler Control.MouseUp, AddressOf PicUp
        AddHandler Control.DragDrop, AddressOf Panel_DragDrop
        AddHandler Control.DragEnter, AddressOf Panel_DragEnter

    End Sub

    Private Sub PicClick(ByVal sender As System.Object, ByVal e As MouseEventArgs)

        ' isClick is False after a move with the mouse held, so the release at the end of a drag
        ' does not also run the button.
        If Me.isClick = True Then
            Console.WriteLine("button clicked: " & sender.name)
            ' The button's Name selects the action in clickButton.
            clickButton(sender.name)
        End If

    End Sub

    Private Sub PicMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim clickedButton As Button = CType(sender, Button)
        Dim CurPoint As System.Drawing.Point
        If Me.isDragging Then
            CurPoint = clickedButton.PointToScreen(New Point(e.X, e.Y))
            ' Any move while the button is held marks the gesture as a drag.
            Me.isClick = False
            Me.StartPoint = CurPoint
            Me.LastPoint = CurPoint
        End If

        If m_MouseIsDown Then
            ' The drag starts on the button's parent slot, so GiveFeedback fires on the slot,
            ' where Panel_MoveFeedback is attached. The buttons have no GiveFeedback handler.
            ' DoDragDrop returns only when the drag ends. Clearing the flag afterwards stops the
            ' next move from starting another drag. The drag swallows the mouse-up, so its handler
            ' runs here; otherwise the drag state stays and the next click is ignored.
            clickedButton.Parent.DoDragDrop(clickedButton, DragDropEffects.Move)
            PicUp(sender, e)
        End If
        ' Cleared on every move, whether or not a drag ran.
        m_MouseIsDown = False


    End Sub

    ''' <summary>
    ''' Ends the drag state and counts the gesture as a click when the last recorded point equals
    ''' the start point. PicMove also calls it after DoDragDrop returns.
    ''' </summary>
    Private Sub PicUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Me.isDragging = False
        If Me.LastPoint = Me.StartPoint Then
            Me.isClick = True
        Else
            Me.isClick = False
        End If

    End Sub

    ''' <summary>
    ''' Records the press in screen coordinates, arms the drag flags and builds the drag cursor from
    ''' an image of the button.
    ''' </summary>
    Private Sub PicDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Console.WriteLine("down started")

        Dim clickedButton As Button = CType(sender, Button)

        Me.StartPoint = clickedButton.PointToScreen(New Point(e.X, e.Y))
        Me.FirstPoint = Me.StartPoint
        Me.LastPoint = Me.StartPoint
        Me.isDragging = True
        m_MouseIsDown = True


        If Me.dragcursor IsNot Nothing Then
            ' On the Mono runtime, found by looking up the type Mono.Runtime, the user32 call is
            ' skipped and only the managed cursor is disposed.
            If Type.GetType("Mono.Runtime") Is Nothing Then DestroyIcon(Me.dragcursor.Handle)
            Me.dragcursor.Dispose()
        End If
        ' The bitmap is disposed when the block ends, after the cursor has been made from its icon
        ' handle.
        Using image As Bitmap = New Bitmap(clickedButton.Width, clickedButton.Height)
            clickedButton.DrawToBitmap(image, New Rectangle(Point.Empty, clickedButton.Size))
            Me.dragcursor = New Cursor(image.GetHicon)
        End Using

        ' The button itself is the drag data, so its own type is the format the drop handlers must
        ' ask for.
        Me.dragtype = clickedButton.GetType

    End Sub

    Private Sub Panel_MoveFeedback(ByVal sender As System.Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs)
        ' Turns off the system drag cursors so the button snapshot is shown instead.
        e.UseDefaultCursors = False
        System.Windows.Forms.Cursor.Current = Me.dragcursor

    End Sub

    ''' <summary>
    ''' Highlights the grid slot under the pointer: every grid slot is reset to the default look,
    ''' then the target turns blue with a border. The screen point in e is converted to
    ''' FlowLayoutPanel1 coordinates, so this works whether a slot or a button raised the event.
    ''' </summary>
    Private Sub Panel_DragEnter(ByVal sender As System.Object, ByVal e As DragEventArgs)
        Console.WriteLine("Entering: " & sender.Name)
        ' Only Move is accepted, which is the single effect PicMove offers to DoDragDrop.
        If e.AllowedEffect = DragDropEffects.Move Then
            e.Effect = DragDropEffects.Move

            ' GetChildAtPoint returns Nothing when no direct grid child lies under the point, and
            ' then no highlight changes.
            Dim targetPanel As Control = FlowLayoutPanel1.GetChildAtPoint(FlowLayoutPanel1.PointToClient(New Point(e.X, e.Y)))

            If targetPanel IsNot Nothing Then
                Dim myPanel As Panel
                Dim MyButton As Control


                For Each MyButton In FlowLayoutPanel1.Controls
                    myPanel = CType(MyButton, Panel)
                    myPanel.BackColor = defaultBckClr
                    myPanel.BorderStyle = BorderStyle.None
                Next

                myPanel = CType(targetPanel, Panel)
                myPanel.BackColor = Drawing.Color.Blue
                myPanel.BorderStyle = BorderStyle.FixedSingle
                FlowLayoutPanel1.Invalidate()

            End If


        End If

    End Sub


    ''' <summary>
    ''' Swaps buttons. Example: button A in Panel2 dropped on Panel5, which holds B: B moves to
    ''' Panel2 and A to Panel5. A drop whose point is over no grid child does nothing. After a swap,
    ''' emptied stack slots are removed and the layout is saved.
    ''' </summary>
    Private Sub Panel_DragDrop(ByVal sender As System.Object, ByVal e As DragEventArgs)
        Dim draggedButton As Control = CType(e.Data.GetData(Me.dragtype), Control)

        Dim targetPanel As Control = FlowLayoutPanel1.GetChildAtPoint(FlowLayoutPanel1.PointToClient(New Point(e.X, e.Y)))
        If targetPanel IsNot Nothing Then
            Dim myControl As Control

            ' When the grid child under the point is TrashPanel, the dragged button's slot leaves
            ' the grid and m_panelStack and goes into StackParentPanel.
            If targetPanel.Name = "TrashPanel" Then
                StackParentPanel.Controls.Add(draggedButton.Parent)
                FlowLayoutPanel1.Controls.Remove(draggedButton.Parent)
                m_panelStack.Remove(draggedButton.Parent)
                FlowLayoutPanel1.Invalidate()
            End If
            If targetPanel.Name = draggedButton.Parent.Name Then
            End If

            For Each MyButton As Button In targetPanel.Controls
                MyButton.Parent = draggedButton.Parent
            Next

            ' Marks the target as an occupied slot for addMissingPanels.
            targetPanel.Tag = 1

            draggedButton.Parent = targetPanel

            ' Backwards, so removing an empty stack slot does not skip the next one.
            For stackIndex As Integer = StackFlowPanel.Controls.Count - 1 To 0 Step -1
                myControl = StackFlowPanel.Controls(stackIndex)
                If myControl.Controls.Count <= 0 Then
                    StackFlowPanel.Controls.Remove(myControl)
                End If
            Next
            FlowLayoutPanel1.Invalidate()
            ' The layout is saved after every drop on a slot.
            SaveMeSerializeMe()

        End If

    End Sub

    ''' <summary>
    ''' Builds one entry per grid slot, in grid order: the slot name, plus the name of its first
    ''' child or "" when it is empty. The array grows by one with each slot, so 3 slots fill indexes
    ''' 0 to 2. Stack slots are not saved. Errors are shown in a message box and not rethrown.
    ''' </summary>
    Private Sub SaveMeSerializeMe()

        Dim AllItems As New s_ListItem
        Dim ArrLength As Integer = 0
        For Each control As Control In FlowLayoutPanel1.Controls
            ReDim Preserve AllItems.myListItems(ArrLength)

            Dim myValue As String = ""
            Dim myPanel As Panel = CType(control, Panel)
            If myPanel.Controls.Count > 0 Then
                myValue = myPanel.Controls.Item(0).Name
            End If
            AllItems.myListItems(ArrLength) = New cListItem(myPanel.Name, myValue)
            ArrLength = ArrLength + 1
        Next
        Try
            ' "PanelLayoutView" is the same key deserializeListItems reads from.
            Dim mySerializer As New mc_serializer("PanelLayoutView")
            mySerializer.SerializeMe(AllItems)
        Catch ex As Exception
            MessageBox.Show("Error while saving state: " & vbCrLf & ex.ToString)
        End Try
    End Sub


    Private Sub HideShowStack_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideShowStack_btn.Click
        toggle_StackParentPanel()
    End Sub


    ''' <summary>
    ''' forceState 1 collapses the stack to 10 pixels, 2 expands it to 118, and the default 0 flips
    ''' between them by the current width.
    ''' </summary>
    Private Sub toggle_StackParentPanel(Optional ByVal forceState As Integer = 0)

        If forceState = 1 Then
            StackParentPanel.Width = 10
        ElseIf forceState = 2 Then
            StackParentPanel.Width = 118
        Else
            If (StackParentPanel.Width > 10) Then
                StackParentPanel.Width = 10
            Else
                StackParentPanel.Width = 118
            End If
        End If
        Me.Invalidate()

    End Sub

    ''' <summary>
    ''' Takes each saved entry that names a button and makes sure a stack slot carrying the saved
    ''' slot name exists, creating an 80-pixel one when needed. The named button is then moved into
    ''' it and the slot tagged 1, so that addMissingPanels can pull it into the grid. Entries with
    ''' an empty button name are skipped. The outer Try swallows any error without a message; only a
    ''' failed read is reported.
    ''' </summary>
    Private Sub deserializeListItems()

        Try

            Dim mySerializer As New mc_serializer("PanelLayoutView")
            Dim AllItems As s_ListItem
            Try
                AllItems = mySerializer.deSerializeToListItem()
            Catch ex As Exception
                MessageBox.Show("Error while trying to deserialize" & vbCrLf & ex.ToString)
            End Try

            If Not AllItems Is Nothing Then
                If Not (AllItems.myListItems Is Nothing) Then
                    Dim SinglePanel As cListItem
                    For Each SinglePanel In AllItems.myListItems

                        Dim foundItems As Object
                        Dim needToAddPanel As Boolean = True
                        ' check if stack panel contains panel with same name
                        Dim foundPanel As Panel = Nothing
                        ' Only direct children of the stack are checked for a slot that already
                        ' carries the saved name.
                        foundItems = StackFlowPanel.Controls.Find(SinglePanel.myName, False)
                        If foundItems.Length > 0 Then
                            needToAddPanel = False
                            foundPanel = foundItems(0)

                        End If
                        If Not SinglePanel.myValue = "" Then
                            Dim foundControls As Object
                            If needToAddPanel Then
                                foundPanel = New Panel
                                With foundPanel
                                    .Size = New Size(80, 80)

                                    .AllowDrop = True
                                    .BackColor = defaultBckClr
                                    .Name = SinglePanel.myName
                                End With
                                StackFlowPanel.Controls.Add(foundPanel)
                                AddHandler foundPanel.DragDrop, AddressOf Panel_DragDrop
                                AddHandler foundPanel.DragEnter, AddressOf Panel_DragEnter
                                AddHandler foundPanel.GiveFeedback, AddressOf Panel_MoveFeedback
                            End If
                            ' The button is searched for recursively, but only under
                            ' StackFlowPanel, so buttons already in the grid stay where they are.
                            foundControls = StackFlowPanel.Controls.Find(SinglePanel.myValue, True)

                            If foundControls.Length > 0 AndAlso Not foundPanel Is Nothing Then
                                foundControls(0).parent = foundPanel
                                ' Tag 1 is what lets addMissingPanels take this slot back into the
                                ' grid.
                                foundPanel.Tag = 1
                            End If

                        End If
                    Next
                    Dim testControl As Control
                    ' Backwards, so removing a childless stack slot does not skip the next one.
                    For stackIndex As Integer = StackFlowPanel.Controls.Count - 1 To 0 Step -1
                        testControl = StackFlowPanel.Controls(stackIndex)
                        If testControl.HasChildren = False Then
                            StackFlowPanel.Controls.Remove(testControl)
                        End If
                    Next
                End If

            End If

        Catch ex As Exception

        End Try


    End Sub


    Private Sub StackParentPanel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StackParentPanel.MouseClick
        ' A click on the stack area flips its width.
        toggle_StackParentPanel()
    End Sub

    Private Sub StackParentPanel_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles StackParentPanel.MouseHover
        ' Hovering over the stack area also flips its width.
        toggle_StackParentPanel()
        Console.WriteLine("Mouse Hover")

    End Sub
    Private Sub FlowLayoutPanel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FlowLayoutPanel1.MouseEnter
        ' Entering the grid always collapses the stack, whatever its width.
        toggle_StackParentPanel(1)
    End Sub


    ''' <summary>
    ''' Maps a button name to a handler on the main form, passing this control as sender and Nothing
    ''' as the event args. Names not listed do nothing.
    ''' </summary>
    Private Sub clickButton(ByVal whichButton As String)
        Select Case whichButton
            Case "btn_make_out_invoice"
                My.Forms.Main.InvoiceToolStripMenuItem1_Click(Me, Nothing)
            Case "btn_make_in_invoice"
                My.Forms.Main.InvoiceToolStripMenuItem_Click(Me, Nothing)
            Case "btn_new_product"
                My.Forms.Main.new_ProductsToolStripMenuItem_Click(Me, Nothing)
            Case "btn_all_products"
                My.Forms.Main.current_ProductsToolStripMenuItem_Click(Me, Nothing)
            Case "btn_settings"
                My.Forms.Main.SettingsToolStripMenuItem_Click(Me, Nothing)
            Case "btn_all_out_invoices"
                My.Forms.Main.CurrentOutgoingInvoices_tsmi_Click(Me, Nothing)
            Case "btn_all_in_invoices"
                My.Forms.Main.CurrentIncomingInvoices_tsmi_Click(Me, Nothing)
            Case "btn_make_order"
                My.Forms.Main.OrderToolStripMenuItem_Click(Me, Nothing)
            Case "btn_make_quote"
                My.Forms.Main.OffertToolStripMenuItem_Click(Me, Nothing)
            Case "btn_make_deliverynote"
                My.Forms.Main.DeliveryNoteToolStripMenuItem_Click(Me, Nothing)
            Case "btn_make_creditnote"
                My.Forms.Main.CreditnoteToolStripMenuItem_Click(Me, Nothing)
            Case "btn_create_subscription"
                My.Forms.Main.SubscriptionToolStripMenuItem_Click(Me, Nothing)
            Case "btn_all_subscriptions"
                My.Forms.Main.CurrentToolStripMenuItem1_Click(Me, Nothing)
            Case "btn_new_customer"
                My.Forms.Main.new_CustomersToolStripMenuItem1_Click(Me, Nothing)
            Case "btn_all_customers"
                My.Forms.Main.current_CustomersToolStripMenuItem1_Click(Me, Nothing)
            Case "btn_create_supplier"
                My.Forms.Main.NewToolStripMenuItem1_Click(Me, Nothing)
            Case "btn_all_suppliers"
                My.Forms.Main.CurrentToolStripMenuItem_Click(Me, Nothing)
            Case "btn_complete_stock"
                My.Forms.Main.ViewStockToolStripMenuItem_Click(Me, Nothing)
            Case "btn_stock_from_till"
                My.Forms.Main.StockQuantityToolStripMenuItem_Click(Me, Nothing)
            Case "btn_stock_on_moment"
                My.Forms.Main.StockOnDateToolStripMenuItem_Click(Me, Nothing)
            Case "btn_check_for_updates"
                My.Forms.Main.checkForUpdates(False)
            Case "btn_backup_settings"
                My.Forms.Main.AutoBackupSettingsToolStripMenuItem_Click(Me, Nothing)
        End Select

    End Sub


    ''' <summary>
    ''' On a Move drag, enlarges TrashPanel to 160 pixels, shifts it 100 up and 100 left, and turns
    ''' it red; the flag records that this happened.
    ''' </summary>
    Private Sub TrashPanel_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TrashPanel.DragEnter
        If e.AllowedEffect = DragDropEffects.Move Then
            e.Effect = DragDropEffects.Move

            TrashPanel.Size = New Size(160, 160)
            TrashPanel.Location = New Point(TrashPanel.Location.X - 100, TrashPanel.Location.Y - 100)
            TrashPanel.BackColor = Drawing.Color.Red
            trashPanelMoved = True
        End If
    End Sub

    Private Sub TrashPanel_Dragleave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrashPanel.DragLeave

        ' Undone only when DragEnter changed it, so the shift back of 100 on each axis is never
        ' applied twice.
        If (trashPanelMoved) Then
            TrashPanel.Size = New Size(60, 60)
            TrashPanel.Location = New Point(TrashPanel.Location.X + 100, TrashPanel.Location.Y + 100)
            TrashPanel.BackColor = Drawing.Color.Transparent
            trashPanelMoved = False
        End If

    End Sub

    ''' <summary>
    ''' Parks the dropped button in a new, unnamed 80-pixel stack slot with Tag 0, so
    ''' addMissingPanels never pulls it back into the grid. The old grid slot stays there, empty.
    ''' The layout is saved afterwards, and since only grid slots are saved, the parked button has
    ''' no saved entry.
    ''' </summary>
    Private Sub TrashPanel_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TrashPanel.DragDrop
        Dim draggedButton As Control = CType(e.Data.GetData(Me.dragtype), Control)
        Dim panel As Panel
        panel = New Panel
        With panel
            .Size = New Size(80, 80)
            .AllowDrop = True
            .BackColor = defaultBckClr
            .Tag = 0
        End With
        StackFlowPanel.Controls.Add(panel)
        AddHandler panel.DragDrop, AddressOf Panel_DragDrop
        AddHandler panel.DragEnter, AddressOf Panel_DragEnter
        AddHandler panel.GiveFeedback, AddressOf Panel_MoveFeedback

        draggedButton.Parent = panel
        ' Same undo as DragLeave, because a drop ends the drag without a DragLeave on TrashPanel.
        If (trashPanelMoved) Then
            TrashPanel.Size = New Size(60, 60)
            TrashPanel.Location = New Point(TrashPanel.Location.X + 100, TrashPanel.Location.Y + 100)
            TrashPanel.BackColor = Drawing.Color.Transparent
            trashPanelMoved = False
        End If

        StackParentPanel.Invalidate()
        FlowLayoutPanel1.Invalidate()
        SaveMeSerializeMe()
    End Sub


End Class
