Imports System.Text.RegularExpressions
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's main window in its own message loop, as the program does, and lets a test
''' act on it from outside, as a user would.
''' </summary>
Module TestWindow
    Private window As fPreview
    Private loopThread As Thread

    ''' <summary>
    ''' The shown fPreview: the default instance of the window's own thread, which opens it again,
    ''' as the program starts again, once a test has closed it. The first start has the settings'
    ''' defaults.
    ''' </summary>
    Public ReadOnly Property main As fPreview
        Get
            If loopThread Is Nothing Then
                Dim settings = Global.equationChallenge.My.MySettings.Default
                For Each setting As Configuration.SettingsProperty In settings.Properties
                    settings(setting.Name) = ComponentModel.TypeDescriptor.GetConverter(setting.PropertyType).ConvertFromInvariantString(setting.DefaultValue)
                Next
                loopThread = New Thread(Sub()
                                            Do
                                                ' A new start of the program has made no questions yet.
                                                questList.Clear() : questRepeat.Clear()
                                                Dim shown = Global.equationChallenge.My.MyProject.Forms.fPreview
                                                AddHandler shown.Shown, Sub() window = shown
                                                AddHandler shown.FormClosed, Sub() window = Nothing
                                                Application.Run(shown)
                                            Loop
                                        End Sub)
                loopThread.IsBackground = True
                loopThread.Start()
            End If
            Do While window Is Nothing
                Thread.Sleep(50)
            Loop
            Return window
        End Get
    End Property

    ''' <summary>Runs action on the window's thread and waits for it.</summary>
    Public Sub ui(ByVal action As Action)
        main.Invoke(action)
    End Sub

    Public Function ui(Of T)(ByVal func As Func(Of T)) As T
        Return main.Invoke(func)
    End Function

    ''' <summary>Clicks without waiting, for a button that opens a dialog.</summary>
    Public Sub clickLater(ByVal button As ToolStripItem)
        main.BeginInvoke(New Action(AddressOf button.PerformClick))
    End Sub

    ''' <summary>Clicks a check box as the mouse does.</summary>
    Public Sub click(ByVal box As CheckBox)
        ui(Sub()
               box.Focus()
               GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
           End Sub)
    End Sub

    ''' <summary>Waits for a shown window, other than the main one, whose title holds text.</summary>
    Public Function waitForWindow(ByVal text As String) As Form
        For tries = 1 To 100
            Dim found As Form = ui(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f IsNot window And f.Visible And f.Text.Contains(text)))
            If found IsNot Nothing Then Return found
            Thread.Sleep(100)
        Next
        Throw New TimeoutException("no window " & text)
    End Function

    ''' <summary>Clicks the button with this text in a dialog, after typing fileName where one is asked for.</summary>
    Public Sub answerDialog(ByVal title As String, ByVal button As String, Optional ByVal fileName As String = Nothing)
        Dim dialog = waitForWindow(title)
        ui(Sub()
               If fileName IsNot Nothing Then dialog.Controls.OfType(Of ComboBox).First(Function(c) Not c.Text.StartsWith("Rich")).Text = fileName
               dialog.Controls.OfType(Of Button).First(Function(b) b.Text = button).PerformClick()
           End Sub)
        For tries = 1 To 50
            If Not ui(Function() dialog.Visible) Then Exit For
            Thread.Sleep(100)
        Next
    End Sub

    ''' <summary>Sets the counts as a teacher does, clicks Generate and shows the preview.</summary>
    Public Sub generate(ByVal integers As Integer, ByVal fractions As Integer, ByVal none As Integer, ByVal infinity As Integer,
                        Optional ByVal forms As Integer = 1, Optional ByVal multipleChoice As Boolean = True)
        ui(Sub()
               With main
                   If .preview.Text = "Back" Then .preview.PerformClick()
                   If multipleChoice Then .multChoice.Checked = True Else .openEnded.Checked = True
                   .unique.Checked = integers + fractions > 0
                   .uniqueCount.Value = integers + fractions
                   .fractions.Checked = fractions > 0
                   .fractionCount.Value = fractions
                   .noSolution.Checked = none > 0 : .noSolutionCount.Value = none
                   .infinity.Checked = infinity > 0 : .infinityCount.Value = infinity
                   .numForms.SelectedIndex = forms - 1
                   .generateForms.PerformClick()
                   .preview.PerformClick()
               End With
           End Sub)
    End Sub

    ''' <summary>The questions of a worksheet: the equation, then the choices A to D if there are any.</summary>
    Public Function questionsOf(ByVal text As String) As List(Of String())
        Return Regex.Matches(text, "(?m)^\f?\d+\. (.+)\n(?:    A\. (.+)\n    B\. (.+)\n    C\. (.+)\n    D\. (.+)\n)?").Cast(Of Match) _
            .Select(Function(m) m.Groups.Cast(Of Group).Skip(1).Where(Function(g) g.Success).Select(Function(g) g.Value).ToArray()).ToList()
    End Function

    ''' <summary>The key's entries in order: a letter, or the answer for free response.</summary>
    Public Function keyOf(ByVal text As String) As List(Of String)
        Return Regex.Matches(text, "(?m)^\d+\. (.+)$").Cast(Of Match).Select(Function(m) m.Groups(1).Value).ToList()
    End Function

    ''' <summary>The questions of a worksheet, each paired with the choice or answer its key names.</summary>
    Public Function keyedAnswers(ByVal questions As String, ByVal key As String) As List(Of String())
        Dim keyed = keyOf(key)
        Return questionsOf(questions).Select(Function(q, i) New String() {q(0), If(q.Length = 5, q(1 + "ABCD".IndexOf(keyed(i))), keyed(i))}).ToList()
    End Function

    ''' <summary>
    ''' True when answer ("x = 3", "x = -3/2", "No solution" or "All real numbers") solves the
    ''' equation, worked out on its own from the equation's two sides.
    ''' </summary>
    Public Function solves(ByVal equation As String, ByVal answer As String) As Boolean
        Dim letter = Regex.Match(equation, "[a-z]").Value
        Dim b = sides(equation, letter, 0)
        Dim a = sides(equation, letter, 1) - b
        If answer = "No solution" Then Return a = 0 And b <> 0
        If answer = "All real numbers" Then Return a = 0 And b = 0
        Dim fraction = Regex.Match(answer, "^" & letter & " = (-?\d+)/?(\d*)$")
        Dim denominator = If(fraction.Groups(2).Value = "", 1, CInt(fraction.Groups(2).Value))
        Return fraction.Success AndAlso a <> 0 AndAlso a * CInt(fraction.Groups(1).Value) + b * denominator = 0
    End Function

    ''' <summary>Left side less right side at letter = value.</summary>
    Private Function sides(ByVal equation As String, ByVal letter As String, ByVal value As Integer) As Decimal
        Dim expression = Regex.Replace(equation, "(\d)([(" & letter & "])", "$1*$2").Replace(letter, "(" & value & ")").Split("="c)
        Return Convert.ToDecimal(New DataTable().Compute(expression(0), "")) - Convert.ToDecimal(New DataTable().Compute(expression(1), ""))
    End Function
End Module
