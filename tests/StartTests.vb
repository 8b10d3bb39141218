''' <summary>
''' Checks the window as the program opens it: this class does not inherit InNewTab, so it sees the
''' single starting tab. Each read runs on the window's thread through Run or Get.
''' </summary>
Public Class StartTests

    <Fact>
    Sub StartShowsOneUntitledTabWhoseBoxIsRTB()
        Run(Sub()
                Assert.True(Window.Visible)
                Assert.Equal(1, Window.TabControl1.TabCount)
                Assert.Equal("Untitled", Window.TabControl1.TabPages(0).Text)
                ' A tab page's Tag holds its RichTextBox, and RTB is that same object for the
                ' selected tab.
                Assert.Same(Window.RTB, Window.TabControl1.TabPages(0).Tag)
            End Sub)
    End Sub

    <Fact>
    Sub RemoveCurrentTabKeepsTheLastTab()
        ' With only the starting tab left, removing the current tab still leaves one tab.
        Click("RibbonButton2")
        Assert.Equal(1, [Get](Function() Window.TabControl1.TabCount))
    End Sub

    <Fact>
    Sub AboutShowsTitleAndVersionAndOKClosesIt()
        Click("AboutRibbonButton2")
        Dim about As VeldaZa.Thankyou = OpenForm(Of VeldaZa.Thankyou)()
        ' My.Application.Info describes the program that was started: here, this one.
        Dim program As Reflection.AssemblyName = Reflection.Assembly.GetEntryAssembly().GetName()
        ' Title and version come from the entry assembly, which here is the test program.
        Assert.Equal(program.Name, [Get](Function() about.TitleLabel.Text))
        Assert.Equal("Version " & program.Version.ToString(), [Get](Function() about.VersionLabel.Text))
        [Do](AddressOf about.OKButton.PerformClick)
        ' After OK, no Thankyou form remains open, so OpenForm gives Nothing.
        Assert.Null(OpenForm(Of VeldaZa.Thankyou)())
    End Sub

End Class

''' <summary>
''' Runs in InNewTab's extra tab, so the window starts each test with two tabs, the new one
''' selected.
''' </summary>
Public Class TabTests
    Inherits InNewTab

    <Fact>
    Sub AddTabSelectsANewUntitledTab()
        Run(Sub()
                Assert.Equal(2, Window.TabControl1.TabCount)
                Assert.Equal(1, Window.TabControl1.SelectedIndex)
                Assert.Equal("Untitled", Window.TabControl1.SelectedTab.Text)
                Assert.Same(Window.RTB, Window.TabControl1.SelectedTab.Tag)
            End Sub)
    End Sub

    <Fact>
    Sub RTBFollowsTheSelectedTab()
        Run(Sub() Window.TabControl1.SelectedIndex = 0)
        Assert.Same([Get](Function() Window.TabControl1.TabPages(0).Tag), Window.RTB)
        Click("AddTabBtn")
        ' Adding a tab and then removing the selected one brings the count back to 2, and RTB
        ' follows whichever tab is selected after the removal.
        Click("RibbonButton2")
        Run(Sub()
                Assert.Equal(2, Window.TabControl1.TabCount)
                Assert.Same(Window.TabControl1.SelectedTab.Tag, Window.RTB)
            End Sub)
    End Sub

End Class
