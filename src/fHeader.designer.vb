<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fHeader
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
        Me.headerText = New System.Windows.Forms.TextBox()
        Me.okButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'headerText
        '
        Me.headerText.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.headerText.Location = New System.Drawing.Point(12, 12)
        Me.headerText.Multiline = True
        Me.headerText.Name = "headerText"
        Me.headerText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.headerText.Size = New System.Drawing.Size(360, 110)
        Me.headerText.TabIndex = 0
        '
        'okButton
        '
        Me.okButton.Location = New System.Drawing.Point(297, 128)
        Me.okButton.Name = "okButton"
        Me.okButton.Size = New System.Drawing.Size(75, 23)
        Me.okButton.TabIndex = 1
        Me.okButton.Text = "OK"
        Me.okButton.UseVisualStyleBackColor = True
        '
        'fHeader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 161)
        Me.Controls.Add(Me.okButton)
        Me.Controls.Add(Me.headerText)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fHeader"
        Me.Text = "Header"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents headerText As System.Windows.Forms.TextBox
    Friend WithEvents okButton As System.Windows.Forms.Button
End Class
