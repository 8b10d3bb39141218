''' <summary>
''' Find with replacing, in the selected tab's RichTextBox, Form1.RTB.
''' </summary>
Public Class frmReplace

    Private Sub FindNextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindNextButton.Click

        frmFind.FindNext(FindTextBox.Text)

    End Sub

    'Replace the selected occurrence, then find the next
    Private Sub ReplaceButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplaceButton.Click

        Dim box As RichTextBox = Form1.RTB

        If FindTextBox.Text <> "" AndAlso String.Compare(box.SelectedText, FindTextBox.Text, True) = 0 Then
            box.SelectedText = ReplaceTextBox.Text

        End If

        frmFind.FindNext(FindTextBox.Text)

    End Sub

    'Replace every occurrence in the box
    Private Sub ReplaceAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplaceAllButton.Click

        Dim box As RichTextBox = Form1.RTB

        If FindTextBox.Text = "" Then Exit Sub

        Dim pos As Integer = box.Find(FindTextBox.Text, 0, RichTextBoxFinds.None)

        While pos >= 0
            box.Select(pos, FindTextBox.Text.Length)
            box.SelectedText = ReplaceTextBox.Text
            pos = box.Find(FindTextBox.Text, pos + ReplaceTextBox.Text.Length, RichTextBoxFinds.None)

        End While

    End Sub

End Class
