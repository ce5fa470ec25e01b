Partial Public Class MASTER_PURCHASE
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' PGrid_CellEnter points CGRID's DataSource at the lookup rows for whichever body column the
    ''' cursor enters.
    ''' </summary>
    Public WithEvents CGRID As CyneRen.MyDataGridView


    ''' <summary>
    ''' Nothing and DBNull both give an empty string; anything else goes through CStr with each
    ''' single quote doubled, so O'Neil becomes O''Neil and stays inside a '...' literal.
    ''' </summary>
    Private Function SqlSafe(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then
            Return ""
        End If
        Return Replace(CStr(value), "'", "''")
    End Function

    Public Sub Template()
        Dim I As Integer
        Dim ab As New DataTable
        Dim Atemp As New DataTable
        ' Reads the saved layout for this voucher type; opened from the main window,
        ' SalesType_Text is "Purchase". A NULL Visiblity counts as 'True', and rows come in
        ' Display_At order.
        ab = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" & SqlSafe(SalesType_Text) & "' Order By Display_At")
        ' With no saved template the designer's layout stays.
        For I = 0 To If(ab.Rows.Count = 0, -1, PGrid.ColumnCount - 1)
            ' Hides every column first, so only columns named in the template show again; with no
            ' template rows the upper bound is -1 and this loop is skipped.
            PGrid.Columns(I).Visible = False
        Next
        For I = 0 To ab.Rows.Count - 1
            ' One Try per row: a Field naming a column the grid no longer has throws, and only
            ' that row is skipped.
            Try
                ' Val turns stored text such as "120" into 120; text that is not a number gives 0.
                PGrid.Columns(ab.Rows(I)(0)).Width = Val(ab.Rows(I)(1))
                ' .NET's filling grid turns the Width set into the column's fill weight; Mono's shares the width out equally again.
                If Type.GetType("Mono.Runtime") IsNot Nothing Then PGrid.Columns(ab.Rows(I)(0)).FillWeight = PGrid.Columns(ab.Rows(I)(0)).Width
                ' The stored 'True' or 'False' text converts implicitly to Boolean.
                PGrid.Columns(ab.Rows(I)(0)).Visible = ab.Rows(I)(2)
                PGrid.Columns(ab.Rows(I)(0)).HeaderText = ab.Rows(I)(3)
                PGrid.Columns(ab.Rows(I)(0)).DisplayIndex = Val(ab.Rows(I)(4))
                PGrid.Columns(ab.Rows(I)(0)).SortMode = DataGridViewColumnSortMode.NotSortable
            Catch ex As Exception

            End Try

        Next
        Try
            ' Value1 of the General_Settings row, as cached by MAINFORM_Load; if the read fails,
            ' the field keeps its old value. BTNSearch_Click uses it to pick between a date filter
            ' and a shift filter.
            SALESMAN_WISE_INVOICE = Val(My.Forms.MAINFORM.GENERAL_OPTIONS_1("SALESMAN_WISE_INVOICE"))

        Catch ex As Exception

        End Try


    End Sub
    Public Sub ViewDataInfo()
        ' Cleared first, so only VIEWRowAdd can set it; left False, the screen goes to VIEW,
        ' otherwise it resets to a new voucher and the invoice box is enabled again.
        ViewData = False

        TInvoice.Text = TInvoice.Text.ToUpper
        VIEWRowAdd(TABLE, TInvoice.Text, "")
        Dim PNO As Boolean = False
        If ViewData = True Then

        End If
        If ViewData = False Then

            Call ENABLE("VIEW")

        Else
            NewSales_Click(Nothing, Nothing, True)
            TInvoice.Enabled = True
        End If

    End Sub

    Private Sub DELETEStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNDELETE.Click
        ' Ctrl+D calls this handler directly, so a hidden button must also refuse here.
        If BTNDELETE.Visible = False Then
            Exit Sub
        End If
        Dim PNO As Boolean = False
        If My.Forms.PASSWORDFORM.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' Any ADMIN or MANAGER user whose password matches authorises the delete; a count of 0
            ' means refused.
            If SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & SqlSafe(My.Forms.PASSWORDFORM.TextBox1.Text) & "'", False) <> 0 Then

                If MsgBox("Confirm To Delete This " & TInvoice.Text & " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' Net charges first, then the body rows, then the header, all keyed by the
                    ' voucher number; the body and header tables are named from TABLE, e.g.
                    ' Purchase_Body and Purchase_Header.
                    PNO = Cmd_Execute("Delete From Netcharges_Body Where VNo='" & SqlSafe(TInvoice.Text) & "'")
                    PNO = Cmd_Execute("Delete From " & TABLE & "_Body Where VNo='" & SqlSafe(TInvoice.Text) & "'")
                    PNO = Cmd_Execute("Delete From " & TABLE & "_Header Where VNo='" & SqlSafe(TInvoice.Text) & "'")


                    MsgBox("Deleted Successfully")
                    Action = "delete"
                    ' Action is set to "delete" before Send_sms reads it, and the screen then
                    ' resets to a blank voucher.
                    Call Send_sms(SalesType_Text, Action, TInvoice.Text)
                    NewSales_Click(sender, e, True)
                End If
            Else
                MsgBox("Wrong Password! Can't Delete It")
                NewSales_Click(sender, e, True)
            End If
        End If

    End Sub

    Private Sub CancelStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNCancel.Click
        ' The buttons go back to their CANCEL state before the screen is cleared for a new
        ' voucher.
        Call ENABLE("CANCEL")
        NewSales_Click(sender, e, True)

    End Sub

    Private Sub RePrintToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNReprint.Click
        If BTNReprint.Visible = False Then
            Exit Sub
        End If

        Using NEWFORM As New frmSEARCHDIALOG
            NEWFORM.Table_Name = TABLE & "_HEADER"
            NEWFORM.Tag = "INVOICE"
            ' The search list is limited to vouchers dated TDate.Tag, and the number picked is
            ' reprinted through Set_PrintInfo.
            NEWFORM.AccessibleDescription = " AND DATE='" & SqlSafe(TDate.Tag) & "'"
            If NEWFORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                Call Set_PrintInfo(SalesType_Text, NEWFORM.SEARCHTXT.Text, True)
            End If
        End Using

    End Sub

    Private Sub CMSDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMSDelete.Click
        Try
            ' Fails when there is no current row or when it is the new-row placeholder; the error
            ' is swallowed. A programmatic RemoveAt does not raise UserDeletingRow, so no
            ' confirmation is asked.
            PGrid.Rows.RemoveAt(PGrid.CurrentRow.Index)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PGrid_CellENTER(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellEnter
        ' Marks the entered cell in Goldenrod and puts the previous cell back to the row's default
        ' colour; the row-count check covers a previous row that has since been removed.
        PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
        If PGrid.Rows.Count > OLDCellRIndex Then
            PGrid.Rows(OLDCellRIndex).Cells(OLDCellCIndex).Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
        End If
        OLDCellCIndex = PGrid.CurrentCell.ColumnIndex
        OLDCellRIndex = PGrid.CurrentCell.RowIndex
        HeaderIn = False
        ' == START SEARCH DIALOG 
        Grid_Search_By = "Body"
        ' DataGridView looks up columns and cells by name without regard to case, so
        ' Cells("product") and Cells("Product") reach the same cell.
        Dim CNAME As String = PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name
        If CNAME = "BENEFIT" Then
            CGRID.DataSource = Get_Datatable("Select TOP(" & My.Forms.MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") MP.ID, MP.Name,MP.Description1, MP.Description2,MP.Description3  From Master_Benefit MP  Where Mp.NAME Like '%" & SqlSafe(PGrid.CurrentRow.Cells(CNAME).Value) & "%' Order By MP.Name")
            If CGRID.DataSource Is Nothing = False Then
                CGRID.Columns("ID").Visible = False
            End If
        ElseIf CNAME = "Product" Then
            ' Exact match on either ShortName or Name, so a partial entry returns no rows here.
            CGRID.DataSource = Get_Datatable("Select  " & _
                      "MP.ID,MP.NAME " & _
                       " From Master_Product MP " & _
                       " Where (Mp.ShortName='" & SqlSafe(PGrid.CurrentRow.Cells(CNAME).Value) & "' OR MP.Name= '" & SqlSafe(PGrid.CurrentRow.Cells(CNAME).Value) & "' )  " & _
                       "")
            If CGRID.DataSource Is Nothing = False Then
                CGRID.Columns("ID").Visible = False
            End If
        ElseIf CNAME = "Salesman" Then
            ' Val of the Product cell's Tag; a row with no product gives 0, which matches no
            ' Master_Product ID.
            Dim ProductID As String = Val(PGrid.CurrentRow.Cells("product").Tag)
            CGRID.DataSource = Get_Datatable("Select   ID,Name From Master_Account Where AccountType=6 and isgroup=0 and Parent=(Select Parent from Master_Product Where ID='" & ProductID & "')")
            CGRID.Columns("ID").Visible = False
        ElseIf CNAME = "Quantity" Then
            ' Leaves CGRID holding whatever list the previous column put there.
            Return

        ElseIf CNAME = "Unit" Then
            ' Price-list rows for the product whose key sits in the Product cell's Tag, filtered
            ' by unit names containing the typed text.
            CGRID.DataSource = Get_Datatable("Select TOP(" & My.Forms.MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ID," & _
            "(Select Name From Master_Unit Where ID=P.Unit) As Name,Qty,DiscountRate,Salesrate ,MRPRate,Freeproduct as FP,Freeproductqty as FPQty,PurchaseRate as Code,Salesrate1,Salesrate2 " & _
           " From  Master_Pricelist P" & _
           " Where ProductName ='" & SqlSafe(PGrid.CurrentRow.Cells("Product").Tag) & "' And (Select Name From Master_Unit Where ID=P.Unit) LIKE '%" & SqlSafe(PGrid.CurrentRow.Cells(CNAME).Value) & "%' Order By Name ")

            If CGRID.DataSource Is Nothing = False Then
                CGRID.Columns("ID").Visible = False
            End If
        ElseIf CNAME = "TAX" Then

            ' The CTE takes up to TOPSEARCH tax accounts whose name contains the text; the union
            ' lists those starting with it first, then the rest. Typing GST puts "GST 5%" before
            ' "IGST".
            CGRID.DataSource = Get_Datatable("With T As (Select TOP(" & My.Forms.MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ROW_NUMBER () Over (Order By Name) as TID, ID,Name,TaxRate From Master_Account Where AccountType=50 AND ISGROUP=0 And Name Like '%" & SqlSafe(PGrid.CurrentRow.Cells(CNAME).Value) & "%' ) Select ID,Name,TaxRate From T Where Name Like '" & SqlSafe(PGrid.CurrentRow.Cells(CNAME).Value) & "%' Union All Select ID,Name,TaxRate From T Where ID Not In (Select ID From T Where Name Like '" & SqlSafe(PGrid.CurrentRow.Cells(CNAME).Value) & "%')")

            If CGRID.DataSource Is Nothing = False Then
                CGRID.Columns("ID").Visible = False
            End If

        Else
            ' Any other column empties the list.
            CGRID.Columns.Clear()
        End If
        ' == END SEARCH DIALOG 

    End Sub
    ''' <summary>
    ''' These keys reach this handler from a focused child control only when the form's KeyPreview
    ''' is True. Ctrl+S and Ctrl+P both go to BTNSave_Click, which is told apart by sender.Name.
    ''' </summary>
    Private Sub Master_Product_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        WEditMode = False
        If e.KeyCode = Keys.Enter Then
            ' Enter moves to the next field unless TAB_Enter_By or HeaderIn holds it back;
            ' TAB_Enter_By is cleared at the end of each key press.
            If TAB_Enter_By = False Then
                If HeaderIn = False Then
                    SendKeys.Send("{TAB }")
                End If
            End If
        End If
        Dim ctrlDown As Boolean = False
        ctrlDown = My.Computer.Keyboard.CtrlKeyDown
        If e.KeyCode = Keys.S And ctrlDown = True Then
            sender.Name = "BTNSave"
            BTNSave_Click(sender, e)
        End If
        If e.KeyCode = Keys.M And My.Computer.Keyboard.CtrlKeyDown = True Then
            LMessage_Click(sender, e)
        End If
        If e.KeyCode = Keys.I And ctrlDown = True Then
            If My.Forms.PASSWORDFORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                If SingleInteger("select Count(*) from Master_User Where UserType in ('ADMIN','MANAGER') And Password='" & SqlSafe(My.Forms.PASSWORDFORM.TextBox1.Text) & "'", False) <> 0 Then
                    ' The date can change only until Master_Sales_Shown clears this flag again.
                    dontchangeDATE = True
                    MsgBox("Date option enabled temporary")
                Else
                    dontchangeDATE = False

                    MsgBox("Sorry,password failed")

                End If
            End If
        End If
        If e.KeyCode = Keys.P And ctrlDown = True Then
            sender.Name = "BTNPrint"
            BTNSave_Click(sender, e)
        End If
        If e.KeyCode = Keys.R And ctrlDown = True Then
            RePrintToolStripButton1_Click(sender, e)
        End If
        If (e.KeyCode = Keys.N Or e.KeyCode = Keys.U) And ctrlDown = True Then
            NewSales_Click(sender, e, True)
        End If
        If e.KeyCode = Keys.E And ctrlDown = True Then
            Call ENABLE("EDIT")
        End If
        If e.KeyCode = Keys.H And ctrlDown = True Then
            BTNSearch_Click(sender, e)
        End If
        If e.KeyCode = Keys.D And ctrlDown = True Then
            DELETEStripButton1_Click(sender, e)
        End If
        If e.KeyCode = Keys.T And ctrlDown = True Then
            SaveTemplate_Click(sender, e)
        End If
        If e.KeyCode = Keys.F3 Then
            TDate_Click(sender, e)
        End If
        If e.KeyCode = Keys.F6 Then
            TAccount.Focus()
        End If

        ' Records this form as the active grid screen; the Tag is 2 for a purchase opened through
        ' Open_Screen.
        My.Forms.MAINFORM.Current_Grid_Form = "SALES"
        My.Forms.MAINFORM.SalesFNO = Me.Tag
        TAB_Enter_By = False
    End Sub

    Private Sub BTN_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Refresh.Click
        ' Runs the whole load again, so fields it sets return to their loaded state.
        Call Master_Sales_Load(sender, e)


    End Sub
    Private Sub BTNSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSearch.Click
        Using NEWFORM As New frmSEARCHDIALOG
            NEWFORM.Table_Name = TABLE & "_HEADER"

            NEWFORM.Tag = "INVOICE"
            ' With the salesman-wise setting at 1, only vouchers of the current date are offered;
            ' otherwise only those of the main window's current shift.
            If SALESMAN_WISE_INVOICE = 1 Then
                NEWFORM.AccessibleDescription = " AND DATE='" & SqlSafe(TDate.Tag) & "'"
            Else
                NEWFORM.AccessibleDescription = " AND ShiftID ='" & Val(My.Forms.MAINFORM.Shift_ID) & "'"
            End If

            If NEWFORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' AccessibleName is "VIEW" only during Goto_Edit, so that call can tell it came
                ' from a search; it is cleared right after.
                Me.AccessibleName = "VIEW"
                Mode = "VIEW"
                Me.AccessibleDescription = NEWFORM.SEARCHTXT.Text
                Goto_Edit(sender, e)
                Me.AccessibleName = ""

            End If
        End Using

    End Sub
    Private Sub EditProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditProduct.Click, EditBatch.Click

        Dim TYPE As String
        Try
            ' Exits on the new-row placeholder; with no current row at all, the comparison throws
            ' and the catch exits as well.
            If PGrid.NewRowIndex = PGrid.CurrentRow.Index Then
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try


        ' The same handler serves both menu items and picks by the clicked item's name.
        TYPE = sender.Name
        If TYPE = "EditProduct" Then
            Call Goto_Info("EditProduct", PGrid.CurrentRow.Cells("Product").Value, Val(My.Forms.MAINFORM.Username.Tag))
        ElseIf TYPE = "EditBatch" Then
            Call Goto_Info("EditBatch", PGrid.CurrentRow.Cells("BatchNo").Value, Val(My.Forms.MAINFORM.Username.Tag))
        End If

    End Sub
    Private Sub PGrid_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PGrid.MouseEnter
        HeaderIn = False
        My.Forms.MAINFORM.Current_Grid_Form = "SALES"
        My.Forms.MAINFORM.SalesFNO = Me.Tag
    End Sub



    Private Sub PGrid_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles PGrid.UserDeletingRow
        If MsgBox("Confirm To Delete This Row?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            ' Cancelling keeps the row; this event fires only for deletes the user makes in the
            ' grid.
            e.Cancel = True

        End If
    End Sub

    Private Sub Master_Sales_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        dontchangeDATE = False
        TVNo.Focus()
    End Sub
    Private Sub LMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMessage.Click
        Try
            ' The second argument of InputBox is the dialog title; Cancel returns an empty string,
            ' which replaces the current message.
            TMessage.Text = InputBox("Enter Message", TMessage.Text)
        Catch ex As Exception

        End Try


    End Sub

    Private Sub UpdateTemplateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateTemplateToolStripMenuItem.Click
        Try
            Dim result As Boolean = True
            ' The grid's saved rows are removed first, then one row is written per column. Visible
            ' is stored as "True" or "False", the text Template turns back into Boolean.
            Cmd_Execute("Delete From GridAdjustment Where GridName='" & SqlSafe(SalesType_Text) & "'")
            For I As Integer = 0 To PGrid.ColumnCount - 1
                If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & SqlSafe(PGrid.Columns(I).Name) & "' And GridName='" & SqlSafe(SalesType_Text) & "'", False) = 0 Then
                    result = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)" & _
                   "Values('" & SqlSafe(SalesType_Text) & "','" & SqlSafe(PGrid.Columns(I).Name) & "','" & PGrid.Columns(I).Width & "','" & SqlSafe(PGrid.Columns(I).HeaderText) & "','" & PGrid.Columns(I).Visible & "','" & PGrid.Columns(I).DisplayIndex & "')")
                Else
                    result = Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(I).Width & "' Where Field='" & SqlSafe(PGrid.Columns(I).Name) & "' And GridName='" & SqlSafe(SalesType_Text) & "'")
                End If
            Next

            If result = True Then
                MsgBox("Template Saved")
            Else
                MsgBox("Try Again! Failed")
            End If
        Catch ex As Exception

        End Try

    End Sub

End Class
