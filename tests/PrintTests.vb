Imports System.Drawing.Printing
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Threading

''' <summary>Needs the PDF printer of the README as the default printer.</summary>
Public Class PrintTests
    ''' <summary>
    ''' Prints through the header dialog and the print dialog, then reads back the PDF the default
    ''' printer writes.
    ''' </summary>
    <Fact>
    Public Sub printGivesPagesOfQuestionsThenTheKey()
        Dim pdfFolder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "PDF")
        ' The files already in the folder are noted, so the new PDF is the only file not in that
        ' list.
        Dim before = Directory.CreateDirectory(pdfFolder).GetFiles().Select(Function(file) file.FullName)
        clickLater(ui(Function() main.createHeader))
        Dim header = waitForWindow("Header")
        ui(Sub()
               header.Controls("headerText").Text = "Algebra Quiz"
               ' Close goes through fHeader's FormClosing, which only hides the window, so the
               ' header text stays for the next worksheet.
               header.Close()
           End Sub)
        Try
            generate(9, 0, 0, 0)
            Dim worksheet As String = ui(Function() main.questionPreview.Text)
            clickLater(ui(Function() main.printFile))
            answerDialog("Print", "OK")

            Dim printed As String = Nothing
            ' Waits up to 30 seconds (300 tries of 100 ms) for a new file that is not empty.
            For tries = 1 To 300
                printed = Directory.GetFiles(pdfFolder).Except(before).FirstOrDefault()
                If printed IsNot Nothing AndAlso New FileInfo(printed).Length > 0 Then Exit For
                Thread.Sleep(100)
            Next
            Thread.Sleep(500)
            Dim pdftotext = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & printed & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim pages = pdftotext.StandardOutput.ReadToEnd().Split(ControlChars.FormFeed)

            Dim numbers = Function(page As String) Regex.Matches(page, "(?m)^(\d+)\. ").Cast(Of Match).Select(Function(m) CInt(m.Groups(1).Value))
            ' createWorksheet puts a blank line between the header and the first question.
            Assert.StartsWith("Algebra Quiz" & vbLf & vbLf & "1. ", pages(0))
            Assert.Equal(Enumerable.Range(1, 7), numbers(pages(0)))
            ' Seven questions a page puts a form feed before question 8. The key follows on that
            ' same page, as printRTB breaks only at a form feed or a full page.
            Assert.Equal({8, 9}.Concat(Enumerable.Range(1, 9)), numbers(pages(1)))
            Assert.Equal(9, Regex.Matches(pages(1), "(?m)^\d+\. [ABCD]$").Count)
            Assert.Equal(2, pages.Length - 1) 'pdftotext ends each page with a form feed
            ' Printing leaves the worksheet in the preview as it was.
            Assert.Equal(worksheet, ui(Function() main.questionPreview.Text))
        Finally
            ui(Sub() header.Controls("headerText").Text = "")
        End Try
    End Sub

    <Fact>
    Public Sub printRTBBreaksAPageThatIsFullButNotForTheLineBreaksAtTheEnd()
        ' PreviewPrintController keeps the pages it is given instead of sending them to a printer.
        Dim pageCount = Function(text As String)
                            Dim preview As New PreviewPrintController
                            ui(Sub()
                                   Dim box As New library.printRTB
                                   box.Font = New Font("Courier New", 12)
                                   box.Text = text
                                   Dim document As New PrintDocument
                                   document.PrintController = preview
                                   box.PrintRichTextContents(document)
                               End Sub)
                            Return preview.GetPreviewPageInfo().Length
                        End Function
        Dim lines = String.Join(vbLf, Enumerable.Range(1, 150))
        Assert.InRange(pageCount(lines), 3, 5)
        ' printRTB trims the line feeds at the end, so 200 of them add no page.
        Assert.Equal(pageCount(lines), pageCount(lines & New String(ControlChars.Lf, 200)))
    End Sub
End Class
