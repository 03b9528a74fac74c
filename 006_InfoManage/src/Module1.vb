''' <summary>
''' Keeps shared database state in module-level globals: OpenDatabase opens Info.mdb from the
''' startup folder and loads PlayerInfo into InfoRec, which other code then reads.
''' </summary>
Module Module1
    Public Dbe As DAO.DBEngine = New DAO.DBEngineClass
    Public InfoDb As DAO.Database
    Public InfoWs As DAO.Workspace
    Public InfoSQL As String
    Public InfoRec As DAO.Recordset


    ''' <summary>
    ''' Always returns 0 when it finishes, so a failure to open comes back as an exception.
    ''' </summary>
    Function OpenDatabase() As Short

        Dim dbName As String
        dbName = Application.StartupPath & "\Info.mdb"
        InfoWs = Dbe.Workspaces(0)
        InfoDb = InfoWs.OpenDatabase(dbName, False, False)
        ' dbName is reused here to hold the query text.
        dbName = "select * from PlayerInfo"
        InfoRec = InfoDb.OpenRecordset(dbName, DAO.RecordsetTypeEnum.dbOpenDynaset)
        Return 0
    End Function

    Public lvitem As System.Windows.Forms.ListViewItem

    Public Updateflag As Boolean = False

    Public ImagPath As String

End Module
