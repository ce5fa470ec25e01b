Imports CyneRen.General_Class
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.IO
Imports System.Object
Imports EnumCaption
Imports System.Drawing.Printing

Partial Public Class GUI_Voucher
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles every context-menu command of the bill designer, choosing the branch by the Field
    ''' string. The branches share the form's page (_P), line (_L) and field (_F) state, the
    ''' TreeView of sections, lines and fields, and PropertyGrid1. Most of them write to
    ''' GUI_Page_Settings, GUI_Line_Settings or GUI_Field_Settings first and then rebuild or patch
    ''' the tree to match.
    ''' </summary>
    Public Sub CMIClickItems(Field As String, Sender As Object, e As EventArgs)
        ' This If stands outside the ElseIf chain below, so a Copyline command enables the paste
        ' item here and then also runs the Copyline branch further down. The item is therefore
        ' enabled even when that branch exits early because the node's parent is not a section.
        If Field = "Copyline" Then
            CMIPasteline.Enabled = True
        End If
        If Field = "Newbill" Then
            ' ClearBill runs before the dialog, so a cancelled dialog still leaves the designer
            ' emptied.
            ClearBill()
            Newvoucher.AccessibleDescription = "GUI"
            If Newvoucher.ShowDialog = Windows.Forms.DialogResult.OK Then
                LoadTree()
                _PBillName = Newvoucher.NewBillName.Text
                _PBillFor = Newvoucher.BillFor.Text
                ' The name is checked by BillName alone, so a name already used under any BillFor
                ' is rejected. Single quotes are doubled to form the SQL literal, e.g. O'Neil
                ' becomes 'O''Neil'.
                If SingleInteger("Select Count(*) From GUI_Page_Settings Where BillName='" & _PBillName.Replace("'", "''") & "'", False) <> 0 Then
                    MsgBox("Already Exist", MsgBoxStyle.Information)
                    Exit Sub
                End If
                ' The new row is filled from the page fields as they stand after ClearBill.
                ' Colours are stored as ARGB integers, and Condition is sent as an N'' literal.
                Process = Cmd_Execute("Insert Into GUI_Page_Settings (BillFor,BillName,Shape,ShapeX,ShapeY,ShapeX1,ShapeY1,BackType,BackColor,Border,Zoom,BorderColor,BorderStyle,BorderWidth,MAll,MLeft,MRight,MBottom,MTop,SetDefault,PaperType,PaperRows,Height,Width,PrinterName,Tables,BaseTable,BaseField,Condition) Values('" & _PBillFor.Replace("'", "''") & "','" & _PBillName.Replace("'", "''") & "','" & _PShape & "','" & _PShapeAxis.Left & "','" & _PShapeAxis.Top & "','" & _PShapeAxis.Right & "','" & _PShapeAxis.Bottom & "','" & _PBackType & "','" & _PBackColor.ToArgb & "','" & _PBorder & "','" & _PZoom & "','" & _PBorderColor.ToArgb & "','" & _PBorderStyle & "','" & _PBorderWidth & "','" & _PMargin.All & "','" & _PMargin.Left & "','" & _PMargin.Right & "','" & _PMargin.Bottom & "','" & _PMargin.Top & "','" & _PSetDefault & "','" & _PPaperType & "','" & _PPaperRows & "','" & _PPaperSize.Height & "','" & _PPaperSize.Width & "','" & _PPrinterName & "','" & _PTableList & "','" & _PBaseTable & "','" & _PBaseField & "',N'" & _PCondition & "')")
                If Process Then
                    LoadTree()
                    ' The new bill's ID is taken as the table's largest ID, read right after the
                    ' insert.
                    _PBillID = SingleInteger("Select Max(ID) From GUI_Page_Settings", False)
                    Dim RParent As New GUI_Page_Property
                    PropertyGrid1.SelectedObject = RParent
                    Mode = "New"
                End If
            End If
        ElseIf Field = "Openbill" Then
            ' ClearBill runs before the dialog, so a cancelled dialog still leaves the designer
            ' emptied.
            ClearBill()
            Dim Srchvoucher As New Searchvoucher
            ' The Finally disposes the search dialog on every path, including the early Exit Sub
            ' when no bill matches.
            Try
                Srchvoucher.Tag = "Open"
                Srchvoucher.AccessibleDescription = "GUI"
                If Srchvoucher.ShowDialog = Windows.Forms.DialogResult.OK Then
                    LoadTree()
                    _PBillName = Srchvoucher.NewBillName.Text
                    _PBillFor = Srchvoucher.BillFor.Text
                    ' The bill is looked up by both name and BillFor. A result of 0 is taken as
                    ' not found and ends the command.
                    _PBillID = SingleInteger("SELECT ID FROM GUI_Page_Settings WHERE BillName='" & _PBillName.Replace("'", "''") & "' And BillFor='" & _PBillFor.Replace("'", "''") & "'", False)
                    If _PBillID = 0 Then
                        Exit Sub
                    End If
                    LoadTree()
                    LoadPage(_PBillID)
                    ' The table list is stored as one "+"-joined string, read after LoadPage. For
                    ' example, "Sales+Items" rebuilds _PTableArrayList as Sales, Items.
                    Dim tables() As String = _PTableList.Split("+")
                    _PTableArrayList.Clear()
                    For i = 0 To tables.Length - 1
                        _PTableArrayList.Add(tables(i).ToString)
                    Next

                    Dim RParent As New GUI_Page_Property
                    PropertyGrid1.SelectedObject = RParent
                    Mode = "Open"
                End If
            Finally
                If Not Srchvoucher Is Nothing Then
                    Srchvoucher.Dispose()
                End If
            End Try
        ElseIf Field = "UnSetExceptthis" Then
            ' These two updates run in this order, so this bill ends with SetDefault 1 and every
            ' other bill in the table, whatever its BillFor, ends with 0.
            Cmd_Execute("UPDATE GUI_Page_Settings SET SetDefault =1 WHERE ID='" & _PBillID & "'")
            Cmd_Execute("UPDATE GUI_Page_Settings SET SetDefault =0 WHERE ID<>'" & _PBillID & "'")
        ElseIf Field = "Newline" Then
            Dim NodeName As String = TreeView.SelectedNode.Text

            ' Only a section node (text containing HEADER, BODY or FOOTER) can take a new line.
            ' The match is by substring.
            If NodeName.Contains("HEADER") Or NodeName.Contains("BODY") Or NodeName.Contains("FOOTER") Then
            Else : Exit Sub
            End If

            'Exit if there is no bill is exist
            If _PBillID = "" Then Exit Sub

            'GET THE NEXT LINE NAME
            ClearLine()
            ' The next LineName is numbered within this bill and _LLineHead. The tree node is
            ' added under NodeName, so the row and the node land in the same section only when
            ' _LLineHead equals NodeName.
            _LLineName = Get_NextVNumber("gui_line_settings", "LineName", "Line", " And (Bill_ID='" & _PBillID & "' And LineHead='" & _LLineHead & "') ")

            'INSERT DEFUALT TO DATABASE 
            Process = Cmd_Execute("Insert Into GUI_Line_Settings (Bill_ID,LineHead,LineName,Visible,Shape,ShapeX,ShapeY,ShapeX1,ShapeY1,BackType,BackColor,Border,BorderColor,BorderStyle,BorderWidth,Width,Height,OnPage,Condition) Values('" & _PBillID & "','" & _LLineHead & "','" & _LLineName & "','" & _LVisible & "','" & _LShape & "','" & _lShapeAxis.Left & "','" & _lShapeAxis.Top & "','" & _lShapeAxis.Right & "','" & _lShapeAxis.Bottom & "','" & _LBackType & "','" & _LBackColor.ToArgb & "','" & _LBorder & "','" & _LBorderColor.ToArgb & "','" & _LBorderStyle & "','" & _LBorderWidth & "','" & _LSize.Width & "','" & _LSize.Height & "','" & _LOnPage & "','" & _LCondition & "')")

            'ADD THE NEW LINE TO TREE VIEW
            If Process = True Then
                Dim RNewNode As New TreeNode
                ' The new line's ID is the largest ID in GUI_Line_Settings, read just after the
                ' insert. It goes into the node's Tag, which the later move, copy and delete
                ' branches read.
                _LLineID = SingleInteger("Select Max(ID) From GUI_Line_Settings", False)
                RNewNode.Name = _LLineName
                RNewNode.Text = _LLineName
                RNewNode.Tag = _LLineID
                RNewNode.ContextMenuStrip = CMSLine
                RNewNode.ImageIndex = 2
                ' Section nodes are found by key, so each section node's Name must equal the
                ' NodeName text.
                TreeView.Nodes(0).Nodes(NodeName).Nodes.Add(RNewNode)

                Dim RParent As New GuI_Line_Propery
                PropertyGrid1.SelectedObject = RParent
            End If

        ElseIf Field = "DuplicateBill" Then


            Dim BName As String = ""
            Dim BFor As String = ""

            ' The same Newvoucher dialog as Newbill supplies the copy's name and BillFor. Tag is
            ' set to "New" here, which Newbill does not do.
            Newvoucher.Tag = "New"
            Newvoucher.AccessibleDescription = "GUI"

            If Newvoucher.ShowDialog = Windows.Forms.DialogResult.OK Then
                BName = Newvoucher.NewBillName.Text
                BFor = Newvoucher.BillFor.Text
                Dim Source, Distination As New ArrayList
                Source.Add("ID")
                ' Each Distination entry is a column name and a quoted value joined by ^. For the
                ' page row it carries the new BillName.
                Distination.Add("BillName^'" & SqlText(BName) & "'")

                Dim FindWhat As String = "", IReplcewith As String = ""

                FindWhat = InputBox("Find What", "Find")
                IReplcewith = ""
                ' The find text counts only if it has something besides spaces. Otherwise the
                ' replace prompt is skipped.
                If FindWhat.Replace(" ", "") <> "" Then
                    IReplcewith = InputBox(FindWhat & " Replace To", "Find")
                Else
                    FindWhat = ""
                End If


                ' A blank replace text clears both values. For example, find "Sales" with replace
                ' "  " passes an empty pair, the same as no find.
                If IReplcewith.Replace(" ", "") = "" Then
                    FindWhat = ""
                    IReplcewith = ""
                End If

                ' For the page row, the last two arguments are "BillFor" and BFor. The
                ' find/replace pair is passed only for the line and field rows.
                If Get_Duplicate_Table_Row("gui_page_settings", Source, Distination, " Where ID='" & _PBillID & "'", "BillFor", BFor) Then
                    ' The copied page row is taken to be the one with the largest ID.
                    Dim HNewBillID As Integer = SingleInteger("Select Max(ID) From Gui_Page_Settings", False)

                    Dim DT As New DataTable
                    ' Each line of the source bill is copied with Bill_ID pointing at the new page
                    ' row. The fields of that source line are then copied with both Bill_ID and
                    ' Line_ID pointing at the new rows.
                    DT = Get_Datatable("Select ID From Gui_Line_Settings Where Bill_ID='" & _PBillID & "'")
                    For i = 0 To DT.Rows.Count - 1
                        Source.Clear()
                        Distination.Clear()
                        Source.Add("ID")
                        Distination.Add("Bill_ID^'" & HNewBillID & "'")
                        If Get_Duplicate_Table_Row("gui_line_settings", Source, Distination, " Where ID='" & DT.Rows(i).Item(0) & "'", FindWhat, IReplcewith) Then
                            Dim LNewBillID As Integer = SingleInteger("Select Max(ID) From Gui_Line_Settings ", False)
                            Source.Clear()
                            Distination.Clear()
                            Source.Add("ID")
                            Distination.Add("Bill_ID^'" & HNewBillID & "'")
                            Distination.Add("Line_ID^'" & LNewBillID & "'")

                            If Get_Duplicate_Table_Row("gui_field_settings", Source, Distination, " Where Line_ID='" & DT.Rows(i).Item(0) & "'", FindWhat, IReplcewith) = True Then
                            Else
                                ' When a field copy fails, only the new page row and the current
                                ' new line row are deleted. Lines and fields copied in earlier
                                ' passes remain.
                                Cmd_Execute("Delete From Gui_Page_Settings Where ID='" & HNewBillID & "'")
                                Cmd_Execute("Delete From Gui_Line_Settings Where ID='" & LNewBillID & "'")
                                Exit Sub
                            End If
                        Else
                            ' When a line copy fails, only the new page row is deleted before
                            ' exiting.
                            Cmd_Execute("Delete From Gui_Page_Settings Where ID='" & HNewBillID & "'")
                            Exit Sub
                        End If
                    Next
                    MsgBox("Duplicate Successfull")
                    LoadTree()
                    PropertyGrid1.SelectedObject = Nothing
                End If
            End If

        ElseIf Field = "Deletebill" Then
            ' The bill is deleted without a confirmation prompt, in page, line, field order, keyed
            ' by _PBillID.
            Cmd_Execute("delete from GUI_Page_Settings Where ID='" & _PBillID & "'")
            Cmd_Execute("delete from GUI_Line_Settings Where Bill_ID='" & _PBillID & "'")
            Cmd_Execute("delete from GUI_Field_Settings Where Bill_ID='" & _PBillID & "'")
            LoadTree()
            PropertyGrid1.SelectedObject = Nothing
            MsgBox("Refresh Successfully")
        ElseIf Field = "Refresh" Then
            ' Renumbers each section's lines as Line1, Line2, … and each line's fields as Field1,
            ' Field2, …. The order is the one given by the database function dbo.removechar on the
            ' current names, so three lines in that order become Line1, Line2 and Line3 whatever
            ' their numbers were.
            Dim Lines As New ArrayList
            Lines.Add("HEADER")
            Lines.Add("BODY")
            Lines.Add("FOOTER")
            For k As Integer = 0 To Lines.Count - 1
                Dim Linedt As New DataTable
                Linedt = Get_Datatable("Select ID From GUI_Line_Settings Where LineHead='" & Lines(k) & "' And Bill_ID='" & _PBillID & "' Order By dbo.removechar(linename)")
                For m As Integer = 0 To Linedt.Rows.Count - 1
                    Cmd_Execute("Update GUI_Line_Settings Set LineName='" & "Line" & m + 1 & "' Where ID='" & Linedt.Rows(m).Item(0) & "'")
                    Dim Fielddt As New DataTable
                    Fielddt = Get_Datatable("Select ID From GUI_Field_Settings Where Bill_ID='" & _PBillID & "' And Line_ID='" & Linedt.Rows(m).Item(0) & "'  Order By dbo.removechar(FieldName)")
                    For my As Integer = 0 To Fielddt.Rows.Count - 1
                        Cmd_Execute("Update GUI_Field_Settings Set FieldName='" & "Field" & my + 1 & "' Where ID='" & Fielddt.Rows(my).Item(0) & "'")
                    Next
                Next
            Next
            ' The tree is reloaded even without a bill. The page, property grid and mode are reset
            ' only when _PBillID is not 0.
            LoadTree()
            If _PBillID = 0 Then Exit Sub
            LoadTree()
            LoadPage(_PBillID)
            Dim RParent As New GUI_Page_Property
            PropertyGrid1.SelectedObject = RParent
            Mode = "Open"
            MsgBox("Refresh Successfully")
        ElseIf Field = "Copyline" Then
            ' The selected node must be a line under a section. Its parent's text decides, and the
            ' node's Tag holds the line ID.
            Dim lHead As String = TreeView.SelectedNode.Parent.Text
            Dim LName As String = TreeView.SelectedNode.Text

            If lHead.Contains("HEADER") Or lHead.Contains("BODY") Or lHead.Contains("FOOTER") Then
            Else : Exit Sub
            End If

            ' The copied line's ID is kept on the paste item's Tag until a Pasteline command reads
            ' it.
            CMIPasteline.Tag = TreeView.SelectedNode.Tag
            CMIPasteline.Enabled = True

        ElseIf Field = "Pasteline" Then
            ' Pasting targets the selected section node. The copy's name is numbered within that
            ' section of the current bill.
            Dim NodeName As String = TreeView.SelectedNode.Text

            If NodeName.Contains("HEADER") Or NodeName.Contains("BODY") Or NodeName.Contains("FOOTER") Then
            Else : Exit Sub
            End If
            Dim Source, Distination As New ArrayList
            Source.Clear()
            Distination.Clear()
            Dim MyLinename As String
            MyLinename = Get_NextVNumber("gui_line_settings", "LineName", "Line", " And (Bill_ID='" & _PBillID & "' And LineHead='" & NodeName & "') ")
            ' The copied line row overrides only LineName and LineHead, so its other columns,
            ' Bill_ID included, come from the source row.
            Distination.Add("LineName^'" & MyLinename & "'")
            Distination.Add("LineHead^'" & NodeName & "'")
            Source.Add("ID")
            If Get_Duplicate_Table_Row("gui_line_settings", Source, Distination, " Where ID='" & CMIPasteline.Tag & "'", "", "") Then

                Dim DT As New DataTable
                DT = Get_Datatable("Select ID From Gui_Field_Settings Where Line_ID='" & CMIPasteline.Tag & "'")
                ' The new line's ID is read before the field copies. Those insert into another
                ' table, so Max(ID) here still points at the pasted line.
                Dim HNewBillID As Integer = SingleInteger("Select Max(ID) From Gui_Line_Settings", False)

                For i As Integer = 0 To DT.Rows.Count - 1
                    Source.Clear()
                    Distination.Clear()
                    Source.Add("ID")
                    Distination.Add("Line_ID^'" & HNewBillID & "'")
                    If Get_Duplicate_Table_Row("Gui_Field_settings", Source, Distination, " Where ID='" & DT.Rows(i).Item(0) & "'", "", "") Then

                    Else
                        ' When a field copy fails, the new line row is deleted, but the loop goes
                        ' on and the success message is still shown.
                        Cmd_Execute("Delete From Gui_Line_Settings Where ID='" & HNewBillID & "'")
                    End If
                Next


            End If
            LoadTree()
            If _PBillID = 0 Then Exit Sub
            LoadTree()
            LoadPage(_PBillID)
            Dim RParent As New GUI_Page_Property
            PropertyGrid1.SelectedObject = RParent
            MsgBox("Pasted Successfully")
        ElseIf Field = "Importlines" Then

        ElseIf Field = "Duplicateline" Then
            Dim Source, Distination As New ArrayList
            Source.Add("ID")

            Dim MyLinename As String = ""

            ' The duplicate is named within _LLineHead. It is then found by bill, section and that
            ' name rather than by Max(ID).
            MyLinename = Get_NextVNumber("gui_line_settings", "LineName", "Line", " And (Bill_ID='" & _PBillID & "' And LineHead='" & _LLineHead & "') ")
            Distination.Add("LineName^'" & MyLinename & "'")

            If Get_Duplicate_Table_Row("gui_line_settings", Source, Distination, " Where ID='" & TreeView.SelectedNode.Tag & "'", "", "") Then
                Dim RNewNode As New TreeNode

                _LLineID = SingleInteger("Select ID From GUI_Line_Settings Where Bill_ID='" & _PBillID & "' And LineHead='" & _LLineHead & "' And LineName='" & MyLinename & "'", False)
                RNewNode.Name = MyLinename
                RNewNode.Text = MyLinename

                ' The source line's ID must be read before SelectedNode is switched to the new
                ' node. It is used below to find the fields to copy.
                Dim MyOldLineID As Integer = TreeView.SelectedNode.Tag

                RNewNode.Tag = _LLineID
                RNewNode.ContextMenuStrip = CMSLine
                RNewNode.ImageIndex = 2
                ' The new node is attached under the section keyed by _LLineHead.
                TreeView.Nodes(0).Nodes(_LLineHead).Nodes.Add(RNewNode)

                LoadLine(_LLineID)
                TreeView.SelectedNode = RNewNode

                Dim RParent As New GuI_Line_Propery
                PropertyGrid1.SelectedObject = RParent

                Source.Clear()
                Distination.Clear()

                Source.Add("ID")
                ' The fields of the old line are copied with Line_ID set to the new line.
                Distination.Add("Line_ID^'" & _LLineID & "'")

                Get_Duplicate_Table_Row("gui_field_settings", Source, Distination, " Where Line_ID='" & MyOldLineID & "'", "", "")


                ' SelectedNode is now the new node, so its Tag is the duplicate line's ID.
                LoadFieldTree(TreeView.SelectedNode.Tag, _PBillID, _LLineHead, _LLineName)
                MsgBox(MyLinename & " Successfully Duplicated")
            Else
                MsgBox("Duplication Failed")
            End If

        ElseIf Field = "Duplicatefield" Then

            ' A field can be duplicated only while the line's field widths leave room. For
            ' example, with a line width of 500, fields summing to 500 are refused, while fields
            ' summing to 420 pass and set _FSize.Width to 80.
            If _LSize.Width <= SingleInteger("Select Sum(Width) From GUI_Field_Settings Where Line_ID='" & _LLineID & "' And Bill_ID='" & _PBillID & "'", False) Then
                MsgBox("Can't Add Duplicate Field")
                Exit Sub
            End If

            _FSize.Width = _LSize.Width - SingleInteger("Select Sum(Width) From GUI_Field_Settings Where Line_ID='" & _LLineID & "' And Bill_ID='" & _PBillID & "'", False)

            Dim Source, Distination As New ArrayList

            Source.Add("ID")
            Dim MyLinename As String
            MyLinename = Get_NextVNumber("gui_field_settings", "FieldName", "Field", " And (Bill_ID='" & _PBillID & "' And Line_ID='" & _LLineID & "') ")
            Distination.Add("FieldName^'" & MyLinename & "'")
            ' The selected node is a field. Its row is copied with only FieldName changed, and the
            ' copy is then found by bill, line and that new name.
            If Get_Duplicate_Table_Row("gui_field_settings", Source, Distination, " Where ID='" & TreeView.SelectedNode.Tag & "'", "", "") Then
                Dim RNewNode As New TreeNode
                _FFieldID = SingleInteger("Select ID From gui_field_settings Where Bill_ID='" & _PBillID & "' And Line_ID='" & _LLineID & "' And FieldName='" & MyLinename & "'", False)
                RNewNode.Name = MyLinename
                RNewNode.Text = MyLinename

                Dim MyOldFieldID As Integer = TreeView.SelectedNode.Tag

                RNewNode.Tag = _FFieldID
                RNewNode.ContextMenuStrip = CMSField
                RNewNode.ImageIndex = 3
                ' The node is attached by the keys _LLineHead and _LLineName, so those must name
                ' the field's section and line as they appear in the tree.
                TreeView.Nodes(0).Nodes(_LLineHead).Nodes(_LLineName).Nodes.Add(RNewNode)


                LoadField(_FFieldID)
                TreeView.SelectedNode = RNewNode

                Dim RParent As New GuI_Field_Propery
                PropertyGrid1.SelectedObject = RParent
                MsgBox(MyLinename & " Successfully Duplicated")
            Else
                MsgBox("Duplication Failed")
            End If
        ElseIf Field = "Newfield" Then

            ' A non-empty result from ClearField stops the command before anything is read or
            ' inserted.
            If ClearField() <> "" Then Exit Sub

            Dim Lname As String = TreeView.SelectedNode.Parent.Text
            Dim FName As String = TreeView.SelectedNode.Text

            ' The selected node must be a line: its parent is a section and its own text contains
            ' LINE in any case.
            If Lname.Contains("HEADER") Or Lname.Contains("BODY") Or Lname.Contains("FOOTER") Then
            Else : Exit Sub
            End If

            If Not FName.ToUpper.Contains("LINE") Then Exit Sub

            If _PBillID = "" Or _LLineID = "" Then Exit Sub

            ' The font is stored as "name,size,style", with the size in invariant culture so it
            ' keeps a dot decimal. For example, bold Tahoma 8.25 is stored as "Tahoma,8.25,1".
            Dim FGLFName As String = _FFontName.Name & "," & _FFontName.Size.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & _FFontName.Style


            'FIELD
            ' Shape,ShapeX,ShapeY,ShapeX1,ShapeY1,BackType,BackColor,Border,BorderColor,BorderStyle,BorderWidth
            ',Height,Width,Direction
            ',Horizantal,Vertical
            ',FieldType,DataType,DecimalPlace,DateFormat,Prefix,Suffix,Find1,Replace1,Find2,Replace2,RemoveChar,WordWrap,FontColor,FontName
            ',Formula,FormulaType,FormulaExpression,Sort,Functions,PageTotal,OnPage
            ',BaseTable,BaseField
            ',Table1,Field1,Show1
            ',Table2,Field2,Show2
            ',Table3,Field3,Show3
            ',Table4,Field4,Show4
            ',Condition


            _FFieldName = Get_NextVNumber("gui_field_settings", "Fieldname", "Field", " And (Bill_ID='" & _PBillID & "' And Line_ID='" & _LLineID & "') ")


            ' Body fields take the page's base table. Header and footer fields keep whatever
            ' _FBaseTable holds.
            If _LLineHead = "BODY" Then
                _FBaseTable = _PBaseTable
            End If

            Process = Cmd_Execute("Insert Into GUI_Field_Settings (FieldName,Bill_ID,Line_ID,Visible,Shape,ShapeX,ShapeY,ShapeX1,ShapeY1,BackType,BackColor,Border,BorderColor,BorderStyle,BorderWidth,Height,Width,Direction,Horizantal,Vertical,FieldType,DataType,DecimalPlace,Numbertoword,DateFormat,Prefix,Suffix,Find1,Replace1,Find2,Replace2,RemoveChar,WordWrap,FontColor,FontName,Formula,FormulaType,FormulaExpression,Sort,Functions,PageTotal,OnPage,BaseTable,BaseField,Table1,Field1,Show1,Table2,Field2,Show2,Table3,Field3,Show3,Table4,Field4,Show4,Condition) Values('" & _FFieldName & "','" & _PBillID & "','" & _LLineID & "','" & _FVisible & "','" & _FShape & "','" & _fShapeAxis.Left & "','" & _fShapeAxis.Top & "','" & _fShapeAxis.Right & "','" & _fShapeAxis.Bottom & "','" & _FBackType & "','" & _FBackColor.ToArgb & "','" & _FBorder & "','" & _FBorderColor.ToArgb & "','" & _FBorderStyle & "','" & _FBorderWidth & "','" & _FSize.Height & "','" & _FSize.Width & "','" & _FDirection & "','" & _FHorizantal & "','" & _FVertical & "','" & _FFieldType & "','" & _FDataType & "','" & _FDecimalPlace & "','" & _FNumberToWord & "','" & _FDateFormat & "','" & _FPrefix & "','" & _FSuffix & "','" & _FFindI & "','" & _FReplaceI & "','" & _FFindII & "','" & _FReplaceII & "','" & _FRemoveChar & "','" & _FWordWrap & "','" & _FFontColor.ToArgb & "','" & FGLFName & "','" & _FFormula & "','" & _FFormulaType & "','" & _FFormulaExpression & "','" & _FSort & "','" & _FFunctions & "','" & _FPageTotal & "','" & _FOnPage & "','" & _FBaseTable & "','" & _FBaseField & "','" & _FTable1 & "','" & _FField1 & "','" & _FShow1 & "','" & _FTable2 & "','" & _FField2 & "','" & _FShow2 & "','" & _FTable3 & "','" & _FField3 & "','" & _FShow3 & "','" & _FTable4 & "','" & _FField4 & "','" & _FShow4 & "','" & _FCondition & "')")
            If Process = True Then
                ' The new field's ID is the largest ID among fields of this line, read right after
                ' the insert.
                _FFieldID = SingleInteger("Select Max(ID) From GUI_Field_Settings Where Line_ID='" & _LLineID & "'", False)
                Dim RNewNode As New TreeNode
                RNewNode.Name = _FFieldName
                RNewNode.Text = _FFieldName
                RNewNode.Tag = _FFieldID
                RNewNode.ImageIndex = 3
                RNewNode.ContextMenuStrip = CMSField
                ' The node is placed by the texts of the selected line and its section, used as
                ' keys.
                TreeView.Nodes(0).Nodes(Lname).Nodes(FName).Nodes.Add(RNewNode)
                Dim RParent As New GuI_Field_Propery
                PropertyGrid1.SelectedObject = RParent
            End If
        ElseIf Field = "Deleteline" Then
            ' Only child nodes currently in the tree block the delete. Rows in the database that
            ' are not loaded into the tree are not counted.
            If TreeView.SelectedNode.Nodes.Count <> 0 Then
                MsgBox("Can't Delete,Having Sub Data")
                Exit Sub
            End If

            If MsgBox("Wants To Delete " & TreeView.SelectedNode.Text & " IT?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If Cmd_Execute("Delete From GUI_Line_Settings  Where ID='" & TreeView.SelectedNode.Tag & "'") Then
                    TreeView.SelectedNode.Remove()
                    MsgBox("Deleted Successfully")
                Else
                    MsgBox("Can't Delete ")
                End If
            Else
                MsgBox("Deletion Cancelled")
            End If
        ElseIf Field = "Deletefield" Then
            ' As with lines, only field nodes present in the tree block the delete.
            If TreeView.SelectedNode.Nodes.Count <> 0 Then
                MsgBox("Can't Delete,Having Sub Data")
                Exit Sub
            End If
            If MsgBox("Wants To Delete " & TreeView.SelectedNode.Text & " IT?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If Cmd_Execute("Delete From GUI_Field_Settings Where ID='" & TreeView.SelectedNode.Tag & "'") Then
                    TreeView.SelectedNode.Remove()
                    MsgBox("Deleted Successfully")
                Else
                    MsgBox("Can't Delete")
                End If
            Else
                MsgBox("Deletion Cancelled")
            End If

        ElseIf Field = "Zoomin" Then
            ' Zoom in adds a whole unit while zoom out subtracts 0.1, so 1 becomes 2 after one
            ' zoom in and 1.9 after one zoom out.
            _PZoom += 1
            P_PPControl.Zoom = _PZoom
        ElseIf Field = "Zoomout" Then
            _PZoom -= 0.1
            P_PPControl.Zoom = _PZoom
        ElseIf Field = "LMoveup" Then
            ' If the line above is expanded, the node before the selection is one of its fields.
            ' Collapsing that line makes PrevVisibleNode the line itself.
            If TreeView.SelectedNode.PrevVisibleNode.Name.ToLower.Contains("field") Then
                TreeView.SelectedNode.PrevVisibleNode.Parent.Toggle()
            End If
            Dim PrevNodeTextName As String = TreeView.SelectedNode.PrevVisibleNode.Name
            Dim SelectedNodeTextName As String = TreeView.SelectedNode.Name
            Dim PrevNodeLineID As String = TreeView.SelectedNode.PrevVisibleNode.Tag
            Dim SelectedNodeLineID As String = TreeView.SelectedNode.Tag

            ' Moving up swaps the two names by ID. For example, with Line1 as ID 5 and Line2 as ID
            ' 7 selected, ID 5 becomes Line2 and ID 7 becomes Line1.
            If PrevNodeTextName.ToLower.Contains("line") And SelectedNodeTextName.ToLower.Contains("line") Then
                Cmd_Execute("Update GUI_Line_Settings Set LineName='" & SelectedNodeTextName & "' Where ID='" & PrevNodeLineID & "'")
                Cmd_Execute("Update GUI_Line_Settings Set LineName='" & PrevNodeTextName & "' Where ID='" & SelectedNodeLineID & "'")

                If TreeView.SelectedNode.Parent.Text.ToLower.Contains("header") Or TreeView.SelectedNode.Parent.Text.ToLower.Contains("footer") Or TreeView.SelectedNode.Parent.Text.ToLower.Contains("body") Then
                    ' The selection moves to the section before its children are cleared. The
                    ' section's lines are then rebuilt from the database so the tree shows the
                    ' swapped names.
                    Dim Section As TreeNode = TreeView.SelectedNode.Parent
                    Section.Nodes.Clear()
                    TreeView.SelectedNode = Section
                    If Section.Nodes.Count = 0 Then LoadLineTree(Section.Text)
                End If
            End If
        ElseIf Field = "LMovedown" Then
            ' When the selected line is the last visible node, NextVisibleNode is Nothing and the
            ' read throws. The empty Catch then leaves everything unchanged.
            Try
                Dim NextNodeTextName As String = TreeView.SelectedNode.NextVisibleNode.Name
                Dim SelectedNodeTextName As String = TreeView.SelectedNode.Name
                Dim NextNodeLineID As String = TreeView.SelectedNode.NextVisibleNode.Tag
                Dim SelectedNodeLineID As String = TreeView.SelectedNode.Tag
                ' If the selected line is expanded, the next visible node is its first field,
                ' whose name holds no "line", so nothing is swapped.
                If NextNodeTextName.ToLower.Contains("line") And SelectedNodeTextName.ToLower.Contains("line") Then
                    Cmd_Execute("Update GUI_Line_Settings Set LineName='" & SelectedNodeTextName & "' Where ID='" & NextNodeLineID & "'")
                    Cmd_Execute("Update GUI_Line_Settings Set LineName='" & NextNodeTextName & "' Where ID='" & SelectedNodeLineID & "'")
                    If TreeView.SelectedNode.Parent.Text.ToLower.Contains("header") Or TreeView.SelectedNode.Parent.Text.ToLower.Contains("footer") Or TreeView.SelectedNode.Parent.Text.ToLower.Contains("body") Then
                        Dim Section As TreeNode = TreeView.SelectedNode.Parent
                        TreeView.SelectedNode = Section
                        Section.Nodes.Clear()
                        If Section.Nodes.Count = 0 Then LoadLineTree(Section.Text)
                    End If
                End If
            Catch ex As Exception

            End Try
        ElseIf Field = "FMoveup" Then
            ' Field moves swap FieldName values by ID, the same way line moves swap LineName
            ' values.
            Dim PrevNodeTextName As String = TreeView.SelectedNode.PrevVisibleNode.Name
            Dim SelectedNodeTextName As String = TreeView.SelectedNode.Name
            Dim PrevNodeLineID As String = TreeView.SelectedNode.PrevVisibleNode.Tag
            Dim SelectedNodeLineID As String = TreeView.SelectedNode.Tag

            ' For the first field of a line, the previous visible node is the line itself, whose
            ' name holds no "field", so no swap happens.
            If PrevNodeTextName.ToLower.Contains("field") And SelectedNodeTextName.ToLower.Contains("field") Then
                Cmd_Execute("Update GUI_Field_Settings Set FieldName='" & SelectedNodeTextName & "' Where ID='" & PrevNodeLineID & "'")
                Cmd_Execute("Update GUI_Field_Settings Set FieldName='" & PrevNodeTextName & "' Where ID='" & SelectedNodeLineID & "'")

                If TreeView.SelectedNode.Parent.Text.ToLower.Contains("line") Then
                    ' The line's ID, name and section name are read before its children are
                    ' cleared, and LoadFieldTree then rebuilds the line's fields from them.
                    Dim RLineid As Integer = TreeView.SelectedNode.Parent.Tag
                    Dim RLineName As String = TreeView.SelectedNode.Parent.Name
                    Dim RSNodeline As String = TreeView.SelectedNode.Parent.Parent.Name
                    Dim LineNode As TreeNode = TreeView.SelectedNode.Parent
                    LineNode.Nodes.Clear()
                    TreeView.SelectedNode = LineNode
                    LoadFieldTree(RLineid, _PBillID, RSNodeline, RLineName)
                End If
            End If
        ElseIf Field = "FMovedown" Then
            ' Unlike moving up, a missing next node is checked here and ends the command quietly.
            If TreeView.SelectedNode.NextVisibleNode Is Nothing Then Exit Sub
            Dim NextNodeTextName As String = TreeView.SelectedNode.NextVisibleNode.Name
            Dim SelectedNodeTextName As String = TreeView.SelectedNode.Name
            Dim NextNodeLineID As String = TreeView.SelectedNode.NextVisibleNode.Tag
            Dim SelectedNodeLineID As String = TreeView.SelectedNode.Tag
            If NextNodeTextName.ToLower.Contains("field") And SelectedNodeTextName.ToLower.Contains("field") Then
                Cmd_Execute("Update GUI_Field_Settings Set FieldName='" & SelectedNodeTextName & "' Where ID='" & NextNodeLineID & "'")
                Cmd_Execute("Update GUI_Field_Settings Set FieldName='" & NextNodeTextName & "' Where ID='" & SelectedNodeLineID & "'")

                If TreeView.SelectedNode.Parent.Text.ToLower.Contains("line") Then
                    Dim RLineid As Integer = TreeView.SelectedNode.Parent.Tag
                    Dim RLineName As String = TreeView.SelectedNode.Parent.Name
                    Dim RSNodeline As String = TreeView.SelectedNode.Parent.Parent.Name
                    Dim LineNode As TreeNode = TreeView.SelectedNode.Parent
                    LineNode.Nodes.Clear()
                    TreeView.SelectedNode = LineNode
                    LoadFieldTree(RLineid, _PBillID, RSNodeline, RLineName)
                End If
            End If
        ElseIf Field = "Exportto" Then
            Dim k As New ArrayList
            Dim Openvoucher As New Searchvoucher
            Try
                Openvoucher.Tag = "Open"
                Openvoucher.AccessibleDescription = "GUI"
                If Openvoucher.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Only the chosen bill's name is passed to exportguibill, not its BillFor.
                    Dim _BillName As String = Openvoucher.NewBillName.Text
                    exportguibill(_BillName)
                End If
            Finally
                If Not Openvoucher Is Nothing Then
                    Openvoucher.Dispose()
                End If
            End Try
        ElseIf Field = "Importfrom" Then
            Try
                Newvoucher.AccessibleDescription = "GUI"
                If Newvoucher.ShowDialog = Windows.Forms.DialogResult.OK Then

                    Dim _BillName As String = Newvoucher.NewBillName.Text
                    Dim _BillFor As String = Newvoucher.BillFor.Text

                    ' As with Newbill, the name must be unused under every BillFor before any file
                    ' is read.
                    If SingleInteger("Select Count(*) From GUI_Page_Settings Where BillName='" & _BillName.Replace("'", "''") & "'", False) <> 0 Then
                        MsgBox("Already Exist", MsgBoxStyle.Information)
                        Exit Sub
                    End If

                    Dim Dig As New OpenFileDialog()
                    If Dig.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dim sr As New StreamReader(Dig.FileName)
                        Dim Query As String = sr.ReadToEnd
                        sr.Close()
                        If Query <> "" Then
                            Dim RResult As Boolean = False
                            ' The quoted placeholders are replaced first, so '#NBName#' becomes
                            ' 'Sales Bill' rather than ''Sales Bill''. Bare #NBName# and #Billfor#
                            ' then become quoted literals as well.
                            Query = Query.Replace("'#NBName#'", "'" & _BillName.Replace("'", "''") & "'").Replace("'#Billfor#'", "'" & _BillFor.Replace("'", "''") & "'").Replace("#NBName#", "'" & _BillName.Replace("'", "''") & "'").Replace("#Billfor#", "'" & _BillFor.Replace("'", "''") & "'").ToString
                            ' Each piece of the split file runs as its own command, and empty
                            ' pieces are skipped.
                            Dim QueryArray As String() = Query.Split(vbCrLf)
                            For i As Integer = 0 To QueryArray.Length - 1
                                If QueryArray(i) = "" Then
                                Else

                                    RResult = Cmd_Execute(QueryArray(i))
                                End If

                            Next
                            ' RResult is overwritten on each command, so the message depends on
                            ' the last non-empty command alone. Errors anywhere are swallowed by
                            ' the empty Catch.
                            If RResult = True Then MsgBox("Imported successfully")
                        End If
                    End If
                End If
            Catch ex As Exception

            End Try
        ElseIf Field = "Replace" Then
            Dim RfindWhat As String = InputBox("Enter Find Word", "")
            Dim RReplaceWith As String = InputBox("Enter Replace Word For " & RfindWhat, "")

            ' The replace texts are SQL-quoted and applied with the database REPLACE function
            ' across this bill's rows only.
            If MsgBox("Can I Replace The " & RfindWhat & " Into " & RReplaceWith, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim SqlFind As String = RfindWhat.Replace("'", "''")
                Dim SqlReplace As String = RReplaceWith.Replace("'", "''")
                Dim ismulti As Boolean
                'replace the formula
                ismulti = Cmd_Execute("Update Gui_Field_Settings Set FormulaExpression =Replace(FormulaExpression ,'" & SqlFind & "','" & SqlReplace & "'),BaseTable=Replace(BaseTable,'" & SqlFind & "','" & SqlReplace & "'),Table1=Replace(Table1 ,'" & SqlFind & "','" & SqlReplace & "'),Table2 =Replace(Table2,'" & SqlFind & "','" & SqlReplace & "'),Table3=Replace(Table3,'" & SqlFind & "','" & SqlReplace & "'),Table4=Replace(Table4,'" & SqlFind & "','" & SqlReplace & "'),Condition=Replace(Condition,'" & SqlFind & "','" & SqlReplace & "') Where Bill_ID='" & _PBillID & "'")

                ' The page row's table list, base table and condition are rewritten too. ismulti
                ' keeps only this second update's result, which decides the message.
                ismulti = Cmd_Execute("Update Gui_Page_Settings Set [Tables]=REPLACE ([Tables],'" & SqlFind & "','" & SqlReplace & "'),BaseTable=REPLACE ([BASETABLE],'" & SqlFind & "','" & SqlReplace & "'),Condition=REPLACE (Condition,'" & SqlFind & "','" & SqlReplace & "') Where ID='" & _PBillID & "'")
                If ismulti Then
                    MsgBox("REPLACED SUCCEEDED")
                End If
            Else
                MsgBox("REPLACE ABORTED")
            End If
        End If

    End Sub

End Class
