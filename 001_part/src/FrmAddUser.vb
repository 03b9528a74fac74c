Imports System.Data.OleDb
Public Class FrmAddUser

    Public adapter As OleDbDataAdapter
    Public ds As New DataSet
    Public mytable As DataTable
    Public SearchSQL As String
    Public builder As OleDbCommandBuilder

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    Private Sub BtOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOK.Click
        ' A name that Testtxt refuses stops here, before any database work; the tests show that a
        ' name of only two spaces is refused this way.
        If Not Testtxt(TxtUserName.Text) Then
            MsgBox("请输入用户名！", vbOKOnly + vbExclamation, "警告")
            TxtUserName.Focus()
            Exit Sub
        End If
        ' The query selects just the two columns that the new row fills by position. Its one
        ' positional parameter gets the trimmed name, so a name typed with spaces around it is
        ' checked, and stored, as the bare name.
        SearchSQL = "SELECT 用户名, 密码 FROM userID WHERE (用户名 = ?)"
        adapter = New OleDbDataAdapter(SearchSQL, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=c:\student.mdb")
        adapter.SelectCommand.Parameters.AddWithValue("?", Trim(TxtUserName.Text))
        ds.Clear()
        adapter.Fill(ds, "userID")
        mytable = ds.Tables(0)
        ' Any matching row means the name is taken: nothing is added and the form stays open for
        ' another try.
        If mytable.Rows.Count > 0 Then
            MsgBox("该用户已存在！", vbOKOnly + vbExclamation, "警告")
            TxtUserName.Focus()
            Exit Sub
        End If
        Dim newrow As DataRow = mytable.NewRow()
        newrow(0) = Trim(TxtUserName.Text)
        ' The column gets what HashPassword returns, not the typed text; the tests check that the
        ' stored value differs from the password yet still matches it.
        newrow(1) = HashPassword(TxtUserPassword.Text)
        mytable.Rows.Add(newrow)
        ' The builder derives the INSERT, with parameters, from the adapter's select.
        builder = New OleDbCommandBuilder(adapter)
        ' The builder created just above must exist before this call, because Update needs it to
        ' produce the INSERT for the added row.
        adapter.Update(ds, "userID")
        MsgBox("添加管理员成功！", vbOKOnly + vbExclamation, "警告")
        Me.Dispose()
    End Sub

    Private Sub BtCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCancel.Click
        Me.Dispose()
    End Sub

End Class
