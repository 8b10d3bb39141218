''' <summary>
''' Checks print preview, page setup and printing of 150 lines of text, enough for several pages.
''' Both the preview and print buttons first say the file must be saved, then save it through a file
''' dialog and open Form2. Printed output is looked for as a new PDF in the folder the printer
''' writes to, and its text is read back with pdftotext. PdfTests checks the ribbon's PDF conversion
''' the same way.
''' </summary>
Public Class PrintTests
    Inherits InNewTab

    ''' <summary>Pages of text in an untitled tab: the button saves them first, then opens Form2.</summary>
    Private Function OpenForm2(button As String, message As String) As VeldaZa.Form2
        Type(String.Join(vbLf, PageLines))
        Dim said As New List(Of String)
        ' The order of the answers matters: the message box comes first and is pressed OK, then
        ' the save dialog gets a path.
        Click(button, Press("OK", said), FileName(NewPath("pages.txt")))
        Assert.Equal({message}, said)
        Return OpenForm(Of VeldaZa.Form2)()
    End Function

    <Fact>
    Sub PreviewShowsEveryPage()
        Dim form2 As VeldaZa.Form2 = OpenForm2("previewRibbonButton2", "File must be saved prior to print preview")
        Dim lastPage As Integer = [Get](Function()
                                            form2.PrintPreviewControl1.Refresh()
                                            ' StartPage stops at the last page there is.
                                            form2.PrintPreviewControl1.StartPage = 1000
                                            Return form2.PrintPreviewControl1.StartPage
                                        End Function)
        ' StartPage counts from zero, so a last page of 1 or more means at least two pages.
        Assert.True(lastPage >= 1, "one page only")
    End Sub

    <Fact>
    Sub PageSetupShapesThePages()
        Try
            Click("PageSetupRibbonButton3", Sub(dialog)
                                                ' The radio button's text carries its mnemonic
                                                ' ampersand.
                                                Find(Of RadioButton)(dialog, Function(r) r.Text = "L&andscape").Checked = True
                                                Press("OK")(dialog)
                                            End Sub)
            Assert.True([Get](Function() Window.PrintDocument1.DefaultPageSettings.Landscape))
        Finally
            ' PrintDocument1 belongs to the one window that every test shares, so portrait is
            ' restored even when the test fails.
            Run(Sub() Window.PrintDocument1.DefaultPageSettings.Landscape = False)
        End Try
    End Sub

    <Fact>
    Sub PrintWritesTheTextToThePrinter()
        Dim printed As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        ' Files already in the folder are noted so that the new PDF is whichever file appears
        ' beyond them.
        Dim before As String() = If(Directory.Exists(printed), Directory.GetFiles(printed), {})
        Dim form2 As VeldaZa.Form2 = OpenForm2("printRibbonButton2", "File must be saved prior to printing")
        [Do](AddressOf form2.PrintButton.PerformClick, Press("OK"))
        Dim pdf As String = WaitFor(Function() If(Directory.Exists(printed), Directory.GetFiles(printed).Except(before).FirstOrDefault(), Nothing), "the printed PDF")
        ' PdfText gives Nothing while pdftotext cannot read the file, so WaitFor retries until the
        ' PDF is whole.
        Dim text As String = WaitFor(Function() PdfText(pdf), "the PDF to be written")
        ' pdftotext ends pages with form feeds, so splitting on line feeds and form feeds and
        ' dropping empty entries must give back every line in order.
        Assert.Equal(PageLines, text.Split({vbLf, vbFormFeed}, StringSplitOptions.RemoveEmptyEntries))
        ' Two form feeds show that the text ran over more than one page.
        Assert.True(text.Count(Function(c) c = vbFormFeed) >= 2)
    End Sub

    ''' <summary>The text pdftotext reads from the PDF, or Nothing while it can't read it yet.</summary>
    Friend Shared Function PdfText(pdf As String) As String
        ' -layout keeps the lines as placed, and "-" sends the text to standard output, which is
        ' read to its end before the exit code is checked.
        Dim read As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text As String = read.StandardOutput.ReadToEnd()
        read.WaitForExit()
        Return If(read.ExitCode = 0, text, Nothing)
    End Function

End Class

''' <summary>
''' Checks the ribbon's PDF conversion, reading the written file back with PdfText.
''' </summary>
Public Class PdfTests
    Inherits InNewTab

    <Fact>
    Sub ConvertWritesTheTextOnPagesInOrder()
        Dim pdf As String = NewPath("out.pdf")
        Type(String.Join(vbLf, PageLines))
        Click("PDFButton", FileName(pdf))
        Dim text As String = PrintTests.PdfText(pdf)
        ' Unlike the printed text, each line is trimmed before comparing, so space around a line
        ' does not count.
        Assert.Equal(PageLines, text.Split({vbLf, vbFormFeed}, StringSplitOptions.RemoveEmptyEntries).Select(Function(line) line.Trim()))
        Assert.True(text.Count(Function(c) c = vbFormFeed) >= 2)
    End Sub

    <Fact>
    Sub ConvertWritesNothingWhenTheSaveIsCancelled()
        Dim pdf As String = NewPath("out.pdf")
        Type("text")
        Click("PDFButton", Sub(dialog)
                               ' The name box is filled before Cancel, so a missing file shows
                               ' that cancelling writes nothing even with a path given.
                               NameBox(dialog).Text = pdf
                               Press("Cancel")(dialog)
                           End Sub)
        Assert.False(File.Exists(pdf))
    End Sub

End Class
