'脱机打印: prints the opened file's text as it is on disk, without loading it into the editor.
Public Class FrmOffline

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ' The file's text and where its next page starts.
    Dim printText As String
    Dim printPosition As Integer

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            printText = System.IO.File.ReadAllText(Me.TextBox1.Text)
            printPosition = 0
            Me.PrintDocument1.DocumentName = Me.TextBox1.Text
            Me.PrintDocument1.Print()
        Catch nError As Exception
            MessageBox.Show(nError.Message, "打印错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        printPosition = Form1.PrintTextPage(printText, printPosition, Me.Font, e)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
