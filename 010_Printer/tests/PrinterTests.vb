Imports System.IO
Imports System.Reflection

' The prints go to the cups-pdf printer that the README sets up as the default printer.
Public Class PrinterTests

    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test writes its files into its own random
    ''' folder under the temp path.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    ' Presses the print dialog's print button; the click is posted, so that a window it opens is met by the next tick.
    Private Sub Accept(ByVal f As Form)
        f.BeginInvoke(New Action(AddressOf f.AcceptButton.PerformClick))
    End Sub

    ' Where cups-pdf writes this user's prints: the Out line of its configuration.
    Private Function PdfFolder() As String
        ' An /etc/passwd line is colon-separated, with the name in field 0 and the home directory
        ' in field 5; the home is needed to expand ${HOME}.
        Dim home = File.ReadLines("/etc/passwd").First(Function(l) l.StartsWith(Environment.UserName & ":")).Split(":"c)(5)
        ' The last Out line is taken; if there is none, the code falls back to
        ' /var/spool/cups-pdf/${USER}.
        Dim out = File.ReadLines("/etc/cups/cups-pdf.conf").LastOrDefault(Function(l) l.StartsWith("Out "))
        ' Substring(4) drops "Out "; for example, "Out ${HOME}/PDF" with the home /home/u gives
        ' /home/u/PDF.
        Return If(out Is Nothing, "/var/spool/cups-pdf/${USER}", out.Substring(4).Trim()).Replace("${HOME}", home).Replace("${USER}", Environment.UserName)
    End Function

    ' Waits for a new PDF holding the marker and returns its text (pages split by form feeds).
    Private Function PrintedText(ByVal before As String(), ByVal marker As String) As String
        ' The print is spooled and the PDF appears later, so the folder is polled every half
        ' second for up to a minute.
        Dim deadline = Now.AddSeconds(60)
        Do While Now < deadline
            Threading.Thread.Sleep(500)
            ' The folder may only exist after the first print has been written.
            If Not Directory.Exists(PdfFolder()) Then Continue Do
            ' Only files that were not there before the print are read, so earlier output never
            ' matches.
            For Each pdf In Directory.GetFiles(PdfFolder(), "*.pdf").Except(before)
                ' -layout keeps the page layout, and "-" sends the text to standard output, which
                ' is read to the end before WaitForExit so that a full pipe cannot hold the
                ' process.
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim text = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                If text.Contains(marker) Then
                    ' The matching PDF is removed once read; other new PDFs are left in place.
                    File.Delete(pdf)
                    Return text
                End If
            Next
        Loop
        Throw New TimeoutException("no PDF with " & marker & " in " & PdfFolder())
    End Function

    Private Function Lines(ByVal printed As String) As String()
        ' Splits on line feeds and on form feeds (page breaks), trims layout padding and drops
        ' blank lines, so all pages become one list comparable with RichTextBox1.Lines.
        Return printed.Split({vbLf, ChrW(12)}, StringSplitOptions.None).Select(Function(l) l.Trim()).Where(Function(l) l <> "").ToArray()
    End Function

    Private Function PdfsNow() As String()
        ' A missing folder means there were no PDFs before this print.
        Return If(Directory.Exists(PdfFolder()), Directory.GetFiles(PdfFolder(), "*.pdf"), New String() {})
    End Function

    Private Function OpenThreeLines(ByVal form As Printer.Form1, ByVal marker As String) As String
        Dim name = Path.Combine(folder, "three.txt")
        ' Three lines, each ended by a line feed; the marker makes the first line unique to the
        ' calling test when searching the PDFs.
        File.WriteAllText(name, marker & " one" & vbLf & "two" & vbLf & "three" & vbLf)
        form.OpenFileDialog1.InitialDirectory = folder
        ' MenuItem2 opens the file, and afterwards a single box reports that the end of the file
        ' was reached.
        Dim messages = WithModal(AddressOf form.MenuItem2.PerformClick, handler:=Sub(f) ChooseFile(form.OpenFileDialog1, name))
        Assert.Equal({"文件读取完毕，已经读到文件末尾。"}, messages)
        Return name
    End Function

    <Fact>
    Public Sub OpenFillsTheEditorAndSaveWritesItsText()
        Using form As New Printer.Form1
            form.Show()
            Dim name = OpenThreeLines(form, "Alpha")
            ' Take(3) because the final line feed can leave an empty fourth line.
            Assert.Equal({"Alpha one", "two", "three"}, form.RichTextBox1.Lines.Take(3))
            ' FileName keeps the opened path; the offline print form is given this path later.
            Assert.Equal(name, form.FileName)
            form.RichTextBox1.Text = "saved text" & vbLf & "line two"
            Dim saved = Path.Combine(folder, "saved.txt")
            form.SaveFileDialog1.InitialDirectory = folder
            WithModal(AddressOf form.MenuItem3.PerformClick, handler:=Sub(f) ChooseFile(form.SaveFileDialog1, saved))
            Assert.Equal(form.RichTextBox1.Text, File.ReadAllText(saved))
        End Using
    End Sub

    ' A cancelled save dialog writes nothing, also after an earlier save.
    <Fact>
    Public Sub SavingWithoutANameWarns()
        Using form As New Printer.Form1
            form.Show()
            ' With nothing chosen in the dialog there is no file name, so MenuItem3 shows the
            ' "enter a file name" box.
            Dim messages = WithModal(AddressOf form.MenuItem3.PerformClick, DialogResult.Cancel)
            Assert.Equal({"请输入您要保存的文件名。"}, messages)
            form.RichTextBox1.Text = "first"
            Dim saved = Path.Combine(folder, "first.txt")
            WithModal(AddressOf form.MenuItem3.PerformClick, handler:=Sub(f) ChooseFile(form.SaveFileDialog1, saved))
            form.RichTextBox1.Text = "second"
            messages = WithModal(AddressOf form.MenuItem3.PerformClick, DialogResult.Cancel)
            Assert.Equal({"请输入您要保存的文件名。"}, messages)
            Assert.Equal("first", File.ReadAllText(saved))
        End Using
    End Sub

    ' Opens the preview and reads its pages before it closes: where each line of text starts
    ' (its leftmost and topmost inked pixel), page after page.
    Private Function PreviewedLines(ByVal form As Printer.Form1) As List(Of Drawing.Point)
        Dim found As New List(Of Drawing.Point)
        WithModal(AddressOf form.MenuItem7.PerformClick,
                  handler:=Sub(f)
                      ' page_infos is a private field of the preview control that holds the
                      ' rendered pages; it is read through reflection.
                      Dim pages = GetType(PrintPreviewControl).GetField("page_infos", Flags).GetValue(CType(f, PrintPreviewDialog).PrintPreviewControl)
                      ' If no pages have been rendered yet, the handler returns without closing
                      ' the dialog.
                      If pages Is Nothing Then Exit Sub
                      For Each page As Drawing.Printing.PreviewPageInfo In pages
                          ' above is the first inked x of the previous row, or -1 if that row was
                          ' blank.
                          Dim image As Drawing.Bitmap = page.Image, above = -1
                          For y = 0 To image.Height - 1
                              ' The first pixel whose red value is below 128 counts as ink;
                              ' DefaultIfEmpty gives -1 for a blank row.
                              Dim row = y, x = Enumerable.Range(0, image.Width).Where(Function(i) image.GetPixel(i, row).R < 128).DefaultIfEmpty(-1).First()
                              ' Only an inked row directly below a blank row is recorded, so a
                              ' line inked on rows 100–110 adds just (x, 100); each text line
                              ' gives one point as long as lines are separated by blank rows.
                              If x >= 0 AndAlso above < 0 Then found.Add(New Drawing.Point(x, y))
                              above = x
                          Next
                      Next
                      f.Close()
                  End Sub)
        Return found
    End Function

    ' Every line whole, from the first one, inside the margins.
    Private Sub AssertPreviewShows(ByVal form As Printer.Form1)
        Dim found = PreviewedLines(form)
        ' One point for each editor line means that no line is lost, cut in two or repeated across
        ' page breaks.
        Assert.Equal(form.RichTextBox1.Lines.Length, found.Count)
        ' The leftmost ink must lie between the left margin and 200 pixels; the next check does
        ' the same for the top.
        Assert.InRange(found.Min(Function(p) p.X), form.PrintDocument1.DefaultPageSettings.Margins.Left, 200)
        Assert.InRange(found.Min(Function(p) p.Y), form.PrintDocument1.DefaultPageSettings.Margins.Top, 200)
    End Sub

    <Fact>
    Public Sub PreviewShowsALongTextWholeOnItsPages()
        Using form As New Printer.Form1
            form.Show()
            ' 300 lines span several pages.
            form.RichTextBox1.Text = String.Join(vbLf, Enumerable.Range(1, 300).Select(Function(i) "Line " & i))
            AssertPreviewShows(form)
        End Using
    End Sub

    <Fact>
    Public Sub PreviewThenPrintThenPreview()
        Using form As New Printer.Form1
            form.Show()
            ' The prefix attaches only to the first joined item, so the lines are "Delta 1", "2",
            ' …, "150", and "Delta 1" starts the print.
            form.RichTextBox1.Text = "Delta " & String.Join(vbLf, Enumerable.Range(1, 150))
            AssertPreviewShows(form)
            Dim before = PdfsNow()
            ' MenuItem9 opens the print dialog, and Accept presses its print button.
            WithModal(AddressOf form.MenuItem9.PerformClick, handler:=AddressOf Accept)
            Assert.Equal(form.RichTextBox1.Lines, Lines(PrintedText(before, "Delta 1")))
            ' A second preview after the print must again show every line from the first one
            ' onward.
            AssertPreviewShows(form)
        End Using
    End Sub

    <Fact>
    Public Sub PrintDocumentPutsTheEditorTextOnThePdfPrinter()
        Using form As New Printer.Form1
            form.Show()
            OpenThreeLines(form, "Bravo")
            ' "Row 1" … "Row 100" follow the three opened lines; the final line feed of "three"
            ' puts "Row 1" on its own line, 103 lines in all.
            form.RichTextBox1.AppendText(String.Join(vbLf, Enumerable.Range(1, 100).Select(Function(i) "Row " & i)))
            Dim before = PdfsNow()
            WithModal(AddressOf form.MenuItem9.PerformClick, handler:=AddressOf Accept)
            Dim printed = PrintedText(before, "Bravo one")
            ' Those 103 lines are expected to fill exactly two non-blank pages.
            Assert.Equal(2, printed.Split(ChrW(12)).Where(Function(p) p.Trim() <> "").Count())
            Assert.Equal(form.RichTextBox1.Lines, Lines(printed))
        End Using
    End Sub

    <Fact>
    Public Sub OfflinePrintPrintsTheOpenedFileNotTheEditor()
        Using form As New Printer.Form1
            form.Show()
            Dim name = OpenThreeLines(form, "Charlie")
            ' The editor now differs from the file; the offline print must still show the file's
            ' three lines.
            form.RichTextBox1.Text = "edited"
            form.MenuItem11.PerformClick()
            Dim offline = Application.OpenForms.OfType(Of Printer.FrmOffline)().Single()
            ' FrmOffline shows the form's FileName in TextBox1.
            Assert.Equal(name, offline.TextBox1.Text)
            Dim before = PdfsNow()
            ' Button1 reads the file and calls Print with no dialog, so no WithModal is needed.
            offline.Button1.PerformClick()
            Assert.Equal({"Charlie one", "two", "three"}, Lines(PrintedText(before, "Charlie one")))
            offline.Button2.PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of Printer.FrmOffline)())
        End Using
    End Sub

End Class
