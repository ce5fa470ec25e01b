' Stand-in for DevExpress WinForms (DevExpress.XtraGrid, DevExpress.Data and the grid lookup editor): a grid
' control that shows its DataSource (a DataTable or DataView) in a DataGridView, reads and writes cells through
' row handles, groups by sorting on the group columns, shows column totals in a footer row, and exports its
' rows as plain text.
Imports System.Data
Imports System.IO
Imports System.Linq
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.Data

    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum

    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
        [DateTime]
        [String]
        [Boolean]
        [Object]
    End Enum

End Namespace

Namespace DevExpress.XtraGrid

    Public Class ViewCollection
        Inherits List(Of BaseView)
    End Class

    ''' <summary>The total of a column, shown in the view's footer; SummaryValue is computed from the view's rows.</summary>
    Public Class GridColumnSummaryItem
        Private _fieldName As String = ""

        Friend Column As GridColumn
        Public Property SummaryType As DevExpress.Data.SummaryItemType = DevExpress.Data.SummaryItemType.None
        Public Property DisplayFormat As String = ""

        Public Property FieldName As String
            Get
                If _fieldName = "" AndAlso Column IsNot Nothing Then Return Column.FieldName
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = value
            End Set
        End Property

        Public ReadOnly Property SummaryValue As Object
            Get
                If Column Is Nothing OrElse Column.View Is Nothing Then Return Nothing
                Return Column.View.Summarize(Me, Enumerable.Range(0, Column.View.DataRowCount))
            End Get
        End Property

        ''' <summary>The value as the footer shows it, through DisplayFormat.</summary>
        Public Function GetDisplayText(value As Object) As String
            If SummaryType = DevExpress.Data.SummaryItemType.None OrElse value Is Nothing Then Return ""
            If DisplayFormat = "" Then Return Convert.ToString(value)
            Return String.Format(DisplayFormat, value)
        End Function
    End Class

    ''' <summary>The grid: a DataGridView showing the main view's rows, and a footer row with the column totals.</summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 1

        Friend ReadOnly Table As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .AllowUserToDeleteRows = False,
            .MultiSelect = False, .BackgroundColor = SystemColors.Window, .RowHeadersWidth = 24}
        Friend ReadOnly Footer As New Panel With {.Dock = DockStyle.Bottom, .Visible = False}
        Private _mainView As BaseView
        Private _dataSource As Object

        Public Sub New()
            Controls.Add(Table)
            Controls.Add(Footer)
            AddHandler Table.CellFormatting, Sub(s, e) View?.FormatCell(e)
            AddHandler Table.CellValueChanged, Sub(s, e) View?.CellEdited(e.RowIndex, e.ColumnIndex)
            AddHandler Table.CellBeginEdit, Sub(s, e) View?.BeginCellEdit(e.RowIndex, e.ColumnIndex)
            AddHandler Table.MouseDown, Sub(s, e) View?.IndicatorDown(Table.HitTest(e.X, e.Y))
            AddHandler Table.CurrentCellChanged, Sub() View?.GridFocusChanged()
            AddHandler Table.EditingControlShowing, AddressOf EditorShowing
            AddHandler Table.KeyDown, Sub(s, e) View?.RaiseKeyDown(e)
            AddHandler Table.DataError, Sub(s, e) e.ThrowException = False
            AddHandler Table.ColumnWidthChanged, Sub()
                                                     Footer.Invalidate()
                                                     If Table.Capture Then View?.KeepWidths() 'dragged by the user
                                                 End Sub
            AddHandler Table.Scroll, Sub() Footer.Invalidate()
            AddHandler Table.Paint, Sub() If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf AfterPaint))
            AddHandler Table.RowPostPaint, Sub(s, e) View?.PaintGroupCaption(e)
            AddHandler Footer.Paint, Sub(s, e) View?.PaintFooter(e.Graphics)
        End Sub

        Public ReadOnly Property ViewCollection As New ViewCollection
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing AndAlso value.GridControl IsNot Me Then value.GridControl = Me
                View?.Bind(_dataSource)
            End Set
        End Property

        ''' <summary>A DataTable or DataView (a DataSet gives its first table).</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                View?.Bind(value)
            End Set
        End Property

        Friend ReadOnly Property View As GridView
            Get
                Return TryCast(_mainView, GridView)
            End Get
        End Property

        'Settings made while the grid was not shown (fonts, focus, group rows) are applied once it is drawn.
        Private Sub AfterPaint()
            If IsDisposed Then Return
            View?.ApplySettings()
            View?.MarkGroupRows()
            View?.ShowFocus()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Table.Focus()
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            Table.ContextMenuStrip = ContextMenuStrip
        End Sub

        'An editor of a column with a repository item passes its keys to that item's KeyDown first.
        'A lookup with AutoComplete completes the typed start with one of its DisplayMembers (the TextBox's Append completion).
        Private Sub EditorShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            RemoveHandler e.Control.KeyDown, AddressOf EditorKeyDown
            AddHandler e.Control.KeyDown, AddressOf EditorKeyDown
            Dim box = TryCast(e.Control, TextBox)
            Dim lookup = TryCast(TryCast(Table.Columns(Table.CurrentCell.ColumnIndex).Tag, GridColumn)?.ColumnEdit, RepositoryItemGridLookUpEdit)
            If box Is Nothing Then Return
            Dim names = If(lookup IsNot Nothing AndAlso lookup.AutoComplete, lookup.Rows(), Nothing)
            box.AutoCompleteMode = If(names Is Nothing, AutoCompleteMode.None, AutoCompleteMode.Append)
            box.AutoCompleteSource = AutoCompleteSource.CustomSource
            box.AutoCompleteCustomSource.Clear()
            If names IsNot Nothing Then box.AutoCompleteCustomSource.AddRange(names.Cast(Of Object).Select(Function(r) Convert.ToString(RepositoryItemLookUpEditBase.FieldValue(r, lookup.DisplayMember))).ToArray())
        End Sub

        Private Sub EditorKeyDown(sender As Object, e As KeyEventArgs)
            If Table.CurrentCell Is Nothing Then Return
            TryCast(Table.Columns(Table.CurrentCell.ColumnIndex).Tag, GridColumn)?.ColumnEdit?.RaiseKeyDown(sender, e)
        End Sub

        ' The PDF, XLS and XLSX writers are stood in for by plain text: every export writes the view's
        ' visible columns and rows (and the footer totals) as tab-separated lines.
        Public Sub ExportToPdf(filePath As String)
            ExportToText(filePath)
        End Sub

        Public Sub ExportToXls(filePath As String)
            ExportToText(filePath)
        End Sub

        Public Sub ExportToXlsx(filePath As String)
            ExportToText(filePath)
        End Sub

        Public Sub ExportToText(filePath As String)
            File.WriteAllLines(filePath, If(View?.ExportLines(vbTab), New List(Of String)))
        End Sub

        Public Sub ExportToCsv(filePath As String)
            File.WriteAllLines(filePath, If(View?.ExportLines(","), New List(Of String)))
        End Sub

        ''' <summary>
        ''' Empty here, so nothing is held back during initialization: setting MainView or
        ''' DataSource binds and rebuilds the DataGridView at once, whereas DevExpress's GridControl
        ''' defers its updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        ''' <summary>
        ''' Ignored: every DataGridView column this stub builds is NotSortable, so a header click
        ''' never sorts, whereas DevExpress sorts a column on a header click unless AllowSort is set
        ''' to False.
        ''' </summary>
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class OptionsColumnEditForm
        Public Property StartNewRow As Boolean
    End Class

    ''' <summary>A column of a grid view: the table column named FieldName, or an unbound column.</summary>
    Public Class GridColumn
        Private _fieldName As String = ""
        Private _caption As String = ""
        Private _visibleIndex As Integer = -1
        Private _width As Integer = 75
        Private _groupIndex As Integer = -1

        Public Sub New()
            SummaryItem.Column = Me
        End Sub

        Friend View As GridView
        ''' <summary>The width set, which the shown column fills by.</summary>
        Friend ReadOnly Property SetWidth As Integer
            Get
                Return _width
            End Get
        End Property
        Public Property Name As String = ""
        Public Property UnboundType As DevExpress.Data.UnboundColumnType
        ''' <summary>
        ''' Never evaluated here: an unbound column gets its cell values only from SetRowCellValue
        ''' or the CustomUnboundColumnData event, whereas DevExpress computes the column's cells
        ''' from this expression.
        ''' </summary>
        Public Property UnboundExpression As String = ""
        Public Property ImageAlignment As StringAlignment
        Public Property ColumnEdit As RepositoryItem
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsEditForm As New OptionsColumnEditForm
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property SummaryItem As New GridColumnSummaryItem

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                View?.ColumnsChanged()
            End Set
        End Property

        ''' <summary>The header text: Caption, or FieldName when no caption is set.</summary>
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                View?.ApplySettings()
            End Set
        End Property

        Public Function GetCaption() As String
            Return If(_caption <> "", _caption, _fieldName)
        End Function

        Public Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                If value Then
                    _visibleIndex = If(View Is Nothing, 0, View.Columns.Select(Function(c) c.VisibleIndex + 1).DefaultIfEmpty(0).Max())
                Else
                    _visibleIndex = -1
                End If
                View?.ApplySettings()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = Math.Max(-1, value)
                View?.ApplySettings()
            End Set
        End Property

        ''' <summary>The width the column has on screen (the one set while it is not shown).</summary>
        Public Property Width As Integer
            Get
                Return VisibleWidth
            End Get
            Set(value As Integer)
                _width = Math.Max(1, value)
                View?.ApplySettings()
            End Set
        End Property

        ''' <summary>The width the column has on screen.</summary>
        Public ReadOnly Property VisibleWidth As Integer
            Get
                Dim shown = View?.GridColumnOf(Me)
                If shown IsNot Nothing AndAlso shown.DataGridView.IsHandleCreated Then Return shown.Width
                Return _width
            End Get
        End Property

        ''' <summary>Position among the grouping columns, or -1; grouped rows are shown sorted by their group columns.</summary>
        Public Property GroupIndex As Integer
            Get
                Return _groupIndex
            End Get
            Set(value As Integer)
                _groupIndex = Math.Max(-1, value)
                View?.GroupingChanged()
            End Set
        End Property

        Public Sub Group()
            If _groupIndex < 0 Then GroupIndex = If(View Is Nothing, 0, View.Columns.Select(Function(c) c.GroupIndex + 1).DefaultIfEmpty(0).Max())
        End Sub
    End Class

    Public Class GridColumnCollection
        Inherits ObjectModel.Collection(Of GridColumn)
        Private ReadOnly _view As GridView

        Public Sub New(view As GridView)
            _view = view
        End Sub

        ''' <summary>The column bound to the field, or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Item(fieldName)
        End Function

        Public Sub AddRange(columns As GridColumn())
            For Each column In columns
                column.View = _view
                Items.Add(column)
            Next
            _view.ColumnsChanged()
        End Sub

        ''' <summary>Adds a visible column bound to the field.</summary>
        Public Function AddVisible(fieldName As String) As GridColumn
            Dim column As New GridColumn With {.FieldName = fieldName, .Name = "col" & fieldName}
            Add(column)
            column.Visible = True
            Return column
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = _view
            MyBase.InsertItem(index, item)
            _view.ColumnsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Items(index).View = Nothing
            MyBase.RemoveItem(index)
            _view.ColumnsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each column In Items
                column.View = Nothing
            Next
            MyBase.ClearItems()
            _view.ColumnsChanged()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum GridAnimationType
        [Default]
        AnimateAllContent
        AnimateFocusedItem
        NeverAnimate
    End Enum

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _gridControl As GridControl

        Public Property Name As String = ""

        Public Property GridControl As GridControl
            Get
                Return _gridControl
            End Get
            Set(value As GridControl)
                _gridControl = value
                If value IsNot Nothing AndAlso value.MainView Is Nothing Then value.MainView = Me
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs

        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub

        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    ''' <summary>Asks for (IsGetData) or hands over (IsSetData) the value of an unbound column's cell.</summary>
    Public Class CustomColumnDataEventArgs
        Inherits EventArgs

        Public Sub New(column As GridColumn, listSourceRowIndex As Integer, value As Object, isGetData As Boolean, row As Object)
            Me.Column = column
            Me.ListSourceRowIndex = listSourceRowIndex
            Me.Value = value
            Me.IsGetData = isGetData
            Me.Row = row
        End Sub

        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public ReadOnly Property IsGetData As Boolean
        Public ReadOnly Property Row As Object
        Public Property Value As Object

        Public ReadOnly Property IsSetData As Boolean
            Get
                Return Not IsGetData
            End Get
        End Property
    End Class

    Public Class PrintInitializeEventArgs
        Inherits EventArgs
        Public Property PrintingSystem As Object
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum

    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum

    Public Class GridOptionsView
        ''' <summary>
        ''' Nothing in this stub reads ShowGroupPanel, so no group panel is ever drawn, whereas
        ''' DevExpress shows one above the column headers while it is True.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowGroupedColumns As Boolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property NewItemRowPosition As NewItemRowPosition
        Public Property AnimationType As GridAnimationType
        Public Property WaitAnimationOptions As DevExpress.XtraEditors.WaitAnimationOptions
    End Class

    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
    End Class

    ''' <summary>
    ''' Neither option is read here: Enter and newly added rows take the DataGridView's own
    ''' behaviour, whereas in DevExpress EnterMoveNextColumn moves focus to the next cell on Enter
    ''' and AutoFocusNewRow focuses a row once it is added.
    ''' </summary>
    Public Class GridOptionsNavigation
        Public Property AutoFocusNewRow As Boolean
        Public Property EnterMoveNextColumn As Boolean
    End Class

    ''' <summary>
    ''' None of these options is read here, so no find panel is shown, whereas in DevExpress
    ''' AlwaysVisible keeps the find panel open above the rows.
    ''' </summary>
    Public Class GridOptionsFind
        Public Property AlwaysVisible As Boolean
        Public Property FindMode As DevExpress.XtraEditors.FindMode
        Public Property SearchInPreview As Boolean
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class

    ''' <summary>Print options; the page header and footer texts are printed as plain text.</summary>
    Public Class GridOptionsPrint
        Public Property RtfPageHeader As String = ""
        Public Property RtfPageFooter As String = ""
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property FooterPanel As New AppearanceObject
    End Class

    Public Class CustomRowCellEditEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, column As GridColumn, repositoryItem As RepositoryItem)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.RepositoryItem = repositoryItem
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public Property RepositoryItem As RepositoryItem
    End Class

    ''' <summary>A line of the grid as printed: a group caption, a data row, a group's totals or the footer totals.</summary>
    Friend Class PrintLine
        Public Kind As String
        Public Texts As String()
    End Class

    ''' <summary>
    ''' The rows of the grid's DataSource. Row handles are the positions of the rows in the view's order
    ''' (sorted by the group columns when grouped); group rows are not counted. Values are read from and
    ''' written to the bound DataTable; unbound columns keep their values in the view.
    ''' </summary>
    Public Class GridView
        Inherits BaseView

        Private _rows As DataView
        Private _sourceSort As String = ""
        Private _groupsDirty, _groupsMarked As Boolean
        Private _autoColumns As Boolean
        Private _focused As Integer = GridControl.InvalidRowHandle
        Private _editing As Object 'the value of the cell whose edit began last
        Private _syncing As Boolean
        Private ReadOnly _unbound As New Dictionary(Of Tuple(Of DataRow, String), Object)

        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsFind As New GridOptionsFind
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public Property FocusRectStyle As DrawFocusRectStyle

        Public Event CellValueChanged As EventHandler(Of CellValueChangedEventArgs)
        Public Event FocusedRowChanged As EventHandler(Of FocusedRowChangedEventArgs)
        ''' <summary>
        ''' Raised here only when a cell begins editing, and a RepositoryItem the handler assigns to
        ''' the event args is never read back, whereas DevExpress raises it for each cell it shows
        ''' and displays and edits that cell with the assigned item.
        ''' </summary>
        Public Event CustomRowCellEdit As EventHandler(Of CustomRowCellEditEventArgs)
        Public Event CustomRowCellEditForEditing As EventHandler(Of CustomRowCellEditEventArgs)
        Public Event CustomUnboundColumnData As EventHandler(Of CustomColumnDataEventArgs)
        Public Event KeyDown As KeyEventHandler

        Private ReadOnly Property Table As DataGridView
            Get
                Return GridControl?.Table
            End Get
        End Property

#Region "Rows and cells"

        ''' <summary>The number of data rows (group rows are not shown as rows here).</summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Return DataRowCount
            End Get
        End Property

        ''' <summary>The rows of the DataSource, without a row the user is still adding in the new item row.</summary>
        Public ReadOnly Property DataRowCount As Integer
            Get
                If _rows Is Nothing OrElse _rows.Count = 0 Then Return 0
                Return If(_rows(_rows.Count - 1).IsNew, _rows.Count - 1, _rows.Count)
            End Get
        End Property

        Public Function IsValidRowHandle(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < DataRowCount
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Return If(IsValidRowHandle(rowHandle), _rows(rowHandle).Row, Nothing)
        End Function

        ''' <summary>The handle of the DataSource's row at the given index.</summary>
        Public Function GetRowHandle(listSourceRowIndex As Integer) As Integer
            If _rows Is Nothing OrElse listSourceRowIndex < 0 OrElse listSourceRowIndex >= _rows.Table.Rows.Count Then Return GridControl.InvalidRowHandle
            Return HandleOf(_rows.Table.Rows(listSourceRowIndex))
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If column Is Nothing OrElse Not IsValidRowHandle(rowHandle) Then Return Nothing
            Dim row = _rows(rowHandle).Row
            If IsBound(column) Then Return row(column.FieldName)
            Dim value As Object = Nothing
            _unbound.TryGetValue(UnboundKey(row, column), value)
            If column.UnboundType = DevExpress.Data.UnboundColumnType.Bound Then Return value
            Dim e As New CustomColumnDataEventArgs(column, _rows.Table.Rows.IndexOf(row), value, True, row)
            RaiseEvent CustomUnboundColumnData(Me, e)
            Return e.Value
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Return GetRowCellValue(rowHandle, Columns(fieldName))
        End Function

        ''' <summary>Writes the value into the bound DataTable (or the unbound column) and raises CellValueChanged.</summary>
        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            ' GridControl.NewItemRowHandle fails IsValidRowHandle, so a value set on the new item
            ' row is dropped here (and GetRowCellValue gives Nothing for it), whereas DevExpress
            ' writes it into the row being added.
            If column Is Nothing OrElse Not IsValidRowHandle(rowHandle) Then Return
            Dim row = _rows(rowHandle).Row
            If IsBound(column) Then
                row(column.FieldName) = If(value, DBNull.Value)
            Else
                _unbound(UnboundKey(row, column)) = value
                If column.UnboundType <> DevExpress.Data.UnboundColumnType.Bound Then
                    RaiseEvent CustomUnboundColumnData(Me, New CustomColumnDataEventArgs(column, _rows.Table.Rows.IndexOf(row), value, False, row))
                End If
                Table?.InvalidateColumn(If(GridColumnOf(column)?.Index, 0))
            End If
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, value))
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            SetRowCellValue(rowHandle, Columns(fieldName), value)
        End Sub

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(_focused, column)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(_focused, fieldName)
        End Function

        ''' <summary>The text a cell shows: a lookup column shows the DisplayMember of the picked row.</summary>
        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            Return DisplayText(column, GetRowCellValue(rowHandle, column))
        End Function

        Public Property FocusedRowHandle As Integer
            Get
                Return _focused
            End Get
            Set(value As Integer)
                If Not IsValidRowHandle(value) AndAlso value <> GridControl.NewItemRowHandle Then value = If(DataRowCount = 0, GridControl.InvalidRowHandle, Math.Max(0, Math.Min(value, DataRowCount - 1)))
                SetFocus(value)
                ShowFocus()
            End Set
        End Property

        ''' <summary>Focuses the row (the view selects one row at a time).</summary>
        Public Sub SelectRow(rowHandle As Integer)
            ' Unlike DevExpress, whose SelectRow marks the row as selected and leaves the focused
            ' row where it was, this moves the focus.
            FocusedRowHandle = rowHandle
        End Sub

        Public Sub MoveFirst()
            FocusedRowHandle = 0
        End Sub

        Public Sub MoveLast()
            FocusedRowHandle = DataRowCount - 1
        End Sub

        Public Sub MoveNext()
            FocusedRowHandle = _focused + 1
        End Sub

        Public Sub MovePrev()
            FocusedRowHandle = _focused - 1
        End Sub

        ''' <summary>Adds an empty row to the DataTable and focuses it.</summary>
        Public Sub AddNewRow()
            ' Unlike DevExpress, where the added row waits in the new item row under
            ' GridControl.NewItemRowHandle until it is ended, here the DataRow joins the table at
            ' once and is focused under an ordinary handle, namely its place in the view's sort
            ' order.
            If _rows Is Nothing Then Return
            Dim row = _rows.Table.NewRow()
            _rows.Table.Rows.Add(row)
            FocusedRowHandle = HandleOf(row)
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            If Not IsValidRowHandle(rowHandle) Then Return
            _rows(rowHandle).Delete()
            SetFocus(If(DataRowCount = 0, GridControl.InvalidRowHandle, Math.Min(rowHandle, DataRowCount - 1))) 'the DataGridView moves its own current row
        End Sub

        ''' <summary>Deletes the focused row (the view selects one row at a time).</summary>
        Public Sub DeleteSelectedRows()
            DeleteRow(_focused)
        End Sub

        ''' <summary>Groups are always shown expanded.</summary>
        Public Sub ExpandAllGroups()
        End Sub

