' Lets the user set how many and what kinds of equation questions a worksheet has, then generates
' one or more forms, shows a shrunken preview of the question and answer pages, and prints or
' saves them. The Generate button clears the shared question collections, calls questionType to
' build them, and then calls createView to copy the full-size questionPreview and answerPreview
' text into the small preview boxes. The page selector calls pmCreateForm.createWorksheet with a
' zero-based form index to rebuild one form, and printing does the same. The count and checkbox
' handlers keep two rules: total equals uniqueCount plus noSolutionCount plus infinityCount, and
' wholeNumbersCount plus fractionCount equals uniqueCount.
Imports System.Drawing.Printing
Imports System.Math
Imports library

Public Class fPreview

    Private Sub fPreview_close(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        My.Settings.Save()
        My.Settings.keepAnswerValue = maxAnswer.Value
    End Sub

    ''' <summary>
    ''' Does nothing unless total is above zero. Generate is disabled while forms are built and
    ''' enabled again afterwards, and the page selector's maximum is set to the number of forms
    ''' chosen.
    ''' </summary>
    Private Sub generateForms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles generateForms.Click
        If Val(total.Text) > 0 Then
            generateForms.Enabled = False
            preview.Enabled = True
            pageNum.Maximum = Val(numForms.SelectedItem)
            questRepeat.Clear()
            questList.Clear()
            questChoices.Clear()
            questRightPos.Clear()
            clear.Enabled = True
            questionPreview.Clear()
            answerPreview.Clear()
            formOrders.Clear()
            ProgressBar1.Show()
            pageNum.Value = 1
            questionType()
            If questRepeat.Count > 0 Then
                colorText()
                ' Picks singular or plural: one repeat gives "You have 1 repeated question.",
                ' three give "You have 3 repeated questions.". The assignment replaces any earlier
                ' warning text.
                Dim sCount = IIf(questRepeat.Count = 1, " question.", " questions.")
                warnings.Text = ("You have " & questRepeat.Count & " repeated" + sCount) + ControlChars.Lf
            End If
            ProgressBar1.Value = 0
            ProgressBar1.Hide()
            generateForms.Enabled = True
            createView()
        End If
    End Sub

    Public Sub createView()

        userViewQuestions.Visible = False : userViewAnswers.Visible = False
        ' The large preview gets the unscaled RTF, copied before any font is changed.
        fLargePreview.largePreviewQuestions.Rtf = questionPreview.Rtf : fLargePreview.largePreviewAnswers.Rtf = answerPreview.Rtf
        Dim f As Font

        For frmPage As Integer = 0 To 1
            ' Selecting everything lets the start and length read on the next line cover the whole
            ' text.
            If frmPage = 0 Then userViewQuestions.Rtf = questionPreview.Rtf : userViewQuestions.SelectAll() Else userViewAnswers.Rtf = answerPreview.Rtf : userViewAnswers.SelectAll()
            Dim selectStart = IIf(frmPage = 0, userViewQuestions.SelectionStart, userViewAnswers.SelectionStart) : Dim selectLen = IIf(frmPage = 0, userViewQuestions.SelectionLength, userViewAnswers.SelectionLength)
            ' Fonts are changed one character at a time, so runs with different sizes or styles
            ' each keep their own name and style.
            For pos As Integer = 0 To selectLen - 1
                If frmPage = 0 Then userViewQuestions.SelectionStart = selectStart + pos : userViewQuestions.SelectionLength = 1 Else userViewAnswers.SelectionStart = selectStart + pos : userViewAnswers.SelectionLength = 1
                f = IIf(frmPage = 0, userViewQuestions.SelectionFont, userViewAnswers.SelectionFont)
                ' A character whose SelectionFont comes back as Nothing is left as it is.
                If f IsNot Nothing Then
                    If f.Size = 12 Then
                        If frmPage = 0 Then userViewQuestions.SelectionFont = New Font(f.Name, 7.5, f.Style) Else userViewAnswers.SelectionFont = New Font(f.Name, 7.5, f.Style)
                    Else
                        Dim newSize As Decimal = (f.Size * (IIf(frmPage = 0, 7, 7.5))) / 12
                        If frmPage = 0 Then userViewQuestions.SelectionFont = New Font(f.Name, Convert.ToSingle(newSize), f.Style) Else userViewAnswers.SelectionFont = New Font(f.Name, Convert.ToSingle(newSize), f.Style)
                    End If
                End If
            Next
        Next
        userViewQuestions.Select(0, 0) : userViewQuestions.Visible = True : userViewAnswers.Visible = True
    End Sub

    Private Sub multChoice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles multChoice.CheckedChanged
        ' Multiple choice caps the problem count at 7; otherwise the cap is 20.
        maxProblems.Maximum = IIf(multChoice.Checked = True, 7, 20)
        ' Answer types are offered only for multiple choice with unique-solution questions, and
        ' are unchecked whenever they are unavailable.
        If multChoice.Checked = True And unique.Checked = True Then
            answerTypes.Enabled = True
        Else
            answerTypes.Checked = False : answerTypes.Enabled = False
        End If
        If Val(numForms.Text) > 1 And multChoice.Checked = True Then
            toggleAnswers.Enabled = True : toggleAnswers.Checked = True : toggleQuestions.Checked = True
        End If
    End Sub

    Private Sub openEnded_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openEnded.CheckedChanged
        ' Open-ended mode sets the problem count to 20, or to 7 when it is turned off. It also
        ' turns off answer types and answer toggling, which are multiple-choice features.
        maxProblems.Value = IIf(openEnded.Checked = True, 20, 7) : answerTypes.Enabled = False : answerTypes.Checked = False
        toggleAnswers.Checked = False : toggleAnswers.Enabled = False
    End Sub

    ''' <summary>
    ''' The button is disabled during the save and nothing is saved while the preview is empty. This
    ''' button passes 1 to pmSaveFile.save; the save-all button passes 2.
    ''' </summary>
    Private Sub saveOneOnly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveOneOnly.Click
        saveOneOnly.Enabled = False
        If questionPreview.Text <> "" Then
            pmSaveFile.save(1)
        End If
        saveOneOnly.Enabled = True
    End Sub

    Private Sub saveAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveAllButton.Click
        saveAllButton.Enabled = False
        If questionPreview.Text <> "" Then
            pmSaveFile.save(2)
        End If
        saveAllButton.Enabled = True
    End Sub

    ''' <summary>
    ''' Keeps the whole/fraction split inside uniqueCount. With only whole numbers, all unique
    ''' questions are whole. With only fractions, all are fractions and the whole count is 0. With
    ''' neither, unique is unchecked.
    ''' </summary>
    Private Sub wholeNumbers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wholeNumbers.CheckedChanged
        If wholeNumbers.Checked = True And fractions.Checked = False Then
            wholeNumbersCount.Value = uniqueCount.Value
        End If
        If wholeNumbers.Checked = False And fractions.Checked = True Then
            fractionCount.Value = uniqueCount.Value : wholeNumbersCount.Value = 0
        End If
        If wholeNumbers.Checked = False And fractions.Checked = False Then
            unique.Checked = False
        End If
        wholeNumbersCount.Enabled = wholeNumbers.Checked
    End Sub

    ''' <summary>
    ''' Fractions stay available only while unique is checked, and an unchecked fractions box forces
    ''' its count to 0.
    ''' </summary>
    Private Sub fractions_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fractions.CheckedChanged
        If wholeNumbers.Checked = False And fractions.Checked = False Then
            unique.Checked = False
        End If
        fractions.Enabled = unique.Checked
        fractionCount.Enabled = fractions.Checked
        If fractions.Checked = False Then
            fractionCount.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Checking unique starts its count at 1 and checks whole numbers. Unchecking it zeroes the
    ''' count, clears both number kinds and removes answer types.
    ''' </summary>
    Private Sub unique_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles unique.CheckedChanged
        uniqueCount.Enabled = unique.Checked : uniqueCount.Value = IIf(unique.Checked = True, 1, 0)
        If unique.Checked = False Then
            uniqueCount.Value = 0
        End If
        wholeNumbers.Enabled = unique.Checked
        If unique.Checked = False Then
            wholeNumbers.Checked = False : fractions.Checked = False
        End If
        If unique.Checked = True Then wholeNumbers.Checked = True
        fractions.Enabled = unique.Checked
        If fractions.Checked = False Then
            fractionCount.Value = 0
        End If
        If fractions.Enabled = False Then
            fractions.Checked = False
        End If
        If unique.Checked = True And multChoice.Checked = True Then
            answerTypes.Enabled = True
        Else
            answerTypes.Enabled = False : answerTypes.Checked = False
        End If
    End Sub

    Private Sub noSolution_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles noSolution.CheckedChanged
        noSolutionCount.Enabled = noSolution.Checked : noSolutionCount.Value = IIf(noSolution.Checked = True, 1, 0)
    End Sub

    Private Sub infinity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles infinity.CheckedChanged
        infinityCount.Enabled = infinity.Checked : infinityCount.Value = IIf(infinity.Checked = True, 1, 0)
    End Sub

    ''' <summary>
    ''' When fractions are on, fractionCount is adjusted so the two counts add up to uniqueCount.
    ''' With unique 5, setting whole to 3 makes fractions 2. If both counts already sit at their
    ''' limits and fall short, the whole count goes up by one, which raises this event again.
    ''' Without fractions, the whole count stays fixed at uniqueCount.
    ''' </summary>
    Private Sub wholeNumbersCount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wholeNumbersCount.ValueChanged
        If fractions.Checked = True Then
            If fractionCount.Value < fractionCount.Maximum Then
                fractionCount.Value = uniqueCount.Value - wholeNumbersCount.Value
            ElseIf fractionCount.Value + wholeNumbersCount.Value > uniqueCount.Value Then
                fractionCount.Value = uniqueCount.Value - wholeNumbersCount.Value
            ElseIf fractionCount.Value + wholeNumbersCount.Value < uniqueCount.Value Then
                wholeNumbersCount.Value += 1
            End If
        ElseIf unique.Checked = True Then
            wholeNumbersCount.Value = uniqueCount.Value
        End If
    End Sub

    Private Sub fractionCount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fractionCount.ValueChanged
        ' With whole numbers on, the whole count absorbs the rest: unique 6 and fractions 4 give
        ' whole 2. With only fractions on, the fraction count stays fixed at uniqueCount.
        If wholeNumbers.Checked = True Then
            wholeNumbersCount.Value = uniqueCount.Value - fractionCount.Value
        ElseIf fractions.Checked = True Then
            fractionCount.Value = uniqueCount.Value
        End If
    End Sub

    Private Sub noSolutionCount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noSolutionCount.ValueChanged
        ' The total is the sum of the three counts. Changing total's text enables or disables
        ' Generate in total_TextChanged.
        total.Text = uniqueCount.Value + noSolutionCount.Value + infinityCount.Value
    End Sub

    Private Sub infinityCount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles infinityCount.ValueChanged
        total.Text = uniqueCount.Value + noSolutionCount.Value + infinityCount.Value
    End Sub

    ''' <summary>
    ''' The maximums are raised or lowered to uniqueCount before any value is set, so neither split
    ''' count can go above it. With both kinds on, unique 6 and fractions 2 give whole 4.
    ''' </summary>
    Private Sub uniqueCount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uniqueCount.ValueChanged
        total.Text = uniqueCount.Value + noSolutionCount.Value + infinityCount.Value
        wholeNumbersCount.Maximum = uniqueCount.Value
        fractionCount.Maximum = uniqueCount.Value
        If wholeNumbers.Checked = True And fractions.Checked = False Then
            wholeNumbersCount.Value = uniqueCount.Value
        ElseIf wholeNumbers.Checked = False And fractions.Checked = True Then
            fractionCount.Value = uniqueCount.Value
        ElseIf wholeNumbers.Checked = True And fractions.Checked = True Then
            wholeNumbersCount.Value = uniqueCount.Value - fractionCount.Value
        End If
    End Sub

    Private Sub printFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printFile.Click
        ' Rebuilds the form shown in the page selector (page 1 is index 0). The answer key is then
        ' appended as plain text after the questions, so one document holds both for printing.
        questionPreview.Clear() : answerPreview.Clear() : printFile.Enabled = False : pmCreateForm.createWorksheet(CInt(pageNum.Value) - 1)
        questionPreview.AppendText(answerPreview.Text)
        PrintDialog1.UseEXDialog = False
        If (PrintDialog1.ShowDialog() = DialogResult.OK) Then
            Dim Pd As PrintDocument
            Dim rtp As printRTB
            rtp = New printRTB()
            Pd = New PrintDocument()
            Pd.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            ' PrintDocument margins are in hundredths of an inch, so each side gets half an inch.
            Pd.DefaultPageSettings.Margins.Top = 50
            Pd.DefaultPageSettings.Margins.Bottom = 50
            Pd.DefaultPageSettings.Margins.Left = 50
            Pd.DefaultPageSettings.Margins.Right = 50
            rtp.Font = questionPreview.Font
            rtp.Rtf = questionPreview.Rtf
            rtp.PrintRichTextContents(Pd)
            rtp.Dispose() : Pd.Dispose()
        End If
        ' Printing left the question box holding the merged text, so the current form is rebuilt
        ' whether the dialog was accepted or cancelled. Generate stays disabled during the
        ' rebuild. The small preview boxes are not touched here.
        questionPreview.Clear() : answerPreview.Clear() : printFile.Enabled = True : generateForms.Enabled = False
        pmCreateForm.createWorksheet(CInt(pageNum.Value) - 1) : generateForms.Enabled = True
    End Sub

    Private Sub createHeader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles createHeader.Click
        fHeader.Show()
    End Sub

    Private Sub pageNum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pageNum.ValueChanged
        questionPreview.Clear() : answerPreview.Clear()
        ' The preview is rebuilt only when there are questions: Generate empties questList before
        ' it sets the page back to 1, and questionType then builds form 1 itself.
        If questList.Count > 0 Then
            pmCreateForm.createWorksheet(CInt(pageNum.Value) - 1) : createView()
        End If
        If questRepeat.Count > 0 Then
            colorText()
        End If
    End Sub

    ''' <summary>
    ''' Questions and answers can be toggled only with more than one form in multiple-choice mode;
    ''' otherwise both toggles are unchecked and answer toggling is disabled.
    ''' </summary>
    Private Sub numForms_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numForms.TextChanged
        If Val(numForms.Text) > 1 And multChoice.Checked = True Then
            toggleQuestions.Enabled = True : toggleQuestions.Checked = True : toggleAnswers.Enabled = True : toggleAnswers.Checked = True
        Else
            toggleQuestions.Checked = False : toggleAnswers.Enabled = False : toggleAnswers.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Empties every preview, disables the output buttons and returns to the 537-wide parameter
    ''' layout if the preview is showing. It then resets the form count to its first entry and the
    ''' three maximum values to 5.
    ''' </summary>
    Private Sub clear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles clear.Click
        questionPreview.Clear() : answerPreview.Clear() : userViewQuestions.Clear() : userViewAnswers.Clear()
        fLargePreview.largePreviewQuestions.Clear() : fLargePreview.largePreviewAnswers.Clear() : userViewAnswers.Visible = False : userViewQuestions.Visible = False
        largePreview.Visible = False : printFile.Enabled = False : saveOneOnly.Enabled = False : saveAllButton.Enabled = False
        printFile.Enabled = False : saveOneOnly.Enabled = False : saveAllButton.Enabled = False : preview.Enabled = False : clear.Enabled = False
        numForms.Enabled = True
        If preview.Text = "Back" Then
            Me.Width = 537 : panelPreview.Visible = False
            preview.Text = "Preview"
        End If
        numForms.SelectedIndex = 0 : maxAnswer.Value = 5 : maxCoeff.Value = 5 : maxConstant.Value = 5
    End Sub

    Private Sub fPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The hints box works in reverse: checked means tooltips are off, so the label offers to
        ' turn them on.
        hints.Text = IIf(hints.Checked = True, "Turn on mouse tips.", "Turn off mouse tips.")
        maxProblems.Maximum = IIf(multChoice.Checked = True, 7, 20) : maxProblems.Value = IIf(multChoice.Checked = True, 7, 20)
        Dim box As CheckBox
        ' Only checkboxes placed directly inside a panel get the button-style image handlers, and
        ' each one starts with the pressed image if it is already checked.
        For Each item In Controls
            If TypeOf item Is Panel Then
                For Each child In item.Controls
                    If TypeOf child Is CheckBox Then
                        box = DirectCast(child, CheckBox) : AddHandler box.CheckedChanged, AddressOf CheckBox_CheckChanged : AddHandler box.MouseEnter, AddressOf CheckBox_MouseEnter : AddHandler box.MouseLeave, AddressOf CheckBox_MouseLeave : AddHandler box.MouseUp, AddressOf CheckBox_MouseUp : AddHandler box.MouseDown, AddressOf CheckBox_MouseDown
                        child.BackgroundImage = IIf(box.Checked = True, My.Resources.grayButtonPress, Nothing)
                    End If
                Next
            End If
        Next
        Dim upDown As NumericUpDown
        ' Only NumericUpDown controls placed directly on the form get the blank-text check.
        For Each item In Controls
            If TypeOf item Is NumericUpDown Then
                upDown = DirectCast(item, NumericUpDown) : AddHandler upDown.Validating, AddressOf NumericUpDown_Validating
            End If
        Next
    End Sub

    Private Sub hints_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hints.CheckedChanged
        ToolTip1.Active = Not hints.Checked
        hints.Text = IIf(hints.Checked = True, "Turn on mouse tips.", "Turn off mouse tips.")
    End Sub

    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel1.Click
        Process.Start("http://www.ralnonix.example")
    End Sub

    Private Sub var_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles var.Scroll
        variable.Text = getVariable(var.Value)
    End Sub

    ''' <summary>
    ''' Handlers are attached in fPreview_Load and reach the checkbox members through late binding
    ''' on sender. A checked box shows the pressed image and an unchecked one shows none.
    ''' </summary>
    Private Sub CheckBox_CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender.checked = True Then
            sender.BackgroundImage = My.Resources.grayButtonPress
        Else
            sender.BackgroundImage = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The hover image appears only on unchecked boxes, so a checked box keeps its pressed look.
    ''' </summary>
    Private Sub CheckBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender.checked = False Then sender.BackgroundImage = My.Resources.grayButtonLinear
    End Sub

    Private Sub CheckBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender.checked = False Then sender.BackgroundImage = Nothing
    End Sub

    Private Sub CheckBox_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.BackgroundImage = My.Resources.grayButtonPress
    End Sub

    Private Sub CheckBox_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender.checked = False Then sender.BackgroundImage = My.Resources.grayButtonLinear
    End Sub

    ''' <summary>
    ''' If an up-down box is left blank, its text is put back to its current value.
    ''' </summary>
    Private Sub NumericUpDown_Validating(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender.text = "" Then sender.text = sender.value
    End Sub

    ''' <summary>
    ''' Switches between the parameter layout (537 wide) and the preview layout (781 wide), which
    ''' adds the preview panel, the page selector, the large-preview button and the print and save
    ''' buttons. The form count is locked while previewing. Save-all is enabled only when the
    ''' form-count list is not on its first entry.
    ''' </summary>
    Private Sub preview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles preview.Click
        If preview.Text = "Preview" Then
            preview.Text = "Back"
            panelPreview.Visible = True : panelPreview.BringToFront()
            userViewQuestions.Visible = True : userViewQuestions.Select(0, 0)
            userViewAnswers.Visible = True : pageNum.Visible = True : Label6.Visible = True
            largePreview.Visible = True : warnings.Visible = False : Me.Width = 781
            printFile.Enabled = True : saveOneOnly.Enabled = True : numForms.Enabled = False
            If numForms.SelectedIndex > 0 Then saveAllButton.Enabled = True
            preview.ToolTipText = "Change parameters"
        Else
            preview.Text = "Preview"
            panelPreview.Visible = False : panelPreview.SendToBack()
            userViewQuestions.Visible = False : userViewAnswers.Visible = False
            largePreview.Visible = False : pageNum.Visible = False : Label6.Visible = False
            warnings.Visible = True : Me.Width = 537
            printFile.Enabled = False : saveOneOnly.Enabled = False : saveAllButton.Enabled = False
            numForms.Enabled = True
            preview.ToolTipText = "Preview worksheet"
        End If
    End Sub

    Private Sub largePreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles largePreview.Click
        ' The form is shown before its boxes are filled with the current unscaled RTF.
        fLargePreview.Show()
        fLargePreview.largePreviewQuestions.Rtf = questionPreview.Rtf : fLargePreview.largePreviewAnswers.Rtf = answerPreview.Rtf
    End Sub

    Private Sub total_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles total.TextChanged
        ' Val reads the total as a number, so empty or non-numeric text counts as 0 and leaves
        ' Generate disabled.
        generateForms.Enabled = Val(total.Text) > 0
    End Sub
End Class
