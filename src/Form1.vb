Imports System.IO
Imports System.Drawing.Printing


''' <summary>
''' Main window. Each tab page holds one RichTextBox, and every ribbon command acts on RTB, which
''' must point at the box in the selected tab.
''' </summary>
Public Class Form1

#Region "Variable Declarations"


    ''' <summary>
    ''' Full path of the document in the selected tab. It is "" or Nothing when that document has no
    ''' file yet, which sends Save to Save As.
    ''' </summary>
    Dim currentFile As String
    Dim checkPrint As Integer
    ''' <summary>
    ''' After load this holds only "W7" or "XP", and it only picks which style of dialog filter
    ''' labels is used.
    ''' </summary>
    Dim OS As String

    'Object used to reference selected tab page
    Private Tab As TabPage

    'Object used to reference selected rich text box
    Public RTB As RichTextBox

    ''' <summary>
    ''' This keeps the last file name AddTab loaded. AddTab only overwrites it when the file exists,
    ''' so later calls without a file reuse that name as the tab title.
    ''' </summary>
    Public TabText As String = "Untitled"

    'Listed command line value from open with
    Dim strCommandLine As String
#End Region

#Region "Subs to add new tab pages"

    'Add a new tab page
    Public Sub AddTab(Optional ByVal file As String = Nothing)

        Dim page As New TabPage
        Dim textBox As New RichTextBox
        Dim Temp As String = Nothing

        'If a file value was passed then strip the file name from the end of the path
        If Not IsNothing(file) Then

            'Check to see if the file exists
            If My.Computer.FileSystem.FileExists(file) Then

                'Assign the path to the rich text box's tag 
                textBox.Tag = file

                'Strip the file name from the provided file path
                TabText = My.Computer.FileSystem.GetFileInfo(file).Name

                'Read the file from the provided path
                Dim reader As StreamReader = New StreamReader(file)
                Temp = reader.ReadToEnd
                reader.Close()
            Else
                MsgBox("Sorry that file doesn't exist")
            End If

        End If

        'Set the text of the tab page to whatever the file name was
        page.Text = TabText


        ' Each tab page's Tag must be its RichTextBox. The selection handlers read it back into
        ' RTB, so a tab without one would break every command.
        page.Tag = textBox
        textBox.Parent = page
        textBox.Dock = DockStyle.Fill

        'Set the Temp value to the rich text box
        textBox.Text = Temp

        TabControl1.TabPages.Add(page)
        TabControl1.SelectedTab = page

        ' Point Tab and RTB at the new page now, so commands work on it before any selection event
        ' fires.
        Tab = page
        RTB = textBox

    End Sub
#End Region

    Private Sub Form1_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Each tab is selected in turn so that Save, which uses SelectedTab and RTB, acts on that
        ' tab's document. Cancel stops the close, but the remaining tabs are still asked.
        If TabControl1.TabPages.Count > 0 Then

            For Each tabpge As TabPage In TabControl1.TabPages

                TabControl1.SelectedTab = tabpge

                Dim reply As DialogResult = MessageBox.Show("Would you like to save first?", "Save", MessageBoxButtons.YesNoCancel)

                If reply = Windows.Forms.DialogResult.Yes Then
                    SaveRibbonButton2_Click(Me, e)
                ElseIf reply = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True

                End If

            Next
        Else
            Application.Exit()

        End If


    End Sub

