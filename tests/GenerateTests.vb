Imports System.Text.RegularExpressions

''' <summary>
''' Each test drives the one shared main window through the TestWindow helpers and checks the text
''' it builds against solves, which works every answer out on its own.
''' </summary>
Public Class GenerateTests
    <Fact>
    Public Sub multipleChoiceKeyPointsAtTheSolvingChoice()
        ' Three whole-number, two fraction, one no-solution and one infinity question make the
        ' seven asserted below.
        generate(3, 2, 1, 1)
        Dim questions = questionsOf(ui(Function() main.userViewQuestions.Text))
        Dim keyed = keyedAnswers(ui(Function() main.questionPreview.Text), ui(Function() main.answerPreview.Text))

        Assert.Equal(7, questions.Count)
        Assert.All(questions, Sub(q) Assert.Equal(5, q.Length))
        ' The left side, up to the first " = ", holds an x and no other lowercase letter.
        Assert.All(questions, Sub(q) Assert.Matches("^[^a-wyz]*x[^a-wyz]* = ", q(0)))
        Assert.All(keyed, Sub(q) Assert.True(solves(q(0), q(1)), q(0) & " is not solved by " & q(1)))
        ' Exactly the two fraction questions have a keyed answer with a slash.
        Assert.Equal(2, keyed.Where(Function(q) q(1).Contains("/")).Count)
        ' The minus sign falls outside the match, so "x = -3/2" gives 3 and 2, and the gcd of 1
        ' shows the fraction is reduced.
        For Each fraction In keyed.Select(Function(q) Regex.Match(q(1), "(\d+)/(\d+)")).Where(Function(m) m.Success)
            Assert.Equal(1, gcd(CInt(fraction.Groups(1).Value), CInt(fraction.Groups(2).Value)))
        Next
        Dim key = keyOf(ui(Function() main.answerPreview.Text))
        ' No-solution questions get right position 2 and infinity questions position 3. Form 1
        ' keeps the choice order, so these show as C and D.
        Assert.Equal("C", key(keyed.FindIndex(Function(q) q(1) = "No solution")))
        Assert.Equal("D", key(keyed.FindIndex(Function(q) q(1) = "All real numbers")))
    End Sub

    ''' <summary>
    ''' Euclid's steps: gcd(6, 4) goes to gcd(4, 2), then gcd(2, 0), which returns 2.
    ''' </summary>
    Private Function gcd(ByVal a As Integer, ByVal b As Integer) As Integer
        Return If(b = 0, a, gcd(b, a Mod b))
    End Function

    <Fact>
    Public Sub freeResponseShowsEquationsAndAKeyOfAnswers()
        generate(2, 1, 1, 0, multipleChoice:=False)
        Dim keyed = keyedAnswers(ui(Function() main.questionPreview.Text), ui(Function() main.answerPreview.Text))

        Assert.Equal(4, keyed.Count)
        ' With multiple choice off, createWorksheet writes no choice lines.
        Assert.DoesNotContain("A. ", ui(Function() main.questionPreview.Text))
        ' Each question has only its equation, so keyedAnswers pairs it with the key's written
        ' answer, not with a letter.
        Assert.All(keyed, Sub(q) Assert.True(solves(q(0), q(1)), q(0) & " is not solved by " & q(1)))
    End Sub

    <Fact>
    Public Sub everyFormShufflesTheSameQuestionsAndKeepsItsKey()
        generate(6, 0, 0, 0, forms:=3)
        ' Shuffling the questions and the choices of forms 2 and 3 needs both boxes checked, which
        ' this run leaves as they are.
        Assert.True(ui(Function() main.toggleQuestions.Checked And main.toggleAnswers.Checked))
        Dim forms As New List(Of String)
        For form = 1 To 4
            ' The fourth pass goes back to form 1 to show that building it again gives the same
            ' text.
            ui(Sub() main.pageNum.Value = If(form = 4, 1, form))
            Dim keyed = keyedAnswers(ui(Function() main.userViewQuestions.Text), ui(Function() main.userViewAnswers.Text))
            Assert.All(keyed, Sub(q) Assert.True(solves(q(0), q(1)), q(0) & " is not solved by " & q(1)))
            forms.Add(ui(Function() main.userViewQuestions.Text))
        Next

        ' Sorting each form's equations shows that every form holds the same questions, only in
        ' another order.
        Dim equations = forms.Select(Function(f) questionsOf(f).Select(Function(q) q(0)).OrderBy(Function(e) e).ToList()).ToList()
        Assert.All(equations, Sub(e) Assert.Equal(equations(0), e))
        Assert.Equal(3, forms.Take(3).Distinct().Count())
        Assert.Equal(forms(0), forms(3))

        ' A worksheet of one question is built again for another form too.
        generate(1, 0, 0, 0, forms:=2)
        ' Even a single question is put through the rebuild when the form changes.
        ui(Sub() main.pageNum.Value = 2)
        Assert.Single(keyedAnswers(ui(Function() main.questionPreview.Text), ui(Function() main.answerPreview.Text)))
    End Sub

    <Fact>
    Public Sub randomVariablesGiveEachQuestionItsOwnLetter()
        ui(Sub() main.randomVar.Checked = True)
        Try
            generate(8, 0, 0, 0)
            Dim keyed = keyedAnswers(ui(Function() main.questionPreview.Text), ui(Function() main.answerPreview.Text))
            ' The first lowercase letter in an equation is its variable.
            Assert.True(keyed.Select(Function(q) Regex.Match(q(0), "[a-z]").Value).Distinct().Count() > 1)
            Assert.All(keyed, Sub(q) Assert.True(solves(q(0), q(1)), q(0) & " is not solved by " & q(1)))
        Finally
            ' The setting is put back, as the later tests share this window.
            ui(Sub() main.randomVar.Checked = False)
        End Try
    End Sub

    <Fact>
    Public Sub separatorAndQuestionsPerPageShowInTheText()
        generate(5, 0, 0, 0)
        Try
            ui(Sub()
                   ' With two questions a page, createWorksheet puts a form feed before positions
                   ' 2 and 4, which are questions 3 and 5.
                   main.separator.Checked = True : main.maxProblems.Value = 2
                   main.generateForms.PerformClick()
               End Sub)
            Dim text As String = ui(Function() main.questionPreview.Text)
            ' Each of the five questions ends with its own line of 40 dashes.
            Assert.Equal(5, Regex.Matches(text, "(?m)^-{40}$").Count)
            Assert.Equal({"3", "5"}, Regex.Matches(text, "\f(\d+)\. ").Cast(Of Match).Select(Function(m) m.Groups(1).Value))
        Finally
            ui(Sub()
                   main.separator.Checked = False : main.maxProblems.Value = 7
               End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub equationCleanerWritesPlainAlgebra()
        Dim clean = ui(Function() equationCleaner(New ArrayList From {"3(2x -5) ", "-4x ", "7 ", "-1x ", "-1(x 4) "}, 0))
        Assert.Equal("3(2x - 5) - 4x + 7 - x - (x + 4)", clean)
        ' "-12x" does not start with "-1" followed by the variable, so it stays as "- 12x". "-1(-x
        ' 4)" becomes "-(-x + 4)".
        clean = ui(Function() equationCleaner(New ArrayList From {"-1(-x 4) ", "x ", "-3 ", "-12x "}, 0))
        Assert.Equal("-(-x + 4) + x - 3 - 12x", clean)
    End Sub

    <Fact>
    Public Sub repeatedQuestionsShowInRed()
        generate(3, 0, 0, 0, forms:=2)
        ' A repeat is marked by hand, since a random run may not make one.
        Dim repeated As String = ui(Function() questList(1))
        ui(Sub() questRepeat.Add(repeated))
        Try
            ' Changing the form builds the preview again, and the colouring is checked in that
            ' rebuilt text.
            ui(Sub() main.pageNum.Value = 2)
            Dim colorOf = Function(equation As String) ui(Function()
                                                              main.questionPreview.Select(main.questionPreview.Find(equation), equation.Length)
                                                              Return main.questionPreview.SelectionColor.ToArgb()
                                                          End Function)
            Assert.Equal(Color.Red.ToArgb(), colorOf(repeated))
            Assert.NotEqual(Color.Red.ToArgb(), colorOf(ui(Function() questList(0))))
        Finally
            ' Clearing the list keeps later rebuilds from colouring this equation.
            ui(Sub() questRepeat.Clear())
        End Try
    End Sub
End Class
