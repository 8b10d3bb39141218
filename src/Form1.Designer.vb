<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.C1Ribbon1 = New C1.Win.C1Ribbon.C1Ribbon()
        Me.RibbonApplicationMenu1 = New C1.Win.C1Ribbon.RibbonApplicationMenu()
        Me.ExitRibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.AboutRibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.NewRibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.openRibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.SaveRibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.SaveAsRibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.PageSetupRibbonButton3 = New C1.Win.C1Ribbon.RibbonButton()
        Me.previewRibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.printRibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.Exit1RibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonConfigToolBar1 = New C1.Win.C1Ribbon.RibbonConfigToolBar()
        Me.RibbonQat1 = New C1.Win.C1Ribbon.RibbonQat()
        Me.AddTabBtn = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonTab1 = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup1 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.PasteBtn = New C1.Win.C1Ribbon.RibbonButton()
        Me.CutBtn = New C1.Win.C1Ribbon.RibbonButton()
        Me.CopyBtn = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup9 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup2 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.FontRibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.FontColorRibbonButton3 = New C1.Win.C1Ribbon.RibbonButton()
        Me.ItalicRibbonButton5 = New C1.Win.C1Ribbon.RibbonButton()
        Me.BoldRibbonButton4 = New C1.Win.C1Ribbon.RibbonButton()
        Me.UnderRibbonButton6 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RemoveURibbonButton7 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup5 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonMenu1 = New C1.Win.C1Ribbon.RibbonMenu()
        Me.IndentNone = New C1.Win.C1Ribbon.RibbonButton()
        Me.Indent5 = New C1.Win.C1Ribbon.RibbonButton()
        Me.Indent10 = New C1.Win.C1Ribbon.RibbonButton()
        Me.Indent15 = New C1.Win.C1Ribbon.RibbonButton()
        Me.Indent20 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonMenu2 = New C1.Win.C1Ribbon.RibbonMenu()
        Me.AlignLeft = New C1.Win.C1Ribbon.RibbonButton()
        Me.AlignCenter = New C1.Win.C1Ribbon.RibbonButton()
        Me.AlignRight = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup3 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RedoRibbonButton4 = New C1.Win.C1Ribbon.RibbonButton()
        Me.UndoRibbonButton3 = New C1.Win.C1Ribbon.RibbonButton()
        Me.PageColorRibbonButton8 = New C1.Win.C1Ribbon.RibbonButton()
        Me.FindRibbonButton9 = New C1.Win.C1Ribbon.RibbonButton()
        Me.FindReplaceRibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.SelectAllRibbonButton5 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup6 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.InsertImageBtn = New C1.Win.C1Ribbon.RibbonButton()
        Me.BulletsAdd = New C1.Win.C1Ribbon.RibbonButton()
        Me.BulletsRemove = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup7 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.PDFButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup4 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonButton3 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton1 = New C1.Win.C1Ribbon.RibbonButton()
        Me.C1PdfDocument1 = New C1.C1Pdf.C1PdfDocument()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1Ribbon1
        '
        Me.C1Ribbon1.ApplicationMenuHolder = Me.RibbonApplicationMenu1
        Me.C1Ribbon1.ConfigToolBarHolder = Me.RibbonConfigToolBar1
        Me.C1Ribbon1.Name = "C1Ribbon1"
        Me.C1Ribbon1.QatHolder = Me.RibbonQat1
        Me.C1Ribbon1.Tabs.Add(Me.RibbonTab1)
        '
        'RibbonApplicationMenu1
        '
        Me.RibbonApplicationMenu1.BottomPaneItems.Add(Me.ExitRibbonButton2)
        Me.RibbonApplicationMenu1.BottomPaneItems.Add(Me.AboutRibbonButton2)
        Me.RibbonApplicationMenu1.LargeImage = CType(resources.GetObject("RibbonApplicationMenu1.LargeImage"), System.Drawing.Image)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.NewRibbonButton2)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.openRibbonButton2)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.SaveRibbonButton2)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.SaveAsRibbonButton2)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.PageSetupRibbonButton3)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.previewRibbonButton2)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.printRibbonButton2)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.Exit1RibbonButton2)
        Me.RibbonApplicationMenu1.Name = "RibbonApplicationMenu1"
        '
        'ExitRibbonButton2
        '
        Me.ExitRibbonButton2.Name = "ExitRibbonButton2"
        Me.ExitRibbonButton2.SmallImage = CType(resources.GetObject("ExitRibbonButton2.SmallImage"), System.Drawing.Image)
        Me.ExitRibbonButton2.Text = "Exit"
        Me.ExitRibbonButton2.Visible = False
        '
        'AboutRibbonButton2
        '
        Me.AboutRibbonButton2.Name = "AboutRibbonButton2"
        Me.AboutRibbonButton2.SmallImage = CType(resources.GetObject("AboutRibbonButton2.SmallImage"), System.Drawing.Image)
        Me.AboutRibbonButton2.Text = "About"
        '
        'NewRibbonButton2
        '
        Me.NewRibbonButton2.LargeImage = CType(resources.GetObject("NewRibbonButton2.LargeImage"), System.Drawing.Image)
        Me.NewRibbonButton2.Name = "NewRibbonButton2"
        Me.NewRibbonButton2.Text = "New"
        '
        'openRibbonButton2
        '
        Me.openRibbonButton2.LargeImage = CType(resources.GetObject("openRibbonButton2.LargeImage"), System.Drawing.Image)
        Me.openRibbonButton2.Name = "openRibbonButton2"
        Me.openRibbonButton2.Text = "Open"
        '
        'SaveRibbonButton2
        '
        Me.SaveRibbonButton2.LargeImage = CType(resources.GetObject("SaveRibbonButton2.LargeImage"), System.Drawing.Image)
        Me.SaveRibbonButton2.Name = "SaveRibbonButton2"
        Me.SaveRibbonButton2.Text = "Save"
        '
        'SaveAsRibbonButton2
        '
        Me.SaveAsRibbonButton2.LargeImage = CType(resources.GetObject("SaveAsRibbonButton2.LargeImage"), System.Drawing.Image)
        Me.SaveAsRibbonButton2.Name = "SaveAsRibbonButton2"
        Me.SaveAsRibbonButton2.Text = "Save As..."
        '
        'PageSetupRibbonButton3
        '
        Me.PageSetupRibbonButton3.LargeImage = CType(resources.GetObject("PageSetupRibbonButton3.LargeImage"), System.Drawing.Image)
        Me.PageSetupRibbonButton3.Name = "PageSetupRibbonButton3"
        Me.PageSetupRibbonButton3.Text = "Page Setup"
        '
        'previewRibbonButton2
        '
        Me.previewRibbonButton2.LargeImage = CType(resources.GetObject("previewRibbonButton2.LargeImage"), System.Drawing.Image)
        Me.previewRibbonButton2.Name = "previewRibbonButton2"
        Me.previewRibbonButton2.Text = "Print Preview"
        '
        'printRibbonButton2
        '
        Me.printRibbonButton2.LargeImage = CType(resources.GetObject("printRibbonButton2.LargeImage"), System.Drawing.Image)
        Me.printRibbonButton2.Name = "printRibbonButton2"
        Me.printRibbonButton2.Text = "Print"
        '
        'Exit1RibbonButton2
        '
        Me.Exit1RibbonButton2.LargeImage = CType(resources.GetObject("Exit1RibbonButton2.LargeImage"), System.Drawing.Image)
        Me.Exit1RibbonButton2.Name = "Exit1RibbonButton2"
        Me.Exit1RibbonButton2.Text = "Exit"
        '
        'RibbonConfigToolBar1
        '
        Me.RibbonConfigToolBar1.Name = "RibbonConfigToolBar1"
        '
        'RibbonQat1
        '
        Me.RibbonQat1.ItemLinks.Add(Me.SaveRibbonButton2)
        Me.RibbonQat1.ItemLinks.Add(Me.printRibbonButton2)
        Me.RibbonQat1.ItemLinks.Add(Me.AddTabBtn)
        Me.RibbonQat1.Name = "RibbonQat1"
        '
        'AddTabBtn
        '
        Me.AddTabBtn.LargeImage = CType(resources.GetObject("AddTabBtn.LargeImage"), System.Drawing.Image)
        Me.AddTabBtn.Name = "AddTabBtn"
        Me.AddTabBtn.SmallImage = CType(resources.GetObject("AddTabBtn.SmallImage"), System.Drawing.Image)
        Me.AddTabBtn.Text = "Add Tab"
        '
        'RibbonTab1
        '
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup1)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup9)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup2)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup5)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup3)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup6)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup7)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup4)
        Me.RibbonTab1.Name = "RibbonTab1"
        Me.RibbonTab1.Text = "Home"
        '
        'RibbonGroup1
        '
        Me.RibbonGroup1.Items.Add(Me.PasteBtn)
        Me.RibbonGroup1.Items.Add(Me.CutBtn)
        Me.RibbonGroup1.Items.Add(Me.CopyBtn)
        Me.RibbonGroup1.Name = "RibbonGroup1"
        Me.RibbonGroup1.Text = "ClipBoard"
        '
        'PasteBtn
        '
        Me.PasteBtn.LargeImage = CType(resources.GetObject("PasteBtn.LargeImage"), System.Drawing.Image)
        Me.PasteBtn.Name = "PasteBtn"
        Me.PasteBtn.SmallImage = CType(resources.GetObject("PasteBtn.SmallImage"), System.Drawing.Image)
        Me.PasteBtn.Text = "Paste"
        '
        'CutBtn
        '
        Me.CutBtn.LargeImage = CType(resources.GetObject("CutBtn.LargeImage"), System.Drawing.Image)
        Me.CutBtn.Name = "CutBtn"
        Me.CutBtn.SmallImage = CType(resources.GetObject("CutBtn.SmallImage"), System.Drawing.Image)
        Me.CutBtn.Text = "Cut"
        '
        'CopyBtn
        '
        Me.CopyBtn.LargeImage = CType(resources.GetObject("CopyBtn.LargeImage"), System.Drawing.Image)
        Me.CopyBtn.Name = "CopyBtn"
        Me.CopyBtn.SmallImage = CType(resources.GetObject("CopyBtn.SmallImage"), System.Drawing.Image)
        Me.CopyBtn.Text = "Copy"
        '
        'RibbonGroup9
        '
        Me.RibbonGroup9.Items.Add(Me.AddTabBtn)
        Me.RibbonGroup9.Items.Add(Me.RibbonButton2)
        Me.RibbonGroup9.Name = "RibbonGroup9"
        Me.RibbonGroup9.Text = "Group"
        '
        'RibbonButton2
        '
        Me.RibbonButton2.LargeImage = CType(resources.GetObject("RibbonButton2.LargeImage"), System.Drawing.Image)
        Me.RibbonButton2.Name = "RibbonButton2"
        Me.RibbonButton2.SmallImage = CType(resources.GetObject("RibbonButton2.SmallImage"), System.Drawing.Image)
        Me.RibbonButton2.Text = "Remove Current Tab"
        '
        'RibbonGroup2
        '
        Me.RibbonGroup2.Items.Add(Me.FontRibbonButton2)
        Me.RibbonGroup2.Items.Add(Me.FontColorRibbonButton3)
        Me.RibbonGroup2.Items.Add(Me.ItalicRibbonButton5)
        Me.RibbonGroup2.Items.Add(Me.BoldRibbonButton4)
        Me.RibbonGroup2.Items.Add(Me.UnderRibbonButton6)
        Me.RibbonGroup2.Items.Add(Me.RemoveURibbonButton7)
        Me.RibbonGroup2.Name = "RibbonGroup2"
        Me.RibbonGroup2.Text = "Font"
        '
        'FontRibbonButton2
        '
        Me.FontRibbonButton2.LargeImage = CType(resources.GetObject("FontRibbonButton2.LargeImage"), System.Drawing.Image)
        Me.FontRibbonButton2.Name = "FontRibbonButton2"
        Me.FontRibbonButton2.SmallImage = CType(resources.GetObject("FontRibbonButton2.SmallImage"), System.Drawing.Image)
        Me.FontRibbonButton2.Text = "Font"
        '
        'FontColorRibbonButton3
        '
        Me.FontColorRibbonButton3.Name = "FontColorRibbonButton3"
        Me.FontColorRibbonButton3.SmallImage = CType(resources.GetObject("FontColorRibbonButton3.SmallImage"), System.Drawing.Image)
        Me.FontColorRibbonButton3.Text = "Font Color"
        '
        'ItalicRibbonButton5
        '
        Me.ItalicRibbonButton5.Name = "ItalicRibbonButton5"
        Me.ItalicRibbonButton5.SmallImage = CType(resources.GetObject("ItalicRibbonButton5.SmallImage"), System.Drawing.Image)
        Me.ItalicRibbonButton5.Text = "Italic"
        '
        'BoldRibbonButton4
        '
        Me.BoldRibbonButton4.Name = "BoldRibbonButton4"
        Me.BoldRibbonButton4.SmallImage = CType(resources.GetObject("BoldRibbonButton4.SmallImage"), System.Drawing.Image)
        Me.BoldRibbonButton4.Text = "Bold"
        '
        'UnderRibbonButton6
        '
        Me.UnderRibbonButton6.Name = "UnderRibbonButton6"
        Me.UnderRibbonButton6.SmallImage = CType(resources.GetObject("UnderRibbonButton6.SmallImage"), System.Drawing.Image)
        Me.UnderRibbonButton6.Text = "Underline"
        '
        'RemoveURibbonButton7
        '
        Me.RemoveURibbonButton7.Name = "RemoveURibbonButton7"
        Me.RemoveURibbonButton7.Text = "Remove Underline"
        '
        'RibbonGroup5
        '
        Me.RibbonGroup5.Items.Add(Me.RibbonMenu1)
        Me.RibbonGroup5.Items.Add(Me.RibbonMenu2)
        Me.RibbonGroup5.Name = "RibbonGroup5"
        Me.RibbonGroup5.Text = "Paragraph"
        '
        'RibbonMenu1
        '
        Me.RibbonMenu1.Items.Add(Me.IndentNone)
        Me.RibbonMenu1.Items.Add(Me.Indent5)
        Me.RibbonMenu1.Items.Add(Me.Indent10)
        Me.RibbonMenu1.Items.Add(Me.Indent15)
        Me.RibbonMenu1.Items.Add(Me.Indent20)
        Me.RibbonMenu1.Name = "RibbonMenu1"
        Me.RibbonMenu1.Text = "Indent"
        '
        'IndentNone
        '
        Me.IndentNone.Name = "IndentNone"
        Me.IndentNone.Text = "None"
        '
        'Indent5
        '
        Me.Indent5.Name = "Indent5"
        Me.Indent5.Text = "5 Pts."
        '
        'Indent10
        '
        Me.Indent10.Name = "Indent10"
        Me.Indent10.Text = "10 Pts."
        '
        'Indent15
        '
        Me.Indent15.Name = "Indent15"
        Me.Indent15.Text = "15 Pts."
        '
        'Indent20
        '
        Me.Indent20.Name = "Indent20"
        Me.Indent20.Text = "20 Pts."
        '
        'RibbonMenu2
        '
        Me.RibbonMenu2.Items.Add(Me.AlignLeft)
        Me.RibbonMenu2.Items.Add(Me.AlignCenter)
        Me.RibbonMenu2.Items.Add(Me.AlignRight)
        Me.RibbonMenu2.MaxDropDownItems = 3
        Me.RibbonMenu2.Name = "RibbonMenu2"
        Me.RibbonMenu2.Text = "Align"
        '
        'AlignLeft
        '
        Me.AlignLeft.Name = "AlignLeft"
        Me.AlignLeft.SmallImage = CType(resources.GetObject("AlignLeft.SmallImage"), System.Drawing.Image)
        Me.AlignLeft.Text = "Left"
        '
        'AlignCenter
        '
        Me.AlignCenter.Name = "AlignCenter"
        Me.AlignCenter.SmallImage = CType(resources.GetObject("AlignCenter.SmallImage"), System.Drawing.Image)
        Me.AlignCenter.Text = "Center"
        '
        'AlignRight
        '
        Me.AlignRight.Name = "AlignRight"
        Me.AlignRight.SmallImage = CType(resources.GetObject("AlignRight.SmallImage"), System.Drawing.Image)
        Me.AlignRight.Text = "Right"
        '
        'RibbonGroup3
        '
        Me.RibbonGroup3.Items.Add(Me.RedoRibbonButton4)
        Me.RibbonGroup3.Items.Add(Me.UndoRibbonButton3)
        Me.RibbonGroup3.Items.Add(Me.PageColorRibbonButton8)
        Me.RibbonGroup3.Items.Add(Me.FindRibbonButton9)
        Me.RibbonGroup3.Items.Add(Me.FindReplaceRibbonButton2)
        Me.RibbonGroup3.Items.Add(Me.SelectAllRibbonButton5)
        Me.RibbonGroup3.Name = "RibbonGroup3"
        Me.RibbonGroup3.Text = "Editing"
        '
        'RedoRibbonButton4
        '
        Me.RedoRibbonButton4.Name = "RedoRibbonButton4"
        Me.RedoRibbonButton4.SmallImage = CType(resources.GetObject("RedoRibbonButton4.SmallImage"), System.Drawing.Image)
        Me.RedoRibbonButton4.Text = "Redo"
        '
        'UndoRibbonButton3
        '
        Me.UndoRibbonButton3.Name = "UndoRibbonButton3"
        Me.UndoRibbonButton3.SmallImage = CType(resources.GetObject("UndoRibbonButton3.SmallImage"), System.Drawing.Image)
        Me.UndoRibbonButton3.Text = "Undo"
        '
        'PageColorRibbonButton8
        '
        Me.PageColorRibbonButton8.Name = "PageColorRibbonButton8"
        Me.PageColorRibbonButton8.SmallImage = CType(resources.GetObject("PageColorRibbonButton8.SmallImage"), System.Drawing.Image)
        Me.PageColorRibbonButton8.Text = "Page Color"
        '
        'FindRibbonButton9
        '
        Me.FindRibbonButton9.Name = "FindRibbonButton9"
        Me.FindRibbonButton9.SmallImage = CType(resources.GetObject("FindRibbonButton9.SmallImage"), System.Drawing.Image)
        Me.FindRibbonButton9.Text = "Find"
        '
        'FindReplaceRibbonButton2
        '
        Me.FindReplaceRibbonButton2.Name = "FindReplaceRibbonButton2"
        Me.FindReplaceRibbonButton2.SmallImage = CType(resources.GetObject("FindReplaceRibbonButton2.SmallImage"), System.Drawing.Image)
        Me.FindReplaceRibbonButton2.Text = "Find and Replace"
        '
        'SelectAllRibbonButton5
        '
        Me.SelectAllRibbonButton5.Name = "SelectAllRibbonButton5"
        Me.SelectAllRibbonButton5.SmallImage = CType(resources.GetObject("SelectAllRibbonButton5.SmallImage"), System.Drawing.Image)
        Me.SelectAllRibbonButton5.Text = "Select All"
        '
        'RibbonGroup6
        '
        Me.RibbonGroup6.Items.Add(Me.InsertImageBtn)
        Me.RibbonGroup6.Items.Add(Me.BulletsAdd)
        Me.RibbonGroup6.Items.Add(Me.BulletsRemove)
        Me.RibbonGroup6.Name = "RibbonGroup6"
        Me.RibbonGroup6.Text = "Other"
        '
        'InsertImageBtn
        '
        Me.InsertImageBtn.Name = "InsertImageBtn"
        Me.InsertImageBtn.SmallImage = CType(resources.GetObject("InsertImageBtn.SmallImage"), System.Drawing.Image)
        Me.InsertImageBtn.Text = "Insert Image"
        '
        'BulletsAdd
        '
        Me.BulletsAdd.Name = "BulletsAdd"
        Me.BulletsAdd.SmallImage = CType(resources.GetObject("BulletsAdd.SmallImage"), System.Drawing.Image)
        Me.BulletsAdd.Text = "Add Bullets"
        '
        'BulletsRemove
        '
        Me.BulletsRemove.Name = "BulletsRemove"
        Me.BulletsRemove.SmallImage = CType(resources.GetObject("BulletsRemove.SmallImage"), System.Drawing.Image)
        Me.BulletsRemove.Text = "Remove Bullets"
        '
        'RibbonGroup7
        '
        Me.RibbonGroup7.Items.Add(Me.PDFButton)
        Me.RibbonGroup7.Name = "RibbonGroup7"
        Me.RibbonGroup7.Text = "PDF"
        '
        'PDFButton
        '
        Me.PDFButton.LargeImage = CType(resources.GetObject("PDFButton.LargeImage"), System.Drawing.Image)
        Me.PDFButton.Name = "PDFButton"
        Me.PDFButton.SmallImage = CType(resources.GetObject("PDFButton.SmallImage"), System.Drawing.Image)
        Me.PDFButton.Text = "Convert RTF to PDF"
        '
        'RibbonGroup4
        '
        Me.RibbonGroup4.Items.Add(Me.RibbonButton3)
        Me.RibbonGroup4.Name = "RibbonGroup4"
        Me.RibbonGroup4.Text = "Printing"
        '
        'RibbonButton3
        '
        Me.RibbonButton3.LargeImage = CType(resources.GetObject("RibbonButton3.LargeImage"), System.Drawing.Image)
        Me.RibbonButton3.Name = "RibbonButton3"
        Me.RibbonButton3.SmallImage = CType(resources.GetObject("RibbonButton3.SmallImage"), System.Drawing.Image)
        Me.RibbonButton3.Text = "Print"
        '
        'RibbonButton1
        '
        Me.RibbonButton1.Name = "RibbonButton1"
        Me.RibbonButton1.Text = "Cut"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 156)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(772, 418)
        Me.TabControl1.TabIndex = 7
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(772, 574)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.C1Ribbon1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "PELVAVIO BeltaNix TabPad"
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1Ribbon1 As C1.Win.C1Ribbon.C1Ribbon
    Friend WithEvents RibbonApplicationMenu1 As C1.Win.C1Ribbon.RibbonApplicationMenu
    Friend WithEvents RibbonConfigToolBar1 As C1.Win.C1Ribbon.RibbonConfigToolBar
    Friend WithEvents RibbonQat1 As C1.Win.C1Ribbon.RibbonQat
    Friend WithEvents RibbonTab1 As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents RibbonGroup1 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents PasteBtn As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents CutBtn As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents CopyBtn As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton1 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup2 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonGroup3 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents FontRibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents FontColorRibbonButton3 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents ItalicRibbonButton5 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents BoldRibbonButton4 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents UnderRibbonButton6 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RemoveURibbonButton7 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents PageColorRibbonButton8 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents FindRibbonButton9 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents FindReplaceRibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup5 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonMenu1 As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents RibbonMenu2 As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents AlignLeft As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents IndentNone As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents Indent5 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents Indent10 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents Indent15 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents Indent20 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents AlignCenter As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents AlignRight As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RedoRibbonButton4 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents UndoRibbonButton3 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents SelectAllRibbonButton5 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup6 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents InsertImageBtn As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents C1PdfDocument1 As C1.C1Pdf.C1PdfDocument
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ExitRibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents AboutRibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents NewRibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents openRibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents SaveRibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents SaveAsRibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents PageSetupRibbonButton3 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents previewRibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents printRibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents Exit1RibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents BulletsAdd As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents BulletsRemove As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup7 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents PDFButton As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup9 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents AddTabBtn As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents RibbonGroup4 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonButton3 As C1.Win.C1Ribbon.RibbonButton

End Class
