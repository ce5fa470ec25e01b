Partial Public Class MASTER_PURCHASE
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The Load handler creates these two labels, since the designer has none. Their Tags hold the
    ''' shift ID and shift manager that the header's ShiftID and ShiftManager columns receive.
    ''' </summary>
    Private WithEvents LManager As DevExpress.XtraEditors.LabelControl
    Private WithEvents LShift As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Returns True only when the header and every line were written. Action ends as "insert" or
    ''' "update", and BTNSave_Click passes it to Send_sms.
    ''' </summary>
    Public Function SaveHeader() As Boolean
        Dim Query As String = ""
        Action = ""
        ' When the chosen supplier's AccountType is 1, the supplier is also stored as CashAccount,
        ' with the rounded net amount as CashReceipt. Otherwise CashAccount goes into the SQL as
        ' an unquoted Null.
        Dim Round_Account As Integer = General_Class.SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False)
        ' DiscountID is the lowest account ID of AccountType 16. When there is none,
        ' SingleInteger's 0 is replaced below by the literal Null.
        Dim Discount_Id As String = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=16", False)
        If Discount_Id = 0 Then Discount_Id = "Null"
        Dim CashAccount As String = "" : Dim CashReceipt As Decimal = 0 : Dim Cash_Executed As Boolean = False
        ' TDate.Tag holds the month-first form of the voucher date, so the date goes into SQL as
        ' MM/dd/yyyy.
        Dim Dated As String = TDate.Tag
        Dim BTime As String = Format(Now, "hh:mm tt")
        Dim Returns As String = ""
        Dim Describe As String = ""
        If Mode = "NEW" Then
            ' A new voucher's number is asked for again at save time, now with the supplier's ID,
            ' instead of keeping the one NewSales_Click showed.
            TInvoice.Text = General_Class.InvoiceID(SalesType_Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), TDate.AccessibleDescription)
        End If
        ' Math.Round on a Decimal rounds half to even. A net of 1234.56 gives 1235 and
        ' RoundedPaise 0.44, 1234.40 gives 1234 and -0.40, and 1234.50 gives 1234.
        Dim RoundedAmount As Decimal = Math.Round(CDec(LNetamount.Text), 0)
        Dim NetRoundedPaise As Decimal = RoundedAmount - CDec(LNetamount.Text)
        If Round_Account = 1 Then
            CashAccount = TAccount.Tag
            CashReceipt = Math.Round(Val(LNetamount.Text))
        Else
            CashAccount = "Null"
            CashReceipt = 0
        End If
        ' Insert or update is chosen by whether a header with this VNo already exists, not by
        ' Mode.
        If General_Class.SingleInteger("Select Count(*) From " & TABLE & "_Header Where VNO='" & TInvoice.Text & "'", False) = 0 Then
            Cash_Executed = General_Class.Cmd_Execute("INSERT INTO " & TABLE & "_Header(VNo,RefVNo, Account,Contra,Date,BillTime,Quantity,TotalItems,Tax,Discount,Discount1,NetAmount,Salesman,Systemname,Username,Status,CashAccount,CashReceipt,RoundedPaise,InvoiceValue,TowardsVNo,DiscountID,Gross,Netcharges,Company,Remarks1,Message,ShiftID,ShiftManager)VALUES ('" & TInvoice.Text & "', '" & SqlText(TVNo.Text) & "'," & TAccount.Tag & " ," & SalesType_Tag & " ,'" & Dated & "' ,'" & BTime & "' ,'" & LQuantity.Text & "','" & Val(PGrid.RowCount - 1) & "','" & Val(LTax.Text) & "','" & 0 & "','" & 0 & "','" & LNetamount.Text & "', NULL, '" & MAINFORM.Systemname.Caption & "','" & Val(MAINFORM.Username.Tag) & "',1," & CashAccount & ",'" & CashReceipt & "','" & NetRoundedPaise & "','" & RoundedAmount & "','" & SqlText(TTowardsvno.Text) & "'," & Discount_Id & ",'" & Val(LTaxable.Text) & "','" & Val(0) & "' ,'" & Val(MAINFORM.CompanyName.Tag) & "','','" & SqlText(TMessage.Text) & "','" & Val(LShift.Tag) & "','" & Val(LManager.Tag) & "')")
            If Cash_Executed = False Then
                MsgBox(TInvoice.Text & " storing failed, please check the error") : Return False
            Else
                Action = "insert"
            End If
        Else
            Dim CompnyUsrValue As String = ""
            ' With EDITCOMPANYUSER at 1, an edit also rewrites Username and Company to the current
            ' ones; otherwise the values saved at insert stay.
            If MAINFORM.GENERAL_OPTIONS_1("EDITCOMPANYUSER") = 1 Then CompnyUsrValue = ",Username='" & Val(MAINFORM.Username.Tag) & "',Company='" & Val(MAINFORM.CompanyName.Tag) & "'"
            ' Unlike the insert, this sets Status to 0 and Systemname to the server caption's part
            ' before the first backslash.
            Cash_Executed = General_Class.Cmd_Execute("UPDATE " & TABLE & "_Header SET REFVno='" & SqlText(TVNo.Text) & "', Account=" & TAccount.Tag & ",Contra=" & SalesType_Tag & ",Patient=NULL,Pricelist='STANDARD',Date='" & Dated & "',BillTime='" & BTime & "',Quantity='" & Val(LQuantity.Text) & "',FreeProductQty='" & 0 & "',TotalItems='" & Val(PGrid.RowCount - 1) & "',Tax='" & Val(LTax.Text) & "',Discount='" & Val(0) & "',Discount1='" & Val(0) & "',PointDiscount='" & Val(0) & "',NetAmount='" & LNetamount.Text & "',InvoiceValue='" & RoundedAmount & "',RoundedPaise='" & NetRoundedPaise & "',Salesman=NULL,Systemname='" & MAINFORM.SERVERNAME.Caption.Split("\")(0) & "',Status=0,TowardsVNo='" & SqlText(TTowardsvno.Text) & "',DiscountID=" & Discount_Id & ",Gross='" & Val(LTaxable.Text) & "',Netcharges='" & 0 & "',CashAccount=" & CashAccount & ",Remarks1='',Message='" & SqlText(TMessage.Text) & "',ShiftID='" & Val(LShift.Tag) & "',ShiftManager='" & Val(LManager.Tag) & "',CashReceipt='" & CashReceipt & "'" & CompnyUsrValue & "  Where VNo='" & TInvoice.Text & "'")
            ' Old lines are deleted only after the header update succeeded; the loop below writes
            ' every line again.
            If Cash_Executed = True Then General_Class.Cmd_Execute("delete from " & TABLE & "_body where vno='" & TInvoice.Text & "'")
            Action = "update"
        End If

        If Cash_Executed = True Then
            ' The loop stops at RowCount - 2, which leaves out the grid's empty new row. This
            ' matches TotalItems = RowCount - 1 and the range Check_Relationship validates.
            For I = 0 To PGrid.RowCount - 2
                ' AssignInfo turns each Tag into a number, and the salesman into the text NULL, so
                ' these values can go into the SQL unquoted.
                AssignInfo(I)
                Query = "INSERT INTO " & TABLE & "_Body (VNo,Product,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,Salesman,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount,Inclrate,Company,Systemname,Username,Remarks1) VALUES ('" & TInvoice.Text & "','" & Val(PGrid.Rows(I).Cells("Product").Tag) & "','" & Val(PGrid.Rows(I).Cells(Purchaserate.Name).Value) & "','" & Val(PGrid.Rows(I).Cells("MRPRate").Value) & "' ,'" & 0 & "','" & Val(PGrid.Rows(I).Cells(Gross.Name).Value) & "','" & Val(PGrid.Rows(I).Cells("Quantity").Value) & "','STANDARD','0',NULL," & PGrid.Rows(I).Cells("Salesman").Tag & ",'0','0','" & PGrid.Rows(I).Cells("Tax").Tag & "','" & Val(PGrid.Rows(I).Cells("TaxAmount").Value) & "','" & PGrid.Rows(I).Cells("NetAmount").Value & "','" & Val(PGrid.Rows(I).Cells("inclrate").Value) & "','" & Val(MAINFORM.CompanyName.Tag) & "','" & Val(MAINFORM.Systemname.Caption) & "','" & Val(MAINFORM.Username.Tag) & "','0')"
                If General_Class.Cmd_Execute(Query) = False Then
                    ' On a new voucher, a failed line deletes the header just inserted. On an
                    ' update, the header and the lines already written stay.
                    If Action = "insert" Then Cash_Executed = General_Class.Cmd_Execute("Delete from " & TABLE & "_header where vno='" & TInvoice.Text & "'")
                    MsgBox(TInvoice.Text & " failed, please check the error") : Return False
                End If
            Next
            If Cash_Executed = True Then
                Return True
            Else
            End If
        Else
            MsgBox(TInvoice.Text & " failed, please check the error") : Return False
        End If
    End Function
    ''' <summary>
    ''' Nothing gives an empty string here, whereas MASTER_REPORT2's SqlText returns Nothing.
    ''' </summary>
    Private Shared Function SqlText(ByVal Value As String) As String
        If Value Is Nothing Then Return ""
        Return Value.Replace("'", "''")
    End Function
    ''' <summary>
    ''' NewSales_Click calls this after HeaderClear, so each new voucher starts with no lines and
    ''' zeroed footer labels.
    ''' </summary>
    Public Sub Footerclear()
        PGrid.Rows.Clear() : LTaxable.Text = 0
        LTax.Text = 0 : LQuantity.Text = 0
        LNetamount.Text = 0 : TInvoice.Text = ""
    End Sub
    Public Sub HeaderClear()
        ' A Tag of "0" means no supplier is chosen; Check_Relationship and Header_KeyDown test it
        ' through Val.
        TAccount.Text = "" : TAccount.Tag = "0"
    End Sub
    ''' <summary>
    ''' Save and Print share this handler. ENABLE hides both buttons in VIEW mode, and a hidden
    ''' sender does nothing.
    ''' </summary>
    Private Sub BTNSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSave.Click, BTNPrint.Click
        If SALESMAN_WISE_INVOICE = 1 Then
        End If
        If sender.Visible = False Then

        Else
            If Check_Relationship() = False Then Exit Sub
            If TInvoice.Text = "" Then MsgBox("Invalid VNo") : Exit Sub
            Dim Saved As Boolean = SaveHeader()
            If Saved = False Then Exit Sub 'Flow only on Save Success
            ' The button name after its first three letters picks the follow-up: BTNPrint gives
            ' "PRINT", so print info is set, while BTNSave gives "SAVE".
            Dim AfterSave As String = sender.Name.ToString.Substring(3).ToUpper
            If Saved = True Then
                If AfterSave = "PRINT" Then General_Class.Set_PrintInfo(SalesType_Text, TInvoice.Text, False)
                General_Class.Send_sms(SalesType_Text, Action, TInvoice.Text)
                ' After a successful save the form clears and starts the next voucher with a fresh
                ' number.
                Footerclear()
                Call NewSales_Click(sender, e, True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each grid column gets a GridAdjustment row under SalesType_Text. It is inserted with width,
    ''' caption, visibility and position when missing; otherwise only its width is updated.
    ''' </summary>
    Private Sub SaveTemplate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNSaveTemplate.Click
        Dim Executed As Boolean = False
        For I As Integer = 0 To PGrid.ColumnCount - 1
            If General_Class.SingleInteger("Select Count(*) From GridAdjustment Where Field='" & PGrid.Columns(I).Name & "' And GridName='" & SalesType_Text & "'", False) = 0 Then
                Executed = General_Class.Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('" & SalesType_Text & "','" & PGrid.Columns(I).Name & "','" & PGrid.Columns(I).Width & "','" & PGrid.Columns(I).HeaderText & "','" & PGrid.Columns(I).Visible & "','" & PGrid.Columns(I).DisplayIndex & "')")
            Else
                Executed = General_Class.Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(I).Width & "' Where Field='" & PGrid.Columns(I).Name & "' And GridName='" & SalesType_Text & "'")
            End If
        Next
        ' Executed holds only the last column's result, so the message reflects that column alone.
        If Executed = True Then MsgBox("Template Saved") Else MsgBox("Try Again! Failed")
    End Sub
End Class
