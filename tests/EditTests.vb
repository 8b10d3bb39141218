''' <summary>
''' Drives the editing commands of the ribbon, one test per command group, each in a fresh tab that
''' InNewTab adds and removes. A test types into RTB, clicks a ribbon item by its name through
''' Click, answers any dialog the click opens, and then reads RTB back through Get. All reads and
''' writes of RTB go through Run or Get, so they happen on the window's thread. Asserts compare the
''' box's state after each click, so the order of clicks within a test matters.
''' </summary>
Public Class EditTests
    Inherits InNewTab

    <Fact>
    Sub CopyPasteAndCut()
        Type("hello world")
        Run(Sub() RTB.Select(0, 5))
        Click("CopyBtn")
        Run(Sub() RTB.Select(RTB.TextLength, 0))
        Click("PasteBtn")
        ' Mono pastes the copied rich text with its closing paragraph mark.
        Assert.Equal("hello worldhello", [Get](Function() RTB.Text.TrimEnd(vbLf(0))))
        ' The first six characters are "hello " with its space, so cutting them out of "hello
        ' worldhello" leaves "worldhello".
        Run(Sub() RTB.Select(0, 6))
        Click("CutBtn")
        Assert.Equal("worldhello", [Get](Function() RTB.Text.TrimEnd(vbLf(0))))
    End Sub

    <Fact>
    Sub FontDialogSetsTheSelectionFont()
        Type("text")
        Run(Sub() RTB.SelectAll())
        Click("FontRibbonButton2", Sub(dialog)
                                       ' The dialog's size list is found by what it holds, a
                                       ' ListBox with the item "20", not by a control name.
                                       Dim sizes As ListBox = Find(Of ListBox)(dialog, Function(list) list.Items.Contains("20"))
                                       sizes.SelectedItem = "20"
                                       ' Press returns an answer; calling it here clicks OK from
                                       ' inside this answer, on the same dialog.
                                       Press("OK")(dialog)
                                   End Sub)
        Assert.Equal(20, [Get](Function() RTB.SelectionFont.Size))
    End Sub

    <Fact>
    Sub FontColorAndPageColorTakeTheChosenColour()
        Type("text")
        Run(Sub() RTB.SelectAll())
        ' A one-slot array lets PickColor hand back the colour it clicked, so the assert compares
        ' against that colour and not a fixed one.
        Dim picked(0) As Color
        Click("FontColorRibbonButton3", PickColor(picked))
        ' Colours are compared by ToArgb because Color equality also weighs whether the colour is
        ' named, and a box's colour can differ in that alone.
        Assert.Equal(picked(0).ToArgb(), [Get](Function() RTB.SelectionColor.ToArgb()))
        Click("PageColorRibbonButton8", PickColor(picked))
        Assert.Equal(picked(0).ToArgb(), [Get](Function() RTB.BackColor.ToArgb()))
    End Sub

    <Fact>
    Sub BoldItalicUnderlineToggleTheirStyleAndRemoveUnderlineClearsAll()
        Type("text")
        Run(Sub() RTB.SelectAll())
        Dim style As Func(Of FontStyle) = Function() [Get](Function() RTB.SelectionFont.Style)
        Click("BoldRibbonButton4")
        ' Each button flips only its own flag and keeps the others: Bold, then Bold Or Italic,
        ' then Bold off leaves Italic, and so on down the chain.
        Assert.Equal(FontStyle.Bold, style())
        Click("ItalicRibbonButton5")
        Assert.Equal(FontStyle.Bold Or FontStyle.Italic, style())
        Click("BoldRibbonButton4")
        Assert.Equal(FontStyle.Italic, style())
        Click("UnderRibbonButton6")
        Assert.Equal(FontStyle.Italic Or FontStyle.Underline, style())
        Click("ItalicRibbonButton5")
        Assert.Equal(FontStyle.Underline, style())
        Click("RemoveURibbonButton7")
        Assert.Equal(FontStyle.Regular, style())
    End Sub

    <Fact>
    Sub AlignSetsTheSelectionAlignment()
        Type("text")
        ' Left comes last because the box starts left-aligned, so Center, then Right, then Left
        ' each differ from the value before them.
        For Each align In {("AlignCenter", HorizontalAlignment.Center), ("AlignRight", HorizontalAlignment.Right), ("AlignLeft", HorizontalAlignment.Left)}
            Click(align.Item1)
            Assert.Equal(align.Item2, [Get](Function() RTB.SelectionAlignment))
        Next
    End Sub

    ''' <summary>
    ''' Mono's RichTextBox keeps no paragraph indent or bullet: what runs is each menu item's click
    ''' and the bullets' indent.
    ''' </summary>
    <Fact>
    Sub IndentAndBulletsRunOnTheSelection()
        Type("text")
        For Each indent In {"IndentNone", "Indent5", "Indent10", "Indent15", "Indent20"}
            Click(indent)
        Next
        Click("BulletsAdd")
        ' BulletsAdd is seen only through BulletIndent, which the click leaves at 10.
        Assert.Equal(10, [Get](Function() RTB.BulletIndent))
        Click("BulletsRemove")
        Assert.Equal("text", [Get](Function() RTB.Text))
    End Sub

    <Fact>
    Sub UndoRedoAndSelectAll()
        Type("typed")
        ' Type sets SelectedText once, so a single undo takes away the whole of "typed".
        Click("UndoRibbonButton3")
        Assert.Equal("", [Get](Function() RTB.Text))
        Click("RedoRibbonButton4")
        Assert.Equal("typed", [Get](Function() RTB.Text))
        Run(Sub() RTB.Select(0, 0))
        Click("SelectAllRibbonButton5")
        ' "typed" has five characters, so a select-all from an empty selection gives a length of
        ' 5.
        Assert.Equal(5, [Get](Function() RTB.SelectionLength))
    End Sub

    <Fact>
    Sub InsertImageOfAFileThatIsNoImageSaysSo()
        Dim file As String = NewPath("fake.bmp")
        IO.File.WriteAllText(file, "no image")
        Dim said As New List(Of String)
        ' The answers come in order: the open dialog gets the path, then the message box is
        ' pressed OK and its text is caught in said.
        Click("InsertImageBtn", FileName(file), Press("OK", said))
        Assert.Equal({"Unable to insert image format selected."}, said)
    End Sub

End Class
