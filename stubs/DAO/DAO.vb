' Stand-in for DAO (Data Access Objects, a COM library that is not on this machine): the members the
' programs call, doing their work on an SQLite file (the .mdb made from the part's schema) through
' Mono.Data.Sqlite. A Windows path given to OpenDatabase is read with its drive letter dropped and "\"
' as "/". Every recordset is an editable dynaset whose rows are read when it is opened.

Public Enum RecordsetTypeEnum
    dbOpenDynaset = 2
End Enum

Public Interface DBEngine
    ReadOnly Property Workspaces(ByVal index As Integer) As Workspace
End Interface

Public Class DBEngineClass
    Implements DBEngine

    Private ReadOnly _workspaces As New List(Of Workspace) From {New Workspace}

    Public ReadOnly Property Workspaces(ByVal index As Integer) As Workspace Implements DBEngine.Workspaces
        Get
            Return _workspaces(index)
        End Get
    End Property
End Class

Public Class Workspace
    ' SQLite has no exclusive open for one connection; exclusive is not enforced.
    Public Function OpenDatabase(ByVal name As String, ByVal exclusive As Boolean, ByVal [readOnly] As Boolean) As Database
        Dim settings As New SqliteConnectionStringBuilder
        settings.DataSource = Regex.Replace(name, "^[A-Za-z]:", "").Replace("\", "/")
        settings.FailIfMissing = True
        settings.ReadOnly = [readOnly]
        Dim connection As New SqliteConnection(settings.ToString())
        connection.Open()
        Return New Database(connection)
    End Function
End Class

Public Class Database
    Private ReadOnly _connection As SqliteConnection

    Friend Sub New(ByVal connection As SqliteConnection)
        _connection = connection
    End Sub

    Public Function OpenRecordset(ByVal sql As String, ByVal type As RecordsetTypeEnum) As Recordset
        Return New Recordset(_connection, sql)
    End Function
End Class

Public Class Field
    Private ReadOnly _recordset As Recordset
    Private ReadOnly _index As Integer

    Friend Sub New(ByVal recordset As Recordset, ByVal index As Integer)
        _recordset = recordset
        _index = index
    End Sub

    Public Property Value() As Object
        Get
            Return _recordset.GetValue(_index)
        End Get
        Set(ByVal value As Object)
            _recordset.SetValue(_index, value)
        End Set
    End Property
End Class

Public Class Recordset
    Private ReadOnly _connection As SqliteConnection
    Private ReadOnly _table As String
    Private ReadOnly _names As New List(Of String)
    ' Each row holds the rowid first, then the fields; a deleted row becomes Nothing.
    Private ReadOnly _rows As New List(Of Object())
    Private _position As Integer
    ' The values set since AddNew or Edit; Nothing when neither is pending.
    Private _edited As Dictionary(Of Integer, Object)
    Private _adding As Boolean

    Friend Sub New(ByVal connection As SqliteConnection, ByVal sql As String)
        _connection = connection
        _table = Regex.Match(sql, "\bfrom\s+([^\s()]+)", RegexOptions.IgnoreCase).Groups(1).Value
        Dim withRowid As String = Regex.Replace(sql, "^\s*select\s", "select rowid, ", RegexOptions.IgnoreCase)
        Using command As New SqliteCommand(withRowid, connection)
            Using reader As SqliteDataReader = command.ExecuteReader()
                For i As Integer = 1 To reader.FieldCount - 1
                    _names.Add(reader.GetName(i))
                Next
                While reader.Read()
                    Dim row(reader.FieldCount - 1) As Object
                    reader.GetValues(row)
                    _rows.Add(row)
                End While
            End Using
        End Using
    End Sub

    Public ReadOnly Property EOF() As Boolean
        Get
            Return _position >= _rows.Count
        End Get
    End Property

    Public ReadOnly Property Fields(ByVal index As Integer) As Field
        Get
            Return New Field(Me, index)
        End Get
    End Property

    Private Function CurrentRow() As Object()
        If EOF OrElse _rows(_position) Is Nothing Then Throw New InvalidOperationException("No current record.")
        Return _rows(_position)
    End Function

    Friend Function GetValue(ByVal index As Integer) As Object
        If _edited IsNot Nothing AndAlso _edited.ContainsKey(index) Then Return _edited(index)
        If _adding Then Return DBNull.Value
        Return CurrentRow()(index + 1)
    End Function

    Friend Sub SetValue(ByVal index As Integer, ByVal value As Object)
        If _edited Is Nothing Then Throw New InvalidOperationException("Update without AddNew or Edit.")
        _edited(index) = value
    End Sub

    ''' <summary>
    ''' Past the end, this just moves further on, while DAO raises a no-current-record error for
    ''' MoveNext at EOF.
    ''' </summary>
    Public Sub MoveNext()
        _position += 1
    End Sub

    Public Sub AddNew()
        _edited = New Dictionary(Of Integer, Object)
        _adding = True
    End Sub

    Public Sub Edit()
        CurrentRow()
        _edited = New Dictionary(Of Integer, Object)
        _adding = False
    End Sub

    ' Writes the pending row: an insert after AddNew (unset fields take their defaults), an update after Edit.
    Public Sub Update()
        If _edited Is Nothing Then Throw New InvalidOperationException("Update without AddNew or Edit.")
        Using command As New SqliteCommand(_connection)
            Dim columns As New List(Of String)
            Dim values As New List(Of String)
            For Each pair As KeyValuePair(Of Integer, Object) In _edited
                columns.Add("""" & _names(pair.Key) & """")
                values.Add("@p" & pair.Key)
                command.Parameters.AddWithValue("@p" & pair.Key, pair.Value)
            Next
            If _adding Then
                command.CommandText = "insert into " & _table & " (" & String.Join(", ", columns) & ") values (" & String.Join(", ", values) & ")"
            Else
                Dim assignments As New List(Of String)
                For i As Integer = 0 To columns.Count - 1
                    assignments.Add(columns(i) & " = " & values(i))
                Next
                command.CommandText = "update " & _table & " set " & String.Join(", ", assignments) & " where rowid = @rowid"
                command.Parameters.AddWithValue("@rowid", CurrentRow()(0))
            End If
            command.ExecuteNonQuery()
        End Using
        ' An added row is written to the table but not appended to the loaded rows, unlike a DAO
        ' dynaset, which shows it at the end.
        If Not _adding Then
            For Each pair As KeyValuePair(Of Integer, Object) In _edited
                CurrentRow()(pair.Key + 1) = pair.Value
            Next
        End If
        _edited = Nothing
        _adding = False
    End Sub

    Public Sub Delete()
        Using command As New SqliteCommand("delete from " & _table & " where rowid = @rowid", _connection)
            command.Parameters.AddWithValue("@rowid", CurrentRow()(0))
            command.ExecuteNonQuery()
        End Using
        _rows(_position) = Nothing
    End Sub
End Class
