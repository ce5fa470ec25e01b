' Stand-in for DevExpress WinForms (DevExpress.XtraBars): bar items that keep their caption and raise ItemClick.
Imports DevExpress.Utils

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum

    Public Enum BarButtonStyle
        [Default]
        Check
        DropDown
        CheckDropDown
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub

        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class ImageUriHolder
        Public Property Uri As String
    End Class

    Public Class BarItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Disabled As New AppearanceObject
        Public ReadOnly Property Hovered As New AppearanceObject
        Public ReadOnly Property Pressed As New AppearanceObject
    End Class

    ''' <summary>A command of a ribbon, menu or status bar: the stand-in shows its Caption and raises ItemClick.</summary>
    Public Class BarItem
        Inherits Component

        Private _caption As String = ""
        Private _visibility As BarItemVisibility
        Private _enabled As Boolean = True

        Public Event ItemClick As ItemClickEventHandler
        Public Event Changed As EventHandler

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The font the item is shown with.</summary>
        Public ReadOnly Property Font As Font
            Get
                Return If(ItemAppearance.Normal.Font, Control.DefaultFont)
            End Get
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Id As Integer
        Public Property Name As String
        Public Property Tag As Object
        Public Property Description As String
        Public Property AccessibleDescription As String
        ''' <summary>
        ''' Glyph, LargeGlyph, ImageIndex, LargeImageIndex and Hint are kept, but BarItemControls
        ''' shows no image or tooltip for them, where DevExpress draws the glyph beside the caption
        ''' and shows the hint when the pointer rests on the item.
        ''' </summary>
        Public Property Glyph As Image
        Public Property LargeGlyph As Image
        Public Property Hint As String
        Public Property AccessibleName As String
        Public Property ImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1
        Public Property Alignment As BarItemLinkAlignment
        Public Property AllowGlyphSkinning As DevExpress.Utils.DefaultBoolean
        Public Property RibbonStyle As Ribbon.RibbonItemStyles
        Public ReadOnly Property ImageUri As New ImageUriHolder
        Public ReadOnly Property ItemAppearance As New BarItemAppearances

        Public Sub PerformClick()
            PerformClick(Nothing)
        End Sub

        Public Sub PerformClick(link As BarItemLink)
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, link))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Property ButtonStyle As BarButtonStyle
        Public Property ActAsDropDown As Boolean
        Public Property DropDownControl As Object
        Public Property DropDownEnabled As Boolean = True
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Public Property TextAlignment As StringAlignment
    End Class

    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public ReadOnly Property LinksPersistInfo As New LinksInfo(ItemLinks)
    End Class

    Public Class BarDockingMenuItem
        Inherits BarItem
    End Class

    ''' <summary>
    ''' Here this is a plain button, whereas DevExpress fills this item at run time with one entry
    ''' for each open MDI child form.
    ''' </summary>
    Public Class BarMdiChildrenListItem
        Inherits BarItem
    End Class

    Public Class RibbonGalleryBarItem
        Inherits BarItem
        ''' <summary>
        ''' The gallery's items are never shown, as BarItemControls gives this item a plain button,
        ''' unlike DevExpress, which shows the gallery in the ribbon.
        ''' </summary>
        Public ReadOnly Property Gallery As New Ribbon.Gallery.StandaloneGallery
    End Class

    Public Class BarItemLink
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
    End Class

    Public Class BarItemLinkCollection
        Inherits List(Of BarItemLink)

        Public Overloads Function Add(item As BarItem) As BarItemLink
            Return Add(item, False)
        End Function

        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim link As New BarItemLink(item, beginGroup)
            MyBase.Add(link)
            Return link
        End Function
    End Class

    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
    End Class

    ''' <summary>The designer's way of filling a menu's links.</summary>
    Public Class LinksInfo
        Private ReadOnly _links As BarItemLinkCollection

        Public Sub New(links As BarItemLinkCollection)
            _links = links
        End Sub

        Public Sub AddRange(infos As LinkPersistInfo())
            For Each info In infos
                _links.Add(info.Item, info.BeginGroup)
            Next
        End Sub
    End Class

    Public Class BarItemCollection
        Inherits List(Of BarItem)
    End Class

    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property Ribbon As Ribbon.RibbonControl
        Public Property Name As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class


    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    <Flags>
    Public Enum BarCanDockStyle
        None = 0
        Floating = 1
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
        All = 63
    End Enum

    ''' <summary>A command with a checked state; a click toggles it.</summary>
    Public Class BarCheckItem
        Inherits BarItem

        Private _checked As Boolean

        Public Event CheckedChanged As ItemClickEventHandler

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If value = _checked Then Return
                _checked = value
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, Nothing))
                OnChanged()
            End Set
        End Property

        Public Property CheckBoxVisibility As Integer
        ''' <summary>
        ''' GroupIndex only holds its value: in DevExpress, check items that share a non-zero
        ''' GroupIndex act as radio buttons, so checking one unchecks the others, while here each
        ''' one toggles on its own.
        ''' </summary>
        Public Property GroupIndex As Integer
    End Class

    ''' <summary>A list of strings shown as a sub-menu; a pick raises ListItemClick.</summary>
    Public Class BarListItem
        Inherits BarItem

        Public Event ListItemClick As ListItemClickEventHandler

        Public ReadOnly Property Strings As New Specialized.StringCollection
        Public Property DataIndex As Integer = -1
        ''' <summary>
        ''' ShowChecks is kept but SubMenu draws no check mark, whereas DevExpress marks the entry
        ''' at DataIndex when ShowChecks is on.
        ''' </summary>
        Public Property ShowChecks As Boolean

        Public Sub PerformListItemClick(index As Integer)
            DataIndex = index
            RaiseEvent ListItemClick(Me, New ListItemClickEventArgs(index))
        End Sub
    End Class

    Public Class ListItemClickEventArgs
        Inherits EventArgs

        Public Sub New(index As Integer)
            Me.Index = index
        End Sub

        Public ReadOnly Property Index As Integer
    End Class

    Public Delegate Sub ListItemClickEventHandler(sender As Object, e As ListItemClickEventArgs)

    Public Class BarProperties
        Public Property DefaultGlyphSize As Size = New Size(16, 16)
        Public Property DefaultLargeGlyphSize As Size = New Size(32, 32)
    End Class

    ''' <summary>Look settings shared by bar managers; plain properties.</summary>
    Public Class BarAndDockingController
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property PropertiesBar As New BarProperties
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class BarOptions
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property DrawSizeGrip As Boolean
        Public Property AllowRename As Boolean
    End Class

    ''' <summary>A toolbar, menu bar or status bar: its links are shown in the dock control of its DockStyle.</summary>
    Public Class Bar
        Public Sub New()
            LinksPersistInfo = New LinksInfo(ItemLinks)
        End Sub

        Public Sub New(manager As BarManager)
            Me.New()
            Me.Manager = manager
        End Sub

        Public Property Manager As BarManager
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public ReadOnly Property LinksPersistInfo As LinksInfo
        Public ReadOnly Property BarAppearance As New BarItemAppearances
        Public ReadOnly Property OptionsBar As New BarOptions
        Public Property BarName As String
        Public Property Text As String
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property FloatLocation As Point
        Public Property Visible As Boolean = True
    End Class

    Public Class BarsCollection
        Inherits List(Of Bar)
    End Class

    ''' <summary>A form edge where a BarManager shows its bars.</summary>
    Public Class BarDockControl
        Inherits FlowLayoutPanel

        Public Sub New()
            WrapContents = True
            Margin = Padding.Empty
        End Sub

        Public Property Manager As BarManager
    End Class

    Public Class BarDockControls
        Inherits List(Of BarDockControl)
    End Class

    ''' <summary>Bars on a form's edges: after EndInit each bar's items stand as buttons and labels in the
    ''' dock control of its side.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As New BarsCollection
        Public ReadOnly Property DockControls As New BarDockControls
        Public ReadOnly Property Items As New BarItemCollection
        Public Property Controller As BarAndDockingController
        Public Property Form As Control
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        Public Property MaxItemId As Integer
        Public Property Images As Object
        Public Property LargeImages As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowBars()
        End Sub

        ''' <summary>Puts every visible bar's items into the dock control of its side.</summary>
        Public Sub ShowBars()
            For Each dock In DockControls
                dock.Controls.Clear()
            Next
            Dim all As New List(Of Bar)(Bars)
            For Each extra In {MainMenu, StatusBar}
                If extra IsNot Nothing AndAlso Not all.Contains(extra) Then all.Add(extra)
            Next
            For Each bar In all
                If Not bar.Visible Then Continue For
                Dim side = DockStyle.None
                Select Case bar.DockStyle
                    Case BarDockStyle.Top : side = DockStyle.Top
                    Case BarDockStyle.Bottom : side = DockStyle.Bottom
                    Case BarDockStyle.Left : side = DockStyle.Left
                    Case BarDockStyle.Right : side = DockStyle.Right
                End Select
                Dim dock = DockControls.Find(Function(d) d.Dock = side)
                If dock Is Nothing Then Continue For
                For Each link In bar.ItemLinks
                    dock.Controls.Add(BarItemControls.Create(link, bar.BarAppearance.Normal.Font))
                Next
                If side = DockStyle.Top OrElse side = DockStyle.Bottom Then dock.Height = Math.Max(dock.Height, 26)
            Next
        End Sub
    End Class

    ''' <summary>The plain controls that show bar items: a label for a static item, a check button for a check
    ''' item, a button with a menu for a sub-item, a button for the rest.</summary>
    Public Module BarItemControls

        Public Function Create(link As BarItemLink, font As Font) As Control
            Dim item = link.Item
            Dim c As Control
            If TypeOf item Is BarStaticItem Then
                c = New Label With {.AutoSize = True, .Padding = New Padding(0, 5, 0, 0)}
            ElseIf TypeOf item Is BarCheckItem Then
                c = New CheckBox With {.Appearance = Appearance.Button, .AutoSize = True, .FlatStyle = FlatStyle.Flat}
            Else
                c = New Button With {.AutoSize = True, .FlatStyle = FlatStyle.Flat}
                DirectCast(c, Button).FlatAppearance.BorderSize = 0
            End If
            c.Name = item.Name
            c.Tag = item
            c.Margin = New Padding(If(link.BeginGroup, 10, 2), 1, 2, 1)
            Dim show = Sub()
                           c.Text = item.Caption
                           c.Visible = item.Visibility <> BarItemVisibility.Never AndAlso item.Visibility <> BarItemVisibility.OnlyInCustomizing
                           c.Enabled = item.Enabled
                           c.Font = If(item.ItemAppearance.Normal.Font, If(font, Control.DefaultFont))
                           If TypeOf c Is CheckBox Then DirectCast(c, CheckBox).Checked = DirectCast(item, BarCheckItem).Checked
                       End Sub
            show()
            AddHandler item.Changed, Sub() show()
            If TypeOf item Is BarStaticItem Then Return c
            AddHandler c.Click, Sub()
                                    If TypeOf item Is BarCheckItem Then DirectCast(item, BarCheckItem).Checked = DirectCast(c, CheckBox).Checked
                                    item.PerformClick(link)
                                    Dim menu = SubMenu(item)
                                    If menu IsNot Nothing Then menu.Show(c, New Point(0, c.Height))
                                End Sub
            Return c
        End Function

        ''' <summary>The drop-down menu of a sub-item, list item or button with a PopupMenu.</summary>
        Private Function SubMenu(item As BarItem) As ContextMenuStrip
            Dim links As BarItemLinkCollection = Nothing
            If TypeOf item Is BarSubItem Then links = DirectCast(item, BarSubItem).ItemLinks
            If TypeOf item Is BarButtonItem AndAlso TypeOf DirectCast(item, BarButtonItem).DropDownControl Is PopupMenu Then
                links = DirectCast(DirectCast(item, BarButtonItem).DropDownControl, PopupMenu).ItemLinks
            End If
            Dim menu As New ContextMenuStrip
            If links IsNot Nothing Then
                For Each link In links
                    Dim sub_ = link.Item
                    Dim lnk = link
                    If link.BeginGroup AndAlso menu.Items.Count > 0 Then menu.Items.Add(New ToolStripSeparator)
                    Dim entry = menu.Items.Add(sub_.Caption)
                    entry.Name = sub_.Name
                    entry.Enabled = sub_.Enabled
                    ' A menu entry whose Visibility is OnlyInCustomizing stays visible here,
                    ' unlike a top-level bar control, while DevExpress shows such items only while
                    ' the user customizes the bars.
                    entry.Visible = sub_.Visibility <> BarItemVisibility.Never
                    Dim nested = SubMenu(sub_)
                    If nested IsNot Nothing Then
                        Dim strip = DirectCast(entry, ToolStripMenuItem)
                        While nested.Items.Count > 0
                            strip.DropDownItems.Add(nested.Items(0))
                        End While
                    End If
                    AddHandler entry.Click, Sub() sub_.PerformClick(lnk)
                Next
            ElseIf TypeOf item Is BarListItem Then
                Dim list = DirectCast(item, BarListItem)
                For i = 0 To list.Strings.Count - 1
                    Dim index = i
                    AddHandler menu.Items.Add(list.Strings(i)).Click, Sub() list.PerformListItemClick(index)
                Next
            End If
            Return If(menu.Items.Count > 0, menu, Nothing)
        End Function
    End Module

End Namespace
