' Form for entering each pump's meter readings for one day and viewing that day's sales summary.
' Loaddate fills dgv with one row per non-group account under root 'NOSIL', grouped by Parent,
' with a "Total" row after each group and a "Grand Total" row at the end. It then fills DGV2 with
' quantity and amount breakdowns per product parent. Findtotal derives balance, missing and sales
' values from the entered readings and fills the Total and Grand Total rows. Save replaces the
' day's stored rows with the grid contents. Datevalue is the shared date key for every query, so
' Loaddate must run again whenever it changes.
Imports DevExpress.XtraEditors
Public Class Pumpreading
  ''' <summary>
  ''' Date in MM/dd/yyyy form, put straight into every SQL date comparison; tdate shows the same
  ''' date as dd/MM/yyyy.
  ''' </summary>
  Dim Datevalue As String = ""
  Dim Tablename As String = "Pumpreading_Body"
  ''' <summary>
  ''' Result of the most recent insert in Save; Save's success or failure message is based on it.
  ''' </summary>
  Dim process As Boolean = False
  Sub Loaddate()
    Dim Amt, CreditSales, CashSales, BalanceSales, PRsales, SoldQty, RATE As Decimal
    Dim Prec, Aqty, Aamt, PendingQty, PendingAmt As Decimal
    Dim SNo As Integer = 0

    Dim tot As Decimal = 0
    Dim subpr As String = ""
    dgv.Rows.Clear() : DGV2.Rows.Clear()
    Dim GTcnt As Integer = SingleInteger("Select Count(*) From Pumpreading_Body Mp Where Date='" & Datevalue & "'", False)
    ' Ordering by Parent keeps each group's pumps contiguous, which the next-row Parent
    ' comparisons below and in Findtotal need in order to place Total rows.
    Using DT As DataTable = Get_Datatable("Select ID,Name,Parent From Master_Account Where root='NOSIL' and Isgroup=0 Order By Parent,Name")
      For I As Integer = 0 To DT.Rows.Count - 1
        subpr = DT.Rows(I)("Parent")
        dgv.Rows.Add()
        ' The serial number uses I + 1 rather than SNo, so numbering skips Total rows. For
        ' example, two pumps in the first group take rows 0 and 1 with Total at row 2, and the
        ' next pump lands at row 3 with serial number 3.
        dgv.Rows(SNo).Cells("GSNo").Value = I + 1
        dgv.Rows(SNo).Cells("GPumpname").Value = DT.Rows(I)(1)
        ' The account ID kept in Tag is what Save uses to tell pump rows (non-zero) from Total and
        ' Grand Total rows (no tag).
        dgv.Rows(SNo).Cells("GPumpname").Tag = DT.Rows(I)(0)
        Dim openingvalue As Decimal = Val(SingleDecimal("Select Opening From " & Tablename & " Where Pumpname='" & Val(DT.Rows(I)(0)) & "' And  Date='" & Datevalue & "'"))
        ' Previous day's closing for this pump. Datevalue is parsed with the invariant culture as
        ' MM/dd/yyyy, stepped back one day and reformatted the same way.
        Dim closingvalue As Decimal = Val(SingleDecimal("Select Closing From " & Tablename & " Where Pumpname='" & Val(DT.Rows(I)(0)) & "' And Date='" & Format(Date.Parse(Datevalue, Globalization.CultureInfo.InvariantCulture).AddDays(-1), "MM/dd/yyyy") & "'"))
        ' When the stored opening differs from yesterday's closing (for example 1200 stored
        ' against 1250), the cell turns red. Either way the displayed opening becomes yesterday's
        ' closing.
        If openingvalue <> closingvalue Then
          dgv.Rows(SNo).Cells("GOpening").Style.ForeColor = Color.Red
          dgv.Rows(SNo).Cells("GOpening").Value = closingvalue
        End If
        dgv.Rows(SNo).Cells("GOpening").Value = closingvalue

        dgv.Rows(SNo).Cells("GClosing").Value = Val(SingleDecimal("Select Closing From " & Tablename & " Where Pumpname='" & Val(DT.Rows(I)(0)) & "' And  Date='" & Datevalue & "'"))
        dgv.Rows(SNo).Cells("GTesting").Value = Val(SingleDecimal("Select Testing From " & Tablename & " Where Pumpname='" & Val(DT.Rows(I)(0)) & "' And  Date='" & Datevalue & "'"))
        Try
          ' The Parent name in the Testing cell's Tag lets Findtotal find group boundaries without
          ' requerying.
          dgv.Rows(SNo).Cells("GTesting").Tag = DT.Rows(I)("Parent")
          ' The rate has a fallback chain, where each step runs only while the rate is still zero:
          ' the stored Salesrate, then this pump's highest inclusive rate billed that day, then
          ' the highest rate of any product with the same parent sold that day, then the
          ' price-list rate of the product named after the parent. Any exception leaves whatever
          ' value was already set.
          dgv.Rows(SNo).Cells(SRate.Name).Value = SingleDecimal("Select Salesrate From " & Tablename & " Where Pumpname='" & Val(DT.Rows(I)(0)) & "' And  Date='" & Datevalue & "'")
          ' Billing is the quantity sold that day on sales lines whose Salesman is this pump
          ' account.
          dgv.Rows(SNo).Cells(Billing.Name).Value = SingleDecimal("Select Convert(Decimal(15,3),Sum(Quantity)) From Sales_Body b  Where Salesman='" & Val(DT.Rows(I)(0)) & "' And  (Select Date from Sales_header where b.vno=vno)='" & Datevalue & "'")
          If dgv.Rows(SNo).Cells(SRate.Name).Value = 0 Then
            dgv.Rows(SNo).Cells(SRate.Name).Value = SingleDecimal("Select Convert(Decimal(15,2),Max(inclrate)) From Sales_Body b  Where Salesman='" & Val(DT.Rows(I)(0)) & "' And  (Select Date from Sales_header where b.vno=vno)='" & Datevalue & "'")

            If dgv.Rows(SNo).Cells(SRate.Name).Value = 0 Then

              dgv.Rows(SNo).Cells(SRate.Name).Value = SingleDecimal("select Convert(Decimal(15,2),Max(inclrate)) as Rate from sales_body s Where (Select Parent from Master_Product Where s.Product=ID)=(Select Parent from Master_Account Where id='" & Val(DT.Rows(I)(0)) & "') And    (Select Date from Sales_header where s.vno=vno)='" & Datevalue & "'")
              If dgv.Rows(SNo).Cells(SRate.Name).Value = 0 Then
                dgv.Rows(SNo).Cells(SRate.Name).Value = Val(SingleDecimal("select Salesrate from Master_Pricelist  Where ProductName  IN (select Id from master_product where NAME ='" & CStr(DT.Rows(I)("Parent")).Replace("'", "''") & "' )"))
              End If
            End If

          End If
        Catch ex As Exception
        End Try
        Try
          Dim subchild As String = ""
          ' The next account's Parent is only read when one exists. On the last row subchild stays
          ' empty and test is set by the count check.
          If DT.Rows.Count - 1 <> I Then
            subchild = DT.Rows(I + 1)("Parent")
          End If


          ' test is true when this pump is the last of its Parent group, either as the final
          ' account or because the next account has a different Parent. A Total row is then
          ' inserted.
          Dim test As Boolean = False
          If DT.Rows.Count - 1 = I Then
            test = True
          Else
            If subpr <> subchild Then
              test = True
            Else
              test = False
            End If
          End If

          ' Adding Nothing adds zero, so tot stays 0 here. The Total row's real balance is written
          ' later by Findtotal.
          tot = tot + Nothing
          If test Then
            SNo = SNo + 1
            dgv.Rows.Add()
            dgv.Rows(SNo).Cells(GPumpname.Name).Value = "Total"
            dgv.Rows(SNo).Cells(GPumpname.Name).Style.Alignment = DataGridViewContentAlignment.BottomRight
            dgv.Rows(SNo).Cells(GBalance.Name).Value = tot


            ' The Total row copies the last pump's rate so Findtotal can price the group's summed
            ' balance.
            dgv.Rows(SNo).Cells(SRate.Name).Value = dgv.Rows(SNo - 1).Cells(SRate.Name).Value

            dgv.Rows(SNo).DefaultCellStyle.BackColor = Color.LightGray
            dgv.Rows(SNo).Cells(Missing.Name).Style.BackColor = Color.Green
            dgv.Rows(SNo).Cells(Missing.Name).Style.ForeColor = Color.White
            tot = 0
          End If
        Catch ex As Exception
        End Try
        SNo = SNo + 1
      Next
      ' The Grand Total row takes index SNo, which the final increment in the loop has already
      ' moved past the last row.
      Try
        dgv.Rows.Add()
        dgv.Rows(SNo).Cells(GPumpname.Name).Value = "Grand Total"
        dgv.Rows(SNo).DefaultCellStyle.BackColor = Color.Brown
        dgv.Rows(SNo).DefaultCellStyle.ForeColor = Color.White
        tot = 0
      Catch ex As Exception
      End Try
      Try
        PetrolTxt.Text = SingleDecimal("Select Petrol from Bunk_Stock Where Date='" & Datevalue & "'")
        DieselTxt.Text = SingleDecimal("Select Diesel from Bunk_Stock Where Date='" & Datevalue & "'")
      Catch ex As Exception
      End Try
      If dgv.Rows.Count <> 0 Then
        dgv.Focus()
        dgv.CurrentCell = dgv.Rows(0).Cells("GClosing")
      End If
    End Using


    ' Findtotal runs only after all rows, including Total and Grand Total, exist, because it
    ' writes into them by position.
    Findtotal()

    Dim SalesDT As New DataTable
    ' Per product Parent, the total quantity and net amount sold that day on lines whose Salesman
    ' is a non-group account of accounttype 6.
    SalesDT = Get_Datatable("Select Parent,  Sum(Quantity ) as Qty,SUM(NETAMOUNT) AS VALUE from (SELECT (Select Name From Master_Product Where ID=SB.Product) As Product,(Select Parent From Master_Product Where ID=SB.Product) As Parent,Inclrate  AS Salesrate,Quantity,Gross,TaxAmount,NetAmount,(Select Date From Sales_Header  Where SB.VNo=VNo ) as Date  FROM Sales_Body sb Where Salesman in (select ID from master_account where accounttype=6 and isgroup=0) And (Select Date From Sales_Header  Where SB.VNo=VNo )='" & Datevalue & "') T  Group by Parent")
    ' SNo is reused as the DGV2 row index. Each Parent produces five rows: sold, credit, cash,
    ' pump reading and pending.
    SNo = 0
    For I As Integer = 0 To SalesDT.Rows.Count - 1
      DGV2.Rows.Add()
      Amt = SalesDT.Rows(I)("Value")
      SoldQty = SalesDT.Rows(I)("Qty")
      DGV2.Rows(SNo).DefaultCellStyle.BackColor = Color.LimeGreen
      DGV2.Rows(SNo).DefaultCellStyle.ForeColor = Color.White
      DGV2.Rows(SNo).Cells(Product.Name).Value = SalesDT.Rows(I)("Parent")
      DGV2.Rows(SNo).Cells(Qty.Name).Value = Val(SoldQty)
      DGV2.Rows(SNo).Cells(Amount.Name).Value = Val(Amt)
      Aqty = Aqty + Val(DGV2.Rows(SNo).Cells(Qty.Name).Value)
      Aamt = Aamt + Val(DGV2.Rows(SNo).Cells(Amount.Name).Value)
      subpr = SalesDT.Rows(I)("Parent")
      SNo = SNo + 1

      'credit
      DGV2.Rows.Add()
      DGV2.Rows(SNo).Cells(Product.Name).Style.Alignment = DataGridViewContentAlignment.BottomRight
      DGV2.Rows(SNo).Cells(Product.Name).Value = "Credit Sales"
      ' Credit lines come from sales headers whose account is not 37, and cash lines from headers
      ' whose account is 37. Single quotes in the Parent are doubled for the SQL literal.
      Dim creditqty As Decimal = SingleDecimal("select SUM(quantity) from Sales_Body b  where vno in (Select vno from Sales_Header  where  account<>37 and date='" & Datevalue & "') and (select parent from master_product where b.Product =ID) ='" & subpr.Replace("'", "''") & "' ")
      Dim creditamount As Decimal = SingleDecimal("select SUM(Netamount) from Sales_Body b  where vno in (Select vno from Sales_Header  where  account<>37 and date='" & Datevalue & "') and (select parent from master_product where b.Product =ID) ='" & subpr.Replace("'", "''") & "' ")

      DGV2.Rows(SNo).Cells(Qty.Name).Value = Val(creditqty)
      DGV2.Rows(SNo).Cells(Amount.Name).Value = Val(creditamount)
      ' BalanceSales holds the credit amount and PRsales below holds the cash amount, despite
      ' their names.
      CreditSales = CreditSales + Val(DGV2.Rows(SNo).Cells(Qty.Name).Value)
      BalanceSales = BalanceSales + Val(DGV2.Rows(SNo).Cells(Amount.Name).Value)
      SNo = SNo + 1

      'cash
      DGV2.Rows.Add()
      Dim cashqty As Decimal = SingleDecimal("select SUM(quantity) from Sales_Body b  where vno in (Select vno from Sales_Header  where  account=37 and date='" & Datevalue & "') and (select parent from master_product where b.Product =ID)  ='" & subpr.Replace("'", "''") & "' ")
      Dim cashamount As Decimal = SingleDecimal("select SUM(Netamount) from Sales_Body b  where vno in (Select vno from Sales_Header  where  account=37 and date='" & Datevalue & "') and (select parent from master_product where b.Product =ID) ='" & subpr.Replace("'", "''") & "'")

      DGV2.Rows(SNo).Cells(Product.Name).Style.Alignment = DataGridViewContentAlignment.BottomRight
      DGV2.Rows(SNo).Cells(Product.Name).Value = "Cash Sales"
      DGV2.Rows(SNo).Cells(Qty.Name).Value = Val(cashqty)
      DGV2.Rows(SNo).Cells(Amount.Name).Value = Val(cashamount)
      CashSales = CashSales + Val(DGV2.Rows(SNo).Cells(Qty.Name).Value)
      PRsales = PRsales + Val(DGV2.Rows(SNo).Cells(Amount.Name).Value)
      SNo = SNo + 1

      'pump reading sales
      DGV2.Rows.Add()
      ' Uses the Balance column as last saved by Save, so unsaved edits in dgv are not reflected
      ' here.
      Dim Balprsales As Decimal = SingleDecimal("select SUM(Balance) from pumpreading_body b WHERE (Select Parent  from Master_Account Where ID=B.pumpname)='" & subpr.Replace("'", "''") & "'  AND DATE='" & Datevalue & "'")
      ' The highest inclusive rate on that day's account-37 sales for this Parent prices both the
      ' pump reading and the pending quantities.
      Dim TotalCashRate As Decimal = SingleDecimal("select Max(Inclrate) from Sales_Body b  where vno in (Select vno from Sales_Header  where  account=37 and date='" & Datevalue & "') and (select parent from master_product where b.Product =ID)  ='" & subpr.Replace("'", "''") & "' ")
      ' This second Add supplies the row that the Pending Cash Sales section writes into, since
      ' that section adds no row of its own.
      DGV2.Rows.Add()
      DGV2.Rows(SNo).Cells(Product.Name).Style.Alignment = DataGridViewContentAlignment.BottomRight
      DGV2.Rows(SNo).Cells(Product.Name).Value = "Pump Reading Sales"
      DGV2.Rows(SNo).Cells(Qty.Name).Value = Val(Balprsales)
      DGV2.Rows(SNo).Cells(Amount.Name).Value = Val(Balprsales) * TotalCashRate
      DGV2.Rows(SNo).DefaultCellStyle.ForeColor = Color.Brown

      Prec = Prec + Val(DGV2.Rows(SNo).Cells(Qty.Name).Value)
      RATE = RATE + Val(DGV2.Rows(SNo).Cells(Amount.Name).Value)
      SNo = SNo + 1

      ' pending cash
      DGV2.Rows(SNo).Cells(Product.Name).Style.Alignment = DataGridViewContentAlignment.BottomRight
      DGV2.Rows(SNo).Cells(Product.Name).Value = "Pending Cash Sales"
      ' Pending quantity is the pump balance minus the quantity sold. For example, a balance of
      ' 500 and 480 sold give 20, which at a rate of 100 is 2000.
      DGV2.Rows(SNo).Cells(Qty.Name).Value = Val(Balprsales - SoldQty)
      DGV2.Rows(SNo).Cells(Amount.Name).Value = Val(Balprsales - SoldQty) * TotalCashRate
      PendingQty = PendingQty + Val(DGV2.Rows(SNo).Cells(Qty.Name).Value)
      PendingAmt = PendingAmt + Val(DGV2.Rows(SNo).Cells(Amount.Name).Value)
      DGV2.Rows(SNo).DefaultCellStyle.ForeColor = Color.Blue
      SNo = SNo + 1
    Next
    ' Caption row, followed by summary rows built from the accumulators. Each row is added before
    ' SNo moves onto it.
    DGV2.Rows.Add()
    DGV2.Rows(SNo).Cells(Product.Name).Value = "Particular"
    DGV2.Rows(SNo).Cells(Qty.Name).Value = "Qty"
    DGV2.Rows(SNo).Cells(Amount.Name).Value = "Total"
    DGV2.Rows(SNo).DefaultCellStyle.BackColor = Color.Brown
    DGV2.Rows(SNo).DefaultCellStyle.ForeColor = Color.White
    DGV2.Rows.Add() : SNo = SNo + 1
    DGV2.Rows(SNo).Cells(Product.Name).Value = "Actual Sales"
    DGV2.Rows(SNo).Cells(Qty.Name).Value = Val(Aqty)
    DGV2.Rows(SNo).Cells(Amount.Name).Value = Val(Aamt)
    DGV2.Rows.Add() : SNo = SNo + 1

    'credit
    DGV2.Rows(SNo).Cells(Product.Name).Value = "Credit Sales"
    DGV2.Rows(SNo).Cells(Qty.Name).Value = Val(CreditSales)
    DGV2.Rows(SNo).Cells(Amount.Name).Value = Val(BalanceSales)
    DGV2.Rows.Add() : SNo = SNo + 1

    'cash
    DGV2.Rows(SNo).Cells(Product.Name).Value = "Cash Sales"
    DGV2.Rows(SNo).Cells(Qty.Name).Value = Val(CashSales)
    DGV2.Rows(SNo).Cells(Amount.Name).Value = Val(PRsales)

    DGV2.Rows.Add() : SNo = SNo + 1

    'pump reading sales
    DGV2.Rows(SNo).Cells(Product.Name).Value = "Pump Reading Sales"
    DGV2.Rows(SNo).Cells(Qty.Name).Value = Val(Prec)
    DGV2.Rows(SNo).Cells(Amount.Name).Value = Val(RATE)

    ' pending cash
    DGV2.Rows.Add() : SNo = SNo + 1


    DGV2.Rows(SNo).Cells(Product.Name).Value = "Pending Cash Sales"
    DGV2.Rows(SNo).Cells(Qty.Name).Value = Val(PendingQty)
    DGV2.Rows(SNo).Cells(Amount.Name).Value = Val(PendingAmt)

  End Sub
  ''' <summary>
  ''' Replaces the whole day rather than updating it: the day's pump rows and stock row are deleted,
  ''' then rewritten from the grid and text boxes. opt 0 always reports the result, while any other
  ''' value reports only a failure.
  ''' </summary>
  Sub Save(opt As Integer)
    Cmd_Execute("Delete From " & Tablename & " Where Date='" & Datevalue & "'")
    Cmd_Execute("Delete From Bunk_Stock Where Date='" & Datevalue & "'")
    For i As Integer = 0 To dgv.Rows.Count - 1
      ' Total and Grand Total rows carry no account ID, so they are skipped and never stored.
      If Val(Val(dgv.Rows(i).Cells("GPumpname").Tag)) = 0 Then
      Else
        ' process is overwritten on each insert, so it reflects only the last pump row.
        process = Cmd_Execute("Insert Into " & Tablename & " (Date,Pumpname,Opening,Closing,Testing,Balance,Salesrate,Billing,Missing)Values('" & Datevalue & "','" & Val(dgv.Rows(i).Cells("GPumpname").Tag) & "','" & Val(dgv.Rows(i).Cells("GOpening").Value) & "','" & Val(dgv.Rows(i).Cells("GClosing").Value) & "','" & Val(dgv.Rows(i).Cells("GTesting").Value) & "','" & Val(dgv.Rows(i).Cells("GBalance").Value) & "','" & Val(dgv.Rows(i).Cells(SRate.Name).Value) & "','" & Val(dgv.Rows(i).Cells(Billing.Name).Value) & "','" & Val(dgv.Rows(i).Cells(Missing.Name).Value) & "')")
      End If
    Next
    Cmd_Execute("Insert Into Bunk_Stock(Date,Petrol,Diesel)Values('" & Datevalue & "','" & Val(PetrolTxt.Text) & "','" & Val(DieselTxt.Text) & "')")
    ' With opt 0 a message always shows. Otherwise it shows only when process is False, which
    ' prints the failure text.
    If opt = 0 Or process = False Then
      If process = True Then MsgBox("Stored Successfully") Else MsgBox("Stored Failed")
    End If
  End Sub
  ''' <summary>
  ''' Recomputes every derived column from the current cell values. It is called after loading and
  ''' after every cell edit.
  ''' </summary>
  Sub Findtotal()
    Dim TotalP As Double = Nothing
    Dim tot As Double = Nothing
    Dim subpr As String = ""
    Dim Total, TotalS, TotalBill, Totmissing As Decimal
    Dim TOTF As Double = Nothing
    For I As Integer = 0 To dgv.Rows.Count - 1
      ' Total rows are skipped as inputs. They are only written, through the I + 1 lookahead
      ' below.
      If dgv.Rows(I).Cells(GPumpname.Name).Value = "Total" Then Continue For
      subpr = dgv.Rows(I).Cells("GTesting").Tag
      ' Balance = closing − opening − testing, rounded to 3 places. For example, 15250.5 − 15000 −
      ' 5 = 245.5. With billing of 240, missing is 5.5, and at a rate of 102, TotalSales is 25041.
      tot = Val(dgv.Rows(I).Cells("GClosing").Value) - Val(dgv.Rows(I).Cells("GOpening").Value) - Val(dgv.Rows(I).Cells("GTesting").Value)
      tot = Math.Round(tot, 3)
      dgv.Rows(I).Cells("GBalance").Value = tot
      dgv.Rows(I).Cells(Missing.Name).Value = Math.Round(Val(tot - (Val(dgv.Rows(I).Cells(Billing.Name).Value))), 3)
      dgv.Rows(I).Cells(TotalSales.Name).Value = Math.Round(Val(tot * dgv.Rows(I).Cells(SRate.Name).Value), 2)
      TOTF = TOTF + Val(dgv.Rows(I).Cells("GTesting").Value)
      TotalP = TotalP + Val(tot)
      Try
        Dim test As Boolean = False
        If dgv.Rows.Count - 1 = I Then
          test = True
        Else
          ' A pump's next row is either another pump of the same Parent or the group's Total row,
          ' whose Testing Tag is empty. The comparison is therefore true exactly at the last pump
          ' of each group.
          If subpr <> dgv.Rows(I + 1).Cells("GTesting").Tag Then
            test = True
          Else
            test = False
          End If
        End If

        Total = Total + Val(dgv.Rows(I).Cells(GBalance.Name).Value)
        TotalS = TotalS + Val(dgv.Rows(I).Cells(Missing.Name).Value)
        TotalBill = TotalBill + Val(dgv.Rows(I).Cells(Billing.Name).Value)
        ' Totmissing sums Testing values, not Missing, and is written to the Total row's Testing
        ' cell.
        Totmissing = Totmissing + Val(dgv.Rows(I).Cells(GTesting.Name).Value)
        If test = True Then
          ' Row I + 1 is the group's Total row. Writing past the grid's end throws, and the empty
          ' Catch ignores it.
          dgv.Rows(I + 1).Cells(GBalance.Name).Value = Total
          dgv.Rows(I + 1).Cells(TotalSales.Name).Value = Math.Round(Val(Total * dgv.Rows(I + 1).Cells(SRate.Name).Value), 2)
          dgv.Rows(I + 1).Cells(Billing.Name).Value = TotalBill
          dgv.Rows(I + 1).Cells(GTesting.Name).Value = Totmissing
          dgv.Rows(I + 1).Cells(Missing.Name).Value = Math.Round(TotalS, 3)
          ' The group accumulators restart at zero for the next Parent group.
          Totmissing = Nothing
          Total = Nothing
          TotalBill = Nothing

          TotalS = Nothing
        End If
      Catch ex As Exception
      End Try

    Next
    ' The column Tags serve as Grand Total accumulators. They are reset on every call so repeated
    ' edits do not double-count.
    GBalance.Tag = 0
    TotalSales.Tag = 0
    Billing.Tag = 0
    GTesting.Tag = 0
    Missing.Tag = 0
    For I As Integer = 0 To dgv.Rows.Count - 1
      ' Only Total rows feed the Grand Total, so each pump is counted once through its group.
      If dgv.Rows(I).Cells(GPumpname.Name).Value = "Total" Then
        GBalance.Tag = GBalance.Tag + Val(dgv.Rows(I).Cells(GBalance.Name).Value)
        TotalSales.Tag = TotalSales.Tag + Val(dgv.Rows(I).Cells(TotalSales.Name).Value)
        Billing.Tag = Billing.Tag + Val(dgv.Rows(I).Cells(Billing.Name).Value)
        GTesting.Tag = GTesting.Tag + Val(dgv.Rows(I).Cells(GTesting.Name).Value)

        Missing.Tag = Missing.Tag + Val(dgv.Rows(I).Cells(Missing.Name).Value)
      End If
      ' The Grand Total row is reached last, after every Total row above it has been summed.
      If dgv.Rows(I).Cells(GPumpname.Name).Value = "Grand Total" Then
        dgv.Rows(I).Cells(GBalance.Name).Value = Math.Round(Val(GBalance.Tag), 3)
        dgv.Rows(I).Cells(TotalSales.Name).Value = Math.Round(Val(TotalSales.Tag), 2)
        dgv.Rows(I).Cells(Billing.Name).Value = Math.Round(Val(Billing.Tag), 3)
        dgv.Rows(I).Cells(GTesting.Name).Value = Math.Round(Val(GTesting.Tag), 3)
        dgv.Rows(I).Cells(Missing.Name).Value = Math.Round(Val(Missing.Tag), 3)

      End If
    Next

  End Sub

  ''' <summary>
  ''' Every finished cell edit recomputes all totals immediately.
  ''' </summary>
  Private Sub dgv_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellEndEdit
    Findtotal()
  End Sub

  Private Sub TDate_Click(sender As System.Object, e As System.EventArgs) Handles tdate.Click
    ' Users who are not ADMIN cannot change the date when that general option is 1.
    If Not MAINFORM.Usertype.Caption = "ADMIN" Then
      If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then
        Exit Sub
      End If
    End If


    Using DS As New frmMonthCalender
      Try
        ' Presets the calendar to the current date; a parse failure leaves the calendar's default
        ' date.
        DS.MCalender.SetDate(Date.Parse(Datevalue, Globalization.CultureInfo.InvariantCulture))
      Catch ex As Exception
      End Try
      If DS.ShowDialog = DialogResult.OK Then
        tdate.Text = Format(DS.MCalender.SelectionStart.Date, "dd/MM/yyyy")
        ' The display and query forms are set together, then both grids are rebuilt for the new
        ' date.
        Datevalue = Format(DS.MCalender.SelectionStart.Date, "MM/dd/yyyy")
        Loaddate()
      End If
    End Using
  End Sub

  Private Sub PetrolTxt_Click(sender As System.Object, e As System.EventArgs) Handles PetrolTxt.Click
    ' InputBox returns an empty string on cancel, which clears the box, and Save then stores 0 for
    ' it.
    PetrolTxt.Text = InputBox("Enter Petrol Stock", "Diesel", Val(PetrolTxt.Text))
  End Sub

  Private Sub DieselTxt_Click(sender As System.Object, e As System.EventArgs) Handles DieselTxt.Click
    DieselTxt.Text = InputBox("Enter Diesel Stock", "Diesel", Val(DieselTxt.Text))
  End Sub
  Private Sub Pumpreading_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    ' Ctrl+S saves with a message, the same as the Save button.
    If My.Computer.Keyboard.CtrlKeyDown = True And e.KeyCode = Keys.S Then
      Save(0)
    End If
  End Sub
  Private Sub Pumpreading_Load(sender As Object, e As EventArgs) Handles Me.Load
    PR_Panel.Visible = True
    REP_Panel.Visible = False
    PR_Panel.Dock = DockStyle.Fill
    ' Opens on today's date in the MM/dd/yyyy query format before the first load.
    Datevalue = Format(Now.Date, "MM/dd/yyyy")
    tdate.Text = Format(Now.Date, "dd/MM/yyyy")
    Loaddate()
    dgv.ColumnHeadersDefaultCellStyle.Font = tdate.Font
    dgv.DefaultCellStyle.ForeColor = Color.Black
    DGV2.ColumnHeadersDefaultCellStyle.Font = tdate.Font
    DGV2.DefaultCellStyle.ForeColor = Color.Black

  End Sub
  Private Sub Pumpreading_Resize(sender As Object, e As EventArgs) Handles Me.Resize

  End Sub

  Private Sub BTN_Dailyreport_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Dailyreport.Click
    ' The button caption records which panel is shown. "Daily Report" means the reading grid is
    ' visible.
    If sender.Text = "Daily Report" Then
      sender.Text = "Pump Reading"
      sender.Enabled = False
      ' The day is saved quietly first, so the report reads current rows. A message appears only
      ' on failure.
      Save(1)

      PR_Panel.Visible = False
      REP_Panel.Visible = True

      ' The report form is hosted inside REP_Panel as a child control, which requires TopLevel
      ' False, and it receives the date as yyyy-MM-dd.
      Dim CReport As New Daily_Generate
      CReport.Datevalue = Format(Date.Parse(Datevalue, Globalization.CultureInfo.InvariantCulture), "yyyy-MM-dd")
      CReport.tdate.Text = tdate.Text
      CReport.TopLevel = False
      CReport.Loadform(CReport.Datevalue)
      REP_Panel.Dock = DockStyle.Fill
      REP_Panel.Controls.Clear()
      REP_Panel.Controls.Add(CReport)
      CReport.Show()
      ' The button stays disabled while the report builds, which stops a second click from
      ' starting it again.
      sender.Enabled = True
    Else
      sender.Text = "Daily Report"
      PR_Panel.Visible = True
      REP_Panel.Visible = False
    End If
  End Sub

  Private Sub BTN_Save_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Save.Click
    Save(0)
  End Sub
End Class