#End Region

#Region "Binding"

        Friend Sub Bind(source As Object)
            If TypeOf source Is DataSet AndAlso CType(source, DataSet).Tables.Count > 0 Then source = CType(source, DataSet).Tables(0)
            Dim rows As DataView = Nothing
            If TypeOf source Is DataTable Then rows = New DataView(CType(source, DataTable))
            ' The view reads a new DataView copied from the given one's table, filter, sort and
            ' state filter, so a later change to the given DataView's RowFilter or Sort is not
            ' seen, whereas DevExpress binds to that DataView itself and follows its list changes.
            If TypeOf source Is DataView Then
                Dim given = CType(source, DataView)
                rows = New DataView(given.Table, given.RowFilter, given.Sort, given.RowStateFilter)
            End If
            If _rows IsNot Nothing Then RemoveHandler _rows.ListChanged, AddressOf RowsChanged
            _rows = rows
            _sourceSort = If(rows?.Sort, "")
            _unbound.Clear()
            If rows IsNot Nothing Then
                AddHandler rows.ListChanged, AddressOf RowsChanged
                Dim names = rows.Table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToList()
                'Columns are made from the table when the view has none, or had them made from another table.
                If Columns.Count = 0 OrElse (_autoColumns AndAlso Not Columns.Select(Function(c) c.FieldName).SequenceEqual(names)) Then
                    _syncing = True
                    Columns.Clear()
                    For Each field In names
                        Columns.AddVisible(field)
                    Next
                    _syncing = False
                    _autoColumns = True
                End If
            End If
            GroupingChanged()
            SetFocus(If(DataRowCount > 0, 0, GridControl.InvalidRowHandle))
        End Sub

        Private Sub RowsChanged(sender As Object, e As ComponentModel.ListChangedEventArgs)
            _groupsDirty = True
            GridControl?.Footer.Invalidate()
        End Sub

        Private Function IsBound(column As GridColumn) As Boolean
            Return _rows IsNot Nothing AndAlso column.FieldName <> "" AndAlso _rows.Table.Columns.Contains(column.FieldName)
        End Function

        Private Shared Function UnboundKey(row As DataRow, column As GridColumn) As Tuple(Of DataRow, String)
            Return Tuple.Create(row, If(column.FieldName <> "", column.FieldName, column.Name))
        End Function

        Private Function HandleOf(row As DataRow) As Integer
            For i = 0 To DataRowCount - 1
                If _rows(i).Row Is row Then Return i
            Next
            Return GridControl.InvalidRowHandle
        End Function

        ''' <summary>Sorts the rows by the group columns (then by the source's own order) and rebuilds the shown columns.</summary>
        Friend Sub GroupingChanged()
            If _rows IsNot Nothing Then
                Dim keys = GroupColumns().Where(Function(c) IsBound(c)).Select(Function(c) "[" & c.FieldName & "] ASC").ToList()
                If _sourceSort <> "" Then keys.Add(_sourceSort)
                _rows.Sort = String.Join(", ", keys)
            End If
            _groupsDirty = True
            ColumnsChanged()
        End Sub

        ''' <summary>The group caption of a row: "Caption: value" of each group column.</summary>
        Friend Function GroupText(rowHandle As Integer) As String
            Return String.Join(" / ", GroupColumns().Select(Function(c) c.GetCaption() & ": " & DisplayText(c, GetRowCellValue(rowHandle, c))))
        End Function

        'The first row of each group is drawn twice as high, its cells lowered under a band that shows the group caption.
        Friend Sub MarkGroupRows()
            If Not _groupsDirty OrElse Table Is Nothing OrElse (GroupColumns().Count = 0 AndAlso Not _groupsMarked) Then Return
            _groupsDirty = False
            _groupsMarked = GroupColumns().Count > 0
            Dim band = Table.RowTemplate.Height
            Dim previous As String = Nothing
            For i = 0 To Math.Min(DataRowCount, Table.Rows.Count) - 1
                Dim key = If(_groupsMarked, GroupText(i), Nothing)
                Dim height = If(key IsNot Nothing AndAlso key <> previous, 2 * band, band)
                previous = key
                If Table.Rows(i).Height <> height Then
                    Table.Rows(i).Height = height
                    Table.Rows(i).DefaultCellStyle.Padding = New Padding(0, height - band, 0, 0)
                End If
            Next
        End Sub

        Friend Sub PaintGroupCaption(e As DataGridViewRowPostPaintEventArgs)
            Dim band = Table.RowTemplate.Height
            If e.RowBounds.Height < 2 * band OrElse Not IsValidRowHandle(e.RowIndex) OrElse GroupColumns().Count = 0 Then Return
            Dim box As New Rectangle(e.RowBounds.X, e.RowBounds.Y, e.RowBounds.Width, band - 1)
            e.Graphics.FillRectangle(SystemBrushes.Control, box)
            Using font As New Font(Table.DefaultCellStyle.Font, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, GroupText(e.RowIndex), font, box, SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            End Using
        End Sub

        Friend Function GroupColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).ToList()
        End Function

        ''' <summary>The columns shown, in their VisibleIndex order (grouped columns only with ShowGroupedColumns).</summary>
        Friend Function ShownColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.Visible AndAlso (c.GroupIndex < 0 OrElse OptionsView.ShowGroupedColumns)).OrderBy(Function(c) c.VisibleIndex).ToList()
        End Function

        Friend Function GridColumnOf(column As GridColumn) As DataGridViewColumn
            If Table Is Nothing Then Return Nothing
            Return Table.Columns.Cast(Of DataGridViewColumn)().FirstOrDefault(Function(c) c.Tag Is column)
        End Function

        ''' <summary>Makes one DataGridView column for each column of the view and binds the rows.</summary>
        Friend Sub ColumnsChanged()
            If _syncing OrElse Table Is Nothing Then Return
            _syncing = True
            Try
                Table.DataSource = Nothing
                Table.Columns.Clear()
                For Each column In Columns
                    Dim shown As New DataGridViewTextBoxColumn With {.Tag = column, .Name = If(column.Name <> "", column.Name, column.FieldName),
                        .SortMode = DataGridViewColumnSortMode.NotSortable, .MinimumWidth = 20}
                    If IsBound(column) Then
                        shown.DataPropertyName = column.FieldName
                        Dim type = _rows.Table.Columns(column.FieldName).DataType
                        If type Is GetType(Date) Then shown.DefaultCellStyle.Format = "d"
                        If type.IsPrimitive AndAlso type IsNot GetType(Boolean) OrElse type Is GetType(Decimal) Then shown.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End If
                    Table.Columns.Add(shown)
                Next
                Table.DataSource = _rows
            Finally
                _syncing = False
            End Try
            ApplySettings()
        End Sub

        ''' <summary>Brings the DataGridView in line with the view's options, columns and appearances (changing only what differs).</summary>
        Friend Sub ApplySettings()
            If _syncing OrElse Table Is Nothing Then Return
            _syncing = True
            Try
                Dim editable = OptionsBehavior.Editable
                Dim canAdd = editable AndAlso OptionsBehavior.AllowAddRows <> DefaultBoolean.False AndAlso OptionsView.NewItemRowPosition <> NewItemRowPosition.None AndAlso _rows IsNot Nothing
                If Table.ReadOnly = editable Then Table.ReadOnly = Not editable
                If Table.AllowUserToAddRows <> canAdd Then Table.AllowUserToAddRows = canAdd
                Dim mode = If(editable, DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
                If Table.SelectionMode <> mode Then Table.SelectionMode = mode
                Dim rowFont = If(Appearance.Row.Font, GridControl.Font)
                If Not rowFont.Equals(Table.DefaultCellStyle.Font) Then Table.DefaultCellStyle.Font = rowFont
                Dim headerFont = If(Appearance.HeaderPanel.Font, GridControl.Font)
                If Not headerFont.Equals(Table.ColumnHeadersDefaultCellStyle.Font) Then Table.ColumnHeadersDefaultCellStyle.Font = headerFont
                Dim even = If(OptionsView.EnableAppearanceEvenRow, Color.FromArgb(240, 244, 250), Color.Empty)
                If Table.AlternatingRowsDefaultCellStyle.BackColor <> even Then Table.AlternatingRowsDefaultCellStyle.BackColor = even
                Dim visibleColumns = ShownColumns()
                For Each shown As DataGridViewColumn In Table.Columns
                    Dim column = CType(shown.Tag, GridColumn)
                    Dim visible = visibleColumns.Contains(column)
                    If shown.Visible <> visible Then shown.Visible = visible
                    If shown.HeaderText <> column.GetCaption() Then shown.HeaderText = column.GetCaption()
                    Dim weight = CSng(Math.Min(column.SetWidth, 1000))
                    If shown.FillWeight <> weight Then shown.FillWeight = weight
                    Dim locked = Not column.OptionsColumn.AllowEdit OrElse column.OptionsColumn.ReadOnly
                    If editable AndAlso shown.ReadOnly <> locked Then shown.ReadOnly = locked
                    If column.AppearanceCell.Font IsNot Nothing AndAlso Not column.AppearanceCell.Font.Equals(shown.DefaultCellStyle.Font) Then shown.DefaultCellStyle.Font = column.AppearanceCell.Font
                    If column.AppearanceHeader.Font IsNot Nothing AndAlso Not column.AppearanceHeader.Font.Equals(shown.HeaderCell.Style.Font) Then shown.HeaderCell.Style.Font = column.AppearanceHeader.Font
                Next
                For i = 0 To visibleColumns.Count - 1
                    Dim shown = GridColumnOf(visibleColumns(i))
                    If shown.DisplayIndex <> i Then shown.DisplayIndex = i
                Next
                Dim footer = GridControl.Footer
                If footer.Visible <> OptionsView.ShowFooter Then footer.Visible = OptionsView.ShowFooter
                Dim footerHeight = FooterFont().Height + 10
                If footer.Height <> footerHeight Then footer.Height = footerHeight
                footer.Invalidate()
            Finally
                _syncing = False
            End Try
        End Sub

#End Region

#Region "Focus, editing and events from the DataGridView"

        Private Sub SetFocus(handle As Integer)
            If handle = _focused Then Return
            Dim previous = _focused
            _focused = handle
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(previous, handle))
        End Sub

        'The DataGridView's current row follows the focused row once it is shown.
        Friend Sub ShowFocus()
            If Table Is Nothing OrElse _syncing OrElse Not Table.IsHandleCreated OrElse Not Table.Visible Then Return
            If Not IsValidRowHandle(_focused) OrElse _focused >= Table.Rows.Count OrElse Table.CurrentCell?.RowIndex = _focused Then Return
            Dim first = Table.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).FirstOrDefault()
            If first Is Nothing Then Return
            _syncing = True
            Try
                Table.CurrentCell = Table.Rows(_focused).Cells(first.Index)
                Table.BeginInvoke(New MethodInvoker(AddressOf Table.PerformLayout)) 'places the scroll bars after the scroll (Mono)
            Catch ex As InvalidOperationException
            Finally
                _syncing = False
            End Try
        End Sub

        Friend Sub GridFocusChanged()
            If _syncing OrElse Table.CurrentCell Is Nothing OrElse Not Table.ContainsFocus Then Return
            Dim index = Table.CurrentCell.RowIndex
            SetFocus(If(Table.Rows(index).IsNewRow, GridControl.NewItemRowHandle, index))
            If Table.AllowUserToAddRows Then Table.BeginInvoke(New MethodInvoker(AddressOf DropEmptyNewRows))
        End Sub

        'Rows the user opened in the new item row and left without a value are dropped, as the new item row does
        '(Mono's DataGridView adds them to the table as soon as the row is entered). Mono keeps the old address of
        'the current cell when a row above it goes: the current cell is set again, so Tab and leaving the row find it.
        Private Sub DropEmptyNewRows()
            If _rows Is Nothing OrElse Table.IsDisposed Then Return
            Dim current = TryCast(Table.CurrentRow?.DataBoundItem, DataRowView)?.Row
            For Each row In _rows.Table.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState = DataRowState.Added AndAlso r IsNot current AndAlso r.ItemArray.All(Function(v) TypeOf v Is DBNull)).ToList()
                row.Delete()
                Table.CurrentCell = Table.CurrentCell
            Next
        End Sub

        'A column dragged wider or narrower keeps its width: the shown columns take their widths on screen as their own
        '(Mono's DataGridView fills the columns by their FillWeight again at once).
        Friend Sub KeepWidths()
            If _syncing Then Return
            _syncing = True
            For Each column In ShownColumns()
                column.Width = GridColumnOf(column).Width
            Next
            _syncing = False
            ApplySettings()
        End Sub

        Friend Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        Friend Sub BeginCellEdit(rowIndex As Integer, columnIndex As Integer)
            Dim column = CType(Table.Columns(columnIndex).Tag, GridColumn)
            Dim handle = If(Table.Rows(rowIndex).IsNewRow, GridControl.NewItemRowHandle, rowIndex)
            RaiseEvent CustomRowCellEdit(Me, New CustomRowCellEditEventArgs(handle, column, column.ColumnEdit))
            RaiseEvent CustomRowCellEditForEditing(Me, New CustomRowCellEditEventArgs(handle, column, column.ColumnEdit))
            _editing = Table.Rows(rowIndex).Cells(columnIndex).Value
        End Sub

        'A click on a row's indicator focuses that row (Mono's DataGridView keeps its current cell where it was).
        Friend Sub IndicatorDown(hit As DataGridView.HitTestInfo)
            If hit.Type = DataGridViewHitTestType.RowHeader AndAlso Not Table.Rows(hit.RowIndex).IsNewRow Then FocusedRowHandle = hit.RowIndex
        End Sub

        Friend Sub CellEdited(rowIndex As Integer, columnIndex As Integer)
            If _syncing OrElse rowIndex < 0 OrElse columnIndex < 0 OrElse _rows Is Nothing OrElse rowIndex >= _rows.Count Then Return
            Dim column = CType(Table.Columns(columnIndex).Tag, GridColumn)
            Dim rowView = _rows(rowIndex)
            Dim value = If(IsBound(column), rowView(column.FieldName), Table.Rows(rowIndex).Cells(columnIndex).Value)
            'Text typed into a lookup cell picks the row whose DisplayMember it is: a lookup takes only an item of its list.
            Dim lookup = TryCast(column.ColumnEdit, RepositoryItemLookUpEditBase)
            If TypeOf value Is String AndAlso lookup?.Rows() IsNot Nothing Then
                Dim picked = lookup.GetKeyValueByDisplayText(CStr(value))
                If picked IsNot Nothing Then
                    value = picked
                ElseIf CStr(value) <> "" Then
                    value = If(_editing, DBNull.Value) 'other text leaves the value the cell had
                End If
            End If
            If IsBound(column) Then
                If Not Equals(rowView(column.FieldName), value) Then rowView(column.FieldName) = value
                If Not rowView.IsNew Then rowView.EndEdit() 'Mono's DataGridView may cancel a row's open edit when the new item row is entered
            Else
                _unbound(UnboundKey(rowView.Row, column)) = value
            End If
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(If(rowView.IsNew, GridControl.NewItemRowHandle, rowIndex), column, value))
        End Sub

        'Unbound cells show the view's value; lookup cells (the new item row's too) show the DisplayMember of the picked row.
        Friend Sub FormatCell(e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim column = CType(Table.Columns(e.ColumnIndex).Tag, GridColumn)
            If Not IsBound(column) AndAlso IsValidRowHandle(e.RowIndex) Then e.Value = GetRowCellValue(e.RowIndex, column)
            If TypeOf column.ColumnEdit Is RepositoryItemLookUpEditBase Then
                e.Value = DisplayText(column, e.Value)
                e.FormattingApplied = True
            End If
        End Sub

#End Region

#Region "Totals, printing and export"

        Friend Function DisplayText(column As GridColumn, value As Object) As String
            If TypeOf column.ColumnEdit Is RepositoryItemLookUpEditBase Then Return column.ColumnEdit.GetDisplayText(value)
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If TypeOf value Is Date AndAlso CDate(value).TimeOfDay = TimeSpan.Zero Then Return CDate(value).ToString("d")
            Return Convert.ToString(value)
        End Function

        ''' <summary>The summary of the item over the given rows.</summary>
        Friend Function Summarize(item As GridColumnSummaryItem, rowHandles As IEnumerable(Of Integer)) As Object
            Dim column = Columns(item.FieldName)
            If column Is Nothing Then column = item.Column
            Dim values = rowHandles.Select(Function(h) GetRowCellValue(h, column)).Where(Function(v) v IsNot Nothing AndAlso TypeOf v IsNot DBNull).ToList()
            Dim numbers = values.Where(Function(v) TypeOf v IsNot Date AndAlso IsNumeric(v)).Select(Function(v) CDec(v)).ToList()
            ' SummaryItemType.Custom falls through to Nothing here, so its footer text is empty,
            ' whereas DevExpress lets the view's CustomSummaryCalculate event compute a custom
            ' total.
            Select Case item.SummaryType
                Case DevExpress.Data.SummaryItemType.Sum
                    Return numbers.Sum()
                Case DevExpress.Data.SummaryItemType.Count
                    Return rowHandles.Count()
                Case DevExpress.Data.SummaryItemType.Average
                    Return If(numbers.Count = 0, Nothing, CObj(numbers.Average()))
                Case DevExpress.Data.SummaryItemType.Min
                    Return values.Min()
                Case DevExpress.Data.SummaryItemType.Max
                    Return values.Max()
            End Select
            Return Nothing
        End Function

        Private Function SummaryTexts(columns As List(Of GridColumn), rowHandles As List(Of Integer)) As String()
            Return columns.Select(Function(c) c.SummaryItem.GetDisplayText(Summarize(c.SummaryItem, rowHandles))).ToArray()
        End Function

        Friend Function FooterFont() As Font
            Return If(Appearance.FooterPanel.Font, If(GridControl?.Font, Control.DefaultFont))
        End Function

        Friend Sub PaintFooter(g As Graphics)
            Dim all = Enumerable.Range(0, DataRowCount).ToList()
            Dim format As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
            For Each column In ShownColumns()
                If column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None Then Continue For
                Dim shown = GridColumnOf(column)
                Dim cell = Table.GetColumnDisplayRectangle(shown.Index, False)
                If cell.Width <= 0 Then Continue For
                Dim box As New Rectangle(cell.X, 2, cell.Width - 1, GridControl.Footer.Height - 5)
                g.DrawRectangle(SystemPens.ControlDark, box)
                g.DrawString(column.SummaryItem.GetDisplayText(Summarize(column.SummaryItem, all)), FooterFont(), SystemBrushes.ControlText, RectangleF.op_Implicit(box), format)
            Next
        End Sub

        Private Function HasTotals() As Boolean
            Return Columns.Any(Function(c) c.SummaryItem.SummaryType <> DevExpress.Data.SummaryItemType.None)
        End Function

        ''' <summary>What a printout of the view shows: group captions, rows, group totals and the footer totals.</summary>
        Friend Function PrintLines() As List(Of PrintLine)
            Dim shown = ShownColumns()
            Dim groups = GroupColumns()
            Dim lines As New List(Of PrintLine)
            Dim groupRows As New List(Of Integer)
            Dim previous As String = Nothing
            For h = 0 To DataRowCount - 1
                Dim handle = h
                Dim key = GroupText(handle)
                If groups.Count > 0 AndAlso key <> previous Then
                    If previous IsNot Nothing AndAlso HasTotals() Then lines.Add(New PrintLine With {.Kind = "GroupFooter", .Texts = SummaryTexts(shown, groupRows)})
                    lines.Add(New PrintLine With {.Kind = "Group", .Texts = {key}})
                    groupRows.Clear()
                    previous = key
                End If
                groupRows.Add(handle)
                lines.Add(New PrintLine With {.Kind = "Row", .Texts = shown.Select(Function(c) DisplayText(c, GetRowCellValue(handle, c))).ToArray()})
            Next
            If groups.Count > 0 AndAlso previous IsNot Nothing AndAlso HasTotals() Then lines.Add(New PrintLine With {.Kind = "GroupFooter", .Texts = SummaryTexts(shown, groupRows)})
            If OptionsView.ShowFooter AndAlso HasTotals() Then lines.Add(New PrintLine With {.Kind = "Footer", .Texts = SummaryTexts(shown, Enumerable.Range(0, DataRowCount).ToList())})
            Return lines
        End Function

        ''' <summary>The header captions, the rows and the footer totals of the shown columns, one line each.</summary>
        Friend Function ExportLines(separator As String) As List(Of String)
            Dim shown = ShownColumns()
            Dim fields = Function(texts As IEnumerable(Of String)) String.Join(separator, texts.Select(Function(t) If(separator = "," AndAlso (t.Contains(",") OrElse t.Contains("""")), """" & t.Replace("""", """""") & """", t.Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " "))))
            Dim lines As New List(Of String) From {fields(shown.Select(Function(c) c.GetCaption()))}
            For h = 0 To DataRowCount - 1
                Dim handle = h
                lines.Add(fields(shown.Select(Function(c) DisplayText(c, GetRowCellValue(handle, c)))))
            Next
            If OptionsView.ShowFooter AndAlso HasTotals() Then lines.Add(fields(SummaryTexts(shown, Enumerable.Range(0, DataRowCount).ToList())))
            Return lines
        End Function

#End Region

    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Enum WaitAnimationOptions
        [Default]
        Indicator
        Panel
    End Enum

    Public Enum FindMode
        [Default]
        Always
        FindClick
    End Enum

    Public Enum PopupFilterMode
        [Default]
        StartsWith
        Contains
    End Enum

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum BestFitMode
        None
        BestFit
        BestFitResizePopup
    End Enum

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>A lookup editor for grid cells: the cell holds the ValueMember and shows the DisplayMember of that row of DataSource.</summary>
    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        ''' <summary>
        ''' View, BestFitMode, PopupFilterMode and the null-prompt options are not read here: the
        ''' cell is edited in a plain TextBox, with Append completion when AutoComplete is set,
        ''' whereas DevExpress drops down a grid of the DataSource rows to pick from.
        ''' </summary>
        Public Property View As GridView
        Public Property AutoComplete As Boolean
        Public Property BestFitMode As DevExpress.XtraEditors.Controls.BestFitMode
        Public Property PopupFilterMode As DevExpress.XtraEditors.PopupFilterMode
        Public Property AllowDropDownWhenReadOnly As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public Property HideSelection As Boolean = True
        Public Property NullValuePrompt As String = ""
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public Property ShowNullValuePromptWhenFocused As Boolean
        Public Property ValidateOnEnterKey As Boolean
    End Class

End Namespace
