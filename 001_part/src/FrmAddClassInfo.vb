' Adds one class record to the Class_Info table of a Jet database from four form inputs. The OK
' handler loads the whole table into the shared dataset and rejects the entry if column 0 already
' equals the trimmed class number. Otherwise it appends a row and saves it through a command
' builder bound to the same adapter. ExecuteSQL fills the same dataset and points the shared row
' fields at the first row of its first table.
Option Strict Off
Option Explicit On
Partial Public Class FrmAddClassInfo
    Public adapter As System.Data.OleDb.OleDbDataAdapter
    Public ds As New DataSet
    Public mytable As DataTable
    Public myrow As DataRow
    Public rownumber As Integer
    Public SearchSQL As String
    Public builder As System.Data.OleDb.OleDbCommandBuilder

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Private Sub BtCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCancel.Click
        Me.Dispose()
    End Sub

    Private Sub FrmAddClassInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BtOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOK.Click
        Dim i As Integer
        SearchSQL = "select * from Class_Info "
        adapter = New System.Data.OleDb.OleDbDataAdapter(SearchSQL, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=c:\student.mdb")
        adapter.Fill(ds, "Class_Info")
        mytable = ds.Tables(0)
        For i = 0 To mytable.Rows.Count - 1
            myrow = mytable.Rows(i)
            ' The text comparison is exact; on a match nothing is saved and the form stays open
            ' for a new entry.
            If Trim(TxtClassno.Text) = myrow.Item(0).ToString Then
                MsgBox("学号重复，请重新输入！", vbExclamation, "警告")
                Exit Sub
            End If
        Next
        Dim NewData As DataRow
        NewData = mytable.NewRow
        ' Columns are filled by position, so the table's first four columns must be class number,
        ' grade, inspector and classroom in that order.
        NewData.Item(0) = Trim(TxtClassno.Text)
        NewData.Item(1) = Trim(ComboGrade.Text)
        NewData.Item(2) = Trim(TxtInspector.Text)
        NewData.Item(3) = Trim(TxtClassroom.Text)
        mytable.Rows.Add(NewData)
        ' The builder derives the INSERT from the adapter's select text; without it Update cannot
        ' save the added row.
        builder = New System.Data.OleDb.OleDbCommandBuilder(adapter)
        adapter.Update(ds, "Class_Info")
        MsgBox("添加班级信息成功！", vbExclamation, "警告")
        Me.Dispose()
    End Sub
    Function ExecuteSQL(ByVal SQL As String, ByVal table As String)
        Try
            adapter = New System.Data.OleDb.OleDbDataAdapter(SQL, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=c:\student.mdb")
            adapter.Fill(ds, table)
            ' Tables(0) is the first table ever added to the shared dataset, not necessarily the
            ' one named by table.
            mytable = ds.Tables(0)
            rownumber = 0
            ' With zero rows this throws, and the catch shows the error, leaving myrow unchanged.
            myrow = mytable.Rows(rownumber)
        Catch exp As Exception
            MsgBox(Err.Description)
        End Try
    End Function
End Class
