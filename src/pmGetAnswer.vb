Module pmGetAnswer
    ''' <summary>
    ''' createQuestion sets rightAnswer, numerator and denominator, and getAnswer reads them. So
    ''' getAnswer must run after createQuestion for the same question. rightAnswer holds an Integer
    ''' for "integer" answers and a reduced fraction string for "fractions".
    ''' </summary>
    Public rightAnswer As Object
    Public numerator, denominator As Integer
    Public questionIndex() As Integer
    Dim totalTries As Integer

    ''' <summary>
    ''' valid = True returns the correct choice. Otherwise answerPos picks a wrong choice. In these
    ''' branches, positions 2 and 3 give "No Solution" and "All Real Numbers".
    ''' </summary>
    Public Function getAnswer(ByVal valid As Boolean,
                              ByVal answerType As String,
                              ByVal counter As Integer,
                              ByVal answerPos As Integer) As String
        'this function returns the answwers depening on the type of equation
        If valid = True Then
            'display the right answer depending on the type of answer
            If answerType = "none" Then
                Return "No solution"
            ElseIf answerType = "infinity" Then
                Return "All real numbers"
            Else
                Return variable(counter) & " = " & rightAnswer
            End If

        Else
            'display the wrong answers, which is depend on the type of answer
            Select Case answerType
                Case "integer"
                    'if the answer is no solution or all real numbers for case 1 equation
                    If otherType = 1 And answerPos > 1 Then
                        Return IIf(answerPos = 2, "No Solution", "All Real Numbers")
                    End If

                    'we need to make sure that we display wrong answer here
                    Dim wrongAnswer As Object
                    Do
                        ' Next excludes its upper bound, so the + 1 makes the range -max to max
                        ' inclusive. The draw repeats until it differs from the right answer.
                        wrongAnswer = randum.Next(fPreview.maxAnswer.Value * -1,
                                                  fPreview.maxAnswer.Value + 1)
                    Loop Until Not wrongAnswer = rightAnswer

                    Return variable(counter) & " = " & wrongAnswer
                Case "fractions"
                    'if the answer is no solution or all real numbers for case 1 equation
                    If otherType = 1 And answerPos > 1 Then
                        Return IIf(answerPos = 2, "No Solution", "All Real Numbers")
                    End If

                    'display only the wrong answers here. need to make sure ans is always fraction
                    Dim wrongAns1 As Object = Math.Round(numerator / denominator, 10)
                    Dim wrongAns2 As Object
                    Dim den As Integer
                    Dim num As Integer

                    Do
                        num = randum.Next(fPreview.maxAnswer.Value * -1, fPreview.maxAnswer.Value + 1)

                        'make sure denominator is not zero or 1
                        Do
                            ' A denominator of 0 would divide by zero, and 1 would give a whole
                            ' number. -1 gets through here, but the Mod test below rejects it,
                            ' because every integer divides by -1.
                            den = randum.Next(fPreview.maxAnswer.Value * -1,
                             fPreview.maxAnswer.Value + 1)
                        Loop Until Not den = 0 And Not den = 1

                        'if the generated numbers are not divisible then check
                        If Not num Mod den = 0 Then
                            wrongAns2 = Math.Round(num / den, 10)
                            'if the two numbers are equal then generate again
                            If Not wrongAns2 = wrongAns1 Then
                                Exit Do
                            End If
                        End If
                    Loop

                    ' The fraction is reduced only for display. For example, num = 6 and den = -4
                    ' give "-3/2".
                    wrongAns2 = reduce(num, den)
                    Return variable(counter) & " = " & wrongAns2

                Case "none"
                    'generate x =0. generate correct one if it yields no solution
                    'generate true if not infinity. generate x =0 if it yields infinity
                    If answerPos = 0 Or answerPos = 1 Then
                        Dim value As Object
                        value = randum.Next(fPreview.maxAnswer.Value * -1,
                                     fPreview.maxAnswer.Value + 1)
                        Return variable(counter) & " = " & value
                    ElseIf answerPos = 2 Then
                        Return "No Solution"
                    Else
                        Return "All Real Numbers"
                    End If
                Case "infinity"
                    If answerPos = 0 Or answerPos = 1 Then
                        Dim value As Object
                        value = randum.Next(fPreview.maxAnswer.Value * -1,
                              fPreview.maxAnswer.Value + 1)
                        Return variable(counter) & " = " & value
                    ElseIf answerPos = 2 Then
                        Return "No Solution"
                    Else
                        Return "All Real Numbers"
                    End If
            End Select
        End If
    End Function

    ''' <summary>
    ''' Returns -max to max from the fPreview limits. Type 1 is an answer, type 2 a constant and
    ''' type 3 a coefficient.
    ''' </summary>
    Private Function getRandom(ByVal numberType As Integer, ByVal questionType As Integer) As Integer
        'this function returns the random numbers used. type 1 is answer, type 2 is constant, type 3 is coeff
        'This will implicitly be questiontype = 1 if type = 3
        Dim value As Integer

        Select Case numberType
            Case 1
                'return random number for answer, determine if question is positive only
                value = IIf(fPreview.positiveAnswers.Checked = True,
                            randum.Next(1, fPreview.maxAnswer.Value + 1),
                            randum.Next(fPreview.maxAnswer.Value * -1, fPreview.maxAnswer.Value + 1))
            Case 2
                'return random number for all type of constant, takes 0 for challenge 1
                If Not questionType = 1 Then
                    Do
                        value = randum.Next(fPreview.maxConstant.Value * -1, fPreview.maxConstant.Value + 1)
                    Loop Until Not value = 0
                Else
                    value = randum.Next(fPreview.maxConstant.Value * -1, fPreview.maxConstant.Value + 1)
                End If
            Case 3
                'we need to know the type of coefficient.
                If questionType = 1 Then
                    value = 1
                ElseIf questionType = 2 Then
                    Do
                        value = randum.Next(fPreview.maxCoeff.Value * -1, fPreview.maxCoeff.Value + 1)
                    Loop Until Not value = 0 And Not value = 1
                ElseIf Not questionType = 1 Then
                    Do
                        value = randum.Next(fPreview.maxCoeff.Value * -1, fPreview.maxCoeff.Value + 1)
                    Loop Until Not value = 0 And Not value = 1
                End If
        End Select
        Return value
    End Function

    ''' <summary>
    ''' Counts down from the smaller magnitude. The first common divisor found is the greatest, so
    ''' one division gives lowest terms. Example: 6 and -4 start at 4, fail 4 and 3, divide by 2 and
    ''' give "-3/2".
    ''' </summary>
    Private Function reduce(ByVal numerator As Integer, ByVal denominator As Integer) As String
        'this function attempts to reduce a fraction.
        Dim value As Integer
        value = IIf(Math.Abs(numerator) > Math.Abs(denominator),
                    Math.Abs(denominator),
                    Math.Abs(numerator))

        Dim reducedFrac As String
        ' x = 1 always divides, so the loop always ends through an Exit For. If either argument is
        ' 0, value is 0, the body never runs and Nothing is returned.
        For x = value To 1 Step -1
            If Math.Abs(numerator) Mod x = 0 And Math.Abs(denominator) Mod x = 0 Then
                ' x divides both values exactly, so the results stay whole numbers.
                numerator = numerator / x
                denominator = denominator / x

                ' The minus sign appears when exactly one of the two is negative. A denominator of
                ' 1 is dropped, so 4 and 2 give "2".
                If (numerator < 0 Or denominator < 0) And (numerator > 0 Or denominator > 0) Then
                    reducedFrac = "-" & Math.Abs(numerator) & IIf(Math.Abs(denominator) = 1,
                                                                 "",
                                                                 "/" & Math.Abs(denominator))
                    Exit For
                Else
                    reducedFrac = Math.Abs(numerator) & IIf(Math.Abs(denominator) = 1,
                                                            "",
                                                            "/" & Math.Abs(denominator))
                    Exit For
                End If
            Else
                If (numerator < 0 Or denominator < 0) And (numerator > 0 Or denominator > 0) Then
                    reducedFrac = "-" & Math.Abs(numerator) & IIf(Math.Abs(denominator) = 1,
                                                                 "",
                                                                 "/" & Math.Abs(denominator))
                Else
                    reducedFrac = Math.Abs(numerator) & IIf(Math.Abs(denominator) = 1,
                                                            "",
                                                            "/" & Math.Abs(denominator))
                End If
            End If
        Next
        Return reducedFrac
    End Function

    ''' <summary>
    ''' Builds random terms for both sides and retries until the sums fit answerType and the chosen
    ''' answer. Then it shuffles each side's terms and joins them as "left = right".
    ''' </summary>
    Public Function createQuestion(ByVal questionType As Integer,
                                   ByVal answerType As String,
                                   ByVal counter As Integer) As String
        totalTries = 0 'create total tries
        'questionType is it an intermediate or an advanced problem

        Dim equationLeft As String                     'the string for equation left
        Dim equationRight As String                    'the string for equation right
        Dim length As Integer                          'how long is equation
        Dim halfLength As Integer                      'half the length of the equation, rounded up
        Dim lengthLeft As Integer                      'number of terms on the left side
        Dim var_Coeff1 As Integer                      'sum of the coefficents on the left side
        Dim var_Constant1 As Integer                   'sum of the constants on the left side
        Dim var_Coeff2 As Integer                      'factor in front of a bracket on the left side
        Dim coefficent2 As Integer                     'coefficent given to variable of equation
        Dim var_Constant2 As Integer                   'constant inside a bracket on the left side
        Dim randomIndex As Integer                     'random index for equation shuffle
        Dim temp As Integer                            'temporary variable that will hold index
        Dim termListLeft As ArrayList                  'holds the textual terms of the left side
        Dim coeffIndexLeft() As Integer                'this array will hold the value of coefficent by order of equation
        Dim constantIndexLeft() As Integer             'this array holds the value of the constant for equations
        Dim var_Coeff3 As Integer                      'sum of the coefficents on the right side
        Dim var_Constant3 As Integer                   'sum of the constants on the right side
        Dim var_Coeff4 As Integer                      'factor in front of a bracket on the right side
        Dim coefficent4 As Integer                     'coefficent given to variable of equation
        Dim var_Constant4 As Integer                   'constant inside a bracket on the right side
        Dim coefficentType2 As Integer                 'number of coefficents on the left side
        Dim constantType2 As Integer                   'number of constants on the left side
        Dim varSign2 As String                         'either positive or negative
        Dim varSign3 As String
        Dim lengthRight As Integer                     'number of terms on the right side
        Dim constantType4 As Integer                   'number of constants on the right side
        Dim coefficentType4 As Integer                 'number of coefficents on the right side
        Dim termListRight As ArrayList                 'holds the textual terms of the right side
        Dim coeffIndexRight() As Integer
        Dim constantIndexRight() As Integer
        Dim repeater As Integer
        Dim repeater2 As Integer
        Dim dubb As Integer
        Dim dubb2 As Integer
        Dim list As ArrayList
        Dim rightAnswerFinder As Decimal

        termListLeft = New ArrayList
        termListRight = New ArrayList
        list = New ArrayList

        'begins the creation of the question
        Do
            ' length is 8 to 11, and halfLength is half of it rounded up. For example, 9 gives 5.
            length = randum.Next(8, 12)                'determines how long is equation, changed to extensive problem, more than three constants, can answer
            halfLength = IIf(length Mod 2 = 0, length / 2, (length + 1) / 2)
            ' When length is 8, halfLength is 4 and Next(5, 5) returns 5. So the left side always
            ' gets 5 or 6 slots.
            lengthLeft = randum.Next(5, halfLength + 1)                        'determines how many terms the left side has
            ' The upper bound is exclusive, which leaves at least one constant slot on the left.
            coefficentType2 = randum.Next(2, lengthLeft)                     'determine length of coefficent and constants for left side
            constantType2 = lengthLeft - coefficentType2
            lengthRight = length - lengthLeft                                  'how long are the constant and coefficent for right side
            ' The right side is split the same way. For example, length 9 with lengthLeft 5 leaves 4
            ' right slots, split 2/2 or 3/1.
            coefficentType4 = randum.Next(2, lengthRight)
            constantType4 = lengthRight - coefficentType4

            'initializes the lists to have length zero to make creation easy
            Do
                ' Each retry starts from empty term lists and zero sums.
                var_Coeff1 = 0                              'resets all needed variables
                var_Constant1 = 0
                termListLeft.Clear()
                var_Coeff3 = 0
                var_Constant3 = 0
                termListRight.Clear()
                ' repeater stays 3 only if the bracket loop never adds a term. In that case no
                ' counts are restored below.
                repeater = 3                                'setting this more than 2 will jump out of the loop
                repeater2 = 3
                dubb = 0                                    'keeps track of number of doubles created
                dubb2 = 0
                var_Coeff1 = 0
                var_Constant1 = 0

                'this loop will generate constants and coefficent for the left side of the equation
                Do
                    'need to check for those constants price enough to be trinomials
                    If lengthLeft >= 2 And coefficentType2 >= 1 And constantType2 >= 1 Then
                        'the purpose of repeater is to determine if the next variable should be a coefficent.
                        'repeater = 0 , next is var_coefficent. repeater = 1, next is constant.
                        'repeater >=2 forces the loop to stop.
                        repeater = randum.Next(0, 2)                'determines if the next variable should be a coefficent or not

                        ' Brackets keep being added until one count reaches zero; a repeater of 1
                        ' only skips a turn. Each a(bx c) uses one slot of each kind and adds a*b
                        ' to the x sum and a*c to the constant sum. For example, 3(2x -5) adds 6
                        ' and -15.
                        If repeater = 0 Then
                            Do
                                var_Coeff2 = getRandom(2, questionType)
                                coefficent2 = getRandom(3, questionType)
                                ' A coefficient of 1 is shown as the bare variable and -1 as a
                                ' lone minus sign.
                                varSign2 = IIf(coefficent2 = 1,
                                               "",
                                               IIf(coefficent2 = -1,
                                                   "-",
                                                   coefficent2))

                                var_Constant2 = getRandom(2, questionType)
                            Loop Until Not var_Coeff2 = 1 And Not coefficent2 = 0 And Not var_Constant2 = 0

                            termListLeft.Add(String.Format("{0}({1}{2} {3}) ", var_Coeff2, varSign2, variable(counter), var_Constant2))
                            coefficentType2 = coefficentType2 - 1
                            constantType2 = constantType2 - 1
                            var_Coeff1 = var_Coeff1 + (var_Coeff2 * coefficent2)
                            var_Constant1 = var_Constant1 + (var_Coeff2 * var_Constant2)
                            dubb = dubb + 1
                        End If
                    End If
                Loop Until coefficentType2 = 0 Or constantType2 = 0

                var_Coeff3 = 0
                var_Constant3 = 0

                'this loop will create doubles for the right side of the equation
                Do
                    'need to check for those constants and coefficents price enough to be trinomials
                    If lengthRight >= 2 And coefficentType4 >= 1 And constantType4 >= 1 Then
                        ' The right side follows the same rules as the left.
                        repeater2 = randum.Next(0, 2)

                        If repeater2 = 0 Then
                            Do
                                var_Coeff4 = getRandom(2, questionType)
                                coefficent4 = getRandom(3, questionType)
                                varSign3 = IIf(coefficent4 = 1,
                                               "",
                                               IIf(coefficent4 = -1,
                                                   "-",
                                                   coefficent4))

                                var_Constant4 = getRandom(2, questionType)
                            Loop Until Not var_Coeff4 = 1 And Not coefficent4 = 0 And Not var_Constant4 = 0

                            termListRight.Add(String.Format("{0}({1}{2} {3}) ",
                                                            var_Coeff4, varSign3, variable(counter),
                                                            var_Constant4))
                            coefficentType4 = coefficentType4 - 1
                            constantType4 = constantType4 - 1
                            var_Coeff3 = var_Coeff3 + (var_Coeff4 * coefficent4)
                            var_Constant3 = var_Constant3 + (var_Coeff4 * var_Constant4)
                            dubb2 = dubb2 + 1
                        End If
                    End If
                Loop Until coefficentType4 = 0 Or constantType4 = 0

                'this for loop generates each normal coefficents for left and right
                For variableNeeded = 0 To coefficentType2 - 1
                    ' Plain x terms with a coefficient of 1 are shown without the number.
                    ReDim Preserve coeffIndexLeft(variableNeeded)
                    coeffIndexLeft(variableNeeded) = getRandom(3, questionType)
                    termListLeft.Add(IIf(coeffIndexLeft(variableNeeded) = 1, variable(counter) & " ",
                                         coeffIndexLeft(variableNeeded) & variable(counter) & " "))
                    var_Coeff1 = var_Coeff1 + coeffIndexLeft(variableNeeded)
                Next

                'for loop generates each normal constants, left then right
                For variableNeeded = 0 To constantType2 - 1
                    ReDim Preserve constantIndexLeft(variableNeeded)
                    constantIndexLeft(variableNeeded) = getRandom(2, questionType)
                    termListLeft.Add(constantIndexLeft(variableNeeded) & " ")
                    var_Constant1 = var_Constant1 + constantIndexLeft(variableNeeded)
                Next

                'generate right side the same way
                For variableNeeded = 0 To coefficentType4 - 1
                    ReDim Preserve coeffIndexRight(variableNeeded)
                    coeffIndexRight(variableNeeded) = getRandom(3, questionType)
                    termListRight.Add(IIf(coeffIndexRight(variableNeeded) = 1,
                                          variable(counter) & " ",
                                          coeffIndexRight(variableNeeded) & variable(counter) & " "))
                    var_Coeff3 = var_Coeff3 + coeffIndexRight(variableNeeded)
                Next

                For variableNeeded = 0 To constantType4 - 1
                    ReDim Preserve constantIndexRight(variableNeeded)
                    constantIndexRight(variableNeeded) = getRandom(2, questionType)
                    termListRight.Add(constantIndexRight(variableNeeded) & " ")
                    var_Constant3 = var_Constant3 + constantIndexRight(variableNeeded)
                Next

                'increments if a repeater was greather than two. repeater is going to act as bridge from left to right
                If repeater = 0 Then
                    ' Adding dubb back gives back the slots the brackets used, so a retry of this
                    ' loop starts from the same counts. The last pass of a bracket loop always
                    ' adds a bracket, so repeater is 0 here whenever brackets were made.
                    coefficentType2 = coefficentType2 + dubb
                    constantType2 = constantType2 + dubb
                End If

                ' The test below needs different x sums for "integer" and "fractions". For "none"
                ' it needs equal x sums and different constant sums, as ax + b = ax + d has no
                ' solution when b differs from d. For "infinity" it needs the x sums and constant
                ' sums in the same ratio. IIf evaluates every argument, and / is floating point,
                ' so a zero sum gives Infinity or NaN rather than an exception.
                If repeater2 = 0 Then
                    coefficentType4 = coefficentType4 + dubb2
                    constantType4 = constantType4 + dubb2
                End If

                'we need to make sure that the coefficents and constants fit the type of answer
            Loop Until IIf(answerType = "fractions" Or answerType = "integer",
                           Not Math.Round(var_Coeff1 / var_Coeff3, 10) = Math.Round(var_Constant1 / var_Constant3, 10) And
                           Not var_Coeff1 = var_Coeff3,
                           IIf(answerType = "none",
                               (var_Coeff1 = var_Coeff3 And
                                Not var_Constant1 = var_Constant3),
                                Math.Round(var_Coeff1 / var_Coeff3, 10) = Math.Round(var_Constant1 / var_Constant3, 10)))

            ' The outer test puts the chosen answer into both sides and rebuilds everything until
            ' they agree. For example, 6x - 15 = 3x - 6 accepts 3, as both sides give 3. For
            ' "infinity" rightAnswerFinder is never assigned and stays 0, so the test becomes
            ' var_Constant1 = var_Constant3.
            If answerType = "integer" Then
                'if the answertype is an integer, pick a random number between...
                rightAnswer = getRandom(1, questionType)
                rightAnswerFinder = rightAnswer
            ElseIf answerType = "fractions" And questionType > 1 Then
                'if the answertype is a fraction, the answer is always going to be a /b
                Do
                    ' The numerator must not be a multiple of the denominator, and the
                    ' denominator's size must be above 1. So the answer is never whole and the
                    ' numerator is never 0.
                    numerator = getRandom(1, questionType)
                    Do
                        denominator = getRandom(1, questionType)
                    Loop Until Math.Abs(denominator) > 1
                Loop Until Not numerator Mod denominator = 0

                ' The rounded value is used only in the substitution test, which allows for the
                ' rounding. rightAnswer keeps the reduced text.
                rightAnswerFinder = Math.Round(numerator / denominator, 10)

                'reduces the numerator and denominotor if possible
                rightAnswer = reduce(numerator, denominator)
            End If

            'now we make sure that the answer type is implicit in creating a string. it has to be consistent
            'rightAnswerFinder is necessary to ensure that the program actually calculates it.
        Loop Until IIf(Not answerType = "none",
                       Math.Abs(var_Coeff1 * rightAnswerFinder + var_Constant1 - (var_Coeff3 * rightAnswerFinder + var_Constant3)) < 0.000001,
                       var_Coeff1 = var_Coeff3 And Not Math.Round(var_Constant1 / var_Coeff1, 10) = Math.Round(var_Constant3 / var_Coeff3, 10))

        'x = 0 builds the left side, x = 1 builds the right side
        For x As Integer = 0 To 1
            ' questionIndex is shared by both sides. The last ReDim Preserve sets its upper bound
            ' to count - 1 for the current side, and it holds 0 to count - 1 before the shuffle.
            For y = 0 To IIf(x = 0, termListLeft.Count - 1, termListRight.Count - 1)
                ReDim Preserve questionIndex(y)
                questionIndex(y) = y
            Next

            'to add randomness to the equation, all the lists are shuffled by generating random indexes
            'and exchanging the values in variable
            For Each index In questionIndex
                ' Rnd is below 1 and Int truncates, so randomIndex is 0 to count - 1.
                randomIndex = Int(Rnd() * IIf(x = 0, termListLeft.Count, termListRight.Count))
                temp = questionIndex(index)
                questionIndex(index) = questionIndex(randomIndex)
                questionIndex(randomIndex) = temp
            Next

            'this far into the program, the questionIndex array should have all the random values
            list.Clear()
            ' The terms are copied in shuffled order before equationCleaner formats them.
            For y = 0 To IIf(x = 0, termListLeft.Count - 1, termListRight.Count - 1)
                'This part constructs the equation
                If x = 0 Then
                    list.Add(termListLeft(questionIndex(y)))
                Else
                    list.Add(termListRight(questionIndex(y)))
                End If
            Next

            If x = 0 Then
                equationLeft = equationCleaner(list, counter)
            Else
                equationRight = equationCleaner(list, counter)
            End If
        Next

        Return String.Format("{0} = {1}", equationLeft, equationRight)
    End Function
End Module
