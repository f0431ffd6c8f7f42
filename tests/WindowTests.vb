''' <summary>
''' Drives the main window and checks what a user sees: its title, visible panels and toolbar items,
''' limits and check boxes saved across a close, the link label's handler, the large preview window,
''' and the header window whose text heads each form's question preview. Several tests rely on the
''' order of their steps: settings are read only after the window closes, and header text typed
''' earlier stays in use after the header window is closed.
''' </summary>
Public Class WindowTests
    <Fact>
    Public Sub startsWithItsPanelsCheckBoxesAndToolbar()
        Assert.Equal("Equation Challenger", ui(Function() main.Text))
        Assert.True(ui(Function() main.Visible And main.Panel1.Visible And main.solutionTypes.Visible And main.unique.Visible And main.ToolStrip1.Visible))
        ' Hidden items are filtered out first, so the array must match the visible items in both
        ' order and count.
        Assert.Equal({"printFile", "saveAllButton", "saveOneOnly", "preview", "generateForms", "createHeader", "numForms", "clear", "ToolStripSeparator1", "ToolStripLabel1"},
                     ui(Function() main.ToolStrip1.Items.Cast(Of ToolStripItem).Where(Function(i) i.Visible).Select(Function(i) i.Name).ToArray()))
    End Sub

    <Fact>
    Public Sub limitsAndCheckBoxesComeBackAfterARestart()
        ui(Sub()
               main.maxAnswer.Value = 12 : main.maxCoeff.Value = 9 : main.maxConstant.Value = 7
           End Sub)
        ' Each click toggles its box, so this round leaves both Checked and the round below
        ' returns them to Unchecked.
        click(main.hints) : click(main.randomVar)
        ui(Sub() main.Close())
        ' A new MySettings instance loads the stored values, so these asserts see what the close
        ' persisted rather than the live controls.
        Dim saved = New Global.equationChallenge.My.MySettings()
        Assert.Equal({12D, 9D, 7D}, {saved.keepAnswerValue, saved.keepCoeffValue, saved.keepConstValue})
        Assert.Equal({CheckState.Checked, CheckState.Checked}, {saved.keepHints, saved.keepRandomVar})
        ' The hints box keeps this caption while checked.
        Assert.Equal("Turn on mouse tips.", ui(Function() main.hints.Text))

        ui(Sub()
               main.maxAnswer.Value = 5 : main.maxCoeff.Value = 5 : main.maxConstant.Value = 5
           End Sub)
        click(main.hints) : click(main.randomVar)
        ui(Sub() main.Close())
        saved = New Global.equationChallenge.My.MySettings()
        Assert.Equal({5D, 5D, 5D}, {saved.keepAnswerValue, saved.keepCoeffValue, saved.keepConstValue})
        Assert.Equal({CheckState.Unchecked, CheckState.Unchecked}, {saved.keepHints, saved.keepRandomVar})
    End Sub

    <Fact>
    Public Sub linkLabelRunsItsHandler()
        ' This Mono cannot hand a web address to a browser, so the handler's Process.Start throws.
        Dim thrown = Record.Exception(Sub() ui(Sub() main.ToolStripLabel1.PerformClick()))
        ' GetBaseException unwraps any outer exception so the test finds the Win32Exception
        ' however the handler's failure is rethrown.
        Assert.IsType(Of ComponentModel.Win32Exception)(thrown.GetBaseException())
    End Sub

    <Fact>
    Public Sub largePreviewShowsTheWorksheetAndKey()
        generate(3, 0, 0, 0)
        ui(Sub() main.largePreview.PerformClick())
        Dim large = waitForWindow("Large Preview")
        ' Trailing whitespace is trimmed on both sides so only the visible text has to match.
        Assert.Equal(ui(Function() main.questionPreview.Text.TrimEnd()), ui(Function() large.Controls("largePreviewQuestions").Text.TrimEnd()))
        Assert.Equal(ui(Function() main.answerPreview.Text.TrimEnd()), ui(Function() large.Controls("largePreviewAnswers").Text.TrimEnd()))
        ui(Sub() large.Close())
    End Sub

    <Fact>
    Public Sub headerTopsEveryFormUntilItIsEmptied()
        clickLater(ui(Function() main.createHeader))
        Dim header = waitForWindow("Header")
        ui(Sub()
               header.Controls("headerText").Text = "Algebra Quiz" & vbCrLf & "Name:"
               header.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
           End Sub)
        Assert.False(ui(Function() header.Visible))
        generate(3, 0, 0, 0, forms:=2)
        ' The header was typed with CrLf but appears with Lf breaks, then one blank line before
        ' question 1.
        Assert.StartsWith("Algebra Quiz" & vbLf & "Name:" & vbLf & vbLf & "1. ", ui(Function() main.questionPreview.Text))
        ui(Sub() main.pageNum.Value = 2)
        ' Form 2 gets the same header as form 1.
        Assert.StartsWith("Algebra Quiz" & vbLf & "Name:" & vbLf & vbLf & "1. ", ui(Function() main.questionPreview.Text))
        ' Generate from form 2 writes the header of form 1 once.
        generate(3, 0, 0, 0, forms:=2)
        Assert.StartsWith("Algebra Quiz" & vbLf & "Name:" & vbLf & vbLf & "1. ", ui(Function() main.questionPreview.Text))
        ui(Sub() main.pageNum.Value = 2)

        ' Its close box only hides it, so what is written stays.
        ui(Sub()
               header.Controls("headerText").Text = "Quiz B"
               header.Close()
           End Sub)
        ui(Sub() main.pageNum.Value = 1)
        ' The hidden window's text is still read, so Quiz B now heads form 1.
        Assert.StartsWith("Quiz B" & vbLf & vbLf & "1. ", ui(Function() main.questionPreview.Text))

        ui(Sub() header.Controls("headerText").Text = "")
        ui(Sub() main.pageNum.Value = 2)
        ' An empty header adds no lines, so the preview begins straight at question 1.
        Assert.StartsWith("1. ", ui(Function() main.questionPreview.Text))
    End Sub
End Class
