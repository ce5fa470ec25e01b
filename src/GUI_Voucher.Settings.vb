' Holds the voucher designer's current page, line and field settings in public fields, fills them
' from the GUI_Page_Settings, GUI_Line_Settings and GUI_Field_Settings rows that match an ID, and
' resets them to defaults when a new item is started. The defaults depend on one another:
' ClearLine sizes a line from the page's paper size and margins, and ClearField sizes a field from
' the line's size and from the widths already stored for that line and bill, so page values must
' be in place before a line is cleared, and line values before a field. Several methods also read
' or write the tree view's selected node, so one must be selected. Every context menu click goes
' through one handler that dispatches on the menu item's name.
Imports DevExpress.XtraEditors
Partial Public Class GUI_Voucher
    Inherits XtraForm

    'Page Properties
    Public _PBackColor As Color
    Public _PBorderColor As Color
    Public _PBackImage As Image
    Public _PBackType As String
    Public _PPaperType As String
    Public _PPrinterName As String
    Public _PBillName As String
    Public _PBillFor As String
    Public _PBaseTable As String
    Public _PBaseField As String
    Public _PPaperSize As Size
    Public _PPaperRows As String
    Public _PPaperName As String
    Public _PBorderWidth As Integer
    Public _PBorder As Boolean
    ''' <summary>
    ''' Style strings carry an index prefix, as in the default "0.Solid".
    ''' </summary>
    Public _PBorderStyle As String
    Public _PSetDefault As Boolean
    Public _PMargin As Padding
    Public _PBillID As String
    Public _PShape As String
    Public _PZoom As String
    Public _PCondition As String
    ''' <summary>
    ''' The four shape coordinates are kept in a Padding: ShapeX in Left, ShapeY in Top, ShapeX1 in
    ''' Right and ShapeY1 in Bottom.
    ''' </summary>
    Public _PShapeAxis As Padding



    'Field Properties
    Public _FShape As String
    Public _fShapeAxis As Padding
    Public _FFieldID As String
    Public _FBackColor As Color
    Public _FSize As Size
    Public _FVisible As Boolean
    Public _FFieldName As String
    Public _FDirection As String
    ''' <summary>
    ''' Alignment strings also use an index prefix, such as "0.Left" or "1.Middle".
    ''' </summary>
    Public _FHorizantal As String
    Public _FVertical As String
    ''' <summary>
    ''' Holds a full Font object built from the stored "name,size,style" text, not just a family
    ''' name.
    ''' </summary>
    Public _FFontName As Font
    Public _FFontColor As Color
    Public _FBackImage As Image
    Public _FBackType As String
    Public _FBorder As Boolean
    Public _FBorderColor As Color
    Public _FBorderStyle As String
    Public _FBorderWidth As Integer
    Public _FDecimalPlace As Integer
    Public _FFieldType As String
    Public _FDateFormat As String
    Public _FDataType As String
    Public _FNumberToWord As Boolean
    Public _FPrefix As String
    Public _FSuffix As String
    Public _FFindI As String
    Public _FFindII As String
    Public _FReplaceI As String
    Public _FReplaceII As String
    Public _FRemoveChar As String
    Public _FFormula As Boolean
    Public _FFormulaType As String
    Public _FFormulaExpression As String
    Public _FWordWrap As Boolean
    Public _FSort As String
    Public _FFunctions As String
    Public _FPageTotal As Boolean
    Public _FOnPage As String
    Public _FBaseTable As String
    Public _FBaseField As String
    Public _FTable1 As String
    Public _FField1 As String
    Public _FShow1 As String
    Public _FTable2 As String
    Public _FField2 As String
    Public _FShow2 As String
    Public _FTable3 As String
    Public _FField3 As String
    Public _FShow3 As String
    Public _FTable4 As String
    Public _FField4 As String
    Public _FShow4 As String
    Public _FCondition As String

    'Line Properties
    Public _LShape As String
    Public _lShapeAxis As Padding
    Public _LBackColor As Color
    Public _LSize As Size
    Public _LLineHead As String
    Public _LVisible As Boolean
    Public _LLineName As String
    Public _LOnPage As String
    ''' <summary>
    ''' Sum of the Width column over the fields stored for the current line, kept as text.
    ''' </summary>
    Public _LTFWidth As String
    Public _LBackImage As Image
    Public _LBackType As String
    Public _LBorder As Boolean
    Public _LBorderWidth As Integer
    Public _LBorderColor As Color
    Public _LBorderStyle As String
    Public _LLineID As String
    Public _LCondition As String

    ''' <summary>
    ''' Reads one page row by ID into the _P fields; when no row matches it returns at once and
    ''' every _P field keeps its earlier value.
    ''' </summary>
    Public Sub LoadPage(ByVal id As String)
        Dim tbl As New DataTable
        ' Single quotes in the ID are doubled so the value stays inside the SQL string literal.
        tbl = General_Class.Get_Datatable("SELECT * FROM GUI_Page_Settings WHERE ID='" & Replace(id, "'", "''") & "'")
        If tbl.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Only the first returned row is read, even if several rows share the ID.
        Dim CurrentRow As Integer = 0

        _PBillID = tbl.Rows(CurrentRow).Item("ID")

        _PBillFor = tbl.Rows(CurrentRow).Item("BillFor")
        _PBillName = tbl.Rows(CurrentRow).Item("BillName")

        _PShape = tbl.Rows(CurrentRow).Item("Shape")
        ' Padding is a structure, but these are fields rather than properties, so each side can be
        ' set in place.
        _PShapeAxis.Left = tbl.Rows(CurrentRow).Item("ShapeX")
        _PShapeAxis.Top = tbl.Rows(CurrentRow).Item("ShapeY")
        _PShapeAxis.Right = tbl.Rows(CurrentRow).Item("ShapeX1")
        _PShapeAxis.Bottom = tbl.Rows(CurrentRow).Item("ShapeY1")

        _PBackType = tbl.Rows(CurrentRow).Item("BackType")

        _PBackColor = Color.FromArgb(tbl.Rows(CurrentRow).Item("BackColor"))

        _PBorder = tbl.Rows(CurrentRow).Item("Border")

        _PZoom = tbl.Rows(CurrentRow).Item("Zoom")

        _PBorderColor = Color.FromArgb(Val(tbl.Rows(CurrentRow).Item("BorderColor")))

        _PBorderStyle = tbl.Rows(CurrentRow).Item("BorderStyle")

        _PBorderWidth = tbl.Rows(CurrentRow).Item("BorderWidth")


        ' Setting All first writes all four sides; the following per-side assignments then replace
        ' each one with its stored value.
        _PMargin.All = tbl.Rows(CurrentRow).Item("MAll")
        _PMargin.Left = tbl.Rows(CurrentRow).Item("MLeft")
        _PMargin.Right = tbl.Rows(CurrentRow).Item("MRight")
        _PMargin.Bottom = tbl.Rows(CurrentRow).Item("MBottom")
        _PMargin.Top = tbl.Rows(CurrentRow).Item("MTop")

        _PSetDefault = tbl.Rows(CurrentRow).Item("SetDefault")

        _PPaperType = tbl.Rows(CurrentRow).Item("PaperType")
        _PPaperRows = tbl.Rows(CurrentRow).Item("PaperRows")

        ' A null PaperName becomes an empty string; the other columns are assigned directly and
        ' are expected to hold values.
        If Not IsDBNull(tbl.Rows(CurrentRow).Item("PaperName")) Then
            _PPaperName = tbl.Rows(CurrentRow).Item("PaperName")
        Else
            _PPaperName = ""
        End If


        _PPaperSize.Height = tbl.Rows(CurrentRow).Item("Height")
        _PPaperSize.Width = tbl.Rows(CurrentRow).Item("Width")

        _PPrinterName = tbl.Rows(CurrentRow).Item("PrinterName")

        ' The stored table list is the "+"-separated text that is split below.
        _PTableList = tbl.Rows(CurrentRow).Item("Tables")

        _PBaseTable = tbl.Rows(CurrentRow).Item("BaseTable")
        _PBaseField = tbl.Rows(CurrentRow).Item("BaseField")

        ' The back image is only replaced when the stored value is an image; otherwise the image
        ' from the previously loaded page stays.
        If General_Class.IsImage(tbl.Rows(CurrentRow).Item("BackImage")) Then
            _PBackImage = General_Class.Get_Image(tbl.Rows(CurrentRow).Item("BackImage"))
        End If

        ' The list is cleared before refilling, so it holds only this page's tables; "A+B" gives
        ' two entries and an empty string gives one empty entry.
        Dim arr As String() = _PTableList.Split("+"c)
        _PTableArrayList.Clear()
        For ar As Integer = 0 To arr.Length - 1
            _PTableArrayList.Add(arr(ar))
        Next
        ' Apostrophes stored as the character "আ" are mapped back to single quotes.
        _PCondition = ""
        If Not IsDBNull(tbl.Rows(CurrentRow).Item("Condition")) Then
            _PCondition = tbl.Rows(CurrentRow).Item("Condition").Replace("আ", "'")
        End If

        ' Any exception while passing the bill ID to the main form is swallowed, so the page load
        ' still completes.
        Try
            MAINFORM.Preview_TAB_BILLLID = _PBillID
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads one line row by ID into the _L fields and also resets the shared page ID from that
    ''' row.
    ''' </summary>
    Public Sub LoadLine(ByVal ID As String)
        Dim tbl As New DataTable
        tbl = General_Class.Get_Datatable("SELECT * FROM GUI_Line_Settings WHERE ID='" & Replace(ID, "'", "''") & "'")
        If tbl.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim CurrentRow As Integer = 0

        ' Totals the widths of the fields already stored on this line; ClearField later compares
        ' such a total against the line's width.
        _LTFWidth = General_Class.SingleInteger("Select Sum(Width) From GUI_Field_Settings Where Line_ID='" & Replace(ID, "'", "''") & "' ", False)

        _LLineID = tbl.Rows(CurrentRow).Item("ID")

        ' The bill ID is taken from the line row, so page-level code that uses _PBillID afterwards
        ' works on the bill that owns this line.
        _PBillID = tbl.Rows(CurrentRow).Item("Bill_ID")

        _LShape = tbl.Rows(CurrentRow).Item("Shape")
        _lShapeAxis.Left = tbl.Rows(CurrentRow).Item("ShapeX")
        _lShapeAxis.Top = tbl.Rows(CurrentRow).Item("ShapeY")
        _lShapeAxis.Right = tbl.Rows(CurrentRow).Item("ShapeX1")
        _lShapeAxis.Bottom = tbl.Rows(CurrentRow).Item("ShapeY1")

        _LLineHead = tbl.Rows(CurrentRow).Item("LineHead")
        _LLineName = tbl.Rows(CurrentRow).Item("LineName")
        ' A null Condition is replaced in the in-memory row only, so the next assignment reads an
        ' empty string instead of DBNull.
        If IsDBNull(tbl.Rows(CurrentRow).Item("Condition")) Then
            tbl.Rows(CurrentRow).Item("Condition") = ""
        End If

        _LCondition = tbl.Rows(CurrentRow).Item("Condition")
        _LVisible = tbl.Rows(CurrentRow).Item("Visible")

        _LBackType = tbl.Rows(CurrentRow).Item("BackType")

        _LBackColor = Color.FromArgb(tbl.Rows(CurrentRow).Item("BackColor"))

        _LBorder = tbl.Rows(CurrentRow).Item("Border")
        _LBorderColor = Color.FromArgb(tbl.Rows(CurrentRow).Item("BorderColor"))
        _LBorderStyle = tbl.Rows(CurrentRow).Item("BorderStyle")
        _LBorderWidth = tbl.Rows(CurrentRow).Item("BorderWidth")

        _LSize.Width = tbl.Rows(CurrentRow).Item("Width")
        _LSize.Height = tbl.Rows(CurrentRow).Item("Height")

        _LOnPage = tbl.Rows(CurrentRow).Item("OnPage")

        ' As on the page, a non-image value leaves the previous line's image in place.
        If General_Class.IsImage(tbl.Rows(CurrentRow).Item("BackImage")) Then
            _LBackImage = General_Class.Get_Image(tbl.Rows(CurrentRow).Item("BackImage"))
        End If

    End Sub

    ''' <summary>
    ''' Reads one field row by ID into the _F fields, also setting the shared bill ID, the line ID
    ''' and the line's width total from that row.
    ''' </summary>
    Public Sub LoadField(ByVal ID As String)
        Dim tbl As New DataTable
        tbl = General_Class.Get_Datatable("SELECT * FROM GUI_Field_Settings WHERE ID='" & Replace(ID, "'", "''") & "'")
        If tbl.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim CurrentRow As Integer = 0


        ' The total is taken for this field's own line, read from the loaded row.
        _LTFWidth = General_Class.SingleInteger("Select Sum(Width) From GUI_Field_Settings Where Line_ID='" & Replace(tbl.Rows(CurrentRow).Item("Line_ID").ToString, "'", "''") & "' ", False)

        _FFieldID = tbl.Rows(CurrentRow).Item("ID")

        _PBillID = tbl.Rows(CurrentRow).Item("Bill_ID")

        ' The line ID comes from the field row, so a later ClearField measures free width on this
        ' field's line.
        _LLineID = tbl.Rows(CurrentRow).Item("Line_ID")

        _FFieldName = tbl.Rows(CurrentRow).Item("FieldName")
        ' The selected tree node is renamed to the stored field name, so a node must be selected
        ' before this call.
        TreeView.SelectedNode.Text = _FFieldName

        _FFieldType = tbl.Rows(CurrentRow).Item("FieldType")

        _FShape = tbl.Rows(CurrentRow).Item("Shape")
        _FVisible = tbl.Rows(CurrentRow).Item("Visible")
        _FShape = tbl.Rows(CurrentRow).Item("Shape")
        _fShapeAxis.Left = tbl.Rows(CurrentRow).Item("ShapeX")
        _fShapeAxis.Top = tbl.Rows(CurrentRow).Item("ShapeY")
        _fShapeAxis.Right = tbl.Rows(CurrentRow).Item("ShapeX1")
        _fShapeAxis.Bottom = tbl.Rows(CurrentRow).Item("ShapeY1")

        _FBackType = tbl.Rows(CurrentRow).Item("BackType")

        _FBackColor = Color.FromArgb(tbl.Rows(CurrentRow).Item("BackColor"))

        _FBorder = tbl.Rows(CurrentRow).Item("Border")
        _FBorderColor = Color.FromArgb(tbl.Rows(CurrentRow).Item("BorderColor"))
        _FBorderStyle = tbl.Rows(CurrentRow).Item("BorderStyle")
        _FBorderWidth = tbl.Rows(CurrentRow).Item("BorderWidth")

        _FSize.Height = tbl.Rows(CurrentRow).Item("Height")
        _FSize.Width = tbl.Rows(CurrentRow).Item("Width")

        _FDirection = tbl.Rows(CurrentRow).Item("Direction")
        _FHorizantal = tbl.Rows(CurrentRow).Item("Horizantal")
        _FVertical = tbl.Rows(CurrentRow).Item("Vertical")

        _FDataType = tbl.Rows(CurrentRow).Item("DataType")
        _FDecimalPlace = tbl.Rows(CurrentRow).Item("DecimalPlace")
        _FNumberToWord = tbl.Rows(CurrentRow).Item("Numbertoword")

        _FDateFormat = tbl.Rows(CurrentRow).Item("DateFormat")

        _FPrefix = tbl.Rows(CurrentRow).Item("Prefix")
        _FSuffix = tbl.Rows(CurrentRow).Item("Suffix")

        _FFindI = tbl.Rows(CurrentRow).Item("Find1")
        _FReplaceI = tbl.Rows(CurrentRow).Item("Replace1")
        _FFindII = tbl.Rows(CurrentRow).Item("Find2")
        _FReplaceII = tbl.Rows(CurrentRow).Item("Replace2")

        _FRemoveChar = tbl.Rows(CurrentRow).Item("RemoveChar")
        _FWordWrap = tbl.Rows(CurrentRow).Item("WordWrap")

        _FFontColor = Color.FromArgb(tbl.Rows(CurrentRow).Item("FontColor"))

        _FFormula = tbl.Rows(CurrentRow).Item("Formula")
        _FFormulaType = tbl.Rows(CurrentRow).Item("FormulaType")
        ' Apostrophes stored as "আ" are restored here too, as for the page condition.
        _FFormulaExpression = tbl.Rows(CurrentRow).Item("FormulaExpression").Replace("আ", "'")


        _FSort = tbl.Rows(CurrentRow).Item("Sort")
        _FFunctions = tbl.Rows(CurrentRow).Item("Functions")
        _FPageTotal = tbl.Rows(CurrentRow).Item("PageTotal")

        _FOnPage = tbl.Rows(CurrentRow).Item("OnPage")

        _FBaseTable = tbl.Rows(CurrentRow).Item("BaseTable")
        _FBaseField = tbl.Rows(CurrentRow).Item("BaseField")

        _FTable1 = tbl.Rows(CurrentRow).Item("Table1")
        _FField1 = tbl.Rows(CurrentRow).Item("Field1")
        _FShow1 = tbl.Rows(CurrentRow).Item("Show1")

        _FTable2 = tbl.Rows(CurrentRow).Item("Table2")
        _FField2 = tbl.Rows(CurrentRow).Item("Field2")
        _FShow2 = tbl.Rows(CurrentRow).Item("Show2")

        _FTable3 = tbl.Rows(CurrentRow).Item("Table3")
        _FField3 = tbl.Rows(CurrentRow).Item("Field3")
        _FShow3 = tbl.Rows(CurrentRow).Item("Show3")

        _FTable4 = tbl.Rows(CurrentRow).Item("Table4")
        _FField4 = tbl.Rows(CurrentRow).Item("Field4")
        _FShow4 = tbl.Rows(CurrentRow).Item("Show4")

        _FCondition = tbl.Rows(CurrentRow).Item("Condition")

        ' Unlike page and line loading, the field image is reset first, so a field without an
        ' image never shows the previous field's one.
        _FBackImage = Nothing
        If General_Class.IsImage(tbl.Rows(CurrentRow).Item("BackImage")) Then
            _FBackImage = General_Class.Get_Image(tbl.Rows(CurrentRow).Item("BackImage"))
        End If

        ' FontName is stored as "name,size,style"; any other number of comma parts leaves
        ' _FFontName unchanged.
        Dim arr As String() = tbl.Rows(CurrentRow).Item("FontName").ToString.Split(","c)
        If arr.Length = 3 Then
            Dim Fname As String = arr(0)
            Dim size As Single = Val(arr(1))
            ' The style number is a FontStyle flag value, so "Arial,10,1" yields Arial at 10
            ' points in bold.
            Dim Fstyle As FontStyle = CInt(Val(arr(2)))
            _FFontName = New Font(Fname, size, Fstyle)

        End If


    End Sub

    ''' <summary>
    ''' Resets the page fields to defaults for a new bill: 800 by 600 paper, 25 on every margin and
    ''' 15 paper rows.
    ''' </summary>
    Public Sub ClearBill()

        _PBillID = 0

        _PBillFor = ""
        _PBillName = ""

        _PBackType = "None"

        _PBackColor = Color.White

        _PBorder = False
        _PZoom = 0.5
        _PBorderColor = Color.Black
        _PBorderStyle = "0.Solid"
        _PBorderWidth = 1

        ' All is written first and each side again after, leaving every side at 25.
        _PMargin.All = 25
        _PMargin.Left = 25
        _PMargin.Right = 25
        _PMargin.Bottom = 25
        _PMargin.Top = 25


        _PSetDefault = True

        _PPaperType = "Standard"
        _PPaperName = ""
        _PPaperRows = "15"
        _PPaperSize.Height = 600
        _PPaperSize.Width = 800

        _PShapeAxis.All = 0
        _PShapeAxis.Left = 0
        _PShapeAxis.Right = 0
        _PShapeAxis.Top = 0
        _PShapeAxis.Bottom = 0

        _PTableList = ""
        _PBaseTable = ""
        _PBaseField = ""
        _PCondition = ""
    End Sub

    ''' <summary>
    ''' Resets the line fields for a new line; it reads the page's paper size and margins, so page
    ''' values must be set first.
    ''' </summary>
    Public Sub ClearLine()

        _LLineID = 0

        ' The new line's head is taken from the selected tree node's text.
        _LLineHead = TreeView.SelectedNode.Text
        _LLineName = ""

        _LCondition = ""
        _LVisible = True

        _LBackType = "None"
        _LBackColor = Color.White

        _LBorder = False
        _LBorderColor = Color.Black
        _LBorderStyle = "0.Solid"
        _LBorderWidth = 1

        ' The line fills the paper width between the margins; with the ClearBill defaults that is
        ' 800 - (25 + 25) = 750.
        _LSize.Width = _PPaperSize.Width - (_PMargin.Left + _PMargin.Right)
        _LSize.Height = 20

        _LShape = "None"

        _lShapeAxis.All = 0
        _lShapeAxis.Left = 0
        _lShapeAxis.Right = 0
        _lShapeAxis.Top = 0
        _lShapeAxis.Bottom = 0

        _LOnPage = "All"

    End Sub

    ''' <summary>
    ''' Resets the field fields for a new field and returns a message when the current line has no
    ''' free width, or an empty string otherwise; the defaults are applied in both cases.
    ''' </summary>
    Public Function ClearField()
        Dim rtrstr As String = ""
        _FFieldID = 0
        _FFieldName = ""
        _FFieldType = "Table"

        _FShape = ""
        _FVisible = True
        _FBackType = "None"

        _FBackColor = Color.White

        _FBorder = False
        _FBorderColor = Color.White
        _FBorderStyle = "0.Solid"
        _FBorderWidth = 1

        _FSize.Height = _LSize.Height
        ' When the widths already stored for this line and bill reach the line's width, the field
        ' cannot fit and the message is set.
        If _LSize.Width <= General_Class.SingleInteger("Select Sum(Width) From GUI_Field_Settings Where Line_ID='" & Replace(_LLineID, "'", "''") & "' And Bill_ID='" & Replace(_PBillID, "'", "''") & "'", False) Then
            rtrstr = "Can't Add New Field"
        End If
        ' The new field takes the remaining width: a 750-wide line with fields totalling 500 gives
        ' 250, and a full line gives 0 or less.
        _FSize.Width = _LSize.Width - General_Class.SingleInteger("Select Sum(Width) From GUI_Field_Settings Where Line_ID='" & Replace(_LLineID, "'", "''") & "' And Bill_ID='" & Replace(_PBillID, "'", "''") & "'", False)
        ' The line total is refreshed, this time filtered by Line_ID alone.
        _LTFWidth = General_Class.SingleInteger("Select Sum(Width) From GUI_Field_Settings Where Line_ID='" & Replace(_LLineID, "'", "''") & "' ", False)

        _FDirection = "None"
        _FHorizantal = "0.Left"
        _FVertical = "1.Middle"

        _FDataType = "Text"
        _FDecimalPlace = 0
        _FNumberToWord = False
        _FDateFormat = ""
        _FPrefix = ""
        _FSuffix = ""

        _FFindI = ""
        _FReplaceI = ""
        _FFindII = ""
        _FReplaceII = ""
        _FRemoveChar = ""
        _FWordWrap = False
        _FFontColor = Color.Black
        ' A default font is created because LoadField only sets the font when the stored text
        ' splits into three parts.
        _FFontName = New Font("Microsoft Sans Serif", 12, FontStyle.Regular)

        _FFormula = False
        _FFormulaType = "Text"
        _FFormulaExpression = ""
        _FSort = ""
        _FFunctions = ""
        _FPageTotal = False

        _FOnPage = "All"

        _FBaseTable = ""
        _FBaseField = ""
        _FTable1 = ""
        _FField1 = ""
        _FShow1 = ""

        _FTable2 = ""
        _FField2 = ""
        _FShow2 = ""
        _FTable3 = ""
        _FField3 = ""
        _FShow3 = ""
        _FTable4 = ""
        _FField4 = ""
        _FShow4 = ""
        _FCondition = ""
        _FShape = "None"
        _fShapeAxis.All = 0
        _fShapeAxis.Left = 0
        _fShapeAxis.Right = 0
        _fShapeAxis.Top = 0
        _fShapeAxis.Bottom = 0

        ' The message is shown to the user here as well as returned, so callers may check the
        ' result without showing it again.
        If rtrstr <> "" Then
            MsgBox(rtrstr)
        End If
        Return rtrstr
    End Function

    ''' <summary>
    ''' One handler serves every context menu item; the command is chosen from the clicked item's
    ''' name.
    ''' </summary>
    Private Sub CMSRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMIDeletefield.Click, CMIDuplicatefield.Click, CMIFMoveup.Click, CMIFMovedown.Click, CMINewline.Click, CMIPasteline.Click, CMINewbill.Click, CMIOpenbill.Click, CMIDuplicateBill.Click, CMIRefresh.Click, CMIDeletebill.Click, CMIZoomin.Click, CMIZoomout.Click, CMIExit.Click, CMINewfield.Click, CMIDuplicateline.Click, CMIDeleteline.Click, CMICopyline.Click, CMILMoveup.Click, CMILMovedown.Click, CMIUnSetExceptthis.Click, CMIExportto.Click, CMIImportfrom.Click, CMIReplace.Click, CMIImportlines.Click
        Dim str As String
        ' Removing the "CMI" prefix gives the command key, so CMIZoomin passes "Zoomin"; renaming
        ' a menu item changes the key CMIClickItems receives.
        str = sender.Name.ToString.Replace("CMI", "")
        CMIClickItems(str, sender, e)
    End Sub

End Class
