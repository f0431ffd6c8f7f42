Module pmQuestionType
    ''' <summary>
    ''' The lists of one run, emptied by Generate and filled by questionType. Question i of the run
    ''' (in the order made) has its equation in questList(i), its four choices in questChoices(i) and
    ''' the position of the right choice in questRightPos(i). formOrders(form) holds the order of
    ''' that form: one entry per question, {question, choice shown as A, B, C, D}. questRepeat holds
    ''' every equation that was already made earlier in the run.
    ''' </summary>
    Public questRepeat, questList, questChoices, questRightPos, formOrders As New ArrayList
    Public randum As New Random
    Public totalQuestions As Integer
    ''' <summary>1 when 'No solution' and 'Many solutions' are offered as choices C and D.</summary>
    Public otherType As Integer
    Dim variableList As New ArrayList

    ''' <summary>
    ''' The variable letter of question counter: the chosen letter, or with Random variables one
    ''' letter drawn the first time the question asks for it.
    ''' </summary>
    Public Function variable(ByVal counter As Integer) As String
        If fPreview.randomVar.Checked = False Then Return fPreview.variable.Text
        'the questions are made in order, so a new question is always the next index
        If counter >= variableList.Count Then variableList.Add(getVariable(randum.Next(1, 25)))
        Return variableList(counter)
    End Function

    ''' <summary>
    ''' Makes the run's questions and their choices, then the order of every form, and builds form 1.
    ''' </summary>
    Public Sub questionType()
        Dim answerTypes() As String = {"integer", "fractions", "none", "infinity"}
        Dim answerCounts() As Decimal = {fPreview.wholeNumbersCount.Value, fPreview.fractionCount.Value,
                                         fPreview.noSolutionCount.Value, fPreview.infinityCount.Value}
        Dim equation As String
        Dim rightPos As Integer
        Dim choices() As String
        Dim order()() As Integer
        Dim counter As Integer = 0

        totalQuestions = Val(fPreview.total.Text)
        otherType = IIf(fPreview.answerTypes.Checked = True, 1, 0)
        variableList.Clear()
        fPreview.ProgressBar1.Maximum = totalQuestions

        For typeIndex = 0 To 3
            For n = 1 To answerCounts(typeIndex)
                equation = createQuestion(2, answerTypes(typeIndex), counter)
                'the choices are made right away, as getAnswer reads what createQuestion left
                If answerTypes(typeIndex) = "none" Then
                    rightPos = 2
                ElseIf answerTypes(typeIndex) = "infinity" Then
                    rightPos = 3
                ElseIf otherType = 1 Then
                    rightPos = randum.Next(0, 2)
                Else
                    rightPos = randum.Next(0, 4)
                End If
                ReDim choices(3)
                For pos = 0 To 3
                    choices(pos) = getAnswer(pos = rightPos, answerTypes(typeIndex), counter, pos)
                Next

                If questList.Contains(equation) Then questRepeat.Add(equation)
                questList.Add(equation)
                questChoices.Add(choices)
                questRightPos.Add(rightPos)
                counter = counter + 1
                fPreview.ProgressBar1.Value = Math.Min(counter, totalQuestions)
            Next
        Next

        'form 1 keeps the made order, the others are shuffled as the check boxes say
        For form = 0 To fPreview.pageNum.Maximum - 1
            ReDim order(questList.Count - 1)
            For q = 0 To questList.Count - 1
                order(q) = New Integer() {q, 0, 1, 2, 3}
                If form > 0 And fPreview.toggleAnswers.Checked = True Then shuffle(order(q), 1)
            Next
            If form > 0 And fPreview.toggleQuestions.Checked = True Then shuffle(order, 0)
            formOrders.Add(order)
        Next

        pmCreateForm.createWorksheet(0)
    End Sub

    ''' <summary>Shuffles the items from index first to the end.</summary>
    Private Sub shuffle(ByVal items As Array, ByVal first As Integer)
        Dim other As Integer
        Dim temp As Object
        For index = items.Length - 1 To first + 1 Step -1
            other = randum.Next(first, index + 1)
            temp = items.GetValue(index)
            items.SetValue(items.GetValue(other), index)
            items.SetValue(temp, other)
        Next
    End Sub

    ''' <summary>
    ''' Turns one side's terms, such as "3(2x -5) ", "-1x " and "7 ", into algebra: the first term
    ''' keeps its minus, the others join with " + " or " - ", brackets read "(2x - 5)" and a factor
    ''' of -1 shows as a lone minus. {"3(2x -5) ", "-4x ", "7 ", "-1x ", "-1(x 4) "} gives
    ''' "3(2x - 5) - 4x + 7 - x - (x + 4)".
    ''' </summary>
    Public Function equationCleaner(ByVal list As ArrayList, ByVal counter As Integer) As String
        Dim result As String = ""
        Dim term As String
        Dim inside() As String

        For Each item In list
            term = Trim(item)
            If term.Contains("(") Then
                inside = term.Substring(term.IndexOf("(") + 1).TrimEnd(")"c).Split(" "c)
                term = term.Substring(0, term.IndexOf("(") + 1) & inside(0) &
                       IIf(inside(1).StartsWith("-"), " - " & inside(1).Substring(1), " + " & inside(1)) & ")"
            End If
            If term.StartsWith("-1" & variable(counter)) Or term.StartsWith("-1(") Then term = "-" & term.Substring(2)

            If result = "" Then
                result = term
            Else
                result = result & IIf(term.StartsWith("-"), " - " & term.Substring(1), " + " & term)
            End If
        Next
        Return result
    End Function
End Module
