' Stand-in for DevExpress WinForms (DevExpress.XtraBars.Ribbon backstage view): a column of buttons, one an
' item, at the left; a tab item shows its ContentControl at the right, a button item raises ItemClick.
Imports DevExpress.Utils
Imports System.Linq

Namespace DevExpress.XtraBars.Ribbon

    Public Enum RibbonControlColorScheme
        [Default]
        Yellow
        Blue
        Green
        Orange
        DarkBlue
        Teal
        Purple
    End Enum

    Public Class BackstageViewItemEventArgs
        Inherits EventArgs

        Public Sub New(item As BackstageViewItemBase)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BackstageViewItemBase
    End Class

    Public Delegate Sub BackstageViewItemEventHandler(sender As Object, e As BackstageViewItemEventArgs)

    ''' <summary>An entry of the backstage view's item column.</summary>
    Public Class BackstageViewItemBase
        Inherits Component

        Private _visible As Boolean = True
        Private _enabled As Boolean = True

        Friend Owner As BackstageViewControl
        Friend Event Changed As EventHandler

        Public Sub New()
            AddHandler Appearance.Changed, Sub() OnChanged()
        End Sub

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Private _caption As String = ""

        Public Property Name As String
        Public Property Tag As Object
        ''' <summary>
        ''' This stub never draws Glyph, whereas DevExpress shows it beside the caption.
        ''' </summary>
        Public Property Glyph As Image
        Public ReadOnly Property Appearance As New AppearanceObject

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                OnChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                OnChanged()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                OnChanged()
            End Set
        End Property
    End Class

    Public Class BackstageViewItemSeparator
        Inherits BackstageViewItemBase
    End Class

    ''' <summary>An item with a caption and glyph.</summary>
    Public Class BackstageViewItem
        Inherits BackstageViewItemBase
        ''' <summary>
        ''' This stub ignores CaptionHorizontalAlignment and Hint: every caption is left-aligned and
        ''' no hint appears, whereas DevExpress honours both.
        ''' </summary>
        Public Property CaptionHorizontalAlignment As DevExpress.Utils.Drawing.ItemHorizontalAlignment
        Public Property Hint As String
    End Class

    ''' <summary>A command of the backstage view: raises ItemClick.</summary>
    Public Class BackstageViewButtonItem
        Inherits BackstageViewItem

        Public Event ItemClick As BackstageViewItemEventHandler

        Public Sub PerformClick()
            If Not Enabled Then Return
            RaiseEvent ItemClick(Me, New BackstageViewItemEventArgs(Me))
            Owner?.RaiseItemClick(Me)
        End Sub
    End Class

    ''' <summary>A tab of the backstage view: selecting it shows its ContentControl and raises ItemPressed.</summary>
    Public Class BackstageViewTabItem
        Inherits BackstageViewItem

        Private _selected As Boolean

        Public Event ItemPressed As BackstageViewItemEventHandler
        Public Event SelectedChanged As BackstageViewItemEventHandler

        Private _content As BackstageViewClientControl

        Public Property ContentControl As BackstageViewClientControl
            Get
                Return _content
            End Get
            Set(value As BackstageViewClientControl)
                _content = value
                Owner?.ShowContent()
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return _selected
            End Get
            Set(value As Boolean)
                If value = _selected Then Return
                _selected = value
                If value AndAlso Owner IsNot Nothing Then Owner.SelectedTab = Me
                RaiseEvent SelectedChanged(Me, New BackstageViewItemEventArgs(Me))
                OnChanged()
            End Set
        End Property

        ''' <summary>Selects the tab and raises ItemPressed, as a click on it does.</summary>
        Public Sub PerformClick()
            If Not Enabled Then Return
            Selected = True
            RaiseEvent ItemPressed(Me, New BackstageViewItemEventArgs(Me))
            Owner?.RaiseItemPressed(Me)
        End Sub
    End Class

    ''' <summary>The content of a tab item.</summary>
    Public Class BackstageViewClientControl
        Inherits Panel
    End Class

    Public Class BackstageViewItemCollection
        Inherits ObjectModel.Collection(Of BackstageViewItemBase)

        Private ReadOnly _owner As BackstageViewControl

        Friend Sub New(owner As BackstageViewControl)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BackstageViewItemBase)
            item.Owner = _owner
            MyBase.InsertItem(index, item)
            _owner.OnItemsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _owner.OnItemsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _owner.OnItemsChanged()
        End Sub
    End Class

    ''' <summary>The backstage view: the item column at the left, the selected tab's content at the right.</summary>
    Public Class BackstageViewControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _column As New FlowLayoutPanel With {.Dock = DockStyle.Left, .Width = 165, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoScroll = True, .BackColor = SystemColors.ControlDark}
        Private _selectedTab As BackstageViewTabItem

        Public Event ItemClick As BackstageViewItemEventHandler
        Public Event ItemPressed As BackstageViewItemEventHandler
        Public Event SelectedTabChanged As BackstageViewItemEventHandler

        Public Sub New()
            Items = New BackstageViewItemCollection(Me)
            Controls.Add(_column)
        End Sub

        Public ReadOnly Property Items As BackstageViewItemCollection
        ''' <summary>
        ''' ColorScheme, OwnerControl and Style are only stored, and the column is always drawn in
        ''' fixed system colors. DevExpress applies the color scheme and style to the view.
        ''' </summary>
        Public Property ColorScheme As RibbonControlColorScheme
        Public Property OwnerControl As Control
        Public Property Style As Integer

        ''' <summary>The column of item buttons.</summary>
        Public ReadOnly Property ItemColumn As FlowLayoutPanel
            Get
                Return _column
            End Get
        End Property

        Public Property SelectedTab As BackstageViewTabItem
            Get
                Return _selectedTab
            End Get
            Set(value As BackstageViewTabItem)
                If value Is _selectedTab Then Return
                _selectedTab = value
                For Each t In Items.OfType(Of BackstageViewTabItem)()
                    t.Selected = t Is value
                Next
                ShowContent()
                RaiseEvent SelectedTabChanged(Me, New BackstageViewItemEventArgs(value))
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Return If(_selectedTab Is Nothing, -1, Items.IndexOf(_selectedTab))
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Items.Count Then SelectedTab = TryCast(Items(value), BackstageViewTabItem)
            End Set
        End Property

        Friend Sub RaiseItemClick(item As BackstageViewItemBase)
            RaiseEvent ItemClick(Me, New BackstageViewItemEventArgs(item))
        End Sub

        Friend Sub RaiseItemPressed(item As BackstageViewItemBase)
            RaiseEvent ItemPressed(Me, New BackstageViewItemEventArgs(item))
        End Sub

        Friend Sub OnItemsChanged()
            BuildColumn()
        End Sub

        Private Sub BuildColumn()
            _column.SuspendLayout()
            _column.Controls.Clear()
            For Each item In Items
                _column.Controls.Add(ItemControl(item))
            Next
            _column.ResumeLayout()
        End Sub

        Private Function ItemControl(item As BackstageViewItemBase) As Control
            If TypeOf item Is BackstageViewItemSeparator Then
                Return New Label With {.Name = item.Name, .Height = 2, .Width = _column.Width - 8, .BorderStyle = BorderStyle.Fixed3D, .Margin = New Padding(4, 6, 4, 6)}
            End If
            Dim entry = item
            Dim button As New Button With {.Name = item.Name, .Tag = item, .Width = _column.Width - 8, .Height = 30, .FlatStyle = FlatStyle.Flat,
                .TextAlign = ContentAlignment.MiddleLeft, .Margin = New Padding(4, 1, 4, 1)}
            button.FlatAppearance.BorderSize = 0
            Dim show = Sub()
                           button.Text = entry.Caption
                           button.Visible = entry.Visible
                           button.Enabled = entry.Enabled
                           entry.Appearance.ApplyTo(button)
                           If TypeOf entry Is BackstageViewTabItem Then button.BackColor = If(DirectCast(entry, BackstageViewTabItem).Selected, SystemColors.Highlight, SystemColors.ControlDark)
                       End Sub
            show()
            AddHandler entry.Changed, Sub() show()
            AddHandler button.Click, Sub()
                                         If TypeOf entry Is BackstageViewTabItem Then
                                             DirectCast(entry, BackstageViewTabItem).PerformClick()
                                         Else
                                             DirectCast(entry, BackstageViewButtonItem).PerformClick()
                                         End If
                                     End Sub
            Return button
        End Function

        ''' <summary>Shows the selected tab's content and hides the other tabs' content.</summary>
        Friend Sub ShowContent()
            For Each t In Items.OfType(Of BackstageViewTabItem)()
                If t.ContentControl IsNot Nothing Then t.ContentControl.Visible = t Is _selectedTab
            Next
            PerformLayout()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is BackstageViewClientControl Then ShowContent()
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim area As New Rectangle(_column.Width, 0, Math.Max(0, ClientSize.Width - _column.Width), ClientSize.Height)
            For Each client In Controls.OfType(Of BackstageViewClientControl)()
                client.Bounds = area
            Next
        End Sub

        ''' <summary>
        ''' BeginInit does nothing in this stub, so each item added during designer setup rebuilds
        ''' the whole column at once. DevExpress holds such updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowContent()
        End Sub
    End Class

End Namespace
