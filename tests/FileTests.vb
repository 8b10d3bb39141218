''' <summary>
''' Drives New, Open, Save, Save As, Exit and closing through the ribbon and checks both the box and
''' the files written. File dialogs are answered through FileName, and message boxes through Press,
''' in the order the click opens them. Each path comes from NewPath, so no test sees another's file.
''' Because Do fails on a dialog nobody answers, a click given no answers also shows that no prompt
''' came.
''' </summary>
Public Class FileTests
    Inherits InNewTab

    <Fact>
    Sub NewAsksBeforeClearingAModifiedDocument()
        Type("draft")
        ' No keeps the modified text, and Yes lets New clear it.
        Click("NewRibbonButton2", Press("No"))
        Assert.Equal("draft", [Get](Function() RTB.Text))
        Click("NewRibbonButton2", Press("Yes"))
        Assert.Equal("", [Get](Function() RTB.Text))
    End Sub

    <Fact>
    Sub OpenLoadsRichTextWithItsFormatting()
        Dim file As String = NewPath("bold.rtf")
        ' The RTF has a bold "Bold", a paragraph mark and then "plain", so the loaded text is
        ' "Bold", a line feed and "plain", with any trailing mark trimmed.
        IO.File.WriteAllText(file, "{\rtf1\ansi{\b Bold}\par plain}")
        Click("openRibbonButton2", FileName(file))
        Run(Sub()
                Assert.Equal("Bold" & vbLf & "plain", RTB.Text.TrimEnd())
                RTB.Select(0, 4)
                Assert.True(RTB.SelectionFont.Bold)
                ' The opened file's path is kept as the selected tab's ToolTipText.
                Assert.Equal(file, Window.TabControl1.SelectedTab.ToolTipText)
            End Sub)
    End Sub

    <Fact>
    Sub OpenLoadsOtherFilesAsText()
        Dim file As String = NewPath("notes.txt")
        ' The text is RTF-like but the file is .txt, so it must come in as literal text: the
        ' extension decides, not the content.
        IO.File.WriteAllText(file, "{\rtf1 not rich}")
        Click("openRibbonButton2", FileName(file))
        Run(Sub()
                Assert.Equal("{\rtf1 not rich}", RTB.Text)
                Assert.False(RTB.Modified)
            End Sub)
    End Sub

    <Fact>
    Sub SaveAsWritesRichTextToRtf()
        Dim file As String = NewPath("saved.rtf")
        Type("Bold")
        Run(Sub()
                RTB.SelectAll()
                RTB.SelectionFont = New Font(RTB.Font, FontStyle.Bold)
            End Sub)
        Click("SaveAsRibbonButton2", FileName(file))
        Dim saved As String = IO.File.ReadAllText(file)
        Assert.StartsWith("{\rtf", saved)
        Assert.Contains("\b", saved)
        Assert.Equal(file, [Get](Function() Window.TabControl1.SelectedTab.ToolTipText))
        Type(" again")
        ' FileName clicks Save only after its answer returns, so the overwrite prompt for the
        ' existing file is the next dialog and gets OK.
        Click("SaveAsRibbonButton2", FileName(file), Press("OK"))
        Assert.Contains("again", IO.File.ReadAllText(file))
        Type(" saved")
        ' No answer is given, so Save must write to the tab's path without opening a dialog.
        Click("SaveRibbonButton2")
        Assert.Contains("saved", IO.File.ReadAllText(file))
        Assert.False([Get](Function() RTB.Modified))
    End Sub

    <Fact>
    Sub NewOnASavedTabSavesToANewFileEvenAfterSwitchingTabs()
        Dim old As String = NewPath("old.txt"), file As String = NewPath("new.txt")
        Type("old")
        Click("SaveAsRibbonButton2", FileName(old))
        Click("NewRibbonButton2")
        Type("new")
        Run(Sub()
                Window.TabControl1.SelectedIndex = 0
                Window.TabControl1.SelectedIndex = Window.TabControl1.TabCount - 1
            End Sub)
        ' After switching away and back, Save on the new tab still asks for a file instead of
        ' writing to old.txt, as the two file contents show.
        Click("SaveRibbonButton2", FileName(file))
        Assert.Equal("old", IO.File.ReadAllText(old))
        Assert.Equal("new", IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Sub SaveOfAnUntitledTabGoesToSaveAsThenSavesTextWithCrLf()
        Dim file As String = NewPath("saved.txt")
        Type("one" & vbLf & "two")
        Click("SaveRibbonButton2", FileName(file))
        ' The line feed typed into the box is written to the text file as a carriage return and
        ' line feed.
        Assert.Equal("one" & vbCrLf & "two", IO.File.ReadAllText(file))
        ' The caret is put at the end so that Type appends rather than replacing a selection.
        Run(Sub() RTB.Select(RTB.TextLength, 0))
        Type(vbLf & "three")
        Click("SaveRibbonButton2")
        Assert.Equal("one" & vbCrLf & "two" & vbCrLf & "three", IO.File.ReadAllText(file))
        Assert.False([Get](Function() RTB.Modified))
    End Sub

    <Fact>
    Sub ExitWithAModifiedDocumentAndNoKeepsTheWindow()
        Type("unsaved")
        Dim said As New List(Of String)
        Click("Exit1RibbonButton2", Press("No", said))
        Assert.Equal({"The current document has not been saved, would you like to continue without saving?"}, said)
        Assert.True([Get](Function() Window.Visible))
    End Sub

    <Fact>
    Sub ClosingAsksForEachTabAndCancelStopsTheClose()
        Type("unsaved")
        Dim said As New List(Of String)
        ' Close runs on the window's thread; two save prompts come, each is cancelled, and the
        ' window stays up and undisposed.
        [Do](AddressOf Window.Close, Press("Cancel", said), Press("Cancel", said))
        Assert.Equal({"Would you like to save first?", "Would you like to save first?"}, said)
        Assert.True([Get](Function() Window.Visible AndAlso Not Window.IsDisposed))
    End Sub

End Class
