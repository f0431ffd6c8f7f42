Imports System.Drawing.Printing

Namespace Global.library
    ''' <summary>
    ''' A RichTextBox that prints its own text in its Font inside the document's margins, on as many
    ''' pages as it needs. A form feed starts a new page.
    ''' </summary>
    Public Class printRTB
        Inherits RichTextBox

        Private printLines() As String
        Private nextLine As Integer

        Public Sub PrintRichTextContents(ByVal pd As PrintDocument)
            'each form feed begins a line of its own, so a page break is always at a line's start;
            'the line breaks that end the text are dropped, so they start no page of their own
            printLines = Text.Replace(vbCr, "").TrimEnd(ControlChars.Lf).Replace(ControlChars.FormFeed, vbLf & ControlChars.FormFeed).Split(vbLf)
            nextLine = 0
            AddHandler pd.PrintPage, AddressOf printPage
            pd.Print()
            RemoveHandler pd.PrintPage, AddressOf printPage
        End Sub

        Private Sub printPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Dim top As Single = e.MarginBounds.Top
            Dim y As Single = top
            Dim height As Single
            'Mono draws a page's hundredth of an inch as a point, so its page is scaled back to size
            If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.ScaleTransform(0.72F, 0.72F)
            e.HasMorePages = False
            Do While nextLine < printLines.Length
                If printLines(nextLine).StartsWith(ControlChars.FormFeed) Then
                    printLines(nextLine) = printLines(nextLine).Substring(1)
                    If y > top Then e.HasMorePages = True : Exit Do
                End If
                'a long line wraps inside the margins; one that no longer fits goes to the next page
                height = Font.GetHeight(e.Graphics) * Math.Max(1, Math.Round(e.Graphics.MeasureString(printLines(nextLine), Font, e.MarginBounds.Width).Height /
                                                                              e.Graphics.MeasureString("X", Font).Height))
                If y + height > e.MarginBounds.Bottom And y > top Then e.HasMorePages = True : Exit Do
                e.Graphics.DrawString(printLines(nextLine), Font, Brushes.Black,
                                      New RectangleF(e.MarginBounds.Left, y, e.MarginBounds.Width, 0))
                y = y + height
                nextLine = nextLine + 1
            Loop
        End Sub
    End Class
End Namespace
