<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFind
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
        'frmFind
        '
        Me.AcceptButton = Me.FindNextButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(387, 45)
        Me.Controls.Add(Me.FindLabel)
        Me.Controls.Add(Me.FindTextBox)
        Me.Controls.Add(Me.FindNextButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmFind"
        Me.Text = "Find"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FindLabel As System.Windows.Forms.Label
    Friend WithEvents FindTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FindNextButton As System.Windows.Forms.Button

End Class
