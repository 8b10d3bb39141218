''' <summary>
''' Finds a word in the selected tab's RichTextBox, Form1.RTB, one occurrence at a time.
''' </summary>
Public Class frmFind

    Private Sub FindNextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindNextButton.Click

        FindNext(FindTextBox.Text)

    End Sub

    ''' <summary>
    ''' Selects the next occurrence of word after the current selection of Form1.RTB; when there is
    ''' none, a message box says so.
    ''' </summary>
    Friend Shared Sub FindNext(ByVal word As String)

        Dim box As RichTextBox = Form1.RTB
        Dim found As Integer = -1

        If word <> "" Then
            found = box.Find(word, box.SelectionStart + box.SelectionLength, RichTextBoxFinds.None)

        End If

        If found < 0 Then
            MessageBox.Show("Cannot find """ & word & """.", "Find")

        Else
            box.Select(found, word.Length)

        End If

    End Sub

End Class
