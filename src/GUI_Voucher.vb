' Lets the user design a printed voucher as a tree: an INVOICE root holding HEADER, BODY and
' FOOTER sections, each holding lines, each holding fields. The selected node's settings are
' edited in a property grid. Selecting a node loads that page, line or field record into shared
' form-level variables and gives the grid a property object. Editing a grid value writes those
' variables back to GUI_Page_Settings, GUI_Line_Settings or GUI_Field_Settings, chosen by the
' first letter of the property's label. The IDs _PBillID, _LLineID and _FFieldID set by the loads
' decide which row each update touches, so a node must be selected before its properties are
' saved.
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports System.IO
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid


Partial Public Class GUI_Voucher
    Inherits DevExpress.XtraEditors.XtraForm

    ' The other page, line and field members are declared in GUI_Voucher.2.vb and GUI_VoucherPrint_Designer.vb.
    Public _PTableList As String

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadTree1()
        ' An empty Mode means selecting a section does not load its lines; only the "Open" mode
        ' checked in TreeView_AfterSelect does that.
        Mode = ""
        ' The order of these images matters because nodes refer to them by index: 0 for the bill
        ' root, 1 for sections, 2 for lines and 3 for fields.
        ImageList.Images.Add(My.Resources.CIcon)
        ImageList.Images.Add(My.Resources.TIcon)
        ImageList.Images.Add(My.Resources.tax)
        ImageList.Images.Add(My.Resources.KICon)
        TreeView.ImageList = ImageList
    End Sub
    ''' <summary>
    ''' Adds only the INVOICE root, without clearing the tree, and fills the tables that map each
    ''' digit and the decimal point to a word, so every character of a plain decimal number has an
    ''' entry.
    ''' </summary>
    Sub LoadTree1()
        CMIPasteline.Enabled = False
        Dim node As New TreeNode
        node.Name = "INVOICE"
        node.Text = "INVOICE"
        node.ContextMenuStrip = CMIBill
        node.ImageIndex = 0
        TreeView.Nodes.Add(node)

        ' MoneyList is cleared before it is filled with English words; TMoneyList below uses the
        ' same keys with Tamil words.
        MoneyList.Clear()
        MoneyList.Add("1", "One")
        MoneyList.Add("2", "Two")
        MoneyList.Add("3", "Three")
        MoneyList.Add("4", "Four")
        MoneyList.Add("5", "Five")
        MoneyList.Add("6", "Six")
        MoneyList.Add("7", "Seven")
        MoneyList.Add("8", "Eight")
        MoneyList.Add("9", "Nine")
        MoneyList.Add("0", "Zero")
        MoneyList.Add(".", ".")

        TMoneyList.Add("1", "ஒன்று")
        TMoneyList.Add("2", "இரண்டு")
        TMoneyList.Add("3", "மூன்று")
        TMoneyList.Add("4", "நான்கு")
        TMoneyList.Add("5", "ஐந்து")
        TMoneyList.Add("6", "ஆறு")
        TMoneyList.Add("7", "ஏழு")
        TMoneyList.Add("8", "எட்டு")
        TMoneyList.Add("9", "ஒன்பது")
        TMoneyList.Add("0", "பூஜ்ஜியம்")
        TMoneyList.Add(".", ".")

    End Sub
    ''' <summary>
    ''' Rebuilds the tree from scratch with the three section nodes. Their Name values HEADER, BODY
    ''' and FOOTER are the keys LoadLineTree and LoadFieldTree use to find a section, matched
    ''' against the LineHead stored for each line.
    ''' </summary>
    Sub LoadTree()
        TreeView.Nodes.Clear()
        CMIPasteline.Enabled = False
        Dim RootNode As New TreeNode
        RootNode.Name = "INVOICE"
        RootNode.Text = "INVOICE"
        RootNode.ContextMenuStrip = CMIBill
        RootNode.ImageIndex = 0
        TreeView.Nodes.Add(RootNode)

        Dim Node1 As New TreeNode
        Node1.Name = "HEADER"
        Node1.Text = "HEADER"
        Node1.ImageIndex = 1
        Node1.ContextMenuStrip = CMSHeader
        ' Sections go under Nodes.Item(0), so the root must be the first top-level node, which the
        ' Clear above ensures.
        TreeView.Nodes.Item(0).Nodes.Add(Node1)

        Dim Node0 As New TreeNode
        Node0.Name = "BODY"
        Node0.Text = "BODY"
        Node0.ImageIndex = 1
        Node0.ContextMenuStrip = CMSHeader
        TreeView.Nodes.Item(0).Nodes.Add(Node0)

        Dim Node2 As New TreeNode
        Node2.Name = "FOOTER"
        Node2.Text = "FOOTER"
        Node2.ImageIndex = 1
        Node2.ContextMenuStrip = CMSHeader
        TreeView.Nodes.Item(0).Nodes.Add(Node2)

        TreeView.ExpandAll()
    End Sub

    ''' <summary>
    ''' Saves an edited value at once. The grid label, uppercased, names the property, and its first
    ''' letter picks the record: F for the current field, L for the current line, P for the page. A
    ''' label starting with L rewrites the whole line row for _LLineID.
    ''' </summary>
    Private Sub PropertyGrid1_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PropertyGrid1.PropertyValueChanged
        Cur_Field = PropertyGrid1.SelectedGridItem.Label.ToString.ToUpper
        Try
            If Cur_Field.StartsWith("F") Then
                UPDateField(_FFieldID)
            ElseIf Cur_Field.StartsWith("L") Then
                UPDateLine(_LLineID)
            ElseIf Cur_Field.StartsWith("P") Then
                UPDatePage(_PBillID)
            End If

            Dim InpFile As String
            ' The Img folder is created on every change and removed at the end. The temporary name
            ' starts as img.jpg, and its extension is swapped for the image's own format before
            ' saving.
            System.IO.Directory.CreateDirectory(Application.StartupPath & "\Img")
            InpFile = Application.StartupPath & "\Img\img.jpg"

            ' Cur_Field is already uppercase, so these ToLower tests match the same first letters
            ' as above. A label that also contains BACKIMAGE stores the image file through
            ' WriteImage into the BackImage column of the row with the matching ID.
            If Cur_Field.ToLower.StartsWith("p") And Cur_Field.ToLower.Contains("backimage") Then
                InpFile = InpFile.Replace("jpg", Get_ImgExtension(_PBackImage))
                _PBackImage.Save(InpFile)
                WriteImage(InpFile, "BackImage", "ID='" & SqlText(_PBillID) & "'", "GUI_Page_Settings", False, 512000)
            ElseIf Cur_Field.ToLower.StartsWith("l") And Cur_Field.ToLower.Contains("backimage") Then
                InpFile = InpFile.Replace("jpg", Get_ImgExtension(_LBackImage))
                _LBackImage.Save(InpFile)
                WriteImage(InpFile, "BackImage", "ID='" & SqlText(_LLineID) & "'", "GUI_Line_Settings", False, 512000)
            ElseIf Cur_Field.ToLower.StartsWith("f") And Cur_Field.ToLower.Contains("backimage") Then
                InpFile = InpFile.Replace("jpg", Get_ImgExtension(_FBackImage))
                _FBackImage.Save(InpFile)
                WriteImage(InpFile, "BackImage", "ID='" & SqlText(_FFieldID) & "'", "GUI_Field_Settings", False, 512000)
            End If
            ' Cleanup errors are swallowed here, so a leftover file or folder never turns a
            ' successful save into a reported failure. File.Delete does nothing for a missing
            ' file.
            Try
                If System.IO.Directory.Exists(Application.StartupPath & "\Img") Then
                    System.IO.File.Delete(InpFile)
                    System.IO.Directory.Delete(Application.StartupPath & "\Img")
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception
            ' Any failure in the update or the image save clears Cur_Field and shows the message;
            ' whatever was already written stays written.
            Cur_Field = ""
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TreeView_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect
        ' The bill node is recognized by its text. Sections, lines and fields are recognized by
        ' their depth in the tree, at levels 1, 2 and 3.
        If TreeView.SelectedNode.Text = "INVOICE" Then
            ' The page loads only once both a bill name and a bill-for value are set; otherwise
            ' the grid keeps its previous object.
            If _PBillName <> "" And _PBillFor <> "" Then
                LoadPage(_PBillID)
                Dim ePageProperty As New GUI_Page_Property
                PropertyGrid1.SelectedObject = ePageProperty
            End If
        ElseIf TreeView.SelectedNode.Level = 1 Then
            _LLineHead = TreeView.SelectedNode.Text
            ' Selecting a section records it as _LLineHead and counts this bill's lines in it and
            ' sums their heights before the section property object is created.
            _HTotalLines = SingleInteger("SELECT Count(*) FROM GUI_Line_Settings WHERE Bill_ID='" & SqlText(_PBillID) & "' And LineHead='" & SqlText(TreeView.SelectedNode.Text) & "'", False)
            _HTotalHeight = SingleInteger("SELECT SUM(HEIGHT) FROM GUI_Line_Settings WHERE Bill_ID='" & SqlText(_PBillID) & "' And LineHead='" & SqlText(TreeView.SelectedNode.Text) & "'", False)
            Dim eHead_Property As New GuI_Head_Property
            PropertyGrid1.SelectedObject = eHead_Property
            ' Lines load only in Open mode and only while the section has no child nodes, so
            ' selecting it again does not add them twice.
            If Mode = "Open" Then
                If TreeView.SelectedNode.Nodes.Count = 0 Then
                    LoadLineTree(TreeView.SelectedNode.Text)
                End If
            End If
        ElseIf TreeView.SelectedNode.Level = 2 Then
            _LTFWidth = SingleInteger("Select Sum(Width) From GUI_Field_Settings Where Line_ID='" & SqlText(_LLineID) & "' ", False)
            If _PBillID <> "" Then
                ' Tag holds the line's row ID set by LoadLineTree. LoadFieldTree gets _LLineHead
                ' and _LLineName after LoadLine has run.
                LoadLine(TreeView.SelectedNode.Tag)
                Dim eLine_Property As New GuI_Line_Propery
                PropertyGrid1.SelectedObject = eLine_Property
                LoadFieldTree(TreeView.SelectedNode.Tag, _PBillID, _LLineHead, _LLineName)
            End If

        ElseIf TreeView.SelectedNode.Level = 3 Then
            ' For BODY fields, _FBaseTable is set to the page's base table before LoadField runs.
            If _LLineHead = "BODY" Then
                _FBaseTable = _PBaseTable
            End If
            If _PBillID <> "" And _LLineID <> "" Then
                LoadField(TreeView.SelectedNode.Tag)
                Dim eField_Property As New GuI_Field_Propery
                PropertyGrid1.SelectedObject = eField_Property
            End If
        End If
        ' The button shows the node's tooltip: a line's field summary or a field's data source
        ' description. The root and section nodes get none here.
        BTNToolTip.Text = TreeView.SelectedNode.ToolTipText
    End Sub
    Sub UPDatePage(ID As Integer)
        ' Rewrites every page column from the form variables in one UPDATE. Colors are stored as
        ' ARGB integers and the shape rectangle as its Left, Top, Right and Bottom edges.
        ' Condition differs from the rest: its apostrophes are replaced by the character আ instead
        ' of doubled, so a = 'x' is stored as a = আxআ.
        Cmd_Execute("Update  GUI_Page_Settings Set Papername='" & SqlText(_PPaperName) & "',BillFor='" & SqlText(_PBillFor) & "',BillName='" & SqlText(_PBillName) & "',Shape='" &
                    SqlText(_PShape) & "',ShapeX='" & _PShapeAxis.Left & "',ShapeY='" & _PShapeAxis.Top & "',ShapeX1='" & _PShapeAxis.Right & "',ShapeY1='" & _PShapeAxis.Bottom &
                    "',BackType='" & SqlText(_PBackType) & "',BackColor='" & CStr(_PBackColor.ToArgb) & "',Border='" & _PBorder & "',Zoom='" & SqlText(_PZoom) & "',BorderColor='" & CStr(_PBorderColor.ToArgb) &
                    "',BorderStyle='" & SqlText(_PBorderStyle) & "',BorderWidth='" & _PBorderWidth & "',MAll='" & _PMargin.All & "',MLeft='" & _PMargin.Left & "',MRight='" & _PMargin.Right &
                    "',MBottom='" & _PMargin.Bottom & "',MTop='" & _PMargin.Top & "',SetDefault='" &
                    _PSetDefault & "',PaperType='" & SqlText(_PPaperType) & "',PaperRows='" & SqlText(_PPaperRows) & "',Height='" & _PPaperSize.Height & "',Width='" & _PPaperSize.Width &
                    "',PrinterName='" & SqlText(_PPrinterName) & "',Tables='" & SqlText(_PTableList) & "',BaseTable='" & SqlText(_PBaseTable) & "',BaseField='" & SqlText(_PBaseField) &
                  "',Condition=N'" & _PCondition.Replace("'", "আ") & "' Where ID='" & ID & "' ")
    End Sub
    Sub UPDateLine(ID As Integer)
        ' A rename to a name already used by a line of the same bill and section is refused. The
        ' variable is reset from the tree node, which still shows the old name, and nothing is
        ' saved. The count runs with the new name, so renaming a line to its current name is
        ' refused the same way.
        If Cur_Field.Contains("LINENAME") Then
            If SingleInteger("Select COUNT(*) From GUI_Line_Settings Where Bill_ID='" & SqlText(_PBillID) & "' And LineHead='" & SqlText(_LLineHead) & "' And LineName ='" & SqlText(_LLineName) & "'", False) >= 1 Then
                _LLineName = TreeView.SelectedNode.Text
                PropertyGrid1.Refresh()
                Exit Sub
            End If
        End If

        ' The node text follows the name before the row is written, keeping the node and the
        ' stored LineName equal.
        TreeView.SelectedNode.Text = _LLineName
        Cmd_Execute("Update  GUI_Line_Settings Set Bill_ID='" & SqlText(_PBillID) & "',LineHead='" & SqlText(_LLineHead) & "',LineName='" & SqlText(_LLineName) & "',Visible='" & _LVisible & "',Shape='" &
                    SqlText(_LShape) & "',ShapeX='" & _lShapeAxis.Left & "',ShapeY='" & _lShapeAxis.Top & "',ShapeX1='" & _lShapeAxis.Right & "',ShapeY1='" & _lShapeAxis.Bottom & "',BackType='" & SqlText(_LBackType) &
                    "',BackColor='" & CStr(_LBackColor.ToArgb) & "',Border='" & _LBorder & "',BorderColor='" & CStr(_LBorderColor.ToArgb) & "',BorderStyle='" & SqlText(_LBorderStyle) & "',BorderWidth='" & _LBorderWidth &
                    "',Width='" & _LSize.Width & "',Height='" & _LSize.Height & "',OnPage='" & SqlText(_LOnPage) & "' ,Condition='" & SqlText(_LCondition) & "' Where ID='" & ID & "' ")
    End Sub

    Sub UPDateField(ID As Integer)
        ' A field rename is checked against the fields of the same bill and line.
        If Cur_Field.Contains("FIELDNAME") Then
            If SingleInteger("Select COUNT(*) From GUI_Field_Settings Where  Bill_ID='" & SqlText(_PBillID) & "' And Line_ID='" & SqlText(_LLineID) & "' And Fieldname ='" & SqlText(_FFieldName) & "'", False) >= 1 Then
                ' A refused rename keeps the stored name, in the grid too.
                _FFieldName = SingleObject("Select FieldName From GUI_Field_Settings Where ID=@ID", "@ID", ID).ToString
                Exit Sub
            End If
        End If

        ' Font is stored as name, size and numeric style joined by commas. Arial 9.75 Bold gives
        ' "Arial,9.75,1". The size is always written with a period as its decimal separator.
        Dim _FFontNamestr As String = _FFontName.Name & "," & _FFontName.Size.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & _FFontName.Style
        ' Every field column is rewritten. Prefix, Suffix and the find/replace pairs are written
        ' as Unicode N literals, and FormulaExpression gets the same আ substitution for
        ' apostrophes as the page condition.
        Cmd_Execute("Update  GUI_Field_Settings Set Bill_ID='" & SqlText(_PBillID) & "',Line_ID='" & SqlText(_LLineID) & "',FieldName='" & SqlText(_FFieldName) & "',FieldType='" & SqlText(_FFieldType) & "',Shape='" &
                    SqlText(_FShape) & "',ShapeX='" & _fShapeAxis.Left & "',ShapeY='" & _fShapeAxis.Top & "',ShapeX1='" & _fShapeAxis.Right & "',ShapeY1='" & _fShapeAxis.Bottom & "',Visible='" & _FVisible & "',BackType='" & SqlText(_FBackType) &
                    "',BackColor='" & CStr(_FBackColor.ToArgb) & "',Border='" & _FBorder & "',BorderColor='" & CStr(_FBorderColor.ToArgb) & "',BorderStyle='" & SqlText(_FBorderStyle) & "',BorderWidth='" & _FBorderWidth &
                    "',Height='" & _FSize.Height & "',Width='" & _FSize.Width & "',Direction='" & SqlText(_FDirection) & "',Horizantal='" & SqlText(_FHorizantal) &
                    "',Vertical='" & SqlText(_FVertical) & "',DataType='" & SqlText(_FDataType) & "',DecimalPlace='" & _FDecimalPlace & "',Numbertoword='" & _FNumberToWord & "',DateFormat='" & SqlText(_FDateFormat) & "',Prefix=N'" & SqlText(_FPrefix) & "',Suffix=N'" & SqlText(_FSuffix) & "',Find1=N'" & SqlText(_FFindI) &
                    "',Replace1=N'" & SqlText(_FReplaceI) & "',Find2=N'" & SqlText(_FFindII) & "',Replace2=N'" & SqlText(_FReplaceII) & "',RemoveChar='" & SqlText(_FRemoveChar) & "',WordWrap='" & _FWordWrap & "',FontColor='" & CStr(_FFontColor.ToArgb) & "',FontName='" & SqlText(_FFontNamestr) &
                    "',Formula='" & _FFormula & "',FormulaType='" & SqlText(_FFormulaType) & "',FormulaExpression=N'" & _FFormulaExpression.Replace("'", "আ") & "',Sort='" & SqlText(_FSort) & "',Functions='" & SqlText(_FFunctions) & "',PageTotal='" & _FPageTotal & "',OnPage='" & SqlText(_FOnPage) &
                    "',BaseTable='" & SqlText(_FBaseTable) & "',BaseField='" & SqlText(_FBaseField) &
                    "',Table1='" & SqlText(_FTable1) & "',Field1='" & SqlText(_FField1) & "',Show1='" & SqlText(_FShow1) &
                    "',Table2='" & SqlText(_FTable2) & "',Field2='" & SqlText(_FField2) & "',Show2='" & SqlText(_FShow2) &
                    "',Table3='" & SqlText(_FTable3) & "',Field3='" & SqlText(_FField3) & "',Show3='" & SqlText(_FShow3) &
                    "',Table4='" & SqlText(_FTable4) & "',Field4='" & SqlText(_FField4) & "',Show4='" & SqlText(_FShow4) &
                  "',Condition='" & SqlText(_FCondition) & "' Where ID='" & ID & "' ")

    End Sub

    Sub LoadLineTree(LineHead As String)
        ' Only section names containing header, footer or body, in any letter case, are handled;
        ' any other text adds nothing.
        If LineHead.ToLower.Contains("header") Or LineHead.ToLower.Contains("footer") Or LineHead.ToLower.Contains("body") Then
            Dim Dt As New DataTable
            ' Lines are ordered by dbo.removechar applied to the line name.
            Dt = Get_Datatable("SELECT ID,LineName FROM GUI_Line_Settings WHERE Bill_ID='" & SqlText(_PBillID) & "' And LineHead='" & SqlText(LineHead) & "' Order By dbo.removechar(linename)")
            For i = 0 To Dt.Rows.Count - 1
                Dim LID As Integer = Dt.Rows(i).Item("ID")
                Dim RootNode As New TreeNode
                RootNode.Name = Dt.Rows(i).Item("LineName")
                RootNode.Text = Dt.Rows(i).Item("LineName")
                ' Tag keeps the row ID that TreeView_AfterSelect passes to LoadLine; the tooltip
                ' is the per-field summary from LINEDetails.
                RootNode.Tag = LID
                RootNode.ToolTipText = LINEDetails(LID)
                RootNode.ImageIndex = 2
                RootNode.ContextMenuStrip = CMSLine

                ' The section node is found by key, so LineHead must match a section node's Name.
                ' The line's own key is its LineName, which LoadFieldTree uses to reach it.
                TreeView.Nodes.Item(0).Nodes(LineHead).Nodes.Add(RootNode)
                LoadFieldTree(LID, _PBillID, LineHead, Dt.Rows(i).Item("LineName"))

            Next
        End If
    End Sub
    ''' <summary>
    ''' Builds a line's tooltip text: one "FieldName:Descript" row per field of the line, in query
    ''' order, or an empty string if the line has no fields.
    ''' </summary>
    Function LINEDetails(LineID As Integer) As String
        LINEDetails = ""
        Dim DRowf As New DataTable
        ' Descript joins "B:", the border, a comma, Prefix and Shape, a comma, a period and the
        ' data source. The source is the highest-numbered nonempty Show slot with its table, else
        ' BaseTable.BaseField. Border 1, empty Prefix, Shape Rect and Show2 Name in Table2 Cust
        ' give B:1,Rect,.Cust.Name.
        DRowf = Get_Datatable("SELECT FieldName,'B:'+Convert(varchar(20),Border)+','+Prefix+Shape+','+'.'+(Case When Show4<>'' Then Table4+'.'+Show4 When Show3<>'' Then Table3+'.'+Show3 When Show2<>'' Then Table2+'.'+Show2 When Show1<>'' Then Table1+'.'+Show1 Else BaseTable+'.'+BaseField End) AS Descript FROM GUI_Field_Settings Where Line_ID='" & LineID & "'")
        For i = 0 To DRowf.Rows.Count - 1
            LINEDetails = LINEDetails & (DRowf.Rows(i).Item(0) & ":" & DRowf.Rows(i).Item(1) & vbNewLine)
        Next
    End Function

    Sub LoadFieldTree(LID As String, BID As String, LinehEAD As String, LineName As String)
        ' Returns at once when the selected node already has children, which keeps repeated
        ' selection of a line from adding its fields twice.
        If TreeView.SelectedNode.Nodes.Count <> 0 Then Exit Sub
        Dim Dt As New DataTable
        ' Builds the same Descript as LINEDetails, filtered by both bill and line and sorted by
        ' dbo.removechar of the field name.
        Dt = Get_Datatable("SELECT ID,FieldName,'B:'+Convert(varchar(20),Border)+','+Prefix+Shape+','+'.'+(Case When Show4<>'' Then Table4+'.'+Show4 When Show3<>'' Then Table3+'.'+Show3 When Show2<>'' Then Table2+'.'+Show2 When Show1<>'' Then Table1+'.'+Show1 Else BaseTable+'.'+BaseField End) AS Descript FROM GUI_Field_Settings WHERE Bill_ID='" & SqlText(BID) & "' And Line_ID='" & SqlText(LID) & "' Order By dbo.removechar(FieldName)")
        For i = 0 To Dt.Rows.Count - 1
            Dim FID As Integer = Dt.Rows(i).Item("ID")
            Dim RootNode As New TreeNode
            RootNode.Name = Dt.Rows(i).Item("FieldName")
            RootNode.Text = Dt.Rows(i).Item("FieldName")
            RootNode.Tag = FID
            RootNode.ToolTipText = Dt.Rows(i).Item("Descript")
            RootNode.ImageIndex = 3
            RootNode.ContextMenuStrip = CMSField


            ' Field nodes are placed by section key and then line name, so both must match the
            ' node Names set by LoadTree and LoadLineTree.
            TreeView.Nodes.Item(0).Nodes(LinehEAD).Nodes(LineName).Nodes.Add(RootNode)
        Next
    End Sub

    ''' <summary>
    ''' Prepares text for a single-quoted SQL literal: Nothing becomes an empty string and each
    ''' apostrophe is doubled, so it's becomes it''s.
    ''' </summary>
    Private Shared Function SqlText(ByVal Value As String) As String
        If Value Is Nothing Then Return ""
        Return Value.Replace("'", "''")
    End Function

End Class
