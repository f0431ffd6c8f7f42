Imports System.IO

Module pmSaveFile
    ''' <summary>
    ''' saveType 1 saves the form shown in the preview, 2 saves every form, each in its own file
    ''' named after the chosen one with the form number added (quiz.rtf gives quiz1.rtf, quiz2.rtf).
    ''' A file holds the worksheet followed by its key, as Print puts them together.
    ''' </summary>
    Public Sub save(ByVal saveType As Integer)
        Dim saveDialog As New SaveFileDialog
        Dim shownForm As Integer = CInt(fPreview.pageNum.Value) - 1
        saveDialog.Filter = "Rich Text Format (*.rtf)|*.rtf"
        If saveDialog.ShowDialog() <> DialogResult.OK Then Exit Sub

        If saveType = 1 Then
            saveForm(shownForm, saveDialog.FileName)
        Else
            For form = 0 To fPreview.pageNum.Maximum - 1
                saveForm(form, Path.Combine(Path.GetDirectoryName(saveDialog.FileName),
                                            Path.GetFileNameWithoutExtension(saveDialog.FileName) & (form + 1) & Path.GetExtension(saveDialog.FileName)))
            Next
        End If
        'the previews are built again for the form shown, without the key appended
        fPreview.questionPreview.Clear() : fPreview.answerPreview.Clear()
        pmCreateForm.createWorksheet(shownForm)
    End Sub

    Private Sub saveForm(ByVal form As Integer, ByVal fileName As String)
        fPreview.questionPreview.Clear() : fPreview.answerPreview.Clear()
        pmCreateForm.createWorksheet(form)
        fPreview.questionPreview.AppendText(fPreview.answerPreview.Text)
        fPreview.questionPreview.SaveFile(fileName, RichTextBoxStreamType.RichText)
    End Sub
End Module
