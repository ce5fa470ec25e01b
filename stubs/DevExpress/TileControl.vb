' Stand-in for DevExpress WinForms (DevExpress.XtraEditors tiles): TileControl draws each visible tile as a
' panel showing its elements' Text; clicking a tile raises its ItemClick.
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    Public Enum TileItemSize
        [Default]
        Small
        Medium
        Wide
        Large
    End Enum

    Public Enum TileItemContentAlignment
        [Default]
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
        Manual
    End Enum

    Public Enum TileItemCheckMode
        None
        [Single]
        Multiple
    End Enum

    Public Class TileItemEventArgs
        Inherits EventArgs

        Public Sub New(item As TileItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As TileItem
    End Class

    Public Delegate Sub TileItemClickEventHandler(sender As Object, e As TileItemEventArgs)

    Public Class TileItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Hovered As New AppearanceObject
        Public ReadOnly Property Pressed As New AppearanceObject
        Public ReadOnly Property Selected As New AppearanceObject
    End Class

    ''' <summary>A text of a tile; changing Text shows at once.</summary>
    Public Class TileItemElement
        Private _text As String = ""

        Public Event Changed As EventHandler

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property TextAlignment As TileItemContentAlignment
        Public Property ImageAlignment As TileItemContentAlignment
        ''' <summary>
        ''' Image and ImageAlignment are kept but never drawn, because TilePanel puts only a text
        ''' label on a tile, whereas DevExpress draws an element's image inside the tile.
        ''' </summary>
        Public Property Image As Image
        Public ReadOnly Property Appearance As New TileItemAppearances
    End Class

    Public Class TileItemElementCollection
        Inherits ObjectModel.Collection(Of TileItemElement)

        Friend Event ListChanged As EventHandler

        Protected Overrides Sub InsertItem(index As Integer, item As TileItemElement)
            MyBase.InsertItem(index, item)
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A tile: its Elements are shown, its ItemClick raised when clicked.</summary>
    Public Class TileItem
        Inherits Component

        Private _visible As Boolean = True

        Public Event ItemClick As TileItemClickEventHandler
        Public Event ItemPress As TileItemClickEventHandler
        Friend Event Changed As EventHandler

        Public Sub New()
            AddHandler Elements.ListChanged, Sub() RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public ReadOnly Property Elements As New TileItemElementCollection
        Public ReadOnly Property AppearanceItem As New TileItemAppearances
        Public Property Id As Integer
        Public Property Name As String
        Public Property Tag As Object
        Public Property ItemSize As TileItemSize
        Public Property Checked As Boolean
        Public Property Enabled As Boolean = True

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The first element's text.</summary>
        Public Property Text As String
            Get
                Return If(Elements.Count > 0, Elements(0).Text, "")
            End Get
            Set(value As String)
                If Elements.Count = 0 Then Elements.Add(New TileItemElement)
                Elements(0).Text = value
            End Set
        End Property

        Public Sub PerformItemClick()
            If Not Enabled Then Return
            RaiseEvent ItemPress(Me, New TileItemEventArgs(Me))
            RaiseEvent ItemClick(Me, New TileItemEventArgs(Me))
        End Sub
    End Class

    Public Class TileItemCollection
        Inherits ObjectModel.Collection(Of TileItem)

        Friend Event ListChanged As EventHandler

        Protected Overrides Sub InsertItem(index As Integer, item As TileItem)
            MyBase.InsertItem(index, item)
            AddHandler item.Changed, Sub() RaiseEvent ListChanged(Me, EventArgs.Empty)
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class TileGroup
        Inherits Component

        Friend Event Changed As EventHandler

        Public Sub New()
            AddHandler Items.ListChanged, Sub() RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public ReadOnly Property Items As New TileItemCollection
        Public Property Name As String
        Public Property Text As String
        Public Property Visible As Boolean = True
    End Class

    Public Class TileGroupCollection
        Inherits ObjectModel.Collection(Of TileGroup)

        Friend Event ListChanged As EventHandler

        Protected Overrides Sub InsertItem(index As Integer, item As TileGroup)
            MyBase.InsertItem(index, item)
            AddHandler item.Changed, Sub() RaiseEvent ListChanged(Me, EventArgs.Empty)
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>The tiles of every group, one panel a visible tile, laid out left to right.</summary>
    Public Class TileControl
        Inherits FlowLayoutPanel

        Public Event ItemClick As TileItemClickEventHandler

        Public Sub New()
            AutoScroll = True
            Padding = New Padding(12)
            AddHandler Groups.ListChanged, Sub() If Created Then BuildTiles()
        End Sub

        Public ReadOnly Property Groups As New TileGroupCollection
        Public ReadOnly Property AppearanceItem As New TileItemAppearances
        Public Property DragSize As Size
        ''' <summary>
        ''' ItemCheckMode, AllowDrag, DragSize and Orientation only hold their values here, and a
        ''' tile's Checked state is never drawn; DevExpress uses ItemCheckMode to let tiles be
        ''' checked, AllowDrag to let the user move tiles, and Orientation to lay groups out across
        ''' or down.
        ''' </summary>
        Public Property ItemCheckMode As TileItemCheckMode
        Public Property MaxId As Integer
        Public Property AllowDrag As Boolean
        Public Property ItemSize As Integer = 120
        Public Property Orientation As Orientation

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            BuildTiles()
        End Sub

        Private Sub BuildTiles()
            SuspendLayout()
            Controls.Clear()
            For Each group In Groups
                If Not group.Visible Then Continue For
                For Each item In group.Items
                    If item.Visible Then Controls.Add(TilePanel(item))
                Next
            Next
            ResumeLayout()
        End Sub

        Private Function TilePanel(item As TileItem) As Control
            Dim unit = ItemSize
            Dim size As Size
            Select Case item.ItemSize
                Case TileItemSize.Small : size = New Size(unit \ 2, unit \ 2)
                Case TileItemSize.Wide : size = New Size(unit * 2 + 8, unit)
                Case TileItemSize.Large : size = New Size(unit * 2 + 8, unit * 2 + 8)
                Case Else : size = New Size(unit, unit)
            End Select
            Dim tile As New Panel With {.Size = size, .Name = item.Name, .Tag = item, .Margin = New Padding(4), .BackColor = Color.SteelBlue, .ForeColor = Color.White, .Cursor = Cursors.Hand, .Enabled = item.Enabled}
            ' Only the Normal appearance is ever applied; DevExpress switches to Hovered, Pressed
            ' and Selected as the pointer moves over, presses or selects a tile.
            item.AppearanceItem.Normal.ApplyTo(tile)
            AddHandler tile.Click, Sub() OnTileClick(item)
            For i = item.Elements.Count - 1 To 0 Step -1
                Dim element = item.Elements(i)
                Dim label As New Label With {.Text = element.Text, .AutoSize = False, .Padding = New Padding(6), .BackColor = Color.Transparent}
                If element.TextAlignment = TileItemContentAlignment.Default Then
                    label.Dock = DockStyle.Top
                    label.Height = label.Font.Height + 14
                    label.TextAlign = ContentAlignment.TopLeft
                Else
                    label.Dock = DockStyle.Fill
                    Dim align = If(element.TextAlignment = TileItemContentAlignment.Manual, "MiddleCenter", element.TextAlignment.ToString())
                    label.TextAlign = CType([Enum].Parse(GetType(ContentAlignment), align), ContentAlignment)
                End If
                element.Appearance.Normal.ApplyTo(label)
                AddHandler element.Changed, Sub() label.Text = element.Text
                AddHandler label.Click, Sub() OnTileClick(item)
                tile.Controls.Add(label)
            Next
            Return tile
        End Function

        Private Sub OnTileClick(item As TileItem)
            item.PerformItemClick()
            RaiseEvent ItemClick(Me, New TileItemEventArgs(item))
        End Sub
    End Class

End Namespace