#Region "Form Initialization"

    ''' <summary>
    ''' AddTab runs before the command line is read, because a file passed on the command line is
    ''' loaded into that first tab's RTB.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        OS = My.Computer.Info.OSFullName

        ' Any OS name containing a 7 counts as "W7"; everything else is treated as "XP".
        If OS Like "*7*" Then

            OS = "W7"

        Else

            OS = "XP"

        End If

        'Add the main tab control
        AddTab()

        'Listed command line value from open with
        strCommandLine = Command()

        Dim Pos As Integer
        Dim Path As String
        Dim FileName As String
        Dim File_Ext As String

        ' An empty command line leaves just the blank first tab.
        If strCommandLine = "" Then

            Exit Sub

        Else

            'Get the position of the last character in the commandline
            Pos = strCommandLine.Length
            ' This drops the last and first characters, assuming the path arrives wrapped in
            ' quotes. For example, "C:\a\b.txt" with its quotes becomes C:\a\b.txt.
            Path = strCommandLine.Remove(Pos - 1, 1)
            Path = Path.Remove(0, 1)

            Try
                File_Ext = IO.Path.GetExtension(Path)
            Catch ex As Exception
                MsgBox(ex)
            End Try

            FileName = Path
            ' Upper-casing lets .rtf and .RTF reach the same case.
            File_Ext = File_Ext.ToUpper

            Select Case File_Ext

                Case ".RTF"                                             'RTF IO Block
                    'Load file and format settings
                    RTB.LoadFile(Path, RichTextBoxStreamType.RichText)

                Case Else 'All Other Files
                    'Set up IO Operators
                    Dim LoadFile As StreamReader

                    'Load file text only to rich text box
                    LoadFile = New StreamReader(Path)
                    FileName = Path
                    RTB.Text = LoadFile.ReadToEnd
                    LoadFile.Close()
                    LoadFile = Nothing
                    RTB.SelectionStart = 0
                    RTB.SelectionLength = 0

            End Select

            'Update current file variable and mark document as unmodified
            currentFile = Path
            RTB.Modified = False

            'Change the navigation system to remove the org path info
            Pos = FileName.LastIndexOf("\")
            Pos = Pos + 1
            FileName = FileName.Remove(0, Pos)

            'Set the tab name
            TabControl1.SelectedTab.Text = FileName

            'Apply the pathway to the tool tip
            TabControl1.SelectedTab.ToolTipText = Path


        End If


    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'If the tabcontrol has at least one tab page
        If TabControl1.TabCount > 0 Then

            'Set the tab item and rich text box to the selected variables
            Tab = TabControl1.SelectedTab
            RTB = TabControl1.SelectedTab.Tag
            RTB.Focus()

            currentFile = TabControl1.SelectedTab.ToolTipText

        End If


    End Sub

    ''' <summary>
    ''' Keeps Tab, RTB and currentFile in step with the selected tab. The full path of each tab
    ''' lives in its ToolTipText, so a tab without one gives currentFile "".
    ''' </summary>
    Private Sub TabControl1_Selected(sender As Object, e As System.Windows.Forms.TabControlEventArgs) Handles TabControl1.Selected

        'If the tabcontrol has at least one tab page
        If TabControl1.TabCount > 0 Then

            'Set the tab item and rich text box to the selected variables
            Tab = TabControl1.SelectedTab
            RTB = TabControl1.SelectedTab.Tag
            RTB.Focus()

            currentFile = TabControl1.SelectedTab.ToolTipText

        End If

    End Sub

#End Region

#Region "File Menu Process Code"


#Region "New Sub"

    'Clear textBox and set current file to none
    Private Sub NewRibbonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewRibbonButton2.Click

        Dim Selection As Integer

        If RTB.Modified = True Then

            Selection = MessageBox.Show("The current document has not been saved, would you like to continue without saving?", "Unsaved Document", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            ' Yes means the user chose to continue without saving.
            If Selection = Windows.Forms.DialogResult.Yes Then
                RTB.Clear()

            Else
                Exit Sub

            End If

        Else
            RTB.Clear()

        End If

        ' With no path, here or on the tab, the next Save goes to Save As.
        currentFile = ""
        TabControl1.SelectedTab.ToolTipText = ""


    End Sub
#End Region

#Region "Open Sub"
    Private Sub openRibbonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openRibbonButton2.Click

        Dim Selection As Integer
        If RTB.Modified = True Then
            Selection = MessageBox.Show("The current document has not been saved, would you like to continue without saving?", "Unsaved Document", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            ' No means the user chose not to discard the changes.
            If Selection = Windows.Forms.DialogResult.No Then

                Exit Sub

            End If

        End If

        ' OpenFile loads into the current tab, replacing its contents; it does not add a tab.
        OpenFile()

        'Set the tab item and rich text box to the selected variables
        Tab = TabControl1.SelectedTab
        RTB = TabControl1.SelectedTab.Tag
        RTB.Focus()

        ' If the dialog was cancelled, the tab's ToolTipText is unchanged, so currentFile keeps
        ' its old value.
        currentFile = TabControl1.SelectedTab.ToolTipText

    End Sub

    Sub OpenFile()
        'Filter open and save dialog
        OpenFileDialog1.Title = "Open File"
        OpenFileDialog1.DefaultExt = ".txt"

        If OS = "XP" Then

            OpenFileDialog1.Filter = "Rich Text Files (*.rtf)|*.rtf|Text Files (*.txt)" _
                               & "|*.txt|HTML Files (*.htm)|*.htm|OOo Text Files (*.odt)|*.odt" _
                               & "|NFO Files (*.nfo)|*.nfo|PLC Files (*.plc)|*.plc|PLC Files (*.h)" _
                               & "|*.h|PLC Files (*.pmc)|*.pmc|DAT Files (*.dat)|*.dat|PLC Files (*.56k)|*.56k|All Files|*.*"
        Else

            OpenFileDialog1.Filter = "Rich Text Files|*.rtf|Text Files|*.txt|HTML Files|*.htm|OOo Files|*.odt|NFO Files|*.nfo|PLC Files|*.plc|PLC Files|*.h|PLC Files|*.pmc|PLC Files|*.56k|Dat Files|*.dat|All Files|*.*"

        End If

        ' FilterIndex is 1-based. 11 is "All Files" in both filter strings above.
        OpenFileDialog1.FilterIndex = 11
        ' The designer sets FileName to "OpenFileDialog1". Clearing it here means a cancelled
        ' dialog leaves "".
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()

        'Check that FileName contains a file
        If OpenFileDialog1.FileName = "OpenFileDialog1" Then
            Exit Sub

        ElseIf OpenFileDialog1.FileName = "" Then
            Exit Sub

        ElseIf OpenFileDialog1.FileName = currentFile Then
            Exit Sub

        End If

        'Check file extension
        'Select file extension based load and save requirments       
        Dim File_Ext As String
        Dim Path As String
        Dim Pos As Integer
        File_Ext = IO.Path.GetExtension(OpenFileDialog1.FileName)
        Path = OpenFileDialog1.FileName
        File_Ext = File_Ext.ToUpper

        Select Case File_Ext

            Case ".RTF"                                             'RTF IO Block
                'Load file and format settings
                RTB.LoadFile(OpenFileDialog1.FileName, RichTextBoxStreamType.RichText)

            Case Else 'All Other Files
                'Set up IO Operators
                Dim LoadFile As StreamReader

                'Load file text only to rich text box
                LoadFile = New StreamReader(OpenFileDialog1.FileName)
                Path = OpenFileDialog1.FileName
                RTB.Text = LoadFile.ReadToEnd
                LoadFile.Close()
                LoadFile = Nothing
                RTB.SelectionStart = 0
                RTB.SelectionLength = 0

        End Select

        'Update current file variable and mark document as unmodified
        currentFile = OpenFileDialog1.FileName
        ' The freshly loaded text is marked as unmodified so the unsaved-changes prompts do not
        ' fire for it.
        RTB.Modified = False

        'Change the navigation system to remove the org path info
        Pos = Path.LastIndexOf("\")
        Pos = Pos + 1
        Path = Path.Remove(0, Pos)

        TabControl1.SelectedTab.Text = Path
        ' ToolTipText is where the full path is kept for this tab, so switching tabs can restore
        ' currentFile.
        TabControl1.SelectedTab.ToolTipText = OpenFileDialog1.FileName

    End Sub

#End Region
#Region "Save Sub"

    Private Sub SaveRibbonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveRibbonButton2.Click

        Dim Pos As Integer

        ' A tab still titled "Untitled" is treated as never saved, even if a path is known.
        If currentFile = "" Or TabControl1.SelectedTab.Text = "Untitled" Or currentFile = Nothing Then
            SaveAsRibbonButton2_Click(Me, e)
            Exit Sub

        End If

        'Check file extension
        'Select file extension based load and save requirments
        Dim File_Ext As String
        Dim strString As String
        File_Ext = IO.Path.GetExtension(currentFile)
        File_Ext = File_Ext.ToUpper

        Select Case File_Ext

            Case ".RTF"                                         'If File is an RTF
                ' SaveFile with only a path writes rich text format.
                RTB.SaveFile(currentFile)
                RTB.Modified = False

            Case Else 'All Other Files

                'Set up IO Operators
                Dim WriteFile As StreamWriter
                Dim ReadFile As StreamReader

                'Write text to file
                WriteFile = New StreamWriter(currentFile)
                WriteFile.Write(RTB.Text)
                WriteFile.Close()
                WriteFile = Nothing
                RTB.SelectionStart = 0
                RTB.SelectionLength = 0
                RTB.Modified = False


                ''Return new line and carrage return sequenc
                ' This second pass turns each LF into CR LF so the file uses Windows line endings.
                ' For example, "a" LF "b" becomes "a" CR LF "b".
                ReadFile = New StreamReader(currentFile)
                strString = ReadFile.ReadToEnd
                strString = Replace(strString, vbLf, vbCrLf)
                ReadFile.Close()
                ReadFile = Nothing

                ''Reinsert missing carrage returns
                WriteFile = New StreamWriter(currentFile)
                WriteFile.Write(strString)
                WriteFile.Close()
                WriteFile = Nothing
                RTB.SelectionStart = 0
                RTB.SelectionLength = 0
                RTB.Modified = False

        End Select

        Dim FileName As String
        FileName = currentFile

        Pos = FileName.LastIndexOf("\")
        Pos = Pos + 1
        FileName = FileName.Remove(0, Pos)

        TabControl1.SelectedTab.Text = FileName

    End Sub


#End Region
#Region "Save As Sub"
    Private Sub SaveAsRibbonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsRibbonButton2.Click

        Dim Pos As Integer
        'Filter open and save dialog
        SaveFileDialog1.Title = "Save File"
        SaveFileDialog1.DefaultExt = "rtf"

        If OS = "XP" Then

            SaveFileDialog1.Filter = "Rich Text Files (*.rtf)|*.rtf|Text Files (*.txt)" _
                               & "|*.txt|HTML Files (*.htm)|*.htm|OOo Text Files (*.odt)|*.odt" _
                               & "|NFO Files (*.nfo)|*.nfo|PLC Files (*.plc)|*.plc|PLC Files (*.h)" _
                               & "|*.h|PLC Files (*.pmc)|*.pmc|DAT Files (*.dat)|*.dat|PLC Files (*.56k)|*.56k|All Files|*.*"
        Else
            SaveFileDialog1.Filter = "Rich Text Files|*.rtf|Text Files|*.txt|HTML Files|*.htm|OOo Files|*.odt|NFO Files|*.nfo|PLC Files|*.plc|PLC Files|*.h|PLC Files|*.pmc|PLC Files|*.56k|Dat Files|*.dat|All Files|*.*"
        End If

        SaveFileDialog1.FilterIndex = 0
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.ShowDialog()

        'Check that FileName contains a file
        If SaveFileDialog1.FileName = "" Then
            Exit Sub

        ElseIf SaveFileDialog1.FileName = "SaveFileDialog1" Then

            Exit Sub

        End If


        'Check file extension
        'Select file extension based load and save requirments
        Dim File_Ext As String
        Dim strString As String
        File_Ext = IO.Path.GetExtension(SaveFileDialog1.FileName)
        File_Ext = File_Ext.ToUpper

        Select Case File_Ext

            Case ".RTF"                                         'If File is an RTF
                RTB.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.RichText)

            Case Else 'All Other Files

                'Set up IO Operators
                Dim WriteFile As StreamWriter
                Dim ReadFile As StreamReader

                'Write text to file
                WriteFile = New StreamWriter(SaveFileDialog1.FileName)
                WriteFile.Write(RTB.Text)
                WriteFile.Close()
                WriteFile = Nothing
                RTB.SelectionStart = 0
                RTB.SelectionLength = 0

                If currentFile = Nothing Then
                    currentFile = SaveFileDialog1.FileName

                End If


                ''Return new line and carrage return sequenc
                ReadFile = New StreamReader(SaveFileDialog1.FileName)
                strString = ReadFile.ReadToEnd
                strString = Replace(strString, vbLf, vbCrLf)
                ReadFile.Close()
                ReadFile = Nothing

                ''Reinsert missing carrage returns
                WriteFile = New StreamWriter(SaveFileDialog1.FileName)
                WriteFile.Write(strString)
                WriteFile.Close()
                WriteFile = Nothing
                RTB.SelectionStart = 0
                RTB.SelectionLength = 0
                RTB.Modified = False

        End Select

        'Update current file variable and mark document as unmodified
        currentFile = SaveFileDialog1.FileName
        ' The full path is stored on the tab so switching tabs restores currentFile.
        TabControl1.SelectedTab.ToolTipText = currentFile
        RTB.Modified = False

        Dim FileName As String
        FileName = currentFile

        Pos = FileName.LastIndexOf("\")
        Pos = Pos + 1
        FileName = FileName.Remove(0, Pos)

        TabControl1.SelectedTab.Text = FileName

    End Sub

#End Region
#Region "Exit Block"
    Private Sub Exit1RibbonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit1RibbonButton2.Click

        Dim Selection As Integer
        If RTB.Modified = True Then
            Selection = MessageBox.Show("The current document has not been saved, would you like to continue without saving?", "Unsaved Document", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If Selection = Windows.Forms.DialogResult.No Then
                Exit Sub

            End If

            Application.Exit()

        Else

            Application.Exit()

        End If

    End Sub

#End Region
#End Region

#Region "Page/Print Link"
    Private Sub previewRibbonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles previewRibbonButton2.Click

        ' If the document has no file, Save As is offered first. Form2 is shown whether or not
        ' that save happened.
        If TabControl1.SelectedTab.ToolTipText = "" Or currentFile = "" Then
            MsgBox("File must be saved prior to print preview")
            SaveAsRibbonButton2_Click(Me, e)

        End If

        Form2.Show()

    End Sub
    Private Sub printRibbonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printRibbonButton2.Click

        If TabControl1.SelectedTab.ToolTipText = "" Or currentFile = "" Then
            MsgBox("File must be saved prior to printing")
            SaveAsRibbonButton2_Click(Me, e)

        End If

        Form2.Show()

    End Sub


    Private Sub PageSetupRibbonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetupRibbonButton3.Click

        PageSetupDialog1.Document = PrintDocument1
        PageSetupDialog1.ShowDialog()


    End Sub

#End Region
#Region "Edit Menu Process Code"


#Region "Select All and Undo SubBlocks"

    Private Sub SelectAllRibbonButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllRibbonButton5.Click
        Try
            RTB.SelectAll()
        Catch ex As Exception
            MessageBox.Show("Unable to select all document content.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try


    End Sub

#End Region
#End Region


#Region "Font Menu Process Code"

#Region "Font Types and Color Sub"

    Private Sub FontRibbonButton2_Click(sender As Object, e As System.EventArgs) Handles FontRibbonButton2.Click


        ' SelectionFont is Nothing when the selection mixes fonts, so the dialog opens without a
        ' starting font.
        If RTB.SelectionFont IsNot Nothing Then
            FontDialog1.Font = RTB.SelectionFont

        Else
            FontDialog1.Font = Nothing

        End If

        FontDialog1.ShowApply = True

        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RTB.SelectionFont = FontDialog1.Font

        End If

    End Sub

    Private Sub FontColorRibbonButton3_Click(sender As Object, e As System.EventArgs) Handles FontColorRibbonButton3.Click

        ' The dialog starts from the box's ForeColor, not the colour of the selection.
        ColorDialog1.Color = RTB.ForeColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RTB.SelectionColor = ColorDialog1.Color

        End If

    End Sub

#End Region

#Region "Bold/Italic/Underline Subs"
    'Change font style to bold
    Private Sub BoldRibbonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoldRibbonButton4.Click

        If RTB.SelectionFont IsNot Nothing Then
            Dim currentFont As System.Drawing.Font = RTB.SelectionFont
            Dim newFontStyle As System.Drawing.FontStyle

            ' Bold is turned on or off; italic and underline on the selection stay.
            If RTB.SelectionFont.Bold = True Then
                newFontStyle = currentFont.Style And Not FontStyle.Bold
            Else
                newFontStyle = currentFont.Style Or FontStyle.Bold
            End If

            RTB.SelectionFont = New Font(currentFont.FontFamily, _
               currentFont.Size, newFontStyle)

        End If

    End Sub

    'Change font style to italic
    Private Sub ItalicRibbonButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItalicRibbonButton5.Click

        If RTB.SelectionFont IsNot Nothing Then
            Dim currentFont As System.Drawing.Font = RTB.SelectionFont
            Dim newFontStyle As System.Drawing.FontStyle

            If RTB.SelectionFont.Italic = True Then
                newFontStyle = currentFont.Style And Not FontStyle.Italic

            Else
                newFontStyle = currentFont.Style Or FontStyle.Italic

            End If

            RTB.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)

        End If

    End Sub

#End Region

#End Region

#Region "Edit and Page Color"

    Private Sub UndoRibbonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoRibbonButton3.Click
        If RTB.CanUndo = True Then
            RTB.Undo()

        End If


    End Sub

    Private Sub UnderRibbonButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnderRibbonButton6.Click
        If RTB.SelectionFont IsNot Nothing Then
            Dim currentFont As System.Drawing.Font = RTB.SelectionFont
            Dim newFontStyle As System.Drawing.FontStyle

            If RTB.SelectionFont.Underline = True Then
                newFontStyle = currentFont.Style And Not FontStyle.Underline

            Else
                newFontStyle = currentFont.Style Or FontStyle.Underline

            End If

            RTB.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)

        End If

    End Sub

    Private Sub RemoveURibbonButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveURibbonButton7.Click

        If RTB.SelectionFont IsNot Nothing Then
            Dim currentFont As System.Drawing.Font = RTB.SelectionFont
            Dim newFontStyle As System.Drawing.FontStyle

            ' Regular clears bold and italic as well as underline.
            newFontStyle = FontStyle.Regular

            RTB.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)

        End If


    End Sub

    Private Sub PageColorRibbonButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageColorRibbonButton8.Click
        ColorDialog1.Color = RTB.BackColor
        If (ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            RTB.BackColor = ColorDialog1.Color
        End If

    End Sub

    Private Sub RedoRibbonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoRibbonButton4.Click
        If RTB.CanRedo = True Then
            RTB.Redo()

        End If

    End Sub

#End Region

#Region "Find and Replace"

    Private Sub AlignLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlignLeft.Click

        RTB.SelectionAlignment = HorizontalAlignment.Left

    End Sub

    Private Sub AlignRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlignRight.Click
        RTB.SelectionAlignment = HorizontalAlignment.Right


    End Sub

    Private Sub AlignCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlignCenter.Click

        RTB.SelectionAlignment = HorizontalAlignment.Center

    End Sub

    Private Sub Indent10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Indent10.Click
        RTB.SelectionIndent = 10

    End Sub

    Private Sub Indent15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Indent15.Click

        RTB.SelectionIndent = 15

    End Sub

    Private Sub Indent20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Indent20.Click

        RTB.SelectionIndent = 20

    End Sub


    Private Sub Indent5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Indent5.Click

        RTB.SelectionIndent = 5

    End Sub

    Private Sub IndentNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndentNone.Click
        RTB.SelectionIndent = 0

    End Sub


    Private Sub FindRibbonButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindRibbonButton9.Click

        Dim findForm As New frmFind
        findForm.Show()

    End Sub

    Private Sub FindReplaceRibbonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindReplaceRibbonButton2.Click

        Dim replaceForm As New frmReplace
        replaceForm.Show()

    End Sub


#End Region

#Region "Sub Forms"

    Private Sub PrintPreviewDialog1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog1.Click

        If TabControl1.SelectedTab.ToolTipText = "" Or currentFile = "" Then
            MsgBox("File must be saved prior to print preview")
            SaveAsRibbonButton2_Click(Me, e)

        End If

        Form2.Show()

    End Sub

    Private Sub AboutRibbonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutRibbonButton2.Click

        Thankyou.Show()

    End Sub

    Private Sub PDFButton_Click(sender As Object, e As EventArgs) Handles PDFButton.Click

        RenderRichText()

    End Sub

    ''' <summary>
    ''' Renders the selected tab's RTF into a PDF document, then asks where to save it.
    ''' </summary>
    Private Sub RenderRichText()


        ' get the rich text box holding the text to draw
        Dim sourceBox As RichTextBox = Me.RTB

        ' create document
        Dim doc As New C1.C1Pdf.C1PdfDocument

        ' draw the text across the page
        Dim start As DateTime = DateTime.Now
        Dim clones As Integer = 1
        Dim rcs(0 To clones - 1) As RectangleF

        ' get rectangles 72 points (one inch margin) from the edges of the page
        Dim rc As RectangleF = doc.PageRectangle
        ' PDF units are points, 72 to the inch, so this gives a one inch margin. On a 612 x 792
        ' page this leaves 468 x 648, and the column inset of 20 below leaves 428 x 608.
        rc.Inflate(-72, -72)

        ' divide page into columns
        For i As Integer = 0 To clones - 1
            Dim rcCol As RectangleF = rc
            ' With clones = 1 there is one column the full width of the margin box.
            rcCol.Width /= clones
            rcCol.Offset(rcCol.Width * i, 0)
            rcCol.Inflate(-20, -20)
            rcs(i) = rcCol
        Next

        ' fill a column with the rich text (it automatically flows from column to column)
        Dim rtf As String = sourceBox.Rtf
        ' Clear starts the output on a fresh, empty first page.
        doc.Clear()
        Dim k As Integer = 0
        Dim pos As Integer = 0
        ' Each call draws from pos and returns where the next call starts. Integer.MaxValue means
        ' all the text was drawn. When every column rectangle is used, a new page is started.
        While pos < Integer.MaxValue
            ' DoEvents keeps the window painting during a long render.
            System.Windows.Forms.Application.DoEvents()
            pos = doc.DrawStringRtf(rtf, Me.Font, Brushes.Black, rcs(k), pos)
            If pos < Integer.MaxValue Then
                k += 1
                If k >= rcs.Length Then
                    k = 0
                    doc.NewPage()
                End If
            End If
        End While

        Dim testTime As TimeSpan = DateTime.Now.Subtract(start)
        ' The timing goes only to the console.
        Console.WriteLine("done in {0:f2}s", testTime.TotalSeconds)

        'Filter open and save dialog
        SaveFileDialog1.Title = "Save PDF File"
        SaveFileDialog1.DefaultExt = "pdf"

        If OS = "XP" Then

            SaveFileDialog1.Filter = "PDF Files (*.pdf)|*.pdf"

        Else
            SaveFileDialog1.Filter = "PDF Files|*.pdf"

        End If

        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.FileName = ""
        ' Rendering is done before this dialog, so cancelling discards the rendered document.
        SaveFileDialog1.ShowDialog()

        'Check that FileName contains a file
        If SaveFileDialog1.FileName = "" Then
            Exit Sub

        ElseIf SaveFileDialog1.FileName = currentFile Then
            Exit Sub

        ElseIf SaveFileDialog1.FileName = "SaveFileDialog1" Then
            Exit Sub

        End If

        'Write to file
        doc.Save(SaveFileDialog1.FileName)


    End Sub

