' Lets the user pick up to three columns of a document list, each with a direction, in priority
' order, and turns that choice into a sort expression stored in the application settings. The
' constructor fills the column and direction combo boxes and reloads any saved order into
' m_toShowList, which backs ListBox1. The add, remove, up and down buttons edit that list in place
' and rebind the list box after each change. On OK the list is saved through mc_serializer, then
' joined into a comma-separated string whose words are swapped via returnHashTable. Only the
' outgoing-invoice type gets columns, a saved order and a stored setting; the other listed types
' get none of these, and an unlisted type clears the setting.
Imports ZensaTo
Imports System.Text.RegularExpressions
Imports SimplyFact.mc_serializer
Public Class p_PrintOrder

    ''' <summary>
    ''' Used only to translate message and label entries, while mLang loads the form's control
    ''' captions.
    ''' </summary>
    Private mMessages As languageFile
    Private mLang As languageFile

    Private m_FObject As typeOfDoc

    ''' <summary>
    ''' Column choices for PrintColumns_cb: each item pairs a translated label with a column name
    ''' that becomes the first word of a sort term.
    ''' </summary>
    Private posList As List(Of cListItem) = New List(Of cListItem)
    ''' <summary>
    ''' The two directions for SortOrder_cb, whose values "Ascending" and "Descending" are later
    ''' rewritten to ASC and DESC.
    ''' </summary>
    Private UpDownList As List(Of cListItem) = New List(Of cListItem)

    ''' <summary>
    ''' The chosen sort terms in priority order, capped at three by AddOrderButton_Click. It is the
    ''' list box's data source, the array that is saved and the input to createQueryString.
    ''' </summary>
    Private m_toShowList As List(Of s_cPrintOrderItem) = New List(Of s_cPrintOrderItem)

    ''' <summary>
    ''' InitializeComponent must run before captions, the title label and the combo and list
    ''' bindings, since all of them touch the designer's controls.
    ''' </summary>
    Public Sub New(ByVal whichFObject As typeOfDoc)
        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages
        m_FObject = whichFObject
        Me.InitializeComponent()
        mLang.LoadCaptions(Me)
        ' The title is set through a delegate so it can be marshalled to the UI thread when the
        ' form reports that an invoke is needed.
        Dim write As SetTitleTextInvoke = New SetTitleTextInvoke(AddressOf Me.SetTitleText)
        If Me.InvokeRequired = True Then
            Me.Invoke(write, m_FObject)
        Else
            SetTitleText(m_FObject)
        End If

        ' The combo boxes are bound before the saved order is loaded, so both lists are ready when
        ' the dialog opens.
        loadObjectPossibilities()
        loadUpDownList()
        deserializeCurrent()
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        'serialize the current print order
        Try
            serialiseCurrent()
        Catch ex As Exception
            MessageBox.Show(mMessages.translateEntry("<Error while trying to serialize>") & vbNewLine & ex.ToString)
        End Try

        createQueryString()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts from an empty array so that types with no saved order leave the loop with nothing to
    ''' add (upper bound -1) and bind an empty list.
    ''' </summary>
    Private Sub deserializeCurrent()
        Dim lijst() As s_cPrintOrderItem = New s_cPrintOrderItem() {}
        Select Case m_FObject
            Case typeOfDoc.outgoing
                Try
                    ' The key "PrintOrderItems_outgoing" must match the one serialiseCurrent
                    ' writes under, or a saved order would not come back.
                    Dim deserializer As mc_serializer = New mc_serializer("PrintOrderItems_outgoing")
                    lijst = deserializer.deSerializeToPrintOrder
                Catch ex As Exception
                    MessageBox.Show("error while trying to deserialize" & vbNewLine & ex.ToString)
                End Try
            Case typeOfDoc.incoming
            Case typeOfDoc.Creditnote
            Case typeOfDoc.deliverynote
            Case typeOfDoc.Offert
            Case typeOfDoc.Order

        End Select
        ' If the deserializer returns Nothing, the list box is left unbound.
        If Not lijst Is Nothing Then
            Dim i As Integer = 0
            For i = 0 To lijst.GetUpperBound(0)
                Try
                    m_toShowList.Add(lijst(i))
                Catch ex As Exception

                End Try
            Next
            ' Clearing DataSource first forces the ListBox to rebuild its rows, because a List(Of
            ' T) raises no change events of its own.
            ListBox1.DataSource = Nothing
            ListBox1.DataSource = m_toShowList
            ListBox1.DisplayMember = "displayItem"
        End If
    End Sub
    ''' <summary>
    ''' Only the outgoing-invoice case adds columns; for every other type the combo box is bound to
    ''' an empty list, so nothing can be added.
    ''' </summary>
    Private Sub loadObjectPossibilities()
        With posList
            Select Case m_FObject
                Case typeOfDoc.outgoing
                    .Add(New cListItem(mMessages.translateEntry("<docId>"), "inv_id"))
                    .Add(New cListItem(mMessages.translateEntry("<docNr>"), "inv_nr"))
                    .Add(New cListItem(mMessages.translateEntry("<docDate>"), "inv_date"))
                    .Add(New cListItem(mMessages.translateEntry("<docExpDate>"), "exp_date"))
                    .Add(New cListItem(mMessages.translateEntry("<docDiscount>"), "amount_discount"))
                    .Add(New cListItem(mMessages.translateEntry("<docDiscountPercent>"), "percent_discount"))
                    .Add(New cListItem(mMessages.translateEntry("<remark>"), "remark"))
                    .Add(New cListItem(mMessages.translateEntry("<payed>"), "payed"))
                    .Add(New cListItem(mMessages.translateEntry("<paydate>"), "payed_date"))
                    .Add(New cListItem(mMessages.translateEntry("<custId>"), "customerid"))
                    .Add(New cListItem(mMessages.translateEntry("<custName>"), "NameDataGridViewTextBoxColumn"))
                    .Add(New cListItem(mMessages.translateEntry("<custVat>"), "vat"))
                    .Add(New cListItem(mMessages.translateEntry("<custContactPerson>"), "contact"))
                    .Add(New cListItem(mMessages.translateEntry("<custCity>"), "adress_city"))
                    .Add(New cListItem(mMessages.translateEntry("<custStreet>"), "adress_street"))
                    .Add(New cListItem(mMessages.translateEntry("<custZip>"), "adress_zip"))
                    .Add(New cListItem(mMessages.translateEntry("<custCountry>"), "adress_country"))
                    .Add(New cListItem(mMessages.translateEntry("<custDelCity>"), "del_adress_city"))
                    .Add(New cListItem(mMessages.translateEntry("<custDelStreet>"), "del_adress_street"))
                    .Add(New cListItem(mMessages.translateEntry("<custDelZip>"), "del_adress_zip"))
                    .Add(New cListItem(mMessages.translateEntry("<custDelCountry>"), "del_adress_country"))
                Case typeOfDoc.incoming
                Case typeOfDoc.Creditnote
                Case typeOfDoc.deliverynote
                Case typeOfDoc.Offert
                Case typeOfDoc.Order

            End Select
        End With

        ' ValueMember and DisplayMember name the cListItem properties myValue and myName, which
        ' AddOrderButton_Click later reads from the selected item.
        PrintColumns_cb.DataSource = posList
        PrintColumns_cb.ValueMember = "myValue"
        PrintColumns_cb.DisplayMember = "myName"
    End Sub
    Private Sub addCustomerData()

    End Sub
    Private Sub loadUpDownList()

        With UpDownList
            .Add(New cListItem(mMessages.translateEntry("<Ascending>"), "Ascending"))
            .Add(New cListItem(mMessages.translateEntry("<Descending>"), "Descending"))
        End With
        SortOrder_cb.DataSource = UpDownList
        SortOrder_cb.ValueMember = "myValue"
        SortOrder_cb.DisplayMember = "myName"
    End Sub
    ''' <summary>
    ''' Copies m_toShowList into an array grown one slot at a time with ReDim Preserve. With no
    ''' items the array stays empty and is still written, so removing every term also clears the
    ''' saved order.
    ''' </summary>
    Private Sub serialiseCurrent()

        Dim lijst As s_cPrintOrderItem() = New s_cPrintOrderItem() {}
        Dim ln As Integer = Me.m_toShowList.Count
        Dim i As Integer = 0
        If ln > 0 Then
            For i = 0 To ln - 1
                ReDim Preserve lijst(i)
                lijst(i) = Me.m_toShowList.Item(i)
            Next
        End If
        Try
            ' Only OutgoingInvoice has a saved order, so only that type writes under the
            ' outgoing-invoice key.
            If m_FObject = typeOfDoc.outgoing Then
                Dim serializer As mc_serializer = New mc_serializer("PrintOrderItems_outgoing")
                serializer.SerializeMe(lijst)
            End If
        Catch ex As Exception
            MessageBox.Show("error while trying to serialize" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds "column direction" terms joined by commas in list order. For example, the items
    ''' payed/Descending then inv_date/Ascending give "payed Descending,inv_date Ascending" before
    ''' the word replacement below.
    ''' </summary>
    Private Sub createQueryString()
        'loop for single column only possible for outgoing invoices
        Dim queryString As String = ""
        Dim queryString1 As String = ""
        Select Case m_FObject
            Case typeOfDoc.outgoing
                Dim i As Integer = 0
                For Each actItem As s_cPrintOrderItem In m_toShowList
                    i = i + 1
                    If i = 1 Then
                        queryString = actItem.myNameValue & " " & actItem.myValueValue
                    Else
                        queryString = queryString & "," & actItem.myNameValue & " " & actItem.myValueValue
                    End If
                Next
            Case typeOfDoc.incoming
            Case typeOfDoc.Creditnote
            Case typeOfDoc.deliverynote
            Case typeOfDoc.Offert
            Case typeOfDoc.Order

        End Select

        Try
            ' Keys are swapped for their mapped values by plain substring replacement, in
            ' Hashtable order, which is not fixed. "Ascending" and "Descending" become "ASC" and
            ' "DESC", so the example becomes "inv_date DESC,payed ASC". Only whole words are
            ' replaced, so a key inside a longer column name is left alone.
            Dim hS As Hashtable = returnHashTable()
            ' Tracing the example: payed becomes outinv_payed, Descending becomes DESC and
            ' Ascending becomes ASC. inv_date has no key and passes through unchanged, giving
            ' "outinv_payed DESC,inv_date ASC".
            For Each vari As String In hS.Keys
                If queryString.Contains(vari) Then
                    queryString = Regex.Replace(queryString, "\b" & Regex.Escape(vari) & "\b", hS(vari).ToString)
                End If
            Next

        Catch ex As Exception
            ' A failure here is logged but does not stop the partly replaced string from being
            ' stored below.
            Main.err.appendError(ex, mMessages.translateEntry("<Error while parsing querytext>"))
        End Try
        ' Only the outgoing type writes its setting. The other listed types leave the setting as
        ' it was, and any unlisted type resets it to an empty string.
        Select Case m_FObject
            Case typeOfDoc.outgoing
                My.Settings.SortOrderQueryOutgoingInvoices = queryString
            Case typeOfDoc.incoming
            Case typeOfDoc.Creditnote
            Case typeOfDoc.deliverynote
            Case typeOfDoc.Offert
            Case typeOfDoc.Order
            Case typeOfDoc.WorkFiche
            Case Else
                My.Settings.SortOrderQueryOutgoingInvoices = ""
        End Select
    End Sub
    ''' <summary>
    ''' The sort-direction entries are added for every type. Column-name mappings exist only for
    ''' outgoing invoices, so for other types only direction words get rewritten.
    ''' </summary>
    Public Function returnHashTable() As Hashtable
        Dim myHash As Hashtable = New Hashtable

        myHash.Add("Ascending", "ASC")
        myHash.Add("Descending", "DESC")
        myHash.Add("Nothing", Nothing)
        Select Case m_FObject
            Case typeOfDoc.incoming
            Case typeOfDoc.outgoing
                myHash.Add("docId", "outinv_id")
                myHash.Add("docNr", "outinv_invoice_nr")
                myHash.Add("docDate", "outinv_invoice_date")
                myHash.Add("docExpDate", "outinv_exp_date")
                myHash.Add("docTotal", "outinv_InvoiceTotalAll")
                myHash.Add("docVat", "outinv_InvoiceTotalVat")
                myHash.Add("docNet", "outinv_InvoiceTotalNet")
                myHash.Add("docDiscount", "outinv_amount_discount")
                myHash.Add("docDiscountPercent", "outinv_percent_discount")
                myHash.Add("remark", "outinv_remark")
                myHash.Add("payed", "outinv_payed")
                myHash.Add("paydate", "outinv_paydate")
                myHash.Add("docReminderTotal", "outinv_InvoiceReminderTotal")
                myHash.Add("paymentType", "outinv_paytypename")
                myHash.Add("custId", "outinv_cust_id")
                myHash.Add("custName", "outinv_cust_name")
                myHash.Add("custVat", "outinv_cust_vat")
                myHash.Add("custContactPerson", "outinv_cust_companyContact")
                myHash.Add("custCity", "outinv_cust_adressCity")
                myHash.Add("custStreet", "outinv_cust_adressStreet")
                myHash.Add("custZip", "outinv_cust_adressZip")
                myHash.Add("custCountry", "outinv_cust_adressCountryName")
                myHash.Add("custDelCity", "outinv_cust_del_adressCity")
                myHash.Add("custDelStreet", "outinv_cust_del_adressStreet")
                myHash.Add("custDelZip", "outinv_cust_del_adressZip")
                myHash.Add("custDelCountry", "outinv_cust_del_adressCountryName")
            Case typeOfDoc.Offert
            Case typeOfDoc.Order
            Case typeOfDoc.deliverynote
            Case typeOfDoc.Creditnote
            Case typeOfDoc.WorkFiche
        End Select
        Return myHash
    End Function


    Private Sub AddOrderButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddOrderButton.Click
        'max 3 items allowed
        'add to the list and update listbox
        If m_toShowList.Count = 3 Then
            MessageBox.Show(mMessages.translateEntry("<Maximum sortable items already reached (3)>"))
        Else
            ' A column must be chosen, and the direction combo is read through late-bound access
            ' on its selected cListItem, so it is expected to have a selection as well.
            If PrintColumns_cb.SelectedItem Is Nothing Then Exit Sub
            Dim nwItem As s_cPrintOrderItem = New s_cPrintOrderItem
            With nwItem
                ' The display names feed the list box text through displayItem, while the value
                ' names are the words that createQueryString joins and rewrites.
                .myNameName = PrintColumns_cb.SelectedItem.myName
                .myValueName = SortOrder_cb.SelectedItem.myName
                .myNameValue = PrintColumns_cb.SelectedItem.myValue
                .myValueValue = SortOrder_cb.SelectedItem.myValue
            End With
            Try
                m_toShowList.Add(nwItem)
            Catch ex As Exception
            End Try

            ListBox1.DataSource = Nothing
            ListBox1.DataSource = m_toShowList
            ListBox1.DisplayMember = "displayItem"
        End If
    End Sub

    Private Sub RemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveButton.Click
        ' Removes every selected term by reference, then rebinds so the list box shows the
        ' shortened list.
        If Not ListBox1.SelectedItems Is Nothing Then
            For Each lbItem As s_cPrintOrderItem In ListBox1.SelectedItems
                Try
                    m_toShowList.Remove(lbItem)
                Catch ex As Exception
                End Try
            Next
            ListBox1.DataSource = Nothing
            ListBox1.DataSource = m_toShowList
            ListBox1.DisplayMember = "displayItem"
        End If
    End Sub

    Delegate Sub SetTitleTextInvoke(ByVal typed As typeOfDoc)
    Public Sub SetTitleText(ByVal typed As typeOfDoc)
        Select Case typed
            Case typeOfDoc.outgoing
                Me.DocTypeLabel.Text = mMessages.translateEntry("<Outgoing invoice>")
            Case typeOfDoc.incoming
                Me.DocTypeLabel.Text = mMessages.translateEntry("<Incoming invoice>")
            Case typeOfDoc.Creditnote
                Me.DocTypeLabel.Text = mMessages.translateEntry("<Creditnote>")
            Case typeOfDoc.deliverynote
                Me.DocTypeLabel.Text = mMessages.translateEntry("<Delivernote>")
            Case typeOfDoc.Offert
                Me.DocTypeLabel.Text = mMessages.translateEntry("<Offert>")
            Case typeOfDoc.Order
                Me.DocTypeLabel.Text = mMessages.translateEntry("<Order>")
            Case typeOfDoc.WorkFiche
                Me.DocTypeLabel.Text = mMessages.translateEntry("<Workfiche>")
            Case Else
                Me.DocTypeLabel.Text = mMessages.translateEntry("<Unknown type>")
        End Select
    End Sub

    ''' <summary>
    ''' The move is allowed only when the first selected row is not already at the top. Each
    ''' selected item is then swapped with the one above it.
    ''' </summary>
    Private Sub UpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpButton.Click
        'raise priority
        '=> move listboxitem up in list
        Dim usableCount As Integer = 0
        Dim startIndex As Integer = 0
        If ListBox1.SelectedItems().Count > 0 Then
            If ListBox1.Items.IndexOf(ListBox1.SelectedItems(0)) > 0 Then
                usableCount = 1
            End If
        End If
        If usableCount <> 0 Then
            For Each selItem As s_cPrintOrderItem In ListBox1.SelectedItems
                startIndex = ListBox1.Items.IndexOf(selItem) - 1
                ' Reverse over two elements swaps neighbours: with [A,B,C] and C selected,
                ' startIndex is 1 and the list becomes [A,C,B].
                m_toShowList.Reverse(startIndex, 2)
            Next
            ListBox1.DataSource = Nothing
            ListBox1.DataSource = m_toShowList
            ListBox1.DisplayMember = "displayItem"
        End If
    End Sub


    ''' <summary>
    ''' The move is allowed only when the first selected row is not the last. Each selected item is
    ''' then swapped with the one below it.
    ''' </summary>
    Private Sub DownButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownButton.Click
        'decrease priority
        '=> move listboxitem down in list
        Dim usableCount As Integer = 0
        Dim startIndex As Integer = 0
        If ListBox1.SelectedItems().Count > 0 Then
            If ListBox1.Items.IndexOf(ListBox1.SelectedItems(0)) < (ListBox1.Items.Count - 1) Then
                usableCount = 1
            End If
        End If
        If usableCount <> 0 Then
            For Each selItem As s_cPrintOrderItem In ListBox1.SelectedItems
                startIndex = ListBox1.Items.IndexOf(selItem)
                ' Starting at the item's own index swaps it with the next one: with [A,B,C] and A
                ' selected, the list becomes [B,A,C].
                m_toShowList.Reverse(startIndex, 2)
            Next
            ListBox1.DataSource = Nothing
            ListBox1.DataSource = m_toShowList
            ListBox1.DisplayMember = "displayItem"
        End If
    End Sub

End Class
