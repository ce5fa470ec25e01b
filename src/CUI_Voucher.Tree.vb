Imports DevExpress.XtraEditors

''' <summary>
''' CUI_Voucher's counterparts of GUI_Voucher's form load, tree, menu dispatcher, property grid, loaders, defaults and
''' updates, on the character bill tables CUI_Page_Settings, CUI_Line_Settings and CUI_Field_Settings.
''' </summary>
Partial Public Class CUI_Voucher
    Inherits XtraForm

    ''' <summary>
    ''' On load only the bill root exists, and Mode is cleared, so selecting a section does not read
    ''' its lines until other code sets Mode to "Open".
    ''' </summary>
    Private Sub CUI_Voucher_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadTree1()
        Mode = ""
        ' Image indices: 0 the bill, 1 a section, 2 a line, 3 a field.
        ImageList.Images.Add(My.Resources.CIcon)
        ImageList.Images.Add(My.Resources.TIcon)
        ImageList.Images.Add(My.Resources.tax)
        ImageList.Images.Add(My.Resources.KICon)
        ' Every node picks its icon by ImageIndex, so the icons must be added in the order given
        ' above; the list is attached to the tree only after it is filled.
        TreeView.ImageList = ImageList
    End Sub

    ''' <summary>
    ''' Puts a bare INVOICE root with no sections in the tree, disables pasting a line and fills the
    ''' digit words.
    ''' </summary>
    Sub LoadTree1()
        CMIPasteline.Enabled = False
        ' The root's text "INVOICE" matters: TreeView_AfterSelect recognises the bill node by this
        ' text.
        Dim node As New TreeNode With {.Name = "INVOICE", .Text = "INVOICE", .ContextMenuStrip = CMIBill, .ImageIndex = 0}
        TreeView.Nodes.Add(node)
        LoadMoneyList()
    End Sub

    ''' <summary>The digit words NumToWord spells numbers with.</summary>
    Sub LoadMoneyList()
        ' Clearing first lets the list be rebuilt on a later call without a second set of entries;
        ' each key is one digit character, so "4" looks up "Four".
        MoneyList.Clear()
        Dim Words() As String = {"Zero", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine"}
        For i As Integer = 0 To 9
            MoneyList.Add(CStr(i), Words(i))
        Next
        ' The decimal point maps to itself, so every character of a text such as "12.5" has an
        ' entry.
        MoneyList.Add(".", ".")
    End Sub

    ''' <summary>The bill root with its sections HEADER, BODY and FOOTER, keyed by those names.</summary>
    Sub LoadTree()
        ' Starting from an empty tree means a reload never doubles nodes; each section's Name
        ' equals its text, which lets LoadLineTree and LoadFieldTree find it with Nodes(key).
        TreeView.Nodes.Clear()
        CMIPasteline.Enabled = False
        Dim RootNode As New TreeNode With {.Name = "INVOICE", .Text = "INVOICE", .ContextMenuStrip = CMIBill, .ImageIndex = 0}
        TreeView.Nodes.Add(RootNode)
        For Each Head As String In {"HEADER", "BODY", "FOOTER"}
            RootNode.Nodes.Add(New TreeNode With {.Name = Head, .Text = Head, .ImageIndex = 1, .ContextMenuStrip = CMSHeader})
        Next
        TreeView.ExpandAll()
    End Sub

    ''' <summary>One handler for every menu item: the item name without "CMI" is the command (CMINewline sends "Newline").</summary>
    Private Sub CMSRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMIDeletefield.Click, CMIDuplicatefield.Click, CMIFMoveup.Click, CMIFMovedown.Click, CMINewline.Click, CMIPasteline.Click, CMINewbill.Click, CMIOpenbill.Click, CMIDuplicateBill.Click, CMIRefresh.Click, CMIDeletebill.Click, CMIZoomin.Click, CMIZoomout.Click, CMIExit.Click, CMINewfield.Click, CMIDuplicateline.Click, CMIDeleteline.Click, CMICopyline.Click, CMILMoveup.Click, CMILMovedown.Click, CMIUnSetExceptthis.Click, CMIExportto.Click, CMIImportfrom.Click, CMIReplace.Click
        ' Replace removes every "CMI" in the name, so CMIExportto sends "Exportto" and CMILMoveup
        ' sends "LMoveup"; the sender and event args are passed on unchanged.
        CMIClickItems(sender.Name.ToString.Replace("CMI", ""), sender, e)
    End Sub

    ''' <summary>
    ''' The node's Level picks what is loaded: 0 the bill, 1 a section, 2 a line, 3 a field.
    ''' </summary>
    Private Sub TreeView_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect
        Dim Text As String = TreeView.SelectedNode.Text
        If Text = "INVOICE" Then
            ' The root loads the page only once both a bill name and BillFor are set, so an empty
            ' new bill leaves the grid as it was.
            If _PBillName <> "" And _PBillFor <> "" Then
                LoadPage(_PBillID)
                PropertyGrid1.SelectedObject = New CUI_Page_Property
            End If
        ElseIf TreeView.SelectedNode.Level = 1 Then
            _LLineHead = Text
            ' The section's line count and total height are read again on every selection, keyed
            ' by the current bill, and Val turns each query result into a number.
            _HTotalLines = Val(General_Class.SingleObject("Select Count(*) From CUI_Line_Settings Where Bill_ID=@Bill And LineHead=@Head", "@Bill", Val(_PBillID), "@Head", Text))
            _HTotalHeight = Val(General_Class.SingleObject("Select Sum(Height) From CUI_Line_Settings Where Bill_ID=@Bill And LineHead=@Head", "@Bill", Val(_PBillID), "@Head", Text))
            PropertyGrid1.SelectedObject = New CuI_Head_Property
            ' In Open mode a section's lines are read on its first selection.
            If Mode = "Open" AndAlso TreeView.SelectedNode.Nodes.Count = 0 Then LoadLineTree(Text)
        ElseIf TreeView.SelectedNode.Level = 2 Then
            If _PBillID <> "" Then
                ' LoadLine must run before LoadFieldTree: it sets _LLineHead and _LLineName, which
                ' are then passed as the keys that find this line's node; Tag holds the line's ID
                ' from LoadLineTree.
                LoadLine(TreeView.SelectedNode.Tag)
                PropertyGrid1.SelectedObject = New CUI_Line_Propery
                LoadFieldTree(TreeView.SelectedNode.Tag, _PBillID, _LLineHead, _LLineName)
            End If
        ElseIf TreeView.SelectedNode.Level = 3 Then
            ' Fields of the BODY section take the page's base table; in other sections _FBaseTable
            ' keeps whatever value it last had.
            If _LLineHead = "BODY" Then _FBaseTable = _PBaseTable
            ' A field loads only when a line ID is set, which selecting its line node does through
            ' LoadLine.
            If _PBillID <> "" And _LLineID <> "" Then
                LoadField(TreeView.SelectedNode.Tag)
                PropertyGrid1.SelectedObject = New CUI_Field_Propery
            End If
        End If
        ' The status text follows the selected node's tooltip, which stays empty unless other code
        ' sets one.
        BTNToolTip.Text = TreeView.SelectedNode.ToolTipText
    End Sub

    ''' <summary>Saves the edited object at once: the label's first letter (P, L or F) picks the page, line or field row.</summary>
    Private Sub PropertyGrid1_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PropertyGrid1.PropertyValueChanged
        ' The label is uppercased so the prefix and name checks ignore case; a label such as
        ' "LLineName" becomes "LLINENAME", which saves the line and lets UPDateLine see a rename.
        Cur_Field = PropertyGrid1.SelectedGridItem.Label.ToString.ToUpper
        ' Any exception from a save is swallowed and only Cur_Field is cleared, so a failed save
        ' shows no message and the grid keeps the edited value.
        Try
            If Cur_Field.StartsWith("F") Then
                UPDateField(_FFieldID)
            ElseIf Cur_Field.StartsWith("L") Then
                UPDateLine(_LLineID)
            ElseIf Cur_Field.StartsWith("P") Then
                UPDatePage(_PBillID)
            End If
        Catch ex As Exception
            Cur_Field = ""
        End Try
    End Sub

    ''' <summary>
    ''' Resets the _P fields to the defaults of a new bill; the table list string and its array are
    ''' both emptied so the two stay in step.
    ''' </summary>
    Public Sub ClearBill()
        _PBillID = 0
        _PBillFor = ""
        _PBillName = ""
        ' The zoom of a character bill is the font size of its text preview.
        _PZoom = 9
        _PMargin = New Padding(1)
        _PSetDefault = True
        _PPaperType = "Standard"
        _PPaperName = ""
        _PPaperRows = "15"
        _PPaperSize = New Size(80, 40)
        _PPrinterName = "Printer1"
        _PTableList = ""
        _PTableArrayList.Clear()
        _PBaseTable = ""
        _PBaseField = ""
        _PCondition = ""
    End Sub

    ''' <summary>Copies one CUI_Page_Settings row into the _P fields.</summary>
    Public Sub LoadPage(ByVal id As String)
        ' The id goes through Val, so non-numeric text looks up ID 0; when no row matches, every
        ' _P field keeps its previous value.
        Dim tbl As DataTable = General_Class.Get_Datatable("Select * From CUI_Page_Settings Where ID=@ID", "@ID", Val(id))
        If tbl.Rows.Count = 0 Then Exit Sub
        Dim R As DataRow = tbl.Rows(0)
        _PBillID = R("ID")
        _PBillFor = R("BillFor").ToString
        _PBillName = R("BillName").ToString
        _PZoom = R("Zoom").ToString
        _PMargin = New Padding(Val(R("MLeft").ToString), Val(R("MTop").ToString), Val(R("MRight").ToString), Val(R("MBottom").ToString))
        ' A null SetDefault reads as False instead of raising in CBool; the same pattern is used
        ' for every bit column loaded in this class.
        _PSetDefault = Not IsDBNull(R("SetDefault")) AndAlso CBool(R("SetDefault"))
        _PPaperType = R("PaperType").ToString
        _PPaperRows = R("PaperRows").ToString
        _PPaperName = R("PaperName").ToString
        _PPaperSize = New Size(Val(R("Width").ToString), Val(R("Height").ToString))
        _PPrinterName = R("PrinterName").ToString
        _PTableList = R("Tables").ToString
        _PBaseTable = R("BaseTable").ToString
        _PBaseField = R("BaseField").ToString
        ' The stored character stands for an apostrophe, as in GUI_Voucher.
        _PCondition = R("Condition").ToString.Replace("আ", "'")
        _PTableArrayList.Clear()
        ' Split on "+" turns "A+B" into two entries, while an empty Tables value gives one empty
        ' entry rather than an empty list.
        _PTableArrayList.AddRange(_PTableList.Split("+"c))
    End Sub

    ''' <summary>
    ''' Precondition: a section node must be selected, since the new line's section is taken from
    ''' its text.
    ''' </summary>
    Public Sub ClearLine()
        _LLineID = 0
        _LLineHead = TreeView.SelectedNode.Text
        _LLineName = ""
        _LVisible = True
        _LBorder = False
        _LBorderStyle = "DrawLine"
        _LMergeLine = "None"
        ' A new line is one text line across the printable width.
        _LSize = New Size(_PPaperSize.Width - (_PMargin.Left + _PMargin.Right), 1)
        _LOnPage = "All"
    End Sub

    ''' <summary>Copies one CUI_Line_Settings row into the _L fields and sets _PBillID from the line's bill.</summary>
    Public Sub LoadLine(ByVal ID As String)
        Dim tbl As DataTable = General_Class.Get_Datatable("Select * From CUI_Line_Settings Where ID=@ID", "@ID", Val(ID))
        If tbl.Rows.Count = 0 Then Exit Sub
        Dim R As DataRow = tbl.Rows(0)
        ' _LTFWidth is the width already taken by all fields of this line.
        _LTFWidth = Val(General_Class.SingleObject("Select Sum(Width) From CUI_Field_Settings Where Line_ID=@ID", "@ID", Val(ID)))
        _LLineID = R("ID")
        ' Loading a line also switches _PBillID to the line's own bill, so later queries keyed by
        ' _PBillID follow it.
        _PBillID = R("Bill_ID")
        _LLineHead = R("LineHead").ToString
        _LLineName = R("LineName").ToString
        _LVisible = Not IsDBNull(R("Visible")) AndAlso CBool(R("Visible"))
        _LBorder = Not IsDBNull(R("Border")) AndAlso CBool(R("Border"))
        _LBorderStyle = R("BorderStyle").ToString
        _LMergeLine = R("MergeLine").ToString
        _LSize = New Size(Val(R("Width").ToString), Val(R("Height").ToString))
        _LOnPage = R("OnPage").ToString
    End Sub

    ''' <summary>
    ''' Resets the _F fields for a new field of the current line: as wide as the room left on the line. Returns "" when
    ''' there is room, else the warning, which is also shown.
    ''' </summary>
    Public Function ClearField() As String
        Dim Used As Integer = Val(General_Class.SingleObject("Select Sum(Width) From CUI_Field_Settings Where Line_ID=@Line And Bill_ID=@Bill", "@Line", Val(_LLineID), "@Bill", Val(_PBillID)))
        _FFieldID = 0
        _FFieldName = ""
        _FFieldType = "Table"
        _FVisible = True
        _FBorder = False
        _FBorderStyle = "DrawLine"
        _FSize = New Size(_LSize.Width - Used, _LSize.Height)
        _LTFWidth = Used
        _FHorizantal = "0.Left"
        _FDataType = "Text"
        _FDecimalPlace = 0
        _FNumberToWord = False
        _FDateFormat = ""
        _FPrefix = "" : _FSuffix = ""
        _FFindI = "" : _FReplaceI = "" : _FFindII = "" : _FReplaceII = ""
        _FRemoveChar = ""
        _FFormula = False
        _FFormulaType = "Text"
        _FFormulaExpression = ""
        _FSort = ""
        _FFunctions = ""
        _FPageTotal = False
        _FOnPage = "All"
        _FBaseTable = "" : _FBaseField = ""
        _FTable1 = "" : _FField1 = "" : _FShow1 = ""
        _FTable2 = "" : _FField2 = "" : _FShow2 = ""
        _FTable3 = "" : _FField3 = "" : _FShow3 = ""
        _FTable4 = "" : _FField4 = "" : _FShow4 = ""
        _FCondition = ""
        ' All _F fields are reset even when the field is refused; on a full line, with Used 78 on
        ' a 78-wide line, the width becomes 0 and the caller gets the warning text back after the
        ' message box.
        If _LSize.Width <= Used Then
            MsgBox("Can't Add New Field")
            Return "Can't Add New Field"
        End If
        Return ""
    End Function

    ''' <summary>Copies one CUI_Field_Settings row into the _F fields and sets _PBillID and _LLineID from it.</summary>
    Public Sub LoadField(ByVal ID As String)
        Dim tbl As DataTable = General_Class.Get_Datatable("Select * From CUI_Field_Settings Where ID=@ID", "@ID", Val(ID))
        If tbl.Rows.Count = 0 Then Exit Sub
        Dim R As DataRow = tbl.Rows(0)
        _FFieldID = R("ID")
        ' Loading a field also moves _PBillID and _LLineID to its own bill and line and recomputes
        ' that line's used width.
        _PBillID = R("Bill_ID")
        _LLineID = R("Line_ID")
        _LTFWidth = Val(General_Class.SingleObject("Select Sum(Width) From CUI_Field_Settings Where Line_ID=@ID", "@ID", Val(_LLineID)))
        _FFieldName = R("FieldName").ToString
        ' The selected node takes the stored name, so after a refused rename the tree shows what
        ' the database holds.
        If TreeView.SelectedNode IsNot Nothing Then TreeView.SelectedNode.Text = _FFieldName
        _FFieldType = R("FieldType").ToString
        _FVisible = Not IsDBNull(R("Visible")) AndAlso CBool(R("Visible"))
        _FBorder = Not IsDBNull(R("Border")) AndAlso CBool(R("Border"))
        _FBorderStyle = R("BorderStyle").ToString
        _FSize = New Size(Val(R("Width").ToString), Val(R("Height").ToString))
        _FHorizantal = R("Horizantal").ToString
        _FDataType = R("DataType").ToString
        _FDecimalPlace = Val(R("DecimalPlace").ToString)
        _FNumberToWord = Not IsDBNull(R("Numbertoword")) AndAlso CBool(R("Numbertoword"))
        _FDateFormat = R("DateFormat").ToString
        _FPrefix = R("Prefix").ToString
        _FSuffix = R("Suffix").ToString
        _FFindI = R("Find1").ToString : _FReplaceI = R("Replace1").ToString
        _FFindII = R("Find2").ToString : _FReplaceII = R("Replace2").ToString
        _FRemoveChar = R("RemoveChar").ToString
        _FFormula = Not IsDBNull(R("Formula")) AndAlso CBool(R("Formula"))
        _FFormulaType = R("FormulaType").ToString
        ' Apostrophes are restored here, the reverse of the swap in UPDateField; Condition below
        ' is read as stored, without that swap.
        _FFormulaExpression = R("FormulaExpression").ToString.Replace("আ", "'")
        _FSort = R("Sort").ToString
        _FFunctions = R("Functions").ToString
        _FPageTotal = Not IsDBNull(R("PageTotal")) AndAlso CBool(R("PageTotal"))
        _FOnPage = R("OnPage").ToString
        _FBaseTable = R("BaseTable").ToString : _FBaseField = R("BaseField").ToString
        _FTable1 = R("Table1").ToString : _FField1 = R("Field1").ToString : _FShow1 = R("Show1").ToString
        _FTable2 = R("Table2").ToString : _FField2 = R("Field2").ToString : _FShow2 = R("Show2").ToString
        _FTable3 = R("Table3").ToString : _FField3 = R("Field3").ToString : _FShow3 = R("Show3").ToString
        _FTable4 = R("Table4").ToString : _FField4 = R("Field4").ToString : _FShow4 = R("Show4").ToString
        _FCondition = R("Condition").ToString
    End Sub

    ''' <summary>The lines of a section under its node, in RemoveChar(LineName) order.</summary>
    Sub LoadLineTree(ByVal LineHead As String)
        ' Only the three section keys are accepted, because Nodes(LineHead) below would find no
        ' node for any other name.
        If Not (LineHead = "HEADER" Or LineHead = "BODY" Or LineHead = "FOOTER") Then Exit Sub
        ' Lines are ordered by the database function dbo.RemoveChar applied to each name, not by
        ' the raw name.
        For Each R As DataRow In General_Class.Get_Datatable("Select ID,LineName From CUI_Line_Settings Where Bill_ID=@Bill And LineHead=@Head Order By dbo.RemoveChar(LineName)", "@Bill", Val(_PBillID), "@Head", LineHead).Rows
            ' Name is the line name, so LoadFieldTree can find the node by key; Tag is the ID as
            ' an Integer, which LoadLine receives on selection.
            TreeView.Nodes(0).Nodes(LineHead).Nodes.Add(New TreeNode With {.Name = R("LineName"), .Text = R("LineName"), .Tag = CInt(R("ID")), .ImageIndex = 2, .ContextMenuStrip = CMSLine})
        Next
    End Sub

    ''' <summary>The fields of a line under the selected line node (only while it has none), in RemoveChar(FieldName) order.</summary>
    Sub LoadFieldTree(ByVal LID As String, ByVal BID As String, ByVal LineHead As String, ByVal LineName As String)
        ' Runs only while the selected line node has no children, so selecting a line again does
        ' not add its fields twice.
        If TreeView.SelectedNode.Nodes.Count <> 0 Then Exit Sub
        For Each R As DataRow In General_Class.Get_Datatable("Select ID,FieldName From CUI_Field_Settings Where Bill_ID=@Bill And Line_ID=@Line Order By dbo.RemoveChar(FieldName)", "@Bill", Val(BID), "@Line", Val(LID)).Rows
            ' The node is found by the path root, section key and line key, so LineHead and
            ' LineName must be the selected line's own values for the fields to land under it.
            TreeView.Nodes(0).Nodes(LineHead).Nodes(LineName).Nodes.Add(New TreeNode With {.Name = R("FieldName"), .Text = R("FieldName"), .Tag = CInt(R("ID")), .ImageIndex = 3, .ContextMenuStrip = CMSField})
        Next
    End Sub

    Sub UPDatePage(ByVal ID As Integer)
        ' Every page column is written from the _P fields on each edit; MAll gets Padding.All,
        ' which is -1 when the four sides differ, and appending "" turns a Nothing condition into
        ' an empty string before its apostrophes are swapped.
        General_Class.Cmd_Execute("Update CUI_Page_Settings Set BillFor=@BillFor,BillName=@BillName,Zoom=@Zoom,MAll=@MAll,MLeft=@MLeft,MRight=@MRight,MTop=@MTop,MBottom=@MBottom,SetDefault=@SetDefault," &
            "PaperType=@PaperType,PaperName=@PaperName,PaperRows=@PaperRows,Height=@Height,Width=@Width,PrinterName=@PrinterName,Tables=@Tables,BaseTable=@BaseTable,BaseField=@BaseField,Condition=@Condition Where ID=@ID",
            "@BillFor", _PBillFor, "@BillName", _PBillName, "@Zoom", CStr(_PZoom), "@MAll", _PMargin.All, "@MLeft", _PMargin.Left, "@MRight", _PMargin.Right, "@MTop", _PMargin.Top, "@MBottom", _PMargin.Bottom,
            "@SetDefault", _PSetDefault, "@PaperType", _PPaperType, "@PaperName", _PPaperName, "@PaperRows", _PPaperRows, "@Height", _PPaperSize.Height, "@Width", _PPaperSize.Width,
            "@PrinterName", _PPrinterName, "@Tables", _PTableList, "@BaseTable", _PBaseTable, "@BaseField", _PBaseField, "@Condition", CStr(_PCondition & "").Replace("'", "আ"), "@ID", ID)
    End Sub

    Sub UPDateLine(ByVal ID As Integer)
        ' A rename to a name the section already has is refused, as in GUI_Voucher.
        If Cur_Field.Contains("LINENAME") AndAlso Val(General_Class.SingleObject("Select Count(*) From CUI_Line_Settings Where Bill_ID=@Bill And LineHead=@Head And LineName=@Name", "@Bill", Val(_PBillID), "@Head", _LLineHead, "@Name", _LLineName)) >= 1 Then Exit Sub
        ' The node is renamed before the database write; because the check above also counts this
        ' line's own stored row, entering its current name again is refused too.
        TreeView.SelectedNode.Text = _LLineName
        General_Class.Cmd_Execute("Update CUI_Line_Settings Set LineHead=@Head,LineName=@Name,Visible=@Visible,Border=@Border,BorderStyle=@BorderStyle,MergeLine=@MergeLine,Width=@Width,Height=@Height,OnPage=@OnPage Where ID=@ID",
            "@Head", _LLineHead, "@Name", _LLineName, "@Visible", _LVisible, "@Border", _LBorder, "@BorderStyle", _LBorderStyle, "@MergeLine", _LMergeLine, "@Width", _LSize.Width, "@Height", _LSize.Height, "@OnPage", _LOnPage, "@ID", ID)
    End Sub

    Sub UPDateField(ByVal ID As Integer)
        ' Same rule as UPDateLine, but a refused field rename also restores _FFieldName from the
        ' row with this ID.
        If Cur_Field.Contains("FIELDNAME") AndAlso Val(General_Class.SingleObject("Select Count(*) From CUI_Field_Settings Where Bill_ID=@Bill And Line_ID=@Line And FieldName=@Name", "@Bill", Val(_PBillID), "@Line", Val(_LLineID), "@Name", _FFieldName)) >= 1 Then
            ' A refused rename keeps the stored name, in the grid too.
            _FFieldName = General_Class.SingleObject("Select FieldName From CUI_Field_Settings Where ID=@ID", "@ID", ID).ToString
            Exit Sub
        End If
        ' Every field column is written on each edit; only FormulaExpression has its apostrophes
        ' swapped, which matches the reverse step in LoadField.
        General_Class.Cmd_Execute("Update CUI_Field_Settings Set FieldName=@FieldName,FieldType=@FieldType,Visible=@Visible,Border=@Border,BorderStyle=@BorderStyle,Height=@Height,Width=@Width,Horizantal=@Horizantal," &
            "DataType=@DataType,DecimalPlace=@DecimalPlace,Numbertoword=@Numbertoword,DateFormat=@DateFormat,Prefix=@Prefix,Suffix=@Suffix,Find1=@Find1,Replace1=@Replace1,Find2=@Find2,Replace2=@Replace2,RemoveChar=@RemoveChar," &
            "Formula=@Formula,FormulaType=@FormulaType,FormulaExpression=@FormulaExpression,Sort=@Sort,Functions=@Functions,PageTotal=@PageTotal,OnPage=@OnPage,BaseTable=@BaseTable,BaseField=@BaseField," &
            "Table1=@Table1,Field1=@Field1,Show1=@Show1,Table2=@Table2,Field2=@Field2,Show2=@Show2,Table3=@Table3,Field3=@Field3,Show3=@Show3,Table4=@Table4,Field4=@Field4,Show4=@Show4,Condition=@Condition Where ID=@ID",
            "@FieldName", _FFieldName, "@FieldType", _FFieldType, "@Visible", _FVisible, "@Border", _FBorder, "@BorderStyle", _FBorderStyle, "@Height", _FSize.Height, "@Width", _FSize.Width, "@Horizantal", _FHorizantal,
            "@DataType", _FDataType, "@DecimalPlace", _FDecimalPlace, "@Numbertoword", _FNumberToWord, "@DateFormat", _FDateFormat, "@Prefix", _FPrefix, "@Suffix", _FSuffix,
            "@Find1", _FFindI, "@Replace1", _FReplaceI, "@Find2", _FFindII, "@Replace2", _FReplaceII, "@RemoveChar", _FRemoveChar,
            "@Formula", _FFormula, "@FormulaType", _FFormulaType, "@FormulaExpression", CStr(_FFormulaExpression & "").Replace("'", "আ"), "@Sort", _FSort, "@Functions", _FFunctions, "@PageTotal", _FPageTotal, "@OnPage", _FOnPage,
            "@BaseTable", _FBaseTable, "@BaseField", _FBaseField, "@Table1", _FTable1, "@Field1", _FField1, "@Show1", _FShow1, "@Table2", _FTable2, "@Field2", _FField2, "@Show2", _FShow2,
            "@Table3", _FTable3, "@Field3", _FField3, "@Show3", _FShow3, "@Table4", _FTable4, "@Field4", _FField4, "@Show4", _FShow4, "@Condition", _FCondition, "@ID", ID)
    End Sub

End Class
