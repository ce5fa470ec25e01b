Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing.Drawing2D
Partial Public Class CUI_Voucher
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs one context-menu command, chosen by the Field text, against the CUI_Page_Settings,
    ''' CUI_Line_Settings and CUI_Field_Settings tables, then updates TreeView and PropertyGrid1 to
    ''' match. Sender and e are not read. State passes between commands through the form's fields:
    ''' _PBillID, _LLineID, _LLineHead, _LLineName and _FFieldID hold the current bill, line and
    ''' field, so most branches expect an earlier open, load or tree selection to have set them.
    ''' </summary>
    Sub CMIClickItems(ByVal Field As String, ByVal Sender As Object, ByVal e As EventArgs)

        ' This check sits outside the If chain, so the paste item is turned on for a Copyline call
        ' even if that branch below exits early.
        If Field = "Copyline" Then CMIPasteline.Enabled = True

        If Field = "Newbill" Then
            ' Clearing comes first because the INSERT below writes whatever page values (_PZoom,
            ' _PMargin, _PPaperSize and the rest) the form holds at that moment.
            Call ClearBill()
            Newvoucher.AccessibleDescription = "CUI"
            If Newvoucher.ShowDialog = Windows.Forms.DialogResult.OK Then
                Call LoadTree()
                _PBillName = Newvoucher.NewBillName.Text
                _PBillFor = Newvoucher.BillFor.Text
                ' The check uses BillName alone, so a name already used under any BillFor blocks a
                ' new bill. Single quotes are doubled so a name such as O'Neil still matches as
                ' one literal.
                If Not General_Class.SingleInteger("Select Count(*) From CUI_Page_Settings Where BillName='" & _PBillName.Replace("'", "''") & "'", False) = 0 Then
                    MsgBox("Already Exist", MsgBoxStyle.Information)
                    Exit Sub
                End If
                ' Condition is sent as an N'' literal so it keeps Unicode text. The other page
                ' values go in as ordinary quoted strings.
                Process = General_Class.Cmd_Execute("Insert Into CUI_Page_Settings (BillFor,BillName,Zoom,MAll,MLeft,MRight,MBottom,MTop,SetDefault,PaperType,PaperRows,Height,Width,PrinterName,Tables,BaseTable,BaseField,Condition) Values('" & _PBillFor.Replace("'", "''") & "','" & _PBillName.Replace("'", "''") & "','" & _PZoom & "','" & _PMargin.All & "','" & _PMargin.Left & "','" & _PMargin.Right & "','" & _PMargin.Bottom & "','" & _PMargin.Top & "','" & _PSetDefault & "','" & _PPaperType & "','" & _PPaperRows & "','" & _PPaperSize.Height & "','" & _PPaperSize.Width & "','" & _PPrinterName & "','" & _PTableList & "','" & _PBaseTable & "','" & _PBaseField & "',N'" & _PCondition & "')")
                If Process Then
                    Call LoadTree()
                    ' The new bill's ID is taken as the largest ID in the table right after the
                    ' insert.
                    _PBillID = General_Class.SingleInteger("Select Max(ID) From CUI_Page_Settings", False)
                    Dim PageP As New CUI_Page_Property
                    ' A fresh CUI_Page_Property is shown in the grid. Mode "New" tells later code
                    ' that this bill was just created and not opened.
                    PropertyGrid1.SelectedObject = PageP
                    Mode = "New"
                End If
            End If

        ElseIf Field = "Openbill" Then
            Call ClearBill()
            Searchvoucher.AccessibleDescription = "CUI"

            If Searchvoucher.ShowDialog = Windows.Forms.DialogResult.OK Then
                Call LoadTree()
                _PBillName = Searchvoucher.NewBillName.Text
                _PBillFor = Searchvoucher.BillFor.Text
                BTN_BILLNAME.Text = _PBillName
                ' The lookup matches both name and BillFor, because different BillFor values may
                ' share a name. A result of 0 means no row was found, and the command stops before
                ' anything is loaded.
                _PBillID = General_Class.SingleInteger("SELECT ID FROM CUI_Page_Settings WHERE BillName='" & _PBillName.Replace("'", "''") & "' And BillFor='" & _PBillFor.Replace("'", "''") & "'", False)
                If _PBillID = 0 Then Exit Sub
                Call LoadTree()
                Call LoadPage(_PBillID)
                ' The page's table list is stored as one '+'-joined string. For example,
                ' "Sales+Items" becomes two entries, Sales and Items, in _PTableArrayList, which
                ' is cleared first so no tables from an earlier bill remain.
                Dim Strtable() = _PTableList.Split("+")
                _PTableArrayList.Clear()
                For i = 0 To Strtable.Length - 1
                    _PTableArrayList.Add(Strtable(i).ToString())
                Next
                Dim PageP As New CUI_Page_Property
                PropertyGrid1.SelectedObject = PageP
                Mode = "Open"
            End If


        ElseIf Field = "Newline" Then
            Dim lFI As String
            lFI = TreeView.SelectedNode.Text
            ' A new line can only be added under a section node. The empty Then branch lets
            ' HEADER, BODY or FOOTER through, and any other selection ends the command.
            If lFI.Contains("HEADER") Or lFI.Contains("BODY") Or lFI.Contains("FOOTER") Then


            Else : Exit Sub
            End If
            If _PBillID = "" Then Exit Sub
            Call ClearLine()
            ' Get_NextVNumber picks the next "Line" name within this bill and _LLineHead, so
            ' numbering is separate for each section.
            _LLineName = General_Class.Get_NextVNumber("CUI_line_settings", "LineName", "Line", " And (Bill_ID='" & _PBillID & "' And LineHead='" & _LLineHead & "') ")
            ' The row is built from the _L values left by ClearLine, so a new line starts with
            ' those values.
            Process = General_Class.Cmd_Execute("Insert Into CUI_Line_Settings (Bill_ID,LineHead,LineName,Visible,Border,BorderStyle,MergeLine,Width,Height,OnPage) Values('" & _PBillID & "','" & _LLineHead & "','" & _LLineName & "','" & _LVisible & "','" & _LBorder & "','" & _LBorderStyle & "','" & _LMergeLine & "','" & _LSize.Width & "','" & _LSize.Height & "','" & _LOnPage & "')")
            If Process Then
                Dim TreeNode As New TreeNode

                ' The new line's ID is the highest ID in the table after the insert, and it is
                ' stored in the node's Tag for later commands.
                _LLineID = General_Class.SingleInteger("Select Max(ID) From CUI_Line_Settings", False)
                TreeNode.Name = _LLineName
                TreeNode.Text = _LLineName
                TreeNode.Tag = _LLineID
                TreeNode.ContextMenuStrip = CMSLine
                TreeNode.ImageIndex = 2
                ' The node goes under root node 0, then under the section found by key lFI. This
                ' depends on each section node's Name being the same as its Text.
                TreeView.Nodes(0).Nodes(lFI).Nodes.Add(TreeNode)
                Dim LineP As New CUI_Line_Propery
                PropertyGrid1.SelectedObject = LineP
            End If
        ElseIf Field = "DuplicateBill" Then
            Dim BillName As String = ""
            Dim BillFor As String = ""
            ' Tag "New" and AccessibleDescription "CUI" are set before the dialog opens so it can
            ' read them.
            Newvoucher.Tag = "New"
            Newvoucher.AccessibleDescription = "CUI"
            If Newvoucher.ShowDialog = Windows.Forms.DialogResult.OK Then
                BillName = Newvoucher.NewBillName.Text
                BillFor = Newvoucher.BillFor.Text
                Dim AL As New ArrayList
                AL.Add("ID")
                Dim VL As New ArrayList
                ' Overrides are passed as "Column^value" strings. Here the copy of the page row
                ' gets the new, quote-doubled BillName, while the new BillFor is passed as
                ' separate arguments and ID is listed in AL.
                VL.Add("BillName^" & "'" & BillName.Replace("'", "''") & "'")
                If General_Class.Get_Duplicate_Table_Row("cui_page_settings", AL, VL, " Where ID='" & _PBillID & "'", "BillFor", BillFor) Then
                    ' The copied page row is taken to be the one with the highest ID. Each copied
                    ' line is pointed at it.
                    Dim Temp_Tableid As Integer = General_Class.SingleInteger("Select Max(ID) From cui_Page_Settings", False)
                    Dim LdT As New DataTable
                    ' Every line of the source bill is copied in turn. Each line's fields are then
                    ' copied with both Bill_ID and Line_ID changed to the new parents.
                    LdT = General_Class.Get_Datatable("Select ID From cui_Line_Settings Where Bill_ID='" & _PBillID & "'")
                    Dim LL As Integer
                    For LL = 0 To LdT.Rows.Count - 1
                        AL.Clear() : VL.Clear()
                        AL.Add("ID")
                        VL.Add("Bill_ID^'" & Temp_Tableid & "'")
                        If General_Class.Get_Duplicate_Table_Row("cui_line_settings", AL, VL, " Where ID='" & LdT.Rows(LL).Item(0) & "'", "", "") Then
                            Dim Temp_LineID As Integer = General_Class.SingleInteger("Select Max(ID) From cui_Line_Settings ", False)
                            AL.Clear() : VL.Clear()
                            AL.Add("ID")
                            VL.Add("Bill_ID^'" & Temp_Tableid & "'")
                            VL.Add("Line_ID^'" & Temp_LineID & "'")
                            If General_Class.Get_Duplicate_Table_Row("cui_field_settings", AL, VL, " Where Line_ID='" & LdT.Rows(LL).Item(0) & "'", "", "") Then

                            Else
                                ' If copying a line's fields fails, the new page row and the line
                                ' row just copied are deleted, and the command ends without the
                                ' success message.
                                General_Class.Cmd_Execute("Delete From cui_Page_Settings Where ID='" & Temp_Tableid & "'")
                                General_Class.Cmd_Execute("Delete From cui_Line_Settings Where ID='" & Temp_LineID & "'")
                                Exit Sub

                            End If
                        Else
                            ' If a line copy fails, only the new page row is deleted before the
                            ' command exits.
                            General_Class.Cmd_Execute("Delete From cui_Page_Settings Where ID='" & Temp_Tableid & "'")
                            Exit Sub

                        End If


                    Next
                    MsgBox("Duplicate Successfull")
                    Call LoadTree()
                    PropertyGrid1.SelectedObject = Nothing
                End If
            End If
        ElseIf Field = "Deletebill" Then
            ' Page, lines and fields of the current bill are deleted one after another. The
            ' results are not checked, so the message appears whatever the three commands return.
            General_Class.Cmd_Execute("delete from CUI_Page_Settings Where ID='" & _PBillID & "'")
            General_Class.Cmd_Execute("delete from CUI_Line_Settings Where Bill_ID='" & _PBillID & "'")
            General_Class.Cmd_Execute("delete from CUI_Field_Settings Where Bill_ID='" & _PBillID & "'")
            Call LoadTree()
            PropertyGrid1.SelectedObject = Nothing
            MsgBox("Refresh Successfully")
        ElseIf Field = "UnSetExceptthis" Then
            ' After these two updates, the current bill is the only row in the whole table with
            ' SetDefault 1, whatever its BillFor.
            General_Class.Cmd_Execute("UPDATE CUI_Page_Settings SET SetDefault =1 WHERE ID='" & _PBillID & "'")
            General_Class.Cmd_Execute("UPDATE CUI_Page_Settings SET SetDefault =0 WHERE ID<>'" & _PBillID & "'")
        ElseIf Field = "Refresh" Then
            ' Each section's lines are renumbered in the order given by dbo.removechar on their
            ' names. In VB, + binds tighter than &, so "Line" & jj + 1 gives Line1, Line2 and so
            ' on. For example, three BODY lines become Line1, Line2 and Line3, and the fields
            ' under each line are renumbered Field1, Field2 and so on in the same way.
            Dim LlineHead As New ArrayList
            LlineHead.Add("HEADER")
            LlineHead.Add("BODY")
            LlineHead.Add("FOOTER")
            Dim DtLine As New DataTable
            Dim DtField As New DataTable
            For ii = 0 To LlineHead.Count - 1
                DtLine = General_Class.Get_Datatable("Select ID From CUI_Line_Settings Where LineHead='" & LlineHead.Item(ii) & "' And Bill_ID='" & _PBillID & "' Order By dbo.removechar(linename)")
                For jj = 0 To DtLine.Rows.Count - 1
                    General_Class.Cmd_Execute("Update CUI_Line_Settings Set LineName='" & "Line" & jj + 1 & "' Where ID='" & DtLine.Rows(jj).Item(0) & "'")
                    ' Fields are selected by both bill and line, so each line's numbering starts
                    ' again at Field1.
                    DtField = General_Class.Get_Datatable("Select ID From CUI_Field_Settings Where Bill_ID='" & _PBillID & "' And Line_ID='" & DtLine.Rows(jj).Item(0) & "'  Order By dbo.removechar(FieldName)")
                    For kk = 0 To DtField.Rows.Count - 1
                        General_Class.Cmd_Execute("Update CUI_Field_Settings Set FieldName='" & "Field" & kk + 1 & "' Where ID='" & DtField.Rows(kk).Item(0) & "'")
                    Next
                Next

            Next
            Call LoadTree()
            ' The tree is rebuilt even when no bill is open. The page is reloaded and shown only
            ' when _PBillID is not 0.
            If _PBillID = 0 Then Exit Sub
            Call LoadTree()
            Call LoadPage(_PBillID)
            Dim Pageproperty As New CUI_Page_Property
            PropertyGrid1.SelectedObject = Pageproperty
            Mode = "Open"
            MsgBox("Refresh Successfully")
        ElseIf Field = "Copyline" Then
            Dim PLinename As String
            Dim LLinename As String

            ' Copying needs a line node, meaning a node whose parent is a section. Only the line's
            ' ID (its Tag) is kept, in CMIPasteline.Tag, for Pasteline to use.
            PLinename = TreeView.SelectedNode.Parent.Text

            LLinename = TreeView.SelectedNode.Text

            If PLinename.Contains("HEADER") Or PLinename.Contains("BODY") Or PLinename.Contains("FOOTER") Then


            Else : Exit Sub
            End If


            CMIPasteline.Tag = TreeView.SelectedNode.Tag
            CMIPasteline.Enabled = True
        ElseIf Field = "Pasteline" Then
            ' The paste target must be a section node. Its text becomes both the LineHead and the
            ' naming scope for the new line.
            Dim PLineHead = TreeView.SelectedNode.Text

            If PLineHead.Contains("HEADER") Or PLineHead.Contains("BODY") Or PLineHead.Contains("FOOTER") Then


            Else : Exit Sub
            End If
            Dim lalrn As New ArrayList
            Dim lalrv As New ArrayList
            lalrn.Clear() : lalrv.Clear()
            Dim sLline_name As String
            ' The pasted line gets the next free "Line" name in the target section. Its LineHead
            ' is also overridden, so a line copied from HEADER can be pasted into BODY.
            sLline_name = General_Class.Get_NextVNumber("CUI_line_settings", "LineName", "Line", " And (Bill_ID='" & _PBillID & "' And LineHead='" & PLineHead & "') ")
            lalrv.Add("LineName^" & "'" & sLline_name & "'")
            lalrv.Add("LineHead^" & "'" & PLineHead & "'")
            lalrn.Add("ID")
            If General_Class.Get_Duplicate_Table_Row("CUI_line_settings", lalrn, lalrv, " Where ID='" & CMIPasteline.Tag & "'", "", "") Then
                Dim lfaldt As New DataTable
                ' The source line's fields are read by the ID saved at copy time. Each field is
                ' copied under the new line, found as the highest line ID.
                lfaldt = General_Class.Get_Datatable("Select ID From CUI_Field_Settings Where Line_ID='" & CMIPasteline.Tag & "'")

                Dim Llinemax As Integer = General_Class.SingleInteger("Select Max(ID) From CUI_Line_Settings", False)
                For i = 0 To lfaldt.Rows.Count - 1
                    lalrn.Clear() : lalrv.Clear()
                    lalrn.Add("ID")
                    lalrv.Add("Line_ID^" & "'" & Llinemax & "'")
                    If General_Class.Get_Duplicate_Table_Row("CUI_Field_settings", lalrn, lalrv, " Where ID='" & lfaldt.Rows(i).Item(0) & "'", "", "") Then



                    Else
                        ' If a field copy fails, the new line row is deleted, but the loop goes on
                        ' with the rest of the fields.
                        General_Class.Cmd_Execute("Delete From CUI_Line_Settings Where ID='" & Llinemax & "'")
                    End If
                Next


            End If


            ' The tree and page are reloaded so the pasted line and its fields appear from the
            ' database, not from hand-built nodes.
            Call LoadTree()
            If _PBillID = 0 Then Exit Sub
            Call LoadTree()
            Call LoadPage(_PBillID)
            Dim Pageproperty As New CUI_Page_Property
            PropertyGrid1.SelectedObject = Pageproperty
            Mode = "Open"
            MsgBox("Pasted Successfully")

        ElseIf Field = "Duplicateline" Then
            Dim aLN As New ArrayList
            Dim aLV As New ArrayList
            aLN.Add("ID")


            ' The copy stays in the current section (_LLineHead) and gets that section's next free
            ' "Line" name.
            Dim sLineName As String = General_Class.Get_NextVNumber("CUI_line_settings", "LineName", "Line", " And (Bill_ID='" & _PBillID & "' And LineHead='" & _LLineHead & "') ")
            aLV.Add("LineName^" & "'" & sLineName & "'")
            If General_Class.Get_Duplicate_Table_Row("CUI_line_settings", aLN, aLV, " Where ID='" & TreeView.SelectedNode.Tag & "'", "", "") Then
                Dim TreeNode As New TreeNode
                ' The new line's ID is looked up by bill, section and the name just given, not by
                ' the highest ID.
                _LLineID = General_Class.SingleInteger("Select ID From CUI_Line_Settings Where Bill_ID='" & _PBillID & "' And LineHead='" & _LLineHead & "' And LineName='" & sLineName & "'", False)
                TreeNode.Name = sLineName
                TreeNode.Text = sLineName
                ' The source line's ID is saved here because selecting the new node below changes
                ' TreeView.SelectedNode. The field copy at the end needs the source ID.
                Dim Temp_ID As Integer = TreeView.SelectedNode.Tag
                TreeNode.Tag = _LLineID
                TreeNode.ContextMenuStrip = CMSLine
                TreeNode.ImageIndex = 2
                TreeView.Nodes(0).Nodes(_LLineHead).Nodes.Add(TreeNode)
                Call LoadLine(_LLineID)
                TreeView.SelectedNode = TreeNode
                Dim LineP As New CUI_Line_Propery
                PropertyGrid1.SelectedObject = LineP
                aLN.Clear() : aLV.Clear()
                aLN.Add("ID")
                aLV.Add("Line_ID^" & "'" & _LLineID & "'")
                ' Fields of the source line are copied with Line_ID set to the new line. The
                ' return value is not checked.
                General_Class.Get_Duplicate_Table_Row("CUI_field_settings", aLN, aLV, " Where Line_ID='" & Temp_ID & "'", "", "")

                ' At this point the selected node is the new line, so its field nodes are loaded
                ' under it.
                LoadFieldTree(TreeView.SelectedNode.Tag, _PBillID, _LLineHead, _LLineName)
                MsgBox(sLineName & " Successfully Duplicated")
            Else
                MsgBox("Duplication Failed")
            End If
        ElseIf Field = "Duplicatefield" Then
            If _LSize.Width <= General_Class.SingleInteger("Select Sum(Width) From CUI_Field_Settings Where Line_ID='" & _LLineID & "' And Bill_ID='" & _PBillID & "'", False) Then
                MsgBox("Can't Add Duplicate Field") : Exit Sub
            End If
            _FSize.Width = _LSize.Width - General_Class.SingleInteger("Select Sum(Width) From CUI_Field_Settings Where Line_ID='" & _LLineID & "' And Bill_ID='" & _PBillID & "'", False)
            Dim aLN As New ArrayList
            Dim aLV As New ArrayList
            aLN.Add("ID")
            ' The next free "Field" name is counted within the current bill and line, and it is
            ' the only value overridden on the copied row.
            Dim sFieldName As String = General_Class.Get_NextVNumber("CUI_field_settings", "FieldName", "Field", " And (Bill_ID='" & _PBillID & "' And Line_ID='" & _LLineID & "') ")
            aLV.Add("FieldName^" & "'" & sFieldName & "'")
            If General_Class.Get_Duplicate_Table_Row("CUI_field_settings", aLN, aLV, " Where ID='" & TreeView.SelectedNode.Tag & "'", "", "") Then
                Dim TreeNode As New TreeNode
                ' The new field's ID is found by bill, line and the new name. The node path below
                ' is built from _LLineHead and _LLineName, so they must name the selected field's
                ' parents.
                _FFieldID = General_Class.SingleInteger("Select ID From CUI_field_settings Where Bill_ID='" & _PBillID & "' And Line_ID='" & _LLineID & "' And FieldName='" & sFieldName & "'", False)
                TreeNode.Name = sFieldName
                TreeNode.Text = sFieldName
                Dim Temp_ID As Integer = TreeView.SelectedNode.Tag
                TreeNode.Tag = _FFieldID
                TreeNode.ContextMenuStrip = CMSField
                TreeNode.ImageIndex = 3
                TreeView.Nodes(0).Nodes(_LLineHead).Nodes(_LLineName).Nodes.Add(TreeNode)
                Call LoadField(_FFieldID)
                TreeView.SelectedNode = TreeNode
                Dim FieldP As New CUI_Field_Propery
                PropertyGrid1.SelectedObject = FieldP
                MsgBox(sFieldName & " Successfully Duplicated")
            Else
                MsgBox("Duplication Failed")
            End If
        ElseIf Field = "Newfield" Then
            ' A non-empty result from ClearField ends the command before anything is inserted.
            If ClearField() <> "" Then Exit Sub
            Dim PLinename As String
            Dim LLinename As String

            PLinename = TreeView.SelectedNode.Parent.Text

            LLinename = TreeView.SelectedNode.Text

            ' A field can only be added to a line node. Its parent must be a section, and its own
            ' text must contain "LINE" in any letter case.
            If PLinename.Contains("HEADER") Or PLinename.Contains("BODY") Or PLinename.Contains("FOOTER") Then


            Else : Exit Sub
            End If
            If Not LLinename.ToUpper.Contains("LINE") Then Exit Sub
            ' A field needs both an open bill and a current line ID.
            If _PBillID = "" Or _LLineID = "" Then Exit Sub
            _FFieldName = General_Class.Get_NextVNumber("CUI_field_settings", "Fieldname", "Field", " And (Bill_ID='" & _PBillID & "' And Line_ID='" & _LLineID & "') ")
            ' Fields on BODY lines take the page's base table. Other sections keep the _FBaseTable
            ' value that is already set.
            If _LLineHead = "BODY" Then
                _FBaseTable = _PBaseTable
            End If
            Process = General_Class.Cmd_Execute("Insert Into CUI_Field_Settings (FieldName,Bill_ID,Line_ID,Visible,Border,BorderStyle,Height,Width,Horizantal,FieldType,DataType,DecimalPlace,Numbertoword,DateFormat,Prefix,Suffix,Find1,Replace1,Find2,Replace2,RemoveChar,Formula,FormulaType,FormulaExpression,Sort,Functions,PageTotal,OnPage,BaseTable,BaseField,Table1,Field1,Show1,Table2,Field2,Show2,Table3,Field3,Show3,Table4,Field4,Show4,Condition) Values('" & _FFieldName & "','" & _PBillID & "','" & _LLineID & "','" & _FVisible & "','" & _FBorder & "','" & _FBorderStyle & "','" & _FSize.Height & "','" & _FSize.Width & "','" & _FHorizantal & "','" & _FFieldType & "','" & _FDataType & "','" & _FDecimalPlace & "','" & _FNumberToWord & "','" & _FDateFormat & "','" & _FPrefix & "','" & _FSuffix & "','" & _FFindI & "','" & _FReplaceI & "','" & _FFindII & "','" & _FReplaceII & "','" & _FRemoveChar & "','" & _FFormula & "','" & _FFormulaType & "','" & _FFormulaExpression & "','" & _FSort & "','" & _FFunctions & "','" & _FPageTotal & "','" & _FOnPage & "','" & _FBaseTable & "','" & _FBaseField & "','" & _FTable1 & "','" & _FField1 & "','" & _FShow1 & "','" & _FTable2 & "','" & _FField2 & "','" & _FShow2 & "','" & _FTable3 & "','" & _FField3 & "','" & _FShow3 & "','" & _FTable4 & "','" & _FField4 & "','" & _FShow4 & "','" & _FCondition & "')")
            If Process Then
                ' The new field's ID is the highest ID among this line's fields.
                _FFieldID = General_Class.SingleInteger("Select Max(ID) From CUI_Field_Settings Where Line_ID='" & _LLineID & "'", False)
                Dim TreeNode As New TreeNode
                TreeNode.Name = _FFieldName
                TreeNode.Text = _FFieldName
                TreeNode.Tag = _FFieldID
                TreeNode.ImageIndex = 3
                TreeNode.ContextMenuStrip = CMSField
                ' The path is found by node keys, so the section and line nodes' Names must match
                ' the texts read above.
                TreeView.Nodes(0).Nodes(PLinename).Nodes(LLinename).Nodes.Add(TreeNode)
                Dim FieldP As New CUI_Field_Propery
                PropertyGrid1.SelectedObject = FieldP
            End If
        ElseIf Field = "Deleteline" Then
            ' Only the tree is checked for children. A line whose field nodes are shown cannot be
            ' deleted, and a Yes/No prompt guards the rest.
            If Not TreeView.SelectedNode.Nodes.Count = 0 Then
                MsgBox("Can't Delete,Having Sub Data") : Exit Sub
            ElseIf MsgBox("Wants To Delete " & TreeView.SelectedNode.Text & " IT?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The node is removed only when the delete command reports success, so the tree
                ' never drops a row that is still stored.
                If General_Class.Cmd_Execute("Delete From CUI_Line_Settings  Where ID='" & TreeView.SelectedNode.Tag & "'") Then
                    TreeView.SelectedNode.Remove()
                    MsgBox("Deleted Successfully")
                Else
                    MsgBox("Can't Delete ")
                End If
            Else
                MsgBox("Deletion Cancelled")
            End If
        ElseIf Field = "Deletefield" Then
            ' This follows the same rules as deleting a line: no child nodes and a confirmed
            ' prompt. The row is matched by the field node's Tag.
            If Not TreeView.SelectedNode.Nodes.Count = 0 Then
                MsgBox("Can't Delete,Having Sub Data") : Exit Sub
            ElseIf MsgBox("Wants To Delete " & TreeView.SelectedNode.Text & " IT?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If General_Class.Cmd_Execute("Delete From CUI_Field_Settings Where ID='" & TreeView.SelectedNode.Tag & "'") Then
                    TreeView.SelectedNode.Remove()
                    MsgBox("Deleted Successfully")
                Else
                    MsgBox("Can't Delete")
                End If
            Else
                MsgBox("Deletion Cancelled")
            End If
        ElseIf Field = "Zoomin" Then
            ' Zoom changes in steps of 0.5 and becomes the font size of PRINTTEXT. Any value of 0
            ' or less is reset to 1, and UPDatePage then stores it for the bill.
            _PZoom = _PZoom + 0.5
            If _PZoom <= 0 Then _PZoom = 1
            PRINTTEXT.Font = New Drawing.Font(PRINTTEXT.Font.Name.ToString, CSng(_PZoom), FontStyle.Regular)
            Call UPDatePage(_PBillID)

        ElseIf Field = "Zoomout" Then
            ' For example, zooming out from 0.5 gives 0, which is reset to 1, so the size never
            ' falls to zero or below.
            _PZoom = _PZoom - 0.5
            If _PZoom <= 0 Then _PZoom = 1
            PRINTTEXT.Font = New Drawing.Font(PRINTTEXT.Font.Name.ToString, CSng(_PZoom), FontStyle.Regular)
            Call UPDatePage(_PBillID)
        ElseIf Field = "LMoveup" Then
            Dim linenameminus1 As String
            Dim linename As String
            Dim id As String, Linecurrentid As String
            ' If the line above is expanded, the previous visible node is its last field. Toggle
            ' collapses that line, so the previous visible node becomes the line itself.
            If TreeView.SelectedNode.PrevVisibleNode.Name.ToLower.Contains("field") Then TreeView.SelectedNode.PrevVisibleNode.Parent.Toggle()
            linenameminus1 = TreeView.SelectedNode.PrevVisibleNode.Name
            linename = TreeView.SelectedNode.Name
            id = TreeView.SelectedNode.PrevVisibleNode.Tag
            Linecurrentid = TreeView.SelectedNode.Tag

            ' Lines move by swapping their names, not by changing any order column. Both nodes
            ' must have "line" in their names. The first line in a section has its section node
            ' above it, for example "header", so nothing is swapped.
            If linenameminus1.ToLower.Contains("line") And linename.ToLower.Contains("line") Then
                General_Class.Cmd_Execute("Update CUI_Line_Settings Set LineName='" & linename & "' Where ID='" & id & "'")
                General_Class.Cmd_Execute("Update CUI_Line_Settings Set LineName='" & linenameminus1 & "' Where ID='" & Linecurrentid & "'")
                If TreeView.SelectedNode.Parent.Text.ToLower.Contains("header") Or TreeView.SelectedNode.Parent.Text.ToLower.Contains("footer") Or TreeView.SelectedNode.Parent.Text.ToLower.Contains("body") Then
                    Dim Section As TreeNode = TreeView.SelectedNode.Parent
                    ' The section is selected before its lines go, so no removed line gets selected and loaded.
                    TreeView.SelectedNode = Section : Section.Nodes.Clear()
                    Call LoadLineTree(Section.Text)
                End If

            End If


        ElseIf Field = "LMovedown" Then
            Dim linenameplus1 As String
            Dim linename As String
            Dim id As String, Linecurrentid As String
            ' The last node in the tree has no next node, so the command stops there.
            If TreeView.SelectedNode.NextVisibleNode Is Nothing Then Exit Sub
            linenameplus1 = TreeView.SelectedNode.NextVisibleNode.Name
            linename = TreeView.SelectedNode.Name
            id = TreeView.SelectedNode.NextVisibleNode.Tag
            Linecurrentid = TreeView.SelectedNode.Tag
            ' A swap only happens when the next visible node is also a line, which means the
            ' selected line is collapsed or has no fields. Otherwise its first field comes next,
            ' and that name does not contain "line".
            If linenameplus1.ToLower.Contains("line") And linename.ToLower.Contains("line") Then
                General_Class.Cmd_Execute("Update CUI_Line_Settings Set LineName='" & linename & "' Where ID='" & id & "'")
                General_Class.Cmd_Execute("Update CUI_Line_Settings Set LineName='" & linenameplus1 & "' Where ID='" & Linecurrentid & "'")
                If TreeView.SelectedNode.Parent.Text.ToLower.Contains("header") Or TreeView.SelectedNode.Parent.Text.ToLower.Contains("footer") Or TreeView.SelectedNode.Parent.Text.ToLower.Contains("body") Then
                    Dim Section As TreeNode = TreeView.SelectedNode.Parent
                    ' The section is selected before its lines go, so no removed line gets selected and loaded.
                    TreeView.SelectedNode = Section : Section.Nodes.Clear()
                    Call LoadLineTree(Section.Text)
                End If

            End If
        ElseIf Field = "FMoveup" Then
            Dim fieldnameminus1 As String
            Dim fieldname As String
            Dim id As String, fieldcurrentid As String
            ' Fields move by swapping FieldName values. For the first field of a line, the
            ' previous node is the line itself, whose name does not contain "field", so nothing
            ' changes.
            fieldnameminus1 = TreeView.SelectedNode.PrevVisibleNode.Name
            fieldname = TreeView.SelectedNode.Name
            id = TreeView.SelectedNode.PrevVisibleNode.Tag
            fieldcurrentid = TreeView.SelectedNode.Tag

            If fieldnameminus1.ToLower.Contains("field") And fieldname.ToLower.Contains("field") Then
                General_Class.Cmd_Execute("Update CUI_Field_Settings Set FieldName='" & fieldname & "' Where ID='" & id & "'")
                General_Class.Cmd_Execute("Update CUI_Field_Settings Set FieldName='" & fieldnameminus1 & "' Where ID='" & fieldcurrentid & "'")
                If TreeView.SelectedNode.Parent.Text.ToLower.Contains("line") Then
                    ' The line's ID, name and section are read before the line's children are
                    ' cleared. Selecting the line node before LoadFieldTree rebuilds the field
                    ' nodes with the swapped names.
                    Dim lineid As Integer = TreeView.SelectedNode.Parent.Tag
                    Dim Line As String = TreeView.SelectedNode.Parent.Name
                    Dim LLineHead As String = TreeView.SelectedNode.Parent.Parent.Name
                    Dim LineNode As TreeNode = TreeView.SelectedNode.Parent
                    LineNode.Nodes.Clear()
                    TreeView.SelectedNode = LineNode
                    LoadFieldTree(lineid, _PBillID, LLineHead, Line)

                End If

            End If

        ElseIf Field = "FMovedown" Then

            Dim fieldnameplus1 As String
            Dim fieldname As String
            Dim id As String, fieldcurrentid As String
            ' The last node in the tree has no next node. When the next node is not a field, for
            ' example the next line, the name check below skips the swap.
            If TreeView.SelectedNode.NextVisibleNode Is Nothing Then Exit Sub
            fieldnameplus1 = TreeView.SelectedNode.NextVisibleNode.Name
            fieldname = TreeView.SelectedNode.Name
            id = TreeView.SelectedNode.NextVisibleNode.Tag
            fieldcurrentid = TreeView.SelectedNode.Tag

            If fieldnameplus1.ToLower.Contains("field") And fieldname.ToLower.Contains("field") Then
                General_Class.Cmd_Execute("Update CUI_Field_Settings Set FieldName='" & fieldname & "' Where ID='" & id & "'")
                General_Class.Cmd_Execute("Update CUI_Field_Settings Set FieldName='" & fieldnameplus1 & "' Where ID='" & fieldcurrentid & "'")
                If TreeView.SelectedNode.Parent.Text.ToLower.Contains("line") Then
                    ' The line node is captured before its children are cleared. A removed field
                    ' node cannot be reached through SelectedNode after that.
                    Dim lineid As Integer = TreeView.SelectedNode.Parent.Tag
                    Dim Line As String = TreeView.SelectedNode.Parent.Name
                    Dim LLineHead As String = TreeView.SelectedNode.Parent.Parent.Name
                    Dim LineNode As TreeNode = TreeView.SelectedNode.Parent
                    LineNode.Nodes.Clear()
                    TreeView.SelectedNode = LineNode
                    LoadFieldTree(lineid, _PBillID, LLineHead, Line)

                End If
            End If

        ElseIf Field = "Exportto" Then
            Dim AL As New ArrayList
            ' A separate Searchvoucher instance is used here, and the Finally block disposes of it
            ' whether the export runs, is cancelled or throws.
            Dim openvoucher As Searchvoucher = New Searchvoucher
            Dim sname As String

            Try

                openvoucher.Tag = "Open"
                openvoucher.AccessibleDescription = "cUI"
                If openvoucher.ShowDialog = Windows.Forms.DialogResult.OK Then
                    sname = openvoucher.NewBillName.Text
                    General_Class.exportcuibill(sname)
                End If

            Finally
                If Not openvoucher Is Nothing Then
                    openvoucher.Dispose()
                End If
            End Try

        ElseIf Field = "Importfrom" Then

            Try
                Newvoucher.AccessibleDescription = "CUI"
                If Newvoucher.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim bname As String = Newvoucher.NewBillName.Text
                    Dim billfor As String = Newvoucher.BillFor.Text
                    ' An imported bill gets the same name-uniqueness check as a new bill before
                    ' any file is read.
                    If Not General_Class.SingleInteger("Select Count(*) From CUI_Page_Settings Where BillName='" & bname.Replace("'", "''") & "'", False) = 0 Then
                        MsgBox("Already Exist", MsgBoxStyle.Information)
                        Exit Sub
                    End If




                    Dim openfile As New OpenFileDialog
                    If openfile.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dim writer As New IO.StreamReader(openfile.FileName)
                        Dim Data = writer.ReadToEnd
                        writer.Close()
                        If Data <> "" Then
                            Dim Imported As Boolean = False
                            ' The quoted placeholders '#NBName#' and '#Billfor#' are replaced
                            ' first, then the bare ones, each with a quoted and quote-doubled
                            ' value. For example, with the name Sales, both 'X#NBName#' forms end
                            ' up as the single literal 'Sales' and never as doubled quotes.
                            Dim Scommand = Data.Replace("'#NBName#'", "'" & bname.Replace("'", "''") & "'").Replace("'#Billfor#'", "'" & billfor.Replace("'", "''") & "'").Replace("#NBName#", "'" & bname.Replace("'", "''") & "'").Replace("#Billfor#", "'" & billfor.Replace("'", "''") & "'").ToString()
                            ' Each non-empty line of the file runs as its own command. Imported
                            ' keeps only the result of the last command, and any exception is
                            ' caught and ignored with no message.
                            Dim Cline As String() = Scommand.Split(vbCrLf)
                            For i = 0 To Cline.Length - 1
                                If Cline(i) = "" Then
                                    Continue For
                                End If
                                Dim ff = Cline(i)
                                Imported = General_Class.Cmd_Execute(ff)
                            Next
                            If Imported Then MsgBox("Imported successfully")
                        End If
                    End If
                End If
            Catch ex As Exception

            End Try
        ElseIf Field = "Replace" Then
            ' Both words are taken as typed, including an empty find word. The prompt shows them
            ' before anything is changed.
            Dim FindWord As String = InputBox("Enter Find Word", "", "")
            Dim ReplaceWord As String = InputBox("Enter Replace Word For " & FindWord, "", "")
            If MsgBox("Can I Replace The " & FindWord & " Into " & ReplaceWord, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' Quotes are doubled so the words go into the SQL REPLACE calls as literals.
                ' REPLACE changes every occurrence within each column.
                Dim SqlFind As String = FindWord.Replace("'", "''")
                Dim SqlReplace As String = ReplaceWord.Replace("'", "''")
                ' Only the current bill is changed: field rows by Bill_ID and the page row by ID.
                ' issucess is overwritten by the second update, so the message reflects the page
                ' update alone.
                Dim issucess As Boolean = General_Class.Cmd_Execute("Update Cui_Field_Settings Set FormulaExpression =Replace(FormulaExpression ,'" & SqlFind & "','" & SqlReplace & "'),BaseTable=Replace(BaseTable,'" & SqlFind & "','" & SqlReplace & "'),Table1=Replace(Table1 ,'" & SqlFind & "','" & SqlReplace & "'),Table2 =Replace(Table2,'" & SqlFind & "','" & SqlReplace & "'),Table3=Replace(Table3,'" & SqlFind & "','" & SqlReplace & "'),Table4=Replace(Table4,'" & SqlFind & "','" & SqlReplace & "'),Condition=Replace(Condition,'" & SqlFind & "','" & SqlReplace & "') Where Bill_ID='" & _PBillID & "'")
                issucess = General_Class.Cmd_Execute("Update Cui_Page_Settings Set [Tables]=REPLACE ([Tables],'" & SqlFind & "','" & SqlReplace & "'),BaseTable=REPLACE ([BASETABLE],'" & SqlFind & "','" & SqlReplace & "'),Condition=REPLACE (Condition,'" & SqlFind & "','" & SqlReplace & "') Where ID='" & _PBillID & "'")
                If issucess Then MsgBox("REPLACED SUCCEEDED")
            Else
                MsgBox("REPLACE ABORTED")
            End If
        End If
    End Sub

End Class
