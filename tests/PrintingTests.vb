''' <summary>
''' Printing goes to the virtual PDF printer of CUPS (.ci/run), which writes each job to ~/PDF.
''' </summary>
Public Class PrintingTests
    Inherits StartedTests

    Private Shared ReadOnly PdfFolder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")

    ''' <summary>
    ''' Runs print and returns the PDF that the printer then writes, once its job is done.
    ''' </summary>
    Private Shared Function PrintedPdf(ByVal print As Action) As String
        ' The folder may not exist before the first job. The files already in it are listed so
        ' that only a new file counts as the result.
        Directory.CreateDirectory(PdfFolder)
        Dim before = Directory.GetFiles(PdfFolder)
        print()
        Dim pdf As String = Nothing
        Dim until = Now.AddSeconds(30)
        ' The loop waits for a new file and also for lpstat -o to list no pending jobs, so the
        ' file is not read while its job is still queued. After thirty seconds it stops, and it
        ' returns Nothing if no file has appeared.
        While (pdf Is Nothing OrElse Run("lpstat", "-o") <> "") AndAlso Now < until
            Threading.Thread.Sleep(200)
            pdf = Directory.GetFiles(PdfFolder).Except(before).FirstOrDefault
        End While
        Return pdf
    End Function

    Friend Shared Function Run(ByVal tool As String, ByVal arguments As String) As String
        ' Standard output can be redirected only for a process started without the shell. Reading
        ' to the end also waits until the tool closes its output.
        Using p = Process.Start(New ProcessStartInfo(tool, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return p.StandardOutput.ReadToEnd
        End Using
    End Function

    Private Shared Function Poppler(ByVal tool As String, ByVal pdf As String) As String
        ' pdfimages -list prints one row for each embedded image, including its width and height,
        ' which the tests match.
        Return Run(tool, "-list """ & pdf & """")
    End Function

    Private Shared Function PdfText(ByVal pdf As String) As String
        ' -layout keeps the text in its columns, and "-" sends the text to standard output.
        Return Run("pdftotext", "-layout """ & pdf & """ -")
    End Function

    Private Function ShownForm() As Form
        Dim f As New Form With {.Text = "Ledger", .Width = 400, .Height = 300, .BackColor = Drawing.Color.LightBlue}
        f.Show()
        ' Messages are pumped until the window handle exists, for eight seconds at most.
        Caller.PumpUntil(Function() f.IsHandleCreated)
        Return f
    End Function

    <Fact>
    Public Sub FormIsPrintedOnTheDefaultPrinter()
        Assert.Equal("PDF", TELTANORFormPrinter.GetDefaultPrinterName)
        Assert.True(TELTANORFormPrinter.IsDefaultPrinterInstalled)
        Assert.Contains("PDF", TELTANORFormPrinter.GetInstalledPrinters)
        Assert.True(TELTANORFormPrinter.AreAnyPrintersInstalled)

        Dim f = ShownForm()
        Dim name = ""
        ' Printing the whole form with a header gives an image the size of the form's outer 400 by
        ' 300, plus a text line of user and year values.
        Dim pdf = PrintedPdf(Sub() Assert.True(TELTANORFormPrinter.PrintForm(f, True, True, False, name)))
        Assert.Matches("image +400 +300 ", Poppler("pdfimages", pdf))
        Assert.Matches("GUser:JSMITH YR:24 SI:5 Di:12 SUser:JSMITH.TELTANOR CVer:", PdfText(pdf))
        pdf = PrintedPdf(Sub() Assert.True(TELTANORFormPrinter.PrintForm(f, False, False, False, name)))
        ' With the first two flags off, the image has the client area's size and no header line is
        ' printed.
        Assert.Matches("image +" & f.ClientSize.Width & " +" & f.ClientSize.Height & " ", Poppler("pdfimages", pdf))
        Assert.DoesNotContain("GUser:", PdfText(pdf))
        ' A form wider than the page is shrunk to it whole: as many dots an inch across as down.
        f.Width = 1600
        pdf = PrintedPdf(Sub() Assert.True(TELTANORFormPrinter.PrintForm(f, True, False, False, name)))
        ' The last row of the listing describes the image. Its thirteenth and fourteenth columns
        ' are the horizontal and vertical dots per inch.
        Dim ppi = Poppler("pdfimages", pdf).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Last.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(ppi(12), ppi(13))
        f.Close()
    End Sub

    <Fact>
    Public Sub PrinterDialogChoosesOrCancels()
        Dim f = ShownForm()
        Dim name = ""
        Dim pdf As String = Nothing
        ' With the dialog flag set, the printer dialog is answered with OK, and the chosen
        ' printer's name comes back through name.
        Caller.Answering(Sub() pdf = PrintedPdf(Sub() Assert.True(TELTANORFormPrinter.PrintForm(f, True, True, True, name))), "OK")
        Assert.Equal("PDF", name)
        Assert.NotNull(pdf)
        name = ""
        Caller.Answering(Sub() Assert.False(TELTANORFormPrinter.PrintForm(f, True, True, True, name)), "Cancel")
        Assert.Equal("", name)
        f.Close()

        Directory.CreateDirectory(Path.Combine(Caller.DataRoot, "QCCUser", "JSMITH", "temp"))
        Dim boxes = Caller.Answering(Sub() Assert.False(TELTANORFormPrinter.PrintForm(Nothing, True, True, False, name)), "OK")
        ' A missing form is refused with exactly one message box and nothing is printed.
        Assert.Contains("Form to print can't be nothing", boxes.Single)
    End Sub

    <Fact>
    Public Sub TextBoxIsPrintedPageByPage()
        Dim lines = Enumerable.Range(1, 150).Select(Function(i) "Line " & i).ToArray
        Dim text As New TextBox With {.Multiline = True, .Text = String.Join(vbCrLf, lines)}
        Dim pdf = PrintedPdf(Sub() Call New TELTANORTextBoxPrinter().PrintTextBox(text))
        Dim pages = PdfText(pdf).Split(vbFormFeed)
        ' pdftotext ends each page with a form feed, so more than one piece with text shows that
        ' the 150 lines ran onto further pages.
        Assert.True(pages.Count(Function(p) p.Trim <> "") > 1)
        ' Every line appears once and in order, so no line is lost or repeated at a page break.
        Assert.Equal(lines, pages.SelectMany(Function(p) p.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)).Select(Function(l) l.Trim).Where(Function(l) l <> ""))
    End Sub
End Class