#End Region

    Private Sub AddTabBtn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTabBtn.Click

        'Call the add tab sub
        AddTab()

    End Sub

    Private Sub RibbonButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton2.Click

        'Remove the current tab
        If TabControl1.TabPages.Count <> 1 Then

            ' The focus leaves the tab's box first: under Mono, removing the tab that holds the focus
            ' throws while the selection is moved.
            TabControl1.Focus()
            TabControl1.TabPages.RemoveAt(TabControl1.SelectedIndex)
            TabControl1.SelectTab(TabControl1.TabPages.Count - 1)

        End If

    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        'Start printing from the first character
        checkPrint = 0

    End Sub
    
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim charsOnPage As Integer
        Dim linesOnPage As Integer
        Dim remaining As String = RTB.Text.Substring(checkPrint)

        ' Lay out in points, the one unit that Mono's printer surface draws true; the margins come in
        ' hundredths of an inch.
        e.Graphics.PageUnit = GraphicsUnit.Point
        Dim area As New RectangleF(e.MarginBounds.X * 0.72F, e.MarginBounds.Y * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)

        ' Draw what fits inside the margins, then carry on from the first character that did not.
        e.Graphics.MeasureString(remaining, RTB.Font, area.Size, StringFormat.GenericTypographic, charsOnPage, linesOnPage)
        e.Graphics.DrawString(remaining, RTB.Font, Brushes.Black, area, StringFormat.GenericTypographic)

        checkPrint += charsOnPage
        e.HasMorePages = checkPrint < RTB.Text.Length

    End Sub

    Private Sub RibbonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton3.Click

        If TabControl1.SelectedTab.ToolTipText = "" Or currentFile = "" Then

            MsgBox("File must be saved prior to printing")
            SaveAsRibbonButton2_Click(Me, e)

        End If


        Form2.Show()

    End Sub

