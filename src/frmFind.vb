''' <summary>
''' Finds a word in the selected tab's RichTextBox, Form1.RTB, one occurrence at a time.
''' </summary>
Public Class frmFind

    Private Sub FindNextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindNextButton.Click

        FindNext()

    End Sub

    ''' <summary>
    ''' Selects the next occurrence of the word after the current selection; when there is none, a
    ''' message box says so.
    ''' </summary>
    Protected Sub FindNext()

        Dim box As RichTextBox = Form1.RTB
        Dim found As Integer = -1

        If FindTextBox.Text <> "" Then
            found = box.Find(FindTextBox.Text, box.SelectionStart + box.SelectionLength, RichTextBoxFinds.None)

        End If

        If found < 0 Then
            MessageBox.Show("Cannot find """ & FindTextBox.Text & """.", Me.Text)

        Else
            box.Select(found, FindTextBox.Text.Length)

        End If

    End Sub

End Class
