Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors


Partial Public Class MASTER_SALES
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' The Tags of these three labels hold IDs. On insert, LSalesman goes to the header's Salesman
    ''' column and LManager to its ShiftManager column; a tag that gives 0 under Val is written as
    ''' NULL.
    ''' </summary>
    Private WithEvents LManager As DevExpress.XtraEditors.LabelControl
    Private WithEvents LShift As DevExpress.XtraEditors.LabelControl
    Public WithEvents LSalesman As DevExpress.XtraEditors.LabelControl


#Region "Functions"

#Region "Save Header"

    ''' <summary>
    ''' Gives an empty string for Nothing and doubles each single quote, so the value can sit inside
    ''' a quoted SQL literal: it's becomes it''s.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Writes one header row for TInvoice, then one body row per grid line. It returns True only
    ''' when the header and every body row are stored. It sets Action to "insert" or "update", and
    ''' leaves Action empty when the header write fails.
    ''' </summary>
    Function SaveHeader() As Boolean
        Dim cmdstring As String = ""

        Action = ""
        Dim iACCOUNTTYPE As Integer = SingleInteger("Select AccountType From Master_Account Where ID='" & SqlText(TAccount.Tag) & "'", False)
        ' This is the lowest account ID of type 16. When the query gives 0, it becomes the bare
        ' word Null, which is spliced unquoted into DiscountID.
        Dim ADISCOUNT As String = SingleInteger("Select Min(ID) From Master_Account Where AccountType=16", False)
        If ADISCOUNT = 0 Then
            ADISCOUNT = "Null"
        End If

        Dim CashAccount As String = ""
        Dim cashreceipt As Decimal = 0
        Dim billtime As String
        Dim BillDate As String
        Dim Remarks1 As String
        Dim Message As String

        Dim i As Integer
        Dim Success As Boolean = False
        ' BillDate is taken from TDate.Tag as it stands. The time uses a 12-hour clock with AM/PM,
        ' for example 03:45 PM.
        BillDate = TDate.Tag
        billtime = Format(Now, "hh:mm tt")
        Dim INo As String
        Remarks1 = ""
        Message = ""
        ' Only in NEW mode is a number drawn from InvoiceID. An empty result leaves TInvoice as it
        ' was.
        If Mode = "NEW" Then
            INo = InvoiceID(SalesType_Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), TDate.AccessibleDescription)
            If INo <> "" Then
                TInvoice.Text = INo
            End If
        End If


        ' Math.Round on a Decimal rounds halves to even, and RoundedPaise stores the difference.
        ' For example, 152.40 gives Net 152 and rounded -0.40, 152.60 gives 153 and +0.40, and
        ' 152.50 gives 152 and 0.
        Dim Net As Decimal = Math.Round(CDec(LNetamount.Text), 0)
        Dim rounded As Decimal = Net - CDec(LNetamount.Text)

        ' For accounts of type 1, the bill's own account is the cash account and the rounded net
        ' is the cash receipt. Any other account stores NULL and 0.
        If iACCOUNTTYPE = 1 Then
            CashAccount = TAccount.Tag
            cashreceipt = Math.Round(Val(LNetamount.Text))
        Else
            CashAccount = "Null"
            cashreceipt = 0
        End If

        ' Each ID is wrapped in quotes, or left as NULL when its tag is 0 or not numeric.
        Dim ShiftManager As String = "NULL"
        If Val(LSalesman.Tag) <> 0 Then ShiftManager = "'" & Val(LSalesman.Tag) & "'"
        Dim ShiftID As String = "NULL"
        If Val(LShift.Tag) <> 0 Then ShiftID = "'" & Val(LShift.Tag) & "'"
        Dim INVOICING_TO As String = "NULL"
        If Val(LManager.Tag) <> 0 Then INVOICING_TO = "'" & Val(LManager.Tag) & "'"


        ' An existing header with this VNo makes this a re-save, which is done as an update.
        ' Otherwise a new header is inserted with Status 1.
        If SingleInteger("Select Count(*) From " & TABLE & "_Header Where VNO='" & SqlText(TInvoice.Text) & "'", False) = 0 Then
            Success = Cmd_Execute("INSERT INTO " & TABLE & "_Header(VNo, " & _
            "Account,Contra,Doctor,Patient,Pricelist,Date,BillTime,Quantity,FreeProductQty,TotalItems," & _
            "Tax,Discount,Discount1,PointDiscount,PointsCustomer," & _
            "NetAmount,Salesman," & _
            "Systemname,Username,Status,CashAccount,CashReceipt," & _
            "RoundedPaise,InvoiceValue,TowardsVNo,DiscountID,Gross,Netcharges,Company," & _
            "Remarks1,Message,ShiftID,ShiftManager)" & _
            "VALUES ('" & SqlText(TInvoice.Text) & "' ," & TAccount.Tag & " ," & SalesType_Tag & " ," & TVehicle.Tag & " ,NULL" & _
            ",'" & SqlText(PriceLists) & "','" & BillDate & "' ,'" & billtime & "' ,'" & SqlText(LQuantity.Text) & "'" & _
            ",'" & 0 & "','" & Val(PGrid.RowCount - 1) & "','" & Val(LTax.Text) & "'" & _
            ",'" & 0 & "','" & 0 & "'" & _
            "," & 0 & ",Null,'" & SqlText(LNetamount.Text) & "', " & _
            "" & ShiftManager & ", '" & SqlText(MAINFORM.Systemname.Caption) & "','" & Val(MAINFORM.Username.Tag) & "',1," & CashAccount & ",'" & cashreceipt & "','" & rounded & "'" & _
            ",'" & Net & "','" & TTowardsvno.Text.Replace("'", "''") & "'," & ADISCOUNT & ",'" & Val(LTaxable.Text) & "','" & Val(0) & "' ,'" & Val(MAINFORM.CompanyName.Tag) & "'" & _
            ",'" & Remarks1 & "','" & TMessage.Text.Replace("'", "''") & "'," & ShiftID & "," & INVOICING_TO & " )")
            ' On failure, the method returns before any body row is written.
            If Success = False Then MsgBox(TInvoice.Text & " storing failed, please check the error") : Return False

            Action = "insert"
        Else
            Dim COMPANY_MANDATORY As String = ""
            ' When the EDITCOMPANYUSER option is 1, the update also stamps the current user and
            ' company. Otherwise the header keeps its earlier ones.
            If MAINFORM.GENERAL_OPTIONS_1("EDITCOMPANYUSER") = 1 Then COMPANY_MANDATORY = ",Username='" & Val(MAINFORM.Username.Tag) & "',Company='" & Val(MAINFORM.CompanyName.Tag) & "'"
            ' Unlike the insert, the update writes Pricelist as STANDARD, Status as 0, and
            ' Systemname as the part of SERVERNAME before any backslash. ShiftID and ShiftManager
            ' come straight from Val of the tags, so here a zero tag is stored as '0', not NULL.
            Success = Cmd_Execute("UPDATE " & TABLE & "_Header SET Account=" & TAccount.Tag & ",Contra=" & SalesType_Tag & ",Doctor=" & TVehicle.Tag & ",Patient=NULL,Pricelist='STANDARD',Date='" & BillDate & "',BillTime='" & billtime & "',Quantity='" & Val(LQuantity.Text) & "'" & _
                                  ",FreeProductQty='" & 0 & "',TotalItems='" & Val(PGrid.RowCount - 1) & "',Tax='" & Val(LTax.Text) & "',Discount='" & Val(0) & "',Discount1='" & Val(0) & "',PointDiscount='" & Val(0) & "',NetAmount='" & SqlText(LNetamount.Text) & "'" & _
                                  ",InvoiceValue='" & Net & "',RoundedPaise='" & rounded & "',Salesman=" & ShiftManager & ",Systemname='" & SqlText(MAINFORM.SERVERNAME.Caption.Split("\"c)(0)) & "'" & _
                                  ",Status=0,TowardsVNo='" & TTowardsvno.Text.Replace("'", "''") & "',DiscountID=" & ADISCOUNT & ",Gross='" & Val(LTaxable.Text) & "',Netcharges='" & 0 & "',CashAccount=" & CashAccount & ",Remarks1='" & Remarks1 & "',Message='" & TMessage.Text.Replace("'", "''") & "',ShiftID='" & Val(LShift.Tag) & "',ShiftManager='" & Val(LManager.Tag) & "',CashReceipt='" & cashreceipt & "'" & COMPANY_MANDATORY & _
                                  " Where VNo='" & SqlText(TInvoice.Text) & "'")
            ' The old body rows are deleted only after the header update succeeds, and the loop
            ' below writes them all again. The result of the delete is not checked.
            If Success = True Then Cmd_Execute("delete from " & TABLE & "_body where vno='" & SqlText(TInvoice.Text) & "'")
            Action = "update"
        End If

        If Success = True Then

            ' The loop stops at RowCount - 2, which leaves out the grid's last row, the same row
            ' left out of TotalItems. AssignInfo runs for each row before its cells are read.
            For i = 0 To PGrid.RowCount - 2
                AssignInfo(i)
                cmdstring = "INSERT INTO " & TABLE & "_Body (Salestype,VNo,Product,SalesRate,MRPRate,Gross,Quantity,UnitQty,Salesman,Unit,DiscountAmount,Discountrate,Tax,TaxAmount,NetAmount,Inclrate,Company,Systemname,Username) VALUES ('" & SqlText(PGrid.Rows(i).Cells(Salestype.Name).Value) & "','" & SqlText(TInvoice.Text) & "','" & Val(PGrid.Rows(i).Cells("Product").Tag) & "','" & Val(PGrid.Rows(i).Cells("Salesrate").Value) & "','" & Val(PGrid.Rows(i).Cells("MRPRate").Value) & "' ,'" & Val(PGrid.Rows(i).Cells(Gross.Name).Value) & "','" & Val(PGrid.Rows(i).Cells("Quantity").Value) & "','" & Val(PGrid.Rows(i).Cells("Quantity").Tag) & "',"


                ' The Salesman and Unit values come from cell Tags and go into the SQL unquoted,
                ' unlike the other values.
                cmdstring = cmdstring & PGrid.Rows(i).Cells("Salesman").Tag & "," & PGrid.Rows(i).Cells(UNIT.Name).Tag & ",'" & Val(PGrid.Rows(i).Cells(Discount.Name).Value) _
                      & "','" & Val(PGrid.Rows(i).Cells(DiscountRate.Name).Value) _
                      & "','" & SqlText(PGrid.Rows(i).Cells("Tax").Tag) & "','" & Val(PGrid.Rows(i).Cells("TaxAmount").Value) _
                      & "','" & SqlText(PGrid.Rows(i).Cells("NetAmount").Value) & "','" & Val(PGrid.Rows(i).Cells("inclrate").Value) _
                      & "','" & Val(MAINFORM.CompanyName.Tag) _
                      & "','" & SqlText(MAINFORM.Systemname.Caption) & "','" & Val(MAINFORM.Username.Tag) & "')"

                ' When a body row fails on a new invoice, the header just inserted is deleted
                ' again. On an update, nothing is undone here.
                If Cmd_Execute(cmdstring) = False Then

                    If Action = "insert" Then Success = Cmd_Execute("Delete from " & TABLE & "_header where vno='" & SqlText(TInvoice.Text) & "'")
                    MsgBox(TInvoice.Text & " failed, please check the error")
                    Return False
                End If
            Next

            If Success = True Then Return True
        Else
            MsgBox(TInvoice.Text & " failed, please check the error")
            Return False
        End If
    End Function

#End Region

    ''' <summary>
    ''' Clears the grid, the totals and the invoice number, ready for the next bill.
    ''' </summary>
    Sub Footerclear()
        PGrid.Rows.Clear()
        LTaxable.Text = 0
        LTax.Text = 0
        LQuantity.Text = 0
        LNetamount.Text = 0
        TInvoice.Text = ""
    End Sub

    ''' <summary>
    ''' The Tags go back to "0", so a later save would splice Account and Doctor as 0.
    ''' </summary>
    Sub HeaderClear()
        TAccount.Text = ""
        TAccount.Tag = "0"
        TVehicle.Text = ""
        TVehicle.Tag = "0"

    End Sub
#End Region

End Class
