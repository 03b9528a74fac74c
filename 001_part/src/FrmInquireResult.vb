Option Explicit On 
Imports System.Data.OleDb
Public Class FrmInquireResult
    Public adapter As OleDbDataAdapter
    Public ds As New DataSet
    Public mytable As DataTable
    Public myrow As DataRow
    Public rownumber As Integer
    Public SearchSQL As String
    Public builder As OleDbCommandBuilder

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
        ' Mono's DataGrid throws when it loses the focus while it has no data source.
        DgstInfo.DataSource = ds
    End Sub

    Private Sub BtExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Shows every course score of the student whose number is typed, joining the student and
    ''' result tables on student number. An empty result and a thrown error both end in the same "no
    ''' such record" warning.
    ''' </summary>
    Private Sub BtInquire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtInquire.Click
        Try
            SearchSQL = "SELECT student_Info.学号 AS 学号, student_Info.姓名, result_Info.课程编号," & _
                                    "result_Info.分数 FROM student_Info INNER JOIN result_Info ON student_Info.学号 = result_Info.学号" & _
                                    " WHERE (student_Info.学号 = ?)"
            ' The typed text is bound to the single ? placeholder. Afterwards ds.Tables(0) holds
            ' the joined rows under the name student_Info.
            ExecuteSQL(SearchSQL, "student_Info", New String() {TxtSearchValue.Text})
            DgstInfo.DataSource = ds.Tables(0).DefaultView
            If ds.Tables(0).Rows.Count = 0 Then MsgBox("不存在该记录！", vbOKOnly + vbExclamation, "警告")
        Catch
            MsgBox("不存在该记录！", vbOKOnly + vbExclamation, "警告")
        End Try

    End Sub

    ''' <summary>
    ''' Runs a query that has no placeholders by passing an empty array, so no parameter is bound.
    ''' </summary>
    Public Function ExecuteSQL(ByVal SQL As String, ByVal table As String)
        Return Me.ExecuteSQL(SQL, table, New String() {})
    End Function

    ''' <summary>
    ''' Opens a fresh adapter on the fixed Jet database file and binds each value, in order, to the
    ''' ? placeholders. It refills ds and points mytable, rownumber and myrow at the first row.
    ''' Errors are shown in a message box and not rethrown, so the caller cannot tell failure from
    ''' success.
    ''' </summary>
    Private Function ExecuteSQL(ByVal SQL As String, ByVal table As String, ByVal values() As String)

        Try
            adapter = New OleDbDataAdapter(SQL, _
                                "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=c:\student.mdb")
            For Each value As String In values
                adapter.SelectCommand.Parameters.AddWithValue("?", value)
            Next
            ' Clear removes the rows but keeps the tables, so a new lookup replaces the earlier
            ' rows instead of adding to them.
            ds.Clear()
            adapter.Fill(ds, table)
            '下面创建一个数据表对象：
            mytable = ds.Tables(0)
            '下面设置当前行为数据表的第一行：
            rownumber = 0
            '下面定义一个数据行对象：
            If mytable.Rows.Count > 0 Then myrow = mytable.Rows(rownumber)
        Catch
            MsgBox(Err.Description)
        End Try
    End Function

End Class
