Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

#Region " 事件 "

    ''' <summary>
    ''' FileName holds the path of the last opened file and is read by preview and the offline
    ''' window. Saving writes to sFileName only, so saving under a new name does not change
    ''' FileName.
    ''' </summary>
    Public FileName As String
    Dim sFileName As String

#End Region


#Region "  主窗体事件"

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Me.Close()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim result As DialogResult
        With OpenFileDialog1
            .Title = "读取文件"
            .CheckFileExists = True
            .CheckPathExists = True
            .Filter = "所有文件(*.*)|*.*"
            result = .ShowDialog()
            Me.FileName = .FileName
        End With
        If result = DialogResult.Cancel Then
            Exit Sub
        End If
        If Me.FileName = "" Then
            MessageBox.Show("该文件不存在，请检查您选取的文件名和路径。", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim line As String
        Me.RichTextBox1.Text = ""
        Dim objReader As System.IO.StreamReader = System.IO.File.OpenText(Me.FileName)
        Do

            line = objReader.ReadLine()
            If Not line Is Nothing Then
                ' ReadLine strips the line ending, so NewLine is added back. Every line, including
                ' the last, ends with CRLF whatever the file used.
                Me.RichTextBox1.AppendText(line + ControlChars.NewLine)
            Else
                ' This runs once, on the pass where ReadLine returns Nothing, which also ends the
                ' loop.
                MessageBox.Show("文件读取完毕，已经读到文件末尾。", "读取信息", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Loop Until line Is Nothing
        objReader.Close()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        With Me.SaveFileDialog1
            .Title = "保存文件"
            .CheckFileExists = False
            .CheckPathExists = False
            .CreatePrompt = True
            .Filter = "所有文件(*.*)|*.*"
            ' A cancelled dialog leaves no name, so the last saved file is not written again.
            Me.sFileName = If(.ShowDialog() = DialogResult.OK, .FileName, "")
        End With
        If Me.sFileName = "" Then
            MessageBox.Show("请输入您要保存的文件名。", "错误信息", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' CreateText replaces an existing file and writes UTF-8.
        Dim objWriter As System.IO.StreamWriter = System.IO.File.CreateText(Me.sFileName)
        objWriter.Write(Me.RichTextBox1.Text)
        objWriter.Close()
    End Sub

#End Region


    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        ' The job takes the opened path as its name. It is empty if no file was opened.
        Me.PrintDocument1.DocumentName = Me.FileName
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        ' Mono's preview draws through a status-dialog controller it finds on the document (a print
        ' leaves one there), or else puts its own there and leaves it: so none is set for the preview,
        ' and the document's own is put back after it.
        Dim controller As System.Drawing.Printing.PrintController = Me.PrintDocument1.PrintController
        Me.PrintDocument1.PrintController = Nothing
        Try
            Me.PrintPreviewDialog1.ShowDialog()
        Catch nError As Exception
            System.Windows.Forms.MessageBox.Show(nError.Message, "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.PrintDocument1.PrintController = controller
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        With Me.PageSetupDialog1
            .AllowPaper = True
            .AllowOrientation = True
            .AllowPrinter = True
            .Document = Me.PrintDocument1
            ' Landscape is set each time the dialog opens, so an earlier portrait choice is reset.
            .PageSettings.Landscape = True


            .ShowDialog()

        End With
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        With Me.PrintDialog1
            .AllowSelection = True
            .AllowSomePages = True
            .Document = Me.PrintDocument1
            If .ShowDialog = DialogResult.OK Then
                Try
                    Me.PrintDocument1.Print()
                Catch nError As Exception
                    System.Windows.Forms.MessageBox.Show(nError.Message, "打印错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End With

    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        Dim offlineForm As New FrmOffline
        ' Only the path is passed, not the editor text.
        offlineForm.TextBox1.Text = Me.FileName
        offlineForm.Show()
    End Sub

    ' Where the next page of the editor's text starts; back to 0 once the last page is drawn.
    Dim printPosition As Integer

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        printPosition = PrintTextPage(Me.RichTextBox1.Text, printPosition, Me.RichTextBox1.Font, e, Me.PrintDocument1.PrintController.IsPreview)
        If Not e.HasMorePages Then printPosition = 0
    End Sub

    ''' <summary>
    ''' Draws as many whole lines of text, from start on, as fit within the page margins, and
    ''' returns where the next page starts. HasMorePages is set while text is left.
    ''' A print is drawn in points (the margins are in hundredths of an inch), a preview in the
    ''' default unit: Mono lays text out in the device's own unit whatever the page unit, points on
    ''' its PostScript printing and pixels on the preview's bitmap.
    ''' </summary>
    Friend Shared Function PrintTextPage(ByVal text As String, ByVal start As Integer, ByVal font As Font, ByVal e As System.Drawing.Printing.PrintPageEventArgs, Optional ByVal preview As Boolean = False) As Integer
        Dim chars As Integer, lines As Integer
        Dim format As New StringFormat(StringFormatFlags.LineLimit)
        Dim rest As String = text.Substring(start)
        Dim factor As Single = If(preview, 1, 0.72F)
        Dim area As New RectangleF(e.MarginBounds.X * factor, e.MarginBounds.Y * factor, e.MarginBounds.Width * factor, e.MarginBounds.Height * factor)
        If Not preview Then e.Graphics.PageUnit = GraphicsUnit.Point
        e.Graphics.MeasureString(rest, font, area.Size, format, chars, lines)
        e.Graphics.DrawString(rest.Substring(0, chars), font, Brushes.Black, area, format)
        e.HasMorePages = start + chars < text.Length
        Return start + chars
    End Function

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        MessageBox.Show("打印机程序", "帮助", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
