''' <summary>
''' Form that checks four text inputs for an exam result, loads result_Info into the shared DataSet
''' through ExecuteSQL, appends one row and writes it back. BtOK_Click relies on ExecuteSQL having
''' set adapter and mytable first, then attaches a command builder to that same adapter before
''' Update.
''' </summary>
Public Class FrmAddResult
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Used as the DataSet table name for both Fill and Update, so the two calls address the same
    ''' table.
    ''' </summary>
    Private tablename As String = "result_Info"
    Public adapter As System.Data.OleDb.OleDbDataAdapter
    Public ds As New DataSet
    Public mytable As DataTable
    Public myrow As DataRow
    Public rownumber As Integer
    Public SearchSQL As String
    Public builder As System.Data.OleDb.OleDbCommandBuilder

    


#Region " Windows 窗体设计器生成的代码 "

#End Region

    Private Sub BtOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOK.Click
        Dim newrow As DataRow
        ' Checks run in order; only the first failing box gets a warning and focus, and nothing is
        ' saved.
        If Not IsNumeric(TxtCourseno.Text) Then
            MsgBox("请输入课程编号！", MsgBoxStyle.Exclamation, "警告")
            TxtCourseno.Focus()
        ElseIf Not IsDate(TxtDate.Text) Then
            MsgBox("考试日期！", MsgBoxStyle.Exclamation, "警告")
            TxtDate.Focus()
        ElseIf Not IsNumeric(TxtSID.Text) Then
            MsgBox("请输入学号", MsgBoxStyle.Exclamation, "警告")
            TxtSID.Focus()
        ElseIf Not IsNumeric(TxtResult.Text) Then
            MsgBox("请输入分数", MsgBoxStyle.Exclamation, "警告")
            TxtResult.Focus()
        Else
            SearchSQL = "select * from result_Info "
            If Not ExecuteSQL(SearchSQL, tablename) Then Exit Sub
            ' Columns are set by position, so they depend on the column order returned by select
            ' *; column 0 is left unset.
            newrow = mytable.NewRow()


            newrow(1) = Trim(TxtDate.Text)
            newrow(2) = Trim(TxtSID.Text)
            newrow(3) = Trim(TxtCourseno.Text)
            newrow(4) = Trim(TxtResult.Text)

            mytable.Rows.Add(newrow)

            ' The builder derives the insert command from the adapter's select text; Update needs
            ' it to write the added row.
            builder = New System.Data.OleDb.OleDbCommandBuilder(adapter)
            adapter.Update(ds, tablename)
            MsgBox("添加成绩信息成功！", MsgBoxStyle.Exclamation, "警告")
            Me.Dispose()    '关闭添加成绩信息窗口
        End If
    End Sub

    Private Sub BtCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCancel.Click
        Me.Dispose()    '关闭添加成绩信息窗口
    End Sub

    Public Function ExecuteSQL(ByVal SQL As String, ByVal table As String)
        Try
            adapter = New System.Data.OleDb.OleDbDataAdapter(SQL, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=c:\student.mdb")

            adapter.Fill(ds, table)
            ' Takes the first table in ds, which is the one just filled here.
            mytable = ds.Tables(0)
            ' myrow becomes the first row only when the table has rows; otherwise it keeps its
            ' earlier value.
            rownumber = 0
            If mytable.Rows.Count > rownumber Then
                myrow = mytable.Rows(rownumber)
            End If
            Return True
        Catch
            ' The error is shown, and False keeps the caller from adding the row.
            MsgBox(Err.Description)
            Return False
        End Try
    End Function


End Class
