' Stand-in for Microsoft.VisualBasic.PowerPacks (assembly Microsoft.VisualBasic.PowerPacks.Vs),
' which no package registry serves and Mono lacks. Only what the designers set: a ShapeContainer
' is a control, docked to fill its parent, that paints its shapes over the parent's background;
' a LineShape is a line from (X1, Y1) to (X2, Y2) in the container's coordinates that keeps its
' distance to the right or bottom edge its Anchor names when the container changes size.
Imports System.Drawing
Imports System.Windows.Forms

Public MustInherit Class Shape

    Private m_parent As ShapeContainer
    Private m_anchor As AnchorStyles = AnchorStyles.Top Or AnchorStyles.Left
    ''' <summary>
    ''' The container's size when the coordinates were last set; the anchor offset is counted
    ''' from it.
    ''' </summary>
    Private m_referenceSize As Size

    Public Property Name() As String = ""

    Public Property Anchor() As AnchorStyles
        Get
            Return m_anchor
        End Get
        Set(ByVal value As AnchorStyles)
            keepPosition()
            m_anchor = value
            Invalidate()
        End Set
    End Property

    Public Property Parent() As ShapeContainer
        Get
            Return m_parent
        End Get
        Friend Set(ByVal value As ShapeContainer)
            keepPosition()
            m_parent = value
            m_referenceSize = If(value Is Nothing, Size.Empty, value.Size)
        End Set
    End Property

    ''' <summary>
    ''' How far the shape has moved with its anchored edges since the coordinates were set.
    ''' </summary>
    Protected Function anchorOffset() As Size
        If m_parent Is Nothing Then Return Size.Empty
        Dim dx As Integer = 0
        Dim dy As Integer = 0
        If (m_anchor And AnchorStyles.Right) <> 0 AndAlso (m_anchor And AnchorStyles.Left) = 0 Then dx = m_parent.Width - m_referenceSize.Width
        If (m_anchor And AnchorStyles.Bottom) <> 0 AndAlso (m_anchor And AnchorStyles.Top) = 0 Then dy = m_parent.Height - m_referenceSize.Height
        Return New Size(dx, dy)
    End Function

    ''' <summary>
    ''' Takes the present anchor offset into the coordinates and counts anew from the container's
    ''' present size; called before a coordinate, the anchor or the container changes.
    ''' </summary>
    Protected Sub keepPosition()
        Dim offset As Size = anchorOffset()
        If Not offset.IsEmpty Then moveBy(offset)
        If m_parent IsNot Nothing Then m_referenceSize = m_parent.Size
    End Sub

    Protected Sub Invalidate()
        If m_parent IsNot Nothing Then m_parent.Invalidate()
    End Sub

    Protected MustOverride Sub moveBy(ByVal offset As Size)

    Friend MustOverride Sub Draw(ByVal g As Graphics)

End Class

Public Class LineShape
    Inherits Shape

    Private m_x1, m_x2, m_y1, m_y2 As Integer

    Public Property X1() As Integer
        Get
            Return m_x1 + anchorOffset().Width
        End Get
        Set(ByVal value As Integer)
            keepPosition()
            m_x1 = value
            Invalidate()
        End Set
    End Property

    Public Property X2() As Integer
        Get
            Return m_x2 + anchorOffset().Width
        End Get
        Set(ByVal value As Integer)
            keepPosition()
            m_x2 = value
            Invalidate()
        End Set
    End Property

    Public Property Y1() As Integer
        Get
            Return m_y1 + anchorOffset().Height
        End Get
        Set(ByVal value As Integer)
            keepPosition()
            m_y1 = value
            Invalidate()
        End Set
    End Property

    Public Property Y2() As Integer
        Get
            Return m_y2 + anchorOffset().Height
        End Get
        Set(ByVal value As Integer)
            keepPosition()
            m_y2 = value
            Invalidate()
        End Set
    End Property

    Public Property BorderColor() As Color = SystemColors.WindowText
    Public Property BorderWidth() As Integer = 1

    Protected Overrides Sub moveBy(ByVal offset As Size)
        m_x1 += offset.Width
        m_x2 += offset.Width
        m_y1 += offset.Height
        m_y2 += offset.Height
    End Sub

    Friend Overrides Sub Draw(ByVal g As Graphics)
        Using pen As New Pen(BorderColor, BorderWidth)
            g.DrawLine(pen, X1, Y1, X2, Y2)
        End Using
    End Sub

End Class

Public Class ShapeCollection
    Inherits System.Collections.ObjectModel.Collection(Of Shape)

    Private m_owner As ShapeContainer

    Friend Sub New(ByVal owner As ShapeContainer)
        m_owner = owner
    End Sub

    Public Sub AddRange(ByVal shapes() As Shape)
        For Each item As Shape In shapes
            Add(item)
        Next
    End Sub

    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
        MyBase.InsertItem(index, item)
        item.Parent = m_owner
        m_owner.Invalidate()
    End Sub

End Class

Public Class ShapeContainer
    Inherits UserControl

    Private m_shapes As ShapeCollection

    Public Sub New()
        m_shapes = New ShapeCollection(Me)
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        BackColor = Color.Transparent
        Dock = DockStyle.Fill
    End Sub

    Public ReadOnly Property Shapes() As ShapeCollection
        Get
            Return m_shapes
        End Get
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        For Each item As Shape In m_shapes
            item.Draw(e.Graphics)
        Next
    End Sub

End Class
