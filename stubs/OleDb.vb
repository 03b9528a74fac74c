' Stand-in for the Jet OLE DB provider behind System.Data.OleDb, which Mono does not implement
' ("OleDb is not implemented"). A VB source file linked into the projects that use it (001_part,
' 007_OrderDisposal), with only the members they call. It hands on to Mono.Data.Sqlite: the .mdb
' that the connection string's Data Source names is an SQLite file, its Windows path read the Linux
' way (drive letter dropped, "\" read as "/"). A missing database file is an error, as with Jet.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Friend ReadOnly Adapter As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            Adapter = New SqliteDataAdapter(selectCommandText, ToSqliteConnectionString(selectConnectionString))
        End Sub

        ' Its Parameters fill the select's "?" placeholders in order.
        Public ReadOnly Property SelectCommand() As SqliteCommand
            Get
                Return Adapter.SelectCommand
            End Get
        End Property

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Adapter.Fill(dataSet, srcTable)
        End Function

        ' Writes the table's added, changed and deleted rows with the commands an
        ' OleDbCommandBuilder made for this adapter.
        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Adapter.Update(dataSet, srcTable)
        End Function

        ' "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=c:\student.mdb" becomes
        ' "data source=/student.mdb;failifmissing=True".
        Private Shared Function ToSqliteConnectionString(ByVal connectionString As String) As String
            Dim jet As New DbConnectionStringBuilder()
            jet.ConnectionString = connectionString
            Dim file As String = CStr(jet("Data Source")).Replace("\", "/")
            If file Like "[A-Za-z]:*" Then file = file.Substring(2)
            Dim sqlite As New DbConnectionStringBuilder()
            sqlite("Data Source") = file
            sqlite("FailIfMissing") = True
            Return sqlite.ConnectionString
        End Function
    End Class

    ' Gives the adapter the INSERT, UPDATE and DELETE commands derived from its select.
    Public Class OleDbCommandBuilder
        Private ReadOnly builder As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            builder = New SqliteCommandBuilder(adapter.Adapter)
        End Sub
    End Class

End Namespace
