Imports System.Data.OleDb

Public Class FrmModifyClassInfo
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器所必需的
        InitializeComponent()

    End Sub

#End Region
    Public tablename As String = "class_Info"
    Public adapter As OleDbDataAdapter
    Public ds As New DataSet
    Public mytable As DataTable
    Public myrow As DataRow
    Public rownumber As Integer
    Public SearchSQL As String
    Public builder As OleDbCommandBuilder


    Private Sub FrmModifyClassInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxtClassno.Enabled = False
        ComboGrade.Enabled = False
        TxtInspector.Enabled = False
        TxtClassroom.Enabled = False

        tablename = "class_Info"
        SearchSQL = "select * from class_Info "
        ' Without its table the screen has nothing to show and closes once it has opened.
        If ExecuteSQL(SearchSQL, tablename) Then ShowData() Else BeginInvoke(New MethodInvoker(AddressOf Close))
    End Sub
    Private Sub ShowData()
        ' rownumber must lie between 0 and Rows.Count - 1; an empty table shows the empty boxes of a new row.
        If mytable.Rows.Count = 0 Then myrow = mytable.NewRow() Else myrow = mytable.Rows(rownumber)
        TxtClassno.Text = myrow(0).ToString()
        ComboGrade.Text = myrow(1).ToString()
        TxtInspector.Text = myrow(2).ToString()
        TxtClassroom.Text = myrow(3).ToString()
    End Sub

    Private Sub BtFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtFirst.Click
        BtNext.Enabled = True
        rownumber = 0
        ShowData()
    End Sub

    Private Sub BtPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtPrev.Click
        BtNext.Enabled = True
        rownumber = rownumber - 1
        If (rownumber < 0) Then
            rownumber = 0
            BtPrev.Enabled = False
        End If
        Call ShowData()
    End Sub

    Private Sub BtNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtNext.Click
        BtPrev.Enabled = True
        rownumber = rownumber + 1
        ' Clamp at the last row and disable BtNext until BtPrev is pressed.
        If (rownumber > mytable.Rows.Count - 1) Then
            rownumber = mytable.Rows.Count - 1
            BtNext.Enabled = False
        End If
        Call ShowData()
    End Sub

    Private Sub BtLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtLast.Click
        BtPrev.Enabled = True
        rownumber = mytable.Rows.Count - 1
        Call ShowData()
    End Sub

    Private Sub BtDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtDelete.Click
        ' An empty table has no record to delete.
        If mytable.Rows.Count > 0 AndAlso (MsgBox("确定要删除改记录吗？", vbOKCancel + vbExclamation, "警告") = vbOK) Then
            mytable.Rows(rownumber).Delete()
            builder = New OleDbCommandBuilder(adapter)
            adapter.Update(ds, "class_Info")
            ' Shows the row that now stands at this place, or the new last row.
            rownumber = Math.Min(rownumber, mytable.Rows.Count - 1)
            ShowData()
        End If
    End Sub

    Private Sub BtModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtModify.Click
        ' The class number stays read-only while the other fields are unlocked.
        TxtClassno.Enabled = False
        ComboGrade.Enabled = True
        TxtInspector.Enabled = True
        TxtClassroom.Enabled = True
    End Sub

    Private Sub BtUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtUpdate.Click
        ' Grade and head teacher must pass Testtxt. Class number and classroom must be numeric
        ' after trimming.
        If Not Testtxt(ComboGrade.Text) Then
            MsgBox("请选择班号！", vbOKOnly + vbExclamation, "警告")
            TxtClassno.Focus()
            Exit Sub
        End If
        If Not IsNumeric(Trim(TxtClassno.Text)) Then
            MsgBox("请输入数字！", vbOKOnly + vbExclamation, "警告")
            Exit Sub
        End If
        If Not Testtxt(TxtInspector.Text) Then
            MsgBox("请选择班号！", vbOKOnly + vbExclamation, "警告")
            TxtClassno.Focus()
            Exit Sub
        End If
        If Not IsNumeric(Trim(TxtClassroom.Text)) Then
            MsgBox("请输入数字！", vbOKOnly + vbExclamation, "警告")
            Exit Sub
        End If
        ' ExecuteSQL resets rownumber to 0, so the position is saved and restored. If it is past
        ' the end, myrow stays on the first row. A failed reload or an empty table writes nothing.
        Dim currentRow As Integer = rownumber
        SearchSQL = "select * from class_Info"
        tablename = "class_Info"
        If Not ExecuteSQL(SearchSQL, tablename) OrElse mytable.Rows.Count = 0 Then Exit Sub
        If currentRow < mytable.Rows.Count Then
            rownumber = currentRow
            myrow = mytable.Rows(rownumber)
        End If
        myrow(0) = Trim(TxtClassno.Text)
        myrow(1) = Trim(ComboGrade.Text)
        myrow(2) = Trim(TxtInspector.Text)
        myrow(3) = Trim(TxtClassroom.Text)
        mytable.GetChanges()
        ' The builder derives the UPDATE and DELETE commands from the select, which needs the
        ' table to return a primary key or unique column.
        builder = New OleDbCommandBuilder(adapter)
        adapter.Update(ds, "class_Info")
        MsgBox("修改班级信息成功！", vbOKOnly + vbExclamation, "警告")
        TxtClassno.Enabled = False
        ComboGrade.Enabled = False
        TxtInspector.Enabled = False
        TxtClassroom.Enabled = False
    End Sub

    Private Sub BtCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCancel.Click
        TxtClassno.Enabled = False
        ComboGrade.Enabled = False
        TxtInspector.Enabled = False
        TxtClassroom.Enabled = False
    End Sub

    ''' <summary>
    ''' The table in ds is emptied and filled anew, and rownumber is reset to 0
    ''' with myrow on the first row, if any. It gives True; an error is shown in a message and
    ''' gives False.
    ''' </summary>
    Function ExecuteSQL(ByVal SQL As String, ByVal table As String)
        Try
            adapter = New OleDbDataAdapter(SQL, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=c:\student.mdb")
            ds.Clear()
            adapter.Fill(ds, table)
            mytable = ds.Tables(0)
            rownumber = 0
            If mytable.Rows.Count > 0 Then myrow = mytable.Rows(rownumber)
            Return True
        Catch e As Exception
            MsgBox(Err.Description)
            Return False
        End Try
    End Function
End Class
