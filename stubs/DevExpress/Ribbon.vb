' Stand-in for DevExpress WinForms (DevExpress.XtraBars.Ribbon): the ribbon is drawn as tabs of pages,
' each page showing its groups and each group its items as buttons that raise ItemClick; the status bar
' shows its items' captions.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Linq

Namespace DevExpress.XtraBars.Ribbon

    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum

    Public Enum RibbonControlStyle
        [Default]
        Office2007
        Office2010
        Office2013
        Office2019
    End Enum

    Public Enum RibbonQuickAccessToolbarLocation
        [Default]
        Above
        Below
        Hidden
    End Enum

    Public Class RibbonForm
        Inherits XtraForm
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
        ''' <summary>
        ''' Ribbon, StatusBar and AllowFormGlass are plain properties here. DevExpress's RibbonForm
        ''' merges the ribbon into the form's title bar, which this stub never does.
        ''' </summary>
        Public Property AllowFormGlass As DevExpress.Utils.DefaultBoolean
    End Class

    Public Class RibbonPageGroup
        Inherits Component
        Public Property Name As String
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        ''' <summary>
        ''' This stub ignores ShowCaptionButton, whereas DevExpress draws a caption button in the
        ''' group's corner when it is True.
        ''' </summary>
        Public Property ShowCaptionButton As Boolean = True
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    Public Enum ReduceOperationBehavior
        [Single]
        UntilAvailable
    End Enum

    Public Enum ReduceOperationType
        LargeButtons
        SmallButtonsWithText
        ButtonGroups
        Gallery
        CollapseGroup
    End Enum

    ''' <summary>How a page shrinks when narrow; the stand-in keeps it only.</summary>
    Public Class ReduceOperation
        Public Property Behavior As ReduceOperationBehavior
        Public Property Group As RibbonPageGroup
        Public Property ItemLinkIndex As Integer
        Public Property ItemLinksCount As Integer
        Public Property Operation As ReduceOperationType
    End Class

    Public Class RibbonPageGroupCollection
        Inherits List(Of RibbonPageGroup)
    End Class

    Public Class RibbonPage
        Inherits Component
        Public Property Name As String
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property Groups As New RibbonPageGroupCollection
        Public ReadOnly Property ReduceOperations As New List(Of ReduceOperation)
    End Class

    Public Class RibbonPageCollection
        Inherits List(Of RibbonPage)
    End Class

    Public Class RibbonQuickAccessToolbar
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    ''' <summary>The ribbon: one tab a visible page, a box a visible group, a button an item.</summary>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _tabs As New TabControl With {.Dock = DockStyle.Fill}

        Public Sub New()
            Dock = DockStyle.Top
            Height = 130
            Controls.Add(_tabs)
        End Sub

        Public ReadOnly Property Pages As New RibbonPageCollection
        Public ReadOnly Property Items As New BarItemCollection
        Public ReadOnly Property PageHeaderItemLinks As New BarItemLinkCollection
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public ReadOnly Property RepositoryItems As New Repository.RepositoryItemCollection
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public Property ApplicationButtonDropDownControl As Object
        Public Property ApplicationButtonText As String
        Public Property MaxItemId As Integer
        Public Property RibbonStyle As RibbonControlStyle
        Public Property StatusBar As RibbonStatusBar
        Public Property ToolbarLocation As RibbonQuickAccessToolbarLocation
        Public Property Images As Object
        Public Property LargeImages As Object
        ''' <summary>
        ''' Of the ribbon's collections, only Pages is drawn. The quick access Toolbar,
        ''' PageHeaderItemLinks, the application button, MiniToolbars and the image lists are kept
        ''' but never shown, while DevExpress displays them.
        ''' </summary>
        Public ReadOnly Property MiniToolbars As New List(Of RibbonMiniToolbar)

        ''' <summary>The tab control that shows the pages.</summary>
        Public ReadOnly Property PageTabs As TabControl
            Get
                Return _tabs
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        'Built when first shown, so that pages and groups added while the form loads show too.
        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            ' The pages are built only once, so pages, groups or items added or hidden after the
            ' ribbon first shows never appear. DevExpress updates the ribbon when they change.
            If Visible AndAlso _tabs.TabPages.Count = 0 Then BuildPages()
        End Sub

        Private Sub BuildPages()
            For Each page In Pages.Where(Function(p) p.Visible)
                Dim tab As New TabPage(page.Text) With {.Tag = page}
                Dim row As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}
                For Each group In page.Groups.Where(Function(g) g.Visible)
                    Dim box As New GroupBox With {.Text = group.Text, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
                    'Three items a column, as many columns as the group needs
                    Dim buttons As New TableLayoutPanel With {.Location = New Point(3, 16), .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .RowCount = 3, .ColumnCount = Math.Max(1, (group.ItemLinks.Count + 2) \ 3)}
                    For i = 0 To group.ItemLinks.Count - 1
                        buttons.Controls.Add(BarItemControls.Create(group.ItemLinks(i), Nothing), i \ 3, i Mod 3)
                    Next
                    box.Controls.Add(buttons)
                    row.Controls.Add(box)
                Next
                tab.Controls.Add(row)
                _tabs.TabPages.Add(tab)
            Next
        End Sub
    End Class

    ''' <summary>The status bar: a label for each linked item, kept in step with its Caption.</summary>
    Public Class RibbonStatusBar
        Inherits Control

        Private ReadOnly _left As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
        Private ReadOnly _right As New FlowLayoutPanel With {.Dock = DockStyle.Right, .WrapContents = False, .AutoSize = True, .FlowDirection = FlowDirection.RightToLeft}

        Public Sub New()
            Dock = DockStyle.Bottom
            Height = 26
            Controls.Add(_left)
            Controls.Add(_right)
        End Sub

        Public ReadOnly Property ItemLinks As New StatusLinkCollection(Me)
        Public Property Ribbon As RibbonControl

        Friend Sub Show(item As BarItem)
            Dim label As New Label With {.Text = item.Caption, .AutoSize = True, .Name = item.Name, .Tag = item, .Margin = New Padding(6, 5, 6, 0)}
            AddHandler item.Changed, Sub() label.Text = item.Caption
            If TypeOf item IsNot BarStaticItem Then AddHandler label.Click, Sub() item.PerformClick()
            If item.Alignment = BarItemLinkAlignment.Right Then _right.Controls.Add(label) Else _left.Controls.Add(label)
        End Sub
    End Class

    Public Class StatusLinkCollection
        Inherits BarItemLinkCollection
        Private ReadOnly _bar As RibbonStatusBar

        Public Sub New(bar As RibbonStatusBar)
            _bar = bar
        End Sub

        Public Overloads Function Add(item As BarItem) As BarItemLink
            _bar.Show(item)
            Return MyBase.Add(item, False)
        End Function

        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            _bar.Show(item)
            Return MyBase.Add(item, beginGroup)
        End Function
    End Class

    Public Class ApplicationMenu
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Name As String
        Public Property Ribbon As RibbonControl
        Public Property ShowRightPane As Boolean
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public ReadOnly Property LinksPersistInfo As New LinksInfo(ItemLinks)

        ''' <summary>
        ''' BeginInit and EndInit do nothing here, and the menu is never displayed, while DevExpress
        ''' opens it from the application button.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RibbonMiniToolbar
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ParentControl As Control
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    Public Class GalleryItem
        Public Property Caption As String
        Public Property Value As Object
    End Class

    Public Class GalleryItemCollection
        Inherits List(Of GalleryItem)
    End Class

    Public Class GalleryItemGroup
        Public ReadOnly Property Items As New GalleryItemCollection
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon.Gallery

    Public Enum ShowScrollBar
        Hide
        Show
        Auto
    End Enum

    Public Class GalleryAppearances
        Public ReadOnly Property ItemCaptionAppearance As New BarItemAppearances
    End Class

    Public Class StandaloneGallery
        Public Property AllowHoverImages As Boolean
        Public Property AllowFilter As Boolean
        Public Property ColumnCount As Integer
        Public Property RowCount As Integer
        Public Property FixedHoverImageSize As Boolean
        Public Property FixedImageSize As Boolean
        Public Property ImageSize As Size
        Public Property ItemImageLocation As DevExpress.Utils.Locations
        Public Property ItemImageLayout As DevExpress.Utils.Drawing.ImageLayoutMode
        Public Property ShowGroupCaption As Boolean
        Public Property ShowItemText As Boolean
        Public Property ShowScrollBar As ShowScrollBar
        Public Property StretchItems As Boolean
        Public ReadOnly Property Appearance As New GalleryAppearances
        ''' <summary>
        ''' The gallery settings are only stored, and this stub draws no gallery, whereas DevExpress
        ''' lays out and draws items by these settings.
        ''' </summary>
        Public ReadOnly Property Groups As New List(Of GalleryItemGroup)
    End Class

    Public Class GalleryControlGallery
        Inherits StandaloneGallery
        Public Property AutoFitColumns As Boolean
    End Class

End Namespace

Namespace DevExpress.Utils.Drawing
    Public Enum ImageLayoutMode
        [Default]
        Stretch
        ZoomInside
        Squeeze
        MiddleLeft
        MiddleCenter
    End Enum

    Public Enum ItemHorizontalAlignment
        [Default]
        Near
        Center
        Far
    End Enum
End Namespace
