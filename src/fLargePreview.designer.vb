<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fLargePreview
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.largePreviewQuestions = New System.Windows.Forms.RichTextBox()
        Me.largePreviewAnswers = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'largePreviewQuestions
        '
        Me.largePreviewQuestions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.largePreviewQuestions.BackColor = System.Drawing.Color.White
        Me.largePreviewQuestions.Location = New System.Drawing.Point(12, 12)
        Me.largePreviewQuestions.Name = "largePreviewQuestions"
        Me.largePreviewQuestions.ReadOnly = True
        Me.largePreviewQuestions.Size = New System.Drawing.Size(760, 637)
        Me.largePreviewQuestions.TabIndex = 0
        Me.largePreviewQuestions.Text = ""
        '
        'largePreviewAnswers
        '
        Me.largePreviewAnswers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.largePreviewAnswers.BackColor = System.Drawing.Color.White
        Me.largePreviewAnswers.Location = New System.Drawing.Point(778, 12)
        Me.largePreviewAnswers.Name = "largePreviewAnswers"
        Me.largePreviewAnswers.ReadOnly = True
        Me.largePreviewAnswers.Size = New System.Drawing.Size(194, 637)
        Me.largePreviewAnswers.TabIndex = 1
        Me.largePreviewAnswers.Text = ""
        '
        'fLargePreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 661)
        Me.Controls.Add(Me.largePreviewAnswers)
        Me.Controls.Add(Me.largePreviewQuestions)
        Me.Name = "fLargePreview"
        Me.Text = "Large Preview"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents largePreviewQuestions As System.Windows.Forms.RichTextBox
    Friend WithEvents largePreviewAnswers As System.Windows.Forms.RichTextBox
End Class
