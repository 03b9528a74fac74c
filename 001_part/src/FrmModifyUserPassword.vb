Option Explicit On
Imports System.Data.OleDb
Public Class FrmModifyUserPassword

    Public tablename As String = "userID"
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
    End Sub

    ''' <summary>
    ''' Changes a password in four steps. It fetches the row for the typed user name and checks the
    ''' current password against the stored value. Then it writes the hashed new password into that
    ''' row and saves it through the adapter.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim table As String = "userID"
        SearchSQL = "SELECT 用户名, 密码 FROM userID WHERE (用户名 = ?) "
        Try
            ' The user name is bound with one space appended. A False return means ExecuteSQL has
            ' already shown the error, so the handler just stops.
            If Not ExecuteSQL(SearchSQL, table, New String() {TxtUserName.Text & " "}) Then Exit Sub
            ' myrow(1) is 密码, the second column in the SELECT list. With no matching user, myrow
            ' is Nothing and this line throws into the Catch below.
            If PasswordMatches(myrow(1), TxtUserPassword.Text) Then
                myrow(1) = HashPassword(TxtNewPassword.Text)
                mytable.GetChanges()
                ' The command builder derives the UPDATE statement from the adapter's SELECT,
                ' which must return a primary key or unique column. Creating it before Update is
                ' what lets the changed row be written back.
                builder = New OleDbCommandBuilder(adapter)
                adapter.Update(ds, table) '更新数据源。

                MsgBox("密码修改成功！", vbOKOnly + vbExclamation, "警告")
                Me.Hide()
            Else

                ' A wrong current password leaves without any message and without changing
                ' anything.
                Exit Sub
            End If

        Catch
            ' Only an empty lookup means an unknown user; another failure shows its own text.
            If mytable.Rows.Count > 0 Then MsgBox(Err.Description) Else MsgBox("没有该用户", vbOKOnly + vbExclamation, "警告")
        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Dispose()
    End Sub

    Public Function ExecuteSQL(ByVal SQL As String, ByVal table As String)
        Return Me.ExecuteSQL(SQL, table, New String() {})
    End Function

    ''' <summary>
    ''' Fills ds the same way as the public overload and returns True on success. On an error it
    ''' shows the message and returns False. When no row comes back, myrow is set to Nothing, so a
    ''' row from an earlier lookup is never reused.
    ''' </summary>
    Private Function ExecuteSQL(ByVal SQL As String, ByVal table As String, ByVal values() As String)

        Try
            adapter = New OleDbDataAdapter(SQL, _
                   "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=c:\student.mdb")
            For Each value As String In values
                adapter.SelectCommand.Parameters.AddWithValue("?", value)
            Next
            ' Clear keeps the table but drops its rows, so repeated lookups do not accumulate
            ' rows.
            ds.Clear()
            adapter.Fill(ds, table)
            '下面创建一个数据表对象：
            mytable = ds.Tables(0)
            '下面设置当前行为数据表的第一行：
            rownumber = 0
            '下面定义一个数据行对象：
            myrow = If(mytable.Rows.Count > 0, mytable.Rows(rownumber), Nothing)
            Return True
        Catch
            MsgBox(Err.Description)
            Return False
        End Try
    End Function

End Class
