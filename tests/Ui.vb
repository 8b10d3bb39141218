Imports System.Reflection
Imports System.Threading

''' <summary>
''' Reaches the program's running Form1 from a test's thread: runs code on the window's thread,
''' clicks ribbon items as a user would and answers, in turn, each dialog that a click opens.
''' </summary>
Module Ui

    ''' <summary>
    ''' The program's own Form1, as its thread's My.Forms holds it: My.Forms is kept per thread, so
    ''' Program reads it on the window's thread.
    ''' </summary>
    Friend Window As VeldaZa.Form1

    Sub Run(action As Action)
        Window.Invoke(action)
    End Sub

    Function [Get](Of T)(value As Func(Of T)) As T
        Return CType(Window.Invoke(value), T)
    End Function

    ''' <summary>Clicks the ribbon item of that name; see [Do] for the answers.</summary>
    Sub Click(name As String, ParamArray answers() As Action(Of Form))
        Dim item As ToolStripItem = [Get](Function() RibbonItem(Window.C1Ribbon1.Items, name))
        [Do](AddressOf item.PerformClick, answers)
    End Sub

    ''' <summary>
    ''' Starts action on the window's thread, hands each dialog it opens, in turn, to the next answer,
    ''' and waits until the action is done. A dialog that nobody answers fails the test.
    ''' </summary>
    Sub [Do](action As Action, ParamArray answers() As Action(Of Form))
        Dim answered As New List(Of Form)
        Dim clicked As IAsyncResult = Window.BeginInvoke(action)
        For Each answer As Action(Of Form) In answers
            Dim dialog As Form = WaitFor(Function() OpenDialogs().Except(answered).LastOrDefault(), "a dialog")
            answered.Add(dialog)
            Run(Sub() answer(dialog))
        Next
        WaitFor(Function() If(clicked.IsCompleted, "done", Nothing), "the click to end with no dialog open")
        Window.EndInvoke(clicked)
    End Sub

    ''' <summary>The ribbon's item of that name, in the ribbon or in one of its drop-downs.</summary>
    Function RibbonItem(items As ToolStripItemCollection, name As String) As ToolStripItem
        For Each item As ToolStripItem In items
            If item.Name = name Then Return item
            If TypeOf item Is ToolStripDropDownItem Then
                Dim inner As ToolStripItem = RibbonItem(CType(item, ToolStripDropDownItem).DropDownItems, name)
                If inner IsNot Nothing Then Return inner
            End If
        Next
        Return Nothing
    End Function

    Function OpenDialogs() As List(Of Form)
        Return [Get](Function() Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible).ToList())
    End Function

    Function OpenForm(Of T As Form)() As T
        Return [Get](Function() Application.OpenForms.OfType(Of T)().SingleOrDefault())
    End Function

    ''' <summary>Waits for found to give a value; after 30 seconds closes what dialogs are open and fails.</summary>
    Function WaitFor(Of T As Class)(found As Func(Of T), what As String) As T
        Dim deadline As Date = Now.AddSeconds(30)
        Do
            Dim value As T = found()
            If value IsNot Nothing Then Return value
            If Now > deadline Then
                Dim left As List(Of Form) = OpenDialogs()
                Run(Sub() left.ForEach(Sub(f) f.Close()))
                Throw New TimeoutException("waited for " & what & "; dialogs open: " & String.Join(", ", left.Select(Function(f) f.Text)))
            End If
            Thread.Sleep(100)
        Loop
    End Function

    ''' <summary>Clicks the dialog's button with that text; a message box's text goes to said.</summary>
    Function Press(text As String, Optional said As List(Of String) = Nothing) As Action(Of Form)
        Return Sub(dialog)
                   If said IsNot Nothing Then said.Add(CStr(dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)))
                   Find(Of Button)(dialog, Function(b) b.Text.Replace("&", "") = text).PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Types a path into a file dialog's name box and clicks its Save or Open button once this
    ''' answer has returned, so that an overwrite prompt it opens can take the next answer.
    ''' </summary>
    Function FileName(path As String) As Action(Of Form)
        Return Sub(dialog)
                   NameBox(dialog).Text = path
                   dialog.BeginInvoke(New Action(AddressOf Find(Of Button)(dialog, Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick))
               End Sub
    End Function

    ''' <summary>A file dialog's file name box.</summary>
    Function NameBox(dialog As Form) As ComboBox
        Return Find(Of ComboBox)(dialog, Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
    End Function

    ''' <summary>Clicks a colour dialog's first colour that is not white, then OK; picked gets it.</summary>
    Function PickColor(picked As Color()) As Action(Of Form)
        Return Sub(dialog)
                   Dim swatch As Control = Find(Of Control)(dialog, Function(c) c.GetType().Name = "SmallColorControl" AndAlso CObj(c).InternalColor.ToArgb() <> Color.White.ToArgb())
                   picked(0) = CObj(swatch).InternalColor
                   swatch.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(swatch, {EventArgs.Empty})
                   Press("OK")(dialog)
               End Sub
    End Function

    Function Find(Of T As Control)(parent As Control, match As Func(Of T, Boolean)) As T
        For Each child As Control In parent.Controls
            If TypeOf child Is T AndAlso match(CType(child, T)) Then Return CType(child, T)
            Dim inner As T = Find(child, match)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>A path in a new empty folder of its own.</summary>
    Function NewPath(name As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "veldaza-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return Path.Combine(folder, name)
    End Function

    ''' <summary>Lines "line 1" to "line 150": several pages of text.</summary>
    Friend ReadOnly PageLines As String() = Enumerable.Range(1, 150).Select(Function(i) "line " & i).ToArray()

End Module

''' <summary>
''' A test in a tab of its own: it adds one through the ribbon and removes it again after, closing
''' what windows the test left open, so each test finds the window as the program opens it.
''' </summary>
Public MustInherit Class InNewTab
    Implements IDisposable

    Protected ReadOnly Property RTB As RichTextBox
        Get
            Return Window.RTB
        End Get
    End Property

    Public Sub New()
        Click("AddTabBtn")
    End Sub

    ''' <summary>Types text into the selected tab as a user would: it replaces the selection.</summary>
    Protected Sub Type(text As String)
        Run(Sub() Window.RTB.SelectedText = text)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Run(Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot Window).ToList()
                    open.Close()
                Next
                Window.TabControl1.SelectedIndex = Window.TabControl1.TabCount - 1
            End Sub)
        Click("RibbonButton2")
    End Sub

End Class
