''' <summary>
''' Drives the Find and Replace forms that the ribbon opens, with the text "one two one two" placed
''' at the start of a new tab. The test gets the form through OpenForm, sets its boxes on the
''' window's thread and clicks its buttons through Do, so any message box can be answered.
''' </summary>
Public Class FindTests
    Inherits InNewTab

    <Fact>
    Sub FindSelectsEachOccurrenceThenSaysAWordIsNotThere()
        Type("one two one two")
        Run(Sub() RTB.Select(0, 0))
        Click("FindRibbonButton9")
        Dim find As VeldaZa.frmFind = OpenForm(Of VeldaZa.frmFind)()
        Run(Sub() find.FindTextBox.Text = "two")
        [Do](AddressOf find.FindNextButton.PerformClick)
        ' In "one two one two", "two" starts at 4 and at 12. After 4 to 7 is selected, the next
        ' search starts at 7 and finds 12.
        Assert.Equal(4, [Get](Function() RTB.SelectionStart))
        [Do](AddressOf find.FindNextButton.PerformClick)
        Assert.Equal(12, [Get](Function() RTB.SelectionStart))
        Assert.Equal("two", [Get](Function() RTB.SelectedText))
        Run(Sub() find.FindTextBox.Text = "three")
        Dim said As New List(Of String)
        [Do](AddressOf find.FindNextButton.PerformClick, Press("OK", said))
        ' The message box text quotes the word that was not found.
        Assert.Equal({"Cannot find ""three""."}, said)
    End Sub

    <Fact>
    Sub ReplaceChangesTheFoundWordAndReplaceAllEveryOne()
        Type("one two one two")
        Run(Sub() RTB.Select(0, 0))
        Click("FindReplaceRibbonButton2")
        Dim replace As VeldaZa.frmReplace = OpenForm(Of VeldaZa.frmReplace)()
        Run(Sub()
                replace.FindTextBox.Text = "one"
                replace.ReplaceTextBox.Text = "1"
            End Sub)
        [Do](AddressOf replace.FindNextButton.PerformClick)
        ' Find Next selected the "one" at 0; Replace puts "1" there and searches on from 1,
        ' finding the next "one" at 6 in "1 two one two".
        [Do](AddressOf replace.ReplaceButton.PerformClick)
        Assert.Equal("1 two one two", [Get](Function() RTB.Text))
        Assert.Equal(6, [Get](Function() RTB.SelectionStart))
        Run(Sub()
                replace.FindTextBox.Text = "two"
                replace.ReplaceTextBox.Text = "2"
            End Sub)
        [Do](AddressOf replace.ReplaceAllButton.PerformClick)
        ' Replace All changes both "two"s and leaves the "one" at 6 as it is.
        Assert.Equal("1 2 one 2", [Get](Function() RTB.Text))
    End Sub

End Class
