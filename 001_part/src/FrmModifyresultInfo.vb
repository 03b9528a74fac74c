Imports System.Data.OleDb
Public Class FrmModifyResultInfo

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

    Dim tablename As String = "result_Info"
    Public adapter As OleDbDataAdapter
    Public ds As New DataSet
    Public mytable As DataTable
    Public myrow As DataRow
    Public rownumber As Integer
    Public SearchSQL As String
    Public builder As OleDbCommandBuilder

    Private Sub FrmModifyresultInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The fields stay read-only until BtModify. Update and Cancel lock them again.
        TxtCourseno.Enabled = False
        Txtdate.Enabled = False
        TxtSID.Enabled = False
        Txtresult.Enabled = False
        SearchSQL = "select * from result_Info"
        ' Without its table the screen has nothing to show and closes once it has opened.
        If ExecuteSQL(SearchSQL, tablename) Then ShowData() Else BeginInvoke(New MethodInvoker(AddressOf Close))

    End Sub
    Private Sub ShowData()
        ' Columns are read by position 1 to 4 from "select *", so the table's column order fixes
        ' which field shows in which box. Column 0 is never shown. An empty table shows the empty
        ' boxes of a new row.
        If mytable.Rows.Count = 0 Then myrow = mytable.NewRow() Else myrow = mytable.Rows(rownumber)
        Txtdate.Text = myrow.Item(1).ToString
        TxtSID.Text = myrow.Item(2).ToString
        TxtCourseno.Text = myrow.Item(3).ToString
        Txtresult.Text = myrow.Item(4).ToString

    End Sub

    Private Sub BtFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtFirst.Click
        BtNext.Enabled = True
        rownumber = 0
        ShowData()
    End Sub

    Private Sub BtPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtPrev.Click
        BtNext.Enabled = True
        rownumber = rownumber - 1
        ' Clamps to the first row and disables Prev. Each move re-enables the opposite button.
        If rownumber < 0 Then
            rownumber = 0
            BtPrev.Enabled = False
        End If
        ShowData()
    End Sub

    Private Sub BtNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtNext.Click
        BtPrev.Enabled = True
        rownumber = rownumber + 1
        ' Clamps to the last index and disables Next. With 5 rows, Next at index 4 gives 5, which
        ' is clamped back to 4.
        If rownumber > mytable.Rows.Count - 1 Then
            rownumber = mytable.Rows.Count - 1
            BtNext.Enabled = False
        End If
        ShowData()
    End Sub

    Private Sub BtLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtLast.Click
        BtPrev.Enabled = True
        rownumber = mytable.Rows.Count - 1
        ShowData()
    End Sub

    Private Sub BtDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtDelete.Click
        ' The box shows OK and Cancel, so only OK deletes. An empty table has no record to delete.
        If mytable.Rows.Count > 0 AndAlso MsgBox("确定要删除改记录吗？", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, "警告") = MsgBoxResult.Ok Then
            mytable.Rows(rownumber).Delete()
            ' The builder generates the DELETE command from the adapter's select. Update needs
            ' that command to write the removed row.
            builder = New OleDbCommandBuilder(adapter)
            adapter.Update(ds, "result_Info")
            rownumber = Math.Min(rownumber, mytable.Rows.Count - 1)
            ShowData()


        End If
    End Sub

    Private Sub BtModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtModify.Click
        TxtCourseno.Enabled = True
        Txtdate.Enabled = True
        TxtSID.Enabled = True
        Txtresult.Enabled = True

    End Sub

    Private Sub BtUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtUpdate.Click
        ' All four fields must pass before the row is written. The first failing field gets focus.
        ' An empty table has no record to write.
        If mytable.Rows.Count = 0 Then Exit Sub
        If Not IsNumeric(TxtCourseno.Text) Then
            MsgBox("请输入课程编号！", MsgBoxStyle.Exclamation, "警告")
            TxtCourseno.Focus()
        ElseIf Not IsDate(Txtdate.Text) Then
            MsgBox("考试日期！", MsgBoxStyle.Exclamation, "警告")
            Txtdate.Focus()
        ElseIf Not IsNumeric(TxtSID.Text) Then
            MsgBox("请输入学号", MsgBoxStyle.Exclamation, "警告")
            TxtSID.Focus()
        ElseIf Not IsNumeric(Txtresult.Text) Then
            MsgBox("请输入分数", MsgBoxStyle.Exclamation, "警告")
            Txtresult.Focus()


        Else
            myrow.Item(1) = Trim(Txtdate.Text)
            myrow.Item(2) = Trim(TxtSID.Text)
            myrow.Item(3) = Trim(TxtCourseno.Text)
            myrow.Item(4) = Trim(Txtresult.Text)
            mytable.GetChanges()
            ' The builder generates the UPDATE command from the select so that Update can write
            ' the edited row.
            builder = New OleDbCommandBuilder(adapter)
            adapter.Update(ds, tablename)
            MsgBox("修改课程信息成功！", MsgBoxStyle.Exclamation, "警告")
            TxtCourseno.Enabled = False
            Txtdate.Enabled = False
            TxtSID.Enabled = False
            Txtresult.Enabled = False
        End If


    End Sub
    Private Sub BtCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCancel.Click
        TxtCourseno.Enabled = False
        Txtdate.Enabled = False
        TxtSID.Enabled = False
        Txtresult.Enabled = False

    End Sub
    Public Function ExecuteSQL(ByVal SQL As String, ByVal table As String)
        Try
            adapter = New OleDbDataAdapter(SQL, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=c:\student.mdb")
            adapter.Fill(ds, table)
            mytable = ds.Tables(0)
            rownumber = 0
            ' Only a table with rows sets myrow. An error is shown in a message box and gives False.
            If mytable.Rows.Count > 0 Then myrow = mytable.Rows(rownumber)
            Return True
        Catch
            MsgBox(Err.Description)
            Return False
        End Try
    End Function
End Class
