<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReplace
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
        Me.FindLabel = New System.Windows.Forms.Label()
        Me.FindTextBox = New System.Windows.Forms.TextBox()
        Me.FindNextButton = New System.Windows.Forms.Button()
        Me.ReplaceLabel = New System.Windows.Forms.Label()
        Me.ReplaceTextBox = New System.Windows.Forms.TextBox()
        Me.ReplaceButton = New System.Windows.Forms.Button()
        Me.ReplaceAllButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'FindLabel
        '
        Me.FindLabel.AutoSize = True
        Me.FindLabel.Location = New System.Drawing.Point(12, 15)
        Me.FindLabel.Name = "FindLabel"
        Me.FindLabel.TabIndex = 0
        Me.FindLabel.Text = "Find what:"
        '
        'FindTextBox
        '
        Me.FindTextBox.Location = New System.Drawing.Point(95, 12)
        Me.FindTextBox.Name = "FindTextBox"
        Me.FindTextBox.Size = New System.Drawing.Size(180, 20)
        Me.FindTextBox.TabIndex = 1
        '
        'FindNextButton
        '
        Me.FindNextButton.Location = New System.Drawing.Point(285, 10)
        Me.FindNextButton.Name = "FindNextButton"
        Me.FindNextButton.Size = New System.Drawing.Size(90, 23)
        Me.FindNextButton.TabIndex = 2
        Me.FindNextButton.Text = "Find Next"
        '
        'ReplaceLabel
        '
        Me.ReplaceLabel.AutoSize = True
        Me.ReplaceLabel.Location = New System.Drawing.Point(12, 44)
        Me.ReplaceLabel.Name = "ReplaceLabel"
        Me.ReplaceLabel.TabIndex = 3
        Me.ReplaceLabel.Text = "Replace with:"
        '
        'ReplaceTextBox
        '
        Me.ReplaceTextBox.Location = New System.Drawing.Point(95, 41)
        Me.ReplaceTextBox.Name = "ReplaceTextBox"
        Me.ReplaceTextBox.Size = New System.Drawing.Size(180, 20)
        Me.ReplaceTextBox.TabIndex = 4
        '
        'ReplaceButton
        '
        Me.ReplaceButton.Location = New System.Drawing.Point(285, 39)
        Me.ReplaceButton.Name = "ReplaceButton"
        Me.ReplaceButton.Size = New System.Drawing.Size(90, 23)
        Me.ReplaceButton.TabIndex = 5
        Me.ReplaceButton.Text = "Replace"
        '
        'ReplaceAllButton
        '
        Me.ReplaceAllButton.Location = New System.Drawing.Point(285, 68)
        Me.ReplaceAllButton.Name = "ReplaceAllButton"
        Me.ReplaceAllButton.Size = New System.Drawing.Size(90, 23)
        Me.ReplaceAllButton.TabIndex = 6
        Me.ReplaceAllButton.Text = "Replace All"
        '
        'frmReplace
        '
        Me.AcceptButton = Me.FindNextButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(387, 103)
        Me.Controls.Add(Me.FindLabel)
        Me.Controls.Add(Me.FindTextBox)
        Me.Controls.Add(Me.FindNextButton)
        Me.Controls.Add(Me.ReplaceLabel)
        Me.Controls.Add(Me.ReplaceTextBox)
        Me.Controls.Add(Me.ReplaceButton)
        Me.Controls.Add(Me.ReplaceAllButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmReplace"
        Me.Text = "Find and Replace"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FindLabel As System.Windows.Forms.Label
    Friend WithEvents FindTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FindNextButton As System.Windows.Forms.Button
    Friend WithEvents ReplaceLabel As System.Windows.Forms.Label
    Friend WithEvents ReplaceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ReplaceButton As System.Windows.Forms.Button
    Friend WithEvents ReplaceAllButton As System.Windows.Forms.Button

End Class
