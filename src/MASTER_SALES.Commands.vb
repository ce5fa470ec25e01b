Partial Public Class MASTER_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs for every key on the form, whatever control has the focus. Enter becomes Tab only when
    ''' neither TAB_Enter_By nor HeaderIn is set. Header_Enter sets HeaderIn for the customer,
    ''' vehicle and narration boxes, so Enter there reaches Header_KeyDown instead. WEditMode is
    ''' cleared on each key before any shortcut runs.
    ''' </summary>
    Private Sub Master_Product_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        WEditMode = False
        Dim CtrlKeyPressed As Boolean
        If e.KeyCode = Keys.Enter Then
            If TAB_Enter_By = False Then
                If HeaderIn = False Then
                    SendKeys.Send("{TAB }")
                End If
            End If
        End If
        CtrlKeyPressed = False
        CtrlKeyPressed = My.Computer.Keyboard.CtrlKeyDown
        If e.KeyCode = Keys.S And CtrlKeyPressed = True Then
            ' BTNSave_Click reads the sender's name from its fourth character on. "BTNSave" gives
            ' "SAVE", which saves only. "BTNPrint", set for Ctrl+P, gives "PRINT" and also calls
            ' Set_PrintInfo.
            sender.Name = "BTNSave"
            BTNSave_Click(sender, e)
        End If
        If e.KeyCode = Keys.M And My.Computer.Keyboard.CtrlKeyDown = True Then
            LMessage_Click(sender, e)
        End If
        If e.KeyCode = Keys.I And CtrlKeyPressed = True Then
            If PASSWORDFORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The password must match a user of type ADMIN or MANAGER, with quotes doubled for
                ' the SQL text. The flag stays set until a failed try, or until Master_Sales_Shown
                ' clears it when the form is shown.
                If General_Class.SingleInteger("select Count(*) from Master_User Where UserType in ('ADMIN','MANAGER') And Password='" & PASSWORDFORM.TextBox1.Text.Replace("'", "''") & "'", False) > 0 Then
                    dontchangeDATE = True
                    MsgBox("Date option enabled temporary")
                Else
                    dontchangeDATE = False
                    MsgBox("Sorry,password failed")
                End If
            End If
        End If
        If e.KeyCode = Keys.P And CtrlKeyPressed = True Then
            sender.Name = "BTNPrint"
            BTNSave_Click(sender, e)
        End If
        If e.KeyCode = Keys.R And CtrlKeyPressed = True Then
            RePrintToolStripButton1_Click(sender, e)
        End If
        ' Ctrl+U matches both this test and the next one. It first clears to a new voucher, then
        ' TInvoice_Click asks for a manual number.
        If (e.KeyCode = Keys.N Or e.KeyCode = Keys.U) And CtrlKeyPressed = True Then
            NewSales_Click(sender, e, True)
        End If
        If e.KeyCode = Keys.U And CtrlKeyPressed = True Then
            TInvoice_Click(sender, e)
        End If
        If e.KeyCode = Keys.E And CtrlKeyPressed = True Then
            ' ENABLE("EDIT") returns at once while Mode is "NEW", so on a new voucher LStatus
            ' stays blank. Only a shown voucher is opened for changes.
            LStatus.Text = "" : ENABLE("EDIT")
        End If
        If e.KeyCode = Keys.H And CtrlKeyPressed = True Then
            BTNSearch_Click(sender, e)
        End If
        If e.KeyCode = Keys.D And CtrlKeyPressed = True Then
            DELETEStripButton1_Click(sender, e)
        End If
        If e.KeyCode = Keys.T And CtrlKeyPressed = True Then
            SaveTemplate_Click(sender, e)
        End If
        If e.KeyCode = Keys.F6 Then
            LSalesman_Click(sender, e)
        End If
        If e.KeyCode = Keys.F7 Then
            TVehicle.Focus()
        End If
        If e.KeyCode = Keys.F3 Then
            TDate_Click(sender, e)
        End If
        ' After every key this form is marked as the current sales grid on MAINFORM. Clearing
        ' TAB_Enter_By means its Enter-as-Tab skip covers only the one key.
        MAINFORM.Current_Grid_Form = "SALES"
        MAINFORM.SalesFNO = Me.Tag : TAB_Enter_By = False
    End Sub
    Private Sub BTN_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Refresh.Click
        ' Runs Template and then NewSales_Click again. The saved column layout is reread, and any
        ' entry in progress is dropped.
        Master_Sales_Load(sender, e)
    End Sub
    Private Sub BTNSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSearch.Click
        Dim SERACHER As New frmSEARCHDIALOG
        Try
            SERACHER.Table_Name = TABLE & "_HEADER" : SERACHER.Tag = "INVOICE"
            ' SALESMAN_WISE_INVOICE comes from the general options in Template. With 0, the search
            ' lists the bill date's vouchers, using TDate.Tag in MM/dd/yyyy. Otherwise it lists
            ' the current shift's vouchers.
            If SALESMAN_WISE_INVOICE = 0 Then
                SERACHER.AccessibleDescription = " AND DATE='" & TDate.Tag & "'"
            Else
                SERACHER.AccessibleDescription = " AND ShiftID ='" & MAINFORM.Shift_ID & "'"
            End If
            If SERACHER.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The chosen number goes to Goto_Edit through AccessibleDescription. ViewDataInfo
                ' then loads it, or starts a new voucher if it is not found.
                Me.AccessibleName = "VIEW" : Mode = "VIEW" : Me.AccessibleDescription = SERACHER.SEARCHTXT.Text : Me.Goto_Edit(sender, e) : Me.AccessibleName = ""
            End If
        Finally
            If Not (SERACHER Is Nothing) Then SERACHER.Dispose()
        End Try
    End Sub
    Private Sub EditProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditProduct.Click, EditBatch.Click
        Dim TYP As String
        Try
            ' The grid's new-row placeholder is skipped. With no current row this line throws, and
            ' the handler simply returns.
            If PGrid.NewRowIndex = PGrid.CurrentRow.Index Then
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ' One handler serves both menu items. The clicked item's name chooses whether the Product
        ' cell or the BatchNo cell is passed on.
        TYP = sender.Name
        If TYP = "EditProduct" Then
            Call General_Class.Goto_Info("EditProduct", PGrid.CurrentRow.Cells("Product").Value, Val(MAINFORM.Username.Tag))
        ElseIf TYP = "EditBatch" Then
            Call General_Class.Goto_Info("EditBatch", PGrid.CurrentRow.Cells("BatchNo").Value, Val(MAINFORM.Username.Tag))
        End If
    End Sub

    Private Sub PGrid_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PGrid.MouseEnter
        HeaderIn = False
        MAINFORM.Current_Grid_Form = "SALES"
        MAINFORM.SalesFNO = Me.Tag
    End Sub
    Private Sub PGrid_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles PGrid.UserDeletingRow
        ' Answering No cancels the removal. Yes lets the grid delete the row.
        If MsgBox("Confirm To Delete This Row?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            e.Cancel = True
        End If
    End Sub
    Private Sub Master_Sales_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        dontchangeDATE = False
        ' The date takes the focus with HeaderIn off, so the form's Enter-as-Tab applies there.
        Call Set_accFOCUS("TDate", False)
    End Sub
    Private Sub LMessage_Click(sender As System.Object, e As System.EventArgs) Handles TMessage.Click
        Try
            ' InputBox offers the current message as its default. Cancel returns an empty string,
            ' which clears the message.
            TMessage.Text = InputBox("Enter Message", , TMessage.Text)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub UpdateTemplateToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UpdateTemplateToolStripMenuItem.Click
        Dim SUCC As Boolean
        Dim I As Integer
        Try
            SUCC = True
            ' The voucher type's saved rows are removed first, so the layout is written again from
            ' the grid as it is now.
            Call General_Class.Cmd_Execute("Delete From GridAdjustment Where GridName='" & SalesType_Text & "'")
            For I = 0 To PGrid.ColumnCount - 1
                If General_Class.SingleInteger("Select Count(*) From GridAdjustment Where Field='" & PGrid.Columns(I).Name & "' And GridName='" & SalesType_Text & "'", False) = 0 Then
                    ' SUCC is combined with each statement's result, so a single failed write
                    ' makes the whole save report failure.
                    SUCC = General_Class.Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('" & SalesType_Text & "','" & PGrid.Columns(I).Name & "','" & PGrid.Columns(I).Width & "','" & PGrid.Columns(I).HeaderText.Replace("'", "''") & "','" & PGrid.Columns(I).Visible & "','" & PGrid.Columns(I).DisplayIndex & "')") And SUCC
                Else
                    SUCC = General_Class.Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(I).Width & "' Where Field='" & PGrid.Columns(I).Name & "' And GridName='" & SalesType_Text & "'") And SUCC
                End If
            Next
            If SUCC = True Then MsgBox("Template Saved") Else MsgBox("Try Again! Failed")
        Catch ex As Exception
            MsgBox("Try Again! Failed" & vbCrLf & ex.Message)
        End Try
    End Sub
    Private Sub TDate_Click(sender As System.Object, e As System.EventArgs) Handles TDate.Click
        ' Non-admin users get no calendar when the SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER option
        ' is 1. ADMIN users always get it.
        If Not MAINFORM.Usertype.Caption = "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then
                Exit Sub
            End If
        End If
        Dim DATECHANGE As New frmMonthCalender
        Try
            If DATECHANGE.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' One date is kept in three forms. Text holds the long display form.
                ' AccessibleDescription holds dd/MM/yyyy, which NewSales_Click passes to
                ' InvoiceID. Tag holds MM/dd/yyyy, which the search filters use.
                TDate.Text = Format(DATECHANGE.MCalender.SelectionStart.Date, "dddd, dd MMMM yyyy") : TDate.AccessibleDescription = Format(DATECHANGE.MCalender.SelectionStart.Date, "dd/MM/yyyy") : TDate.Tag = Format(DATECHANGE.MCalender.SelectionStart.Date, "MM/dd/yyyy") : DateValue = DATECHANGE.MCalender.SelectionStart.Date
            End If
        Finally
            If Not (DATECHANGE Is Nothing) Then DATECHANGE.Dispose()
        End Try
    End Sub
    Private Sub TInvoice_Click(sender As System.Object, e As System.EventArgs) Handles TInvoice.Click
        ' Manual numbering works only when the MANUAL_VOUCHER option is 1.
        If Val(MAINFORM.GENERAL_OPTIONS_1("MANUAL_VOUCHER")) = 1 Then
            Dim VNO As String
            ' Spaces and dots are stripped, so "A 12.5" becomes "A125". An entry of "a" in either
            ' case asks InvoiceID for a generated number instead.
            VNO = INPUT_BOX("OK", "Enter VNO", "Enter Manual Bill Number! ").Replace(" ", "").Replace(".", "")
            If VNO.ToLower = "a" Then
                VNO = General_Class.InvoiceID(SalesType_Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), "a")
            End If
            ' An empty entry, including a cancelled dialog, keeps the current number. So does a
            ' number that already exists in the header table.
            If Not VNO = "" Then
                If General_Class.SingleInteger("Select count(*) from " & TABLE & "_Header Where VNo='" & VNO.Replace("'", "''") & "'", False) = 0 Then
                    TInvoice.Text = VNO
                Else
                    MsgBox("Already Exist")
                End If
            End If
            ' When the Inclrate column is shown but locked, the first line's Inclrate cell is made
            ' current. Any error here is ignored.
            If Inclrate.Visible = True And Inclrate.ReadOnly = True Then
                Try
                    PGrid.CurrentCell = PGrid.Rows(0).Cells(Inclrate.Name)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the typed text only when the dialog closes with the expected result, OK by default.
    ''' Otherwise it returns "". TAccount takes the focus first, so the focus comes back there.
    ''' </summary>
    Public Function INPUT_BOX(ByVal DR As String, ByVal TITLE As String, ByVal MSG As String, Optional ByVal DialogResult As System.Windows.Forms.DialogResult = Windows.Forms.DialogResult.OK) As String
        Dim Message_Box_Form As New Message_Box
        Try
            Message_Box_Form.Tag = DR : Message_Box_Form.TxtBOX.Visible = True : Message_Box_Form.Text = TITLE : Message_Box_Form.Label1.Text = MSG
            TAccount.Focus()
            If Message_Box_Form.ShowDialog = DialogResult Then
                Return Message_Box_Form.TxtBOX.Text
            End If
        Finally
            If Not (Message_Box_Form Is Nothing) Then Message_Box_Form.Dispose()
        End Try
        Return ""
    End Function
    Private Sub GridAdjustToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GridAdjustToolStripMenuItem.Click
        Dim R As New Rep_Gridadjust
        ' On OK, Template applies the layout saved for this voucher type again.
        R.Tag = "grid" : R.GridName.Text = SalesType_Text
        If R.ShowDialog = Windows.Forms.DialogResult.OK Then
            Template()
        End If
        R.Dispose()
    End Sub
    ''' <summary>
    ''' Reached by F6. The list is limited to staff who appear as salesman on Shiftclose_Header rows
    ''' of the shift in LShift.Tag. The picked ID goes into LSalesman.Tag.
    ''' </summary>
    Private Sub LSalesman_Click(sender As System.Object, e As System.EventArgs)
        Dim SearchDialog As New frmSEARCHDIALOG
        Try
            SearchDialog.Tag = "STAFF" : SearchDialog.AccessibleDescription = " And ID  In (Select Salesman from Shiftclose_Header Where Shift='" & Val(LShift.Tag) & "') "
            If SearchDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                LSalesman.Tag = Val(SearchDialog.SEARCHTXT.Tag) : LSalesman.Text = SearchDialog.SEARCHTXT.Text
            End If
        Finally
            If Not (SearchDialog Is Nothing) Then SearchDialog.Dispose()
        End Try
    End Sub
    Private Sub BTNNew_Click(sender As Object, e As System.EventArgs) Handles BTNNew.Click
        ' Does the same as Ctrl+N: starts a new voucher with the header and lines cleared.
        NewSales_Click(sender, e, True)
    End Sub
End Class