#Region "InsertImage"

    Private Sub InsertImageBtn_Click(sender As Object, e As EventArgs) Handles InsertImageBtn.Click


        OpenFileDialog1.Title = "Insert Image File"
        OpenFileDialog1.DefaultExt = "bmp"

        If OS = "XP" Then

            OpenFileDialog1.Filter = "Bitmap Files (*.bmp)|*.bmp|JPEG Files (*.jpg)|*.jpg|GIF Files (*.gif)|*.gif|Icon Files (*.ico)|*.ico"

        Else
            OpenFileDialog1.Filter = "Bitmap Files|*.bmp|JPEG Files|*.jpg|GIF Files|*.gif|Icon Files|*.ico"

        End If


        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()

        'Check that FileName contains a file
        If OpenFileDialog1.FileName = "OpenFileDialog1" Then
            Exit Sub

        ElseIf OpenFileDialog1.FileName = currentFile Then
            Exit Sub

        ElseIf OpenFileDialog1.FileName = "" Then
            Exit Sub

        End If

        'Insert image using try/catch block
        Try

            'Declare insert variables
            Dim Insert As String
            Dim Pic As Image
            Dim fmt As DataFormats.Format

            'Declare image 
            Insert = OpenFileDialog1.FileName
            ' Image.FromFile keeps the image file open while the image is alive. A file that is
            ' not a readable image throws and reaches the catch below.
            Pic = Image.FromFile(Insert)

            'Insert image into clipboard
            Clipboard.SetDataObject(Pic)

            'Paste image from clipboard to rich text box
            fmt = DataFormats.GetFormat(DataFormats.Bitmap)
            ' It is pasted only if the box accepts bitmaps; otherwise nothing happens and no
            ' message appears.
            If RTB.CanPaste(fmt) Then
                RTB.Paste(fmt)

            End If

        Catch ex As Exception

            MessageBox.Show("Unable to insert image format selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try


    End Sub

#End Region
#Region "Bullets"
    Private Sub BulletsAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BulletsAdd.Click

        ' Increase and activate bullet point output
        RTB.BulletIndent = 10
        RTB.SelectionBullet = True

    End Sub

    Private Sub BulletsRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BulletsRemove.Click

        'Deactivate bullet point output
        RTB.SelectionBullet = False


    End Sub

#End Region
#Region "Cut/Copy/Paste"
    Private Sub PasteBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteBtn.Click

        Try
            RTB.Paste()

        Catch ex As Exception
            MessageBox.Show("Unable to copy clipboard content to document.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub CutBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutBtn.Click

        Try
            RTB.Cut()

        Catch ex As Exception
            MessageBox.Show("Unable to cut document content.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub CopyBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyBtn.Click

        Try
            RTB.Copy()

        Catch ex As Exception
            MessageBox.Show("Unable to copy document content.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

#End Region

End Class
