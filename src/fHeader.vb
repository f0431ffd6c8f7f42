Public Class fHeader

    Private Sub okButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okButton.Click
        Me.Hide()
    End Sub

    Private Sub fHeader_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The close box only hides the window, so the header stays for the next worksheet built.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True : Me.Hide()
        End If
    End Sub
End Class
