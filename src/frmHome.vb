''' <summary>
''' A home dashboard form that fills a set of tiles with totals from the accounting database and
''' opens a drill-down window when a tile is clicked. When the form loads, LoadInformation runs one
''' aggregate SQL query per tile through SingleDecimal and writes the returned text into that tile's
''' value element. Each click handler builds a modal form: balance views get a title and a Tag,
''' short reports get a caption and a full SQL query whose columns match the other report queries.
''' Totals are read only at load, so closing a drill-down does not refresh them.
''' </summary>
Public Class frmHome
    Private Sub frmHome_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call LoadInformation()
        ' The chart tile is shown only after LoadInformation has filled every other tile.
        TI_SalesChart.Visible = True
    End Sub
    Sub LoadInformation()
        ' Elements(1) holds the value and Elements(0) holds the caption. CONVERT(date,getdate())
        ' removes the time part using the database server's clock, so rows dated today match
        ' whatever time they were entered.
        TI_Sales.Elements(1).Text = SingleDecimal("select Convert(Decimal(15,2),SUM(NetAmount )) as Sales from Sales_Header  Where  DATE=CONVERT(date,getdate())")

        ' Same total as the Sales tile, but rows posted to account 37 are left out.
        TI_Credit.Elements(1).Text = SingleDecimal("select Convert(Decimal(15,2),SUM(NetAmount ))  as Sales from Sales_Header  Where  DATE=CONVERT(date,getdate()) And Account <>37")

        ' Nets Debit-Credit for each account of type 3 or 4 and keeps only positive nets. For
        ' example, debit 500 and credit 200 gives 300, which is counted; debit 100 and credit 400
        ' gives -300, which goes to Payable instead.
        TI_Receivable.Elements(1).Text = SingleDecimal("Select Sum(Sales) from (select Convert(Decimal(15,2),abs(SUM(Debit-Credit ))) as Sales from P_Accountproductledger  p  Where Account in (Select ID from Master_Account Where AccountType in (3,4)) group by ACCOUNT  having IsNull((SUM(Debit)-SUM(Credit)),0)>0 )T  ")

        ' Mirror of the Receivable query using <0. ABS turns each negative net positive, so the
        ' -300 account above adds 300 here.
        TI_Payable.Elements(1).Text = SingleDecimal("Select Sum(Sales) from (select Convert(Decimal(15,2),abs(SUM(Debit-Credit ))) as Sales from P_Accountproductledger  p  Where Account in (Select ID from Master_Account Where AccountType in (3,4)) group by ACCOUNT  having IsNull((SUM(Debit)-SUM(Credit)),0)<0 )T ")

        ' Receipts sum the Debit side of today's cash vouchers, and payments on the next line sum
        ' the Credit side.
        TI_Receipt.Elements(1).Text = SingleDecimal("Select Convert(Decimal(15,2),SUM(Debit )) from Cash_Header  Where Debit<>0   And DATE=CONVERT(Date,Getdate())")
        TI_Payment.Elements(1).Text = SingleDecimal("Select Convert(Decimal(15,2),SUM(Credit )) from Cash_Header  Where Credit<>0  And DATE=CONVERT(Date,Getdate())")

        ' Uses voucher lines whose header is dated today and whose account type is 9 or 10.
        ' Expense takes Debit; Income on the next line takes Credit.
        TI_Expense.Elements(1).Text = SingleDecimal("Select Convert(Decimal(15,2),SUM(Debit )) from Cash_Body   Where Debit<>0  And  VNo In (Select VNo from Cash_Header Where Date =CONVERT(Date,Getdate())) and Account  In (select ID from Master_Account where AccountType in (10,9))")
        TI_Income.Elements(1).Text = SingleDecimal("Select Convert(Decimal(15,2),SUM(Credit )) from Cash_Body   Where Credit<>0  And VNo In (Select VNo from Cash_Header Where Date =CONVERT(Date,Getdate())) and Account  In (select ID from Master_Account where AccountType in (10,9))")


        TI_Agebalance.Elements(0).Text = "15 Days AGE Balance"
        ' The union gives each type-3 account two kinds of rows: its ledger balance dated at the
        ' company start date, and a zero-balance row dated at its latest sale. Grouping by Name
        ' and Phone1 merges them, so Max(Date) is the last sale, or the start date if the account
        ' has no sales. An account with balance 1200 and a last sale 20 days ago counts; one with
        ' a last sale 10 days ago does not. Today's date comes from the client clock as a yyyyMMdd
        ' literal.
        TI_Agebalance.Elements(1).Text = SingleDecimal("Select SUM(Balance) from (Select  Convert(Decimal(15,2),Sum(Balance)) as Balance from ( " & _
                                                      " Select (Select Startdate from Master_Company Where ID=1) as Date,Phone1,Name,(Select SUM(IsNull(Debit,0)-ISNULL(Credit,0)) from S_Accountledger  Where M.ID=Account) as Balance " & _
                                                      " from Master_Account M Where AccountType In (3)  " & _
                                                      " Union All  " & _
                                                      " Select Max(date) as Date,(Select Phone1  from Master_Account Where ID=M.Account ) as Phone1,(Select Name from Master_Account Where ID=M.Account ) as Name,0 as Balance from Sales_Header M Where Account In (Select ID from Master_Account Where   AccountType In (3)) " & _
                                                      " Group By Account  )T " & _
                                                      " group by Name,Phone1 Having SUM(Balance)>0 And Datediff(Day,Max(Date),'" & Format(Date.Today, "yyyyMMdd") & "')>=15 )K ")
    End Sub

    Private Sub TI_Receivable_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Receivable.ItemClick
        ' The dialog is modal. Tag 0 here and 1 in the Payable handler tell the shared balance
        ' form which tile opened it.
        Dim FRM As New TELVIRIX_Balance_Dashboard
        FRM.Title.Text = "Receivable"
        FRM.Tag = 0
        If FRM.ShowDialog = DialogResult.OK Then
        End If
    End Sub

    Private Sub TI_Payable_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Payable.ItemClick
        Dim FRM As New TELVIRIX_Balance_Dashboard
        FRM.Title.Text = "Payable"
        FRM.Tag = 1
        If FRM.ShowDialog = DialogResult.OK Then
        End If
    End Sub

    Private Sub TI_Payment_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Payment.ItemClick
        Dim FRM As New TELVIRIX_Short_Report
        FRM.Text = "Payment"
        ' Lists today's cash voucher lines with a nonzero Debit. Every short-report query returns
        ' CName, Contact, VNo, Balance and NetAmount, where Balance is the account's full
        ' Debit-Credit in S_AccountLedger and is 0 when it has no ledger rows.
        FRM.Query = "Select (Select Name from Master_Account where sh.Account =ID) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,IsNull((Select SUM(Debit)-SUM(Credit) from   S_AccountLedger  Where Sh.Account  =Account),0) as Balance,Debit as NetAmount   from Cash_Body  sh Where IsNull(Debit,0)<>0 And  VNo In (Select VNo from Cash_Header where date =CONVERT(Date,Getdate())) "
        If FRM.ShowDialog = DialogResult.OK Then
        End If
    End Sub
    Private Sub TI_Credit_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Credit.ItemClick
        Dim FRM As New TELVIRIX_Short_Report
        FRM.Text = "Credit"
        ' Lists today's sales headers except account 37, matching the Credit tile's filter.
        FRM.Query = "Select (Select Name from Master_Account where sh.Account =ID) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,IsNull((Select SUM(Debit)-SUM(Credit) from   S_AccountLedger  Where Sh.Account  =Account),0) as Balance,NetAmount   from Sales_Header sh Where Account <>37 And Date=(Convert(Date,GETDATE ()))"
        If FRM.ShowDialog = DialogResult.OK Then
        End If
    End Sub
    Private Sub TI_Receipt_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Receipt.ItemClick
        Dim FRM As New TELVIRIX_Short_Report
        FRM.Text = "Receipt"
        ' Same shape as the Payment list, but it selects lines with a nonzero Credit and reports
        ' Credit as NetAmount.
        FRM.Query = "Select (Select Name from Master_Account where sh.Account =ID) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,IsNull((Select SUM(Debit)-SUM(Credit) from   S_AccountLedger  Where Sh.Account  =Account),0) as Balance,Credit as NetAmount   from Cash_Body  sh Where IsNull(Credit,0)<>0  And  VNo In (Select VNo from Cash_Header where date =CONVERT(Date,Getdate())) "
        If FRM.ShowDialog = DialogResult.OK Then
        End If
    End Sub

    Private Sub TI_Income_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Income.ItemClick
        Dim FRM As New TELVIRIX_Short_Report
        FRM.Text = "Incomes"
        ' Receipt-style Credit lines limited to account types 9 and 10, the same filter as the
        ' Income tile.
        FRM.Query = "Select (Select Name from Master_Account where sh.Account =ID) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,IsNull((Select SUM(Debit)-SUM(Credit) from   S_AccountLedger  Where Sh.Account  =Account),0) as Balance,Credit as NetAmount   from Cash_Body  sh Where IsNull(Credit,0)<>0  And  VNo In (Select VNo from Cash_Header where date =CONVERT(Date,Getdate())) and Account  In (select ID from Master_Account where AccountType in (10,9))"
        If FRM.ShowDialog = DialogResult.OK Then
        End If
    End Sub
    Private Sub TI_Expense_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Expense.ItemClick
        Dim FRM As New TELVIRIX_Short_Report
        FRM.Text = "Expenses"
        ' Debit lines limited to account types 9 and 10, matching the Expense tile total.
        FRM.Query = "Select (Select Name from Master_Account where sh.Account =ID) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,IsNull((Select SUM(Debit)-SUM(Credit) from   S_AccountLedger  Where Sh.Account  =Account),0) as Balance,Debit as NETAmount   from Cash_Body  sh Where IsNull(Debit,0)<>0 And  VNo In (Select VNo from Cash_Header where date =CONVERT(Date,Getdate())) and Account  In (select ID from Master_Account where AccountType in (10,9))"
        If FRM.ShowDialog = DialogResult.OK Then
        End If
    End Sub

    Private Sub TI_Sales_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Sales.ItemClick
        ' Opens the sales dashboard with no query or tag set.
        Dim FRM As New Punk_Sales_DashBoard
        If FRM.ShowDialog = DialogResult.OK Then
        End If

    End Sub

    Private Sub TI_Agebalance_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Agebalance.ItemClick
        Dim FRM As New TELVIRIX_Short_Report
        FRM.Text = "15 AGE Balance"
        ' Same aging query as the tile, without the outer sum. The days since the last sale go
        ' into the VNo column and NetAmount is fixed at 0, so the rows fit the report's shared
        ' columns. Sorting by VNo descending lists the oldest debts first. A change to the aging
        ' rule must be made here and in LoadInformation.
        FRM.Query = "Select  Name as CName,Phone1 as Contact,Datediff(Day,Max(Date),'" & Format(Date.Today, "yyyyMMdd") & "') as VNo ,0 as Netamount, Convert(Decimal(15,2),Sum(Balance)) as Balance from ( " & _
                                                      " Select (Select Startdate from Master_Company Where ID=1) as Date,Phone1,Name,(Select SUM(IsNull(Debit,0)-ISNULL(Credit,0)) from S_Accountledger  Where M.ID=Account) as Balance " & _
                                                      " from Master_Account M Where AccountType In (3)  " & _
                                                      " Union All  " & _
                                                      " Select Max(date) as Date,(Select Phone1  from Master_Account Where ID=M.Account ) as Phone1,(Select Name from Master_Account Where ID=M.Account ) as Name,0 as Balance from Sales_Header M Where Account In (Select ID from Master_Account Where   AccountType In (3)) " & _
                                                      " Group By Account  )T " & _
                                                      " group by Name,Phone1 Having SUM(Balance)>0 And Datediff(Day,Max(Date),'" & Format(Date.Today, "yyyyMMdd") & "')>=15 Order BY VNo Desc"
        If FRM.ShowDialog = DialogResult.OK Then

        End If
    End Sub

    Private Sub TI_SalesChart_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_SalesChart.ItemClick
        ' Opens the chart form modally with no parameters.
        Dim FRM As New frmChart
        If FRM.ShowDialog = DialogResult.OK Then
        End If
    End Sub

End Class
