Imports System.IO

Public Class SaveTests
    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test starts with an empty folder of its
    ''' own.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    ''' <summary>Each form's worksheet followed by its key, as the preview builds them.</summary>
    Private Function formsWithKeys(ByVal count As Integer) As List(Of String)
        Dim forms As New List(Of String)
        For form = 1 To count
            ' Setting the form builds the preview again for that form.
            ui(Sub() main.pageNum.Value = form)
            ' The worksheet followed by its key, as saveForm appends the key before saving.
            forms.Add(ui(Function() main.questionPreview.Text & main.answerPreview.Text))
        Next
        Return forms
    End Function

    Private Function textOf(ByVal file As String) As String
        Return ui(Function()
                      Dim box As New RichTextBox
                      box.LoadFile(file)
                      Return box.Text
                  End Function)
    End Function

    <Fact>
    Public Sub saveOnlyWritesTheShownFormAndCancelWritesNothing()
        generate(4, 0, 0, 0, forms:=3)
        Dim forms = formsWithKeys(3)
        ui(Sub() main.pageNum.Value = 2)
        Dim shown As String = ui(Function() main.questionPreview.Text)

        clickLater(ui(Function() main.saveOneOnly))
        answerDialog("Save", "Cancel")
        ' Cancel leaves save before any file is written.
        Assert.Empty(Directory.GetFiles(folder))

        clickLater(ui(Function() main.saveOneOnly))
        ' Save One Only writes the shown form, form 2, to the exact name given.
        answerDialog("Save", "Save", Path.Combine(folder, "quiz.rtf"))
        Assert.Equal({Path.Combine(folder, "quiz.rtf")}, Directory.GetFiles(folder))
        ' Trailing whitespace is left out of the comparison.
        Assert.Equal(forms(1).TrimEnd(), textOf(Path.Combine(folder, "quiz.rtf")).TrimEnd())
        ' After saving, the preview is built again for the shown form, without the key.
        Assert.Equal(shown, ui(Function() main.questionPreview.Text))
    End Sub

    <Fact>
    Public Sub saveAllWritesEveryFormInItsOwnFile()
        generate(4, 0, 0, 0, forms:=3)
        Dim forms = formsWithKeys(3)
        ui(Sub() main.pageNum.Value = 2)

        clickLater(ui(Function() main.saveAllButton))
        answerDialog("Save", "Save", Path.Combine(folder, "quiz.rtf"))
        For form = 1 To 3
            ' quiz.rtf becomes quiz1.rtf, quiz2.rtf and quiz3.rtf.
            Assert.Equal(forms(form - 1).TrimEnd(), textOf(Path.Combine(folder, "quiz" & form & ".rtf")).TrimEnd())
        Next
        Assert.Equal(3, Directory.GetFiles(folder).Length)
        Assert.Equal(2D, ui(Function() main.pageNum.Value))
        ' The shown form, its worksheet and its key are rebuilt as they were before saving.
        Assert.Equal(forms(1), ui(Function() main.questionPreview.Text & main.answerPreview.Text))
    End Sub
End Class
