' Stand-in for DevExpress WinForms (DevExpress.XtraLayout): a layout control places each item's Control in
' the cells of its root group's table (LayoutMode.Table), or at the item's Location and Size.
Imports DevExpress.Utils
Imports System.Linq

Namespace DevExpress.XtraLayout.Utils

    Public Enum LayoutMode
        Regular
        Flow
        Table
    End Enum

    ''' <summary>The inner spacing of a layout group.</summary>
    Public Structure Padding
        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub

        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub

        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Structure

End Namespace

Namespace DevExpress.XtraLayout

    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        Custom
    End Enum

    ''' <summary>A column of a table group: Absolute pixels or a Percent share of what is left.</summary>
    Public Class ColumnDefinition
        Public Property SizeType As SizeType = SizeType.Percent
        Public Property Width As Double = 100
    End Class

    Public Class RowDefinition
        Public Property SizeType As SizeType = SizeType.Percent
        Public Property Height As Double = 100
    End Class

    Public Class OptionsTableLayoutGroup
        Public ReadOnly Property ColumnDefinitions As New List(Of ColumnDefinition)
        Public ReadOnly Property RowDefinitions As New List(Of RowDefinition)
    End Class

    Public Class OptionsTableLayoutItem
        Public Property ColumnIndex As Integer
        Public Property RowIndex As Integer
        Public Property ColumnSpan As Integer = 1
        Public Property RowSpan As Integer = 1
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    ''' <summary>An entry of a layout group.</summary>
    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String
        Public Property Text As String
        Public Property TextVisible As Boolean = True
        Public Property TextSize As Size
        Public Property Location As Point
        Public Property Size As Size
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property Visibility As Integer
        Public ReadOnly Property OptionsTableLayoutItem As New OptionsTableLayoutItem
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>An item holding one control.</summary>
    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Public Property Control As Control
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutItemCollection
        Inherits List(Of BaseLayoutItem)
    End Class

    ''' <summary>A group of items; with LayoutMode.Table its items stand in the cells of its column and row definitions.</summary>
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Public ReadOnly Property Items As New LayoutItemCollection
        Public ReadOnly Property OptionsTableLayoutGroup As New OptionsTableLayoutGroup
        Public Property LayoutMode As Utils.LayoutMode
        Public Property Padding As Utils.Padding
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DefaultBoolean

        ''' <summary>Places the items' controls inside the given area.</summary>
        Friend Sub Arrange(area As Rectangle)
            ' Only Padding is taken off the area, and GroupBordersVisible is ignored, so a group
            ' gets no border, no caption and no room for them, unlike DevExpress, which draws a
            ' visible group's border and caption.
            area = New Rectangle(area.Left + Padding.Left, area.Top + Padding.Top,
                                 Math.Max(0, area.Width - Padding.Left - Padding.Right), Math.Max(0, area.Height - Padding.Top - Padding.Bottom))
            If LayoutMode = Utils.LayoutMode.Table Then
                Dim cols = Spans(OptionsTableLayoutGroup.ColumnDefinitions.Select(Function(c) (c.SizeType, c.Width)).ToList(), area.Left, area.Width)
                Dim rows = Spans(OptionsTableLayoutGroup.RowDefinitions.Select(Function(r) (r.SizeType, r.Height)).ToList(), area.Top, area.Height)
                For Each item In Items
                    Dim o = item.OptionsTableLayoutItem
                    Dim c0 = Math.Min(o.ColumnIndex, cols.Count - 2), c1 = Math.Min(o.ColumnIndex + Math.Max(1, o.ColumnSpan), cols.Count - 1)
                    Dim r0 = Math.Min(o.RowIndex, rows.Count - 2), r1 = Math.Min(o.RowIndex + Math.Max(1, o.RowSpan), rows.Count - 1)
                    Place(item, Rectangle.FromLTRB(cols(c0), rows(r0), cols(c1), rows(r1)))
                Next
            Else
                For Each item In Items
                    Place(item, New Rectangle(area.Location + CType(item.Location, Size), item.Size))
                Next
            End If
        End Sub

        ''' <summary>
        ''' Visibility, MinSize, MaxSize and SizeConstraintsType are never read, so every item is
        ''' placed at its full cell or given size, whereas DevExpress hides items whose visibility
        ''' is Never and keeps each item within its size constraints.
        ''' </summary>
        Private Shared Sub Place(item As BaseLayoutItem, cell As Rectangle)
            If TypeOf item Is LayoutControlItem Then
                Dim c = DirectCast(item, LayoutControlItem).Control
                If c IsNot Nothing Then
                    c.Dock = DockStyle.None
                    If TypeOf c Is Label Then DirectCast(c, Label).AutoSize = False
                    ' An item's Text is never drawn in this stub, whatever TextVisible and
                    ' TextSize say: the control takes the whole cell less two pixels a side,
                    ' whereas in DevExpress a visible item text stands beside its control as a
                    ' caption.
                    c.Bounds = Rectangle.Inflate(cell, -2, -2)
                End If
            ElseIf TypeOf item Is LayoutControlGroup Then
                DirectCast(item, LayoutControlGroup).Arrange(cell)
            End If
        End Sub

        ''' <summary>The edges of the columns (or rows): absolute sizes first, the rest shared by percent.</summary>
        Private Shared Function Spans(defs As List(Of (SizeType, Double)), start As Integer, length As Integer) As List(Of Integer)
            If defs.Count = 0 Then defs.Add((SizeType.Percent, 100))
            Dim fixed = defs.Where(Function(d) d.Item1 <> SizeType.Percent).Sum(Function(d) d.Item2)
            Dim percent = defs.Where(Function(d) d.Item1 = SizeType.Percent).Sum(Function(d) d.Item2)
            Dim rest = Math.Max(0, length - fixed)
            Dim edges As New List(Of Integer) From {start}
            Dim pos As Double = start
            For Each d In defs
                pos += If(d.Item1 = SizeType.Percent, If(percent > 0, rest * d.Item2 / percent, 0), d.Item2)
                edges.Add(CInt(pos))
            Next
            Return edges
        End Function
    End Class

    ''' <summary>The layout control: its Root group places the controls it holds.</summary>
    Public Class LayoutControl
        Inherits Control
        Implements ISupportInitialize

        Public Property Root As New LayoutControlGroup
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm
        Public ReadOnly Property Appearance As New AppearanceObject

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Root?.Arrange(ClientRectangle)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub
    End Class

End Namespace
