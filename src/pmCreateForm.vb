Module pmCreateForm
    ''' <summary>
    ''' Writes the worksheet of form (0 is the first) into fPreview.questionPreview and its key into
    ''' answerPreview: the header, then each question with its choices for multiple choice. A form
    ''' feed starts a new page after every maxProblems questions. With empty lists only the header
    ''' is written.
    ''' </summary>
    Public Sub createWorksheet(ByVal form As Integer)
        Dim questions As String = ""
        Dim answers As String = ""
        Dim order() As Integer
        Dim choices() As String

        If fHeader.headerText.Text <> "" Then questions = String.Join(vbLf, fHeader.headerText.Lines) & vbLf & vbLf
        For position = 0 To questList.Count - 1
            'order(0) is the question shown here, order(1) to order(4) its choices shown as A to D
            order = formOrders(form)(position)
            choices = questChoices(order(0))
            If position > 0 And position Mod fPreview.maxProblems.Value = 0 Then questions = questions & ControlChars.FormFeed
            questions = questions & (position + 1) & ". " & questList(order(0)) & vbLf
            If fPreview.multChoice.Checked = True Then
                For letter = 0 To 3
                    questions = questions & "    " & getLetter(letter) & ". " & choices(order(letter + 1)) & vbLf
                    If order(letter + 1) = questRightPos(order(0)) Then answers = answers & (position + 1) & ". " & getLetter(letter) & vbLf
                Next
            Else
                answers = answers & (position + 1) & ". " & choices(questRightPos(order(0))) & vbLf
            End If
            questions = questions & IIf(fPreview.separator.Checked = True, New String("-"c, 40), "") & vbLf
        Next
        fPreview.questionPreview.AppendText(questions)
        fPreview.answerPreview.AppendText(answers)
    End Sub

    ''' <summary>
    ''' Shows every occurrence of each repeated equation in the question preview in red.
    ''' </summary>
    Public Sub colorText()
        Dim found As Integer
        For Each equation As String In questRepeat
            found = fPreview.questionPreview.Find(equation)
            Do While found >= 0
                fPreview.questionPreview.Select(found, equation.Length)
                fPreview.questionPreview.SelectionColor = Color.Red
                found = fPreview.questionPreview.Find(equation, found + equation.Length, RichTextBoxFinds.None)
            Loop
        Next
    End Sub
End Module
