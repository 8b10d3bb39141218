''' <summary>
''' The about box: the program's title and version as the build gives them, and a word of thanks.
''' </summary>
Public Class Thankyou

    Private Sub Thankyou_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "About " & My.Application.Info.Title
        TitleLabel.Text = My.Application.Info.Title
        VersionLabel.Text = "Version " & My.Application.Info.Version.ToString()
        ThanksLabel.Text = "Thank you for using " & My.Application.Info.Title & "."

    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click

        Me.Close()

    End Sub

End Class
