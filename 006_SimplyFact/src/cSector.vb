' Holds a sector's id and name and can fill the name from the Sectors table by id. Each
' constructor opens its own dataset and table adapter. loadPropertiesById disposes both on every
' way out, including after a logged error, so an object's adapters serve a single load.
Imports ZensaTo

Public Class cSector

    Private m_id As Long
    Private m_name As String

    Public Sub New()
        initialiseConnections()
        m_id = 0
        m_name = ""
    End Sub

    Public Sub New(ByVal id As Long)
        initialiseConnections()
        m_id = id
        m_name = ""
    End Sub

    Public Sub New(ByVal id As Long, ByVal name As String)
        initialiseConnections()
        m_id = id
        m_name = name
    End Sub

    Public ReadOnly Property Id() As Long
        Get
            Return m_id
        End Get
    End Property

    Public Property Name() As String
        Get
            Return m_name
        End Get
        Set(ByVal value As String)
            m_name = value
        End Set
    End Property

    '' --------------------------------------------------------- ''
    '' TableAdapters
    '' --------------------------------------------------------- ''
    Friend WithEvents SimplyfactDBDataSet As simplyfactDBDataSet
    Friend WithEvents SectorTableAdapter As simplyfactDBDataSetTableAdapters.SectorsTableAdapter

    Private Sub initialiseConnections()
        SimplyfactDBDataSet = New simplyfactDBDataSet
        SectorTableAdapter = New simplyfactDBDataSetTableAdapters.SectorsTableAdapter
    End Sub

    Private Sub disposeConnections()
        SimplyfactDBDataSet.Dispose()
        SectorTableAdapter.Dispose()
    End Sub

    Public Sub loadPropertiesById()
        ' Ids of zero or below skip the query but still release the adapters.
        If m_id <= 0 Then
            disposeConnections()
            Exit Sub
        End If

        ' An id with no row makes Rows(0) raise an exception. The Catch block logs it with an
        ' empty message and shows nothing to the user, and the adapters are then disposed below.
        Try

            'create datarow
            Dim aRow As DataRow = SectorTableAdapter.GetDataById(m_id).Rows(0)

            If aRow Is Nothing Then
                MessageBox.Show("Error while fetching desired sector datarow")
                disposeConnections()
                Exit Sub
            End If

            m_name = mc_str(aRow("name"))

        Catch ex As Exception
            Main.err.appendError(ex, "")
        End Try

        disposeConnections()
    End Sub

End Class
