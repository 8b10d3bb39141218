' Stand-in for ComponentOne's C1.Win.C1Ribbon, which no registry serves: only the types and members
' that Form1 uses. The ribbon is a Windows Forms ToolStrip whose items raise the RibbonButtons' Click.
Namespace C1.Win.C1Ribbon

    Public Class C1RibbonForm
        Inherits Form
    End Class

    ''' <summary>
    ''' Shows, across the top of its form, the application menu, the quick-access links and the
    ''' groups of each tab. EndInit builds the items from what the designer added.
    ''' </summary>
    Public Class C1Ribbon
        Inherits ToolStrip
        Implements System.ComponentModel.ISupportInitialize

        Public Property ApplicationMenuHolder As RibbonApplicationMenu
        Public Property QatHolder As RibbonQat
        Public Property ConfigToolBarHolder As RibbonConfigToolBar
        Public ReadOnly Property Tabs As New List(Of RibbonTab)

        Public Sub New()
            MyBase.New()
            Dock = DockStyle.Top
            GripStyle = ToolStripGripStyle.Hidden
            LayoutStyle = ToolStripLayoutStyle.Flow
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            Items.Clear()
            Dim menu As New ToolStripDropDownButton("File", ApplicationMenuHolder.LargeImage)
            menu.Name = ApplicationMenuHolder.Name
            AddItems(menu.DropDownItems, ApplicationMenuHolder.LeftPaneItems)
            AddItems(menu.DropDownItems, ApplicationMenuHolder.BottomPaneItems)
            Items.Add(menu)
            AddItems(Items, QatHolder.ItemLinks)
            ' Every tab's groups are laid out in one row, with the tab shown only as a bold label,
            ' whereas the ComponentOne ribbon shows the groups of the selected tab only.
            For Each tab As RibbonTab In Tabs
                Items.Add(New ToolStripLabel(tab.Text) With {.Font = New Font(Font, FontStyle.Bold)})
                For Each group As RibbonGroup In tab.Groups
                    Items.Add(New ToolStripSeparator())
                    Items.Add(New ToolStripLabel(group.Text & ":"))
                    AddItems(Items, group.Items)
                Next
            Next
        End Sub

        Friend Shared Sub AddItems(target As ToolStripItemCollection, source As IEnumerable(Of RibbonItem))
            For Each item As RibbonItem In source
                ' Visible is read only here, at EndInit, so setting it later neither shows nor
                ' hides an item in this stub, unlike the ComponentOne ribbon, where it does.
                If item.Visible Then target.Add(item.CreateItem())
            Next
        End Sub
    End Class

    ''' <summary>What a group, a menu or the application menu holds: a button or a menu.</summary>
    Public MustInherit Class RibbonItem
        Public Property Name As String
        Public Property Text As String
        Public Property Visible As Boolean = True

        Friend MustOverride Function CreateItem() As ToolStripItem
    End Class

    Public Class RibbonButton
        Inherits RibbonItem

        Public Property SmallImage As Image
        Public Property LargeImage As Image

        Public Event Click As EventHandler

        Friend Overrides Function CreateItem() As ToolStripItem
            Return New ToolStripMenuItem(Text, If(SmallImage, LargeImage), Sub() RaiseEvent Click(Me, EventArgs.Empty), Name)
        End Function
    End Class

    Public Class RibbonMenu
        Inherits RibbonItem

        Public ReadOnly Property Items As New List(Of RibbonItem)
        Public Property MaxDropDownItems As Integer

        Friend Overrides Function CreateItem() As ToolStripItem
            Dim menu As New ToolStripDropDownButton(Text) With {.Name = Name}
            C1Ribbon.AddItems(menu.DropDownItems, Items)
            Return menu
        End Function
    End Class

    Public Class RibbonApplicationMenu
        Public Property Name As String
        Public Property LargeImage As Image
        Public ReadOnly Property LeftPaneItems As New List(Of RibbonItem)
        Public ReadOnly Property BottomPaneItems As New List(Of RibbonItem)
    End Class

    Public Class RibbonQat
        Public Property Name As String
        Public ReadOnly Property ItemLinks As New List(Of RibbonItem)
    End Class

    Public Class RibbonConfigToolBar
        Public Property Name As String
    End Class

    Public Class RibbonTab
        Public Property Name As String
        Public Property Text As String
        Public ReadOnly Property Groups As New List(Of RibbonGroup)
    End Class

    Public Class RibbonGroup
        Public Property Name As String
        Public Property Text As String
        Public ReadOnly Property Items As New List(Of RibbonItem)
    End Class

End Namespace
