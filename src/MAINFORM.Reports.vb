''' <summary>
''' The reports the main window offers, each defined on its ribbon item as MASTER_REPORT and MASTER_REPORT2 read it
''' from their Reportbutton: Tag the SQL template (#fromdate#, #todate#, #textname1#...), AccessibleDescription
''' "value columns~total columns~orientation~Sort~Filter", AccessibleName the parameter layout
''' (General_Class.Dia_Fields), Description the subtitle, Name the report (the name GridAdjust special-cases).
''' </summary>
Partial Public Class MAINFORM

    Sub Report_Definitions()
        'Account ledger: opening row, the period's rows, a TOTAL row that GridAdjust fills; col 6 becomes the running balance
        AC_ACCOUNTLEDGER.Tag = "Select VNo,_Date As Date,Particulars,Account,Debit,Credit,Balance From (" &
            " Select 0 As BreakID,Null As Date,'' As VNo,'' As _Date,'OPENING BALANCE' As Particulars,'#textname1#' As Account," &
            " Convert(Decimal(15,2),Case When Amount>0 Then Amount Else 0 End) As Debit,Convert(Decimal(15,2),Case When Amount<0 Then -Amount Else 0 End) As Credit," &
            " Convert(nvarchar(20),Convert(Decimal(15,2),Amount)) As Balance" &
            " From (Select IsNull(Sum(Debit),0)-IsNull(Sum(Credit),0) As Amount From S_Accountledger Where Date<'#fromdate#' And Account=(Select ID From Master_Account Where Name='#textname1#')) O" &
            " Union All Select 1,Date,VNo,Convert(nvarchar(10),Date,103),Mode,'#textname1#',Convert(Decimal(15,2),Debit),Convert(Decimal(15,2),Credit),Convert(nvarchar(20),Convert(Decimal(15,2),Debit-Credit))" &
            " From S_Accountledger Where Date Between '#fromdate#' And '#todate#' And Account=(Select ID From Master_Account Where Name='#textname1#')" &
            " Union All Select 2,Null,'','','TOTAL','',0,0,'0'" &
            ") T Order By BreakID,Date,dbo.RemoveChar(VNo)"
        AC_ACCOUNTLEDGER.AccessibleDescription = "4,5,6~~Portrait~Sort~Filter"
        AC_ACCOUNTLEDGER.AccessibleName = "quick~fromdate:From Date~todate:To Date~company~username~textname1:Account:ACCOUNT"
        AC_ACCOUNTLEDGER.Description = "#textname1# Ledger from #fromdate# To #todate#"

        'Group ledger: the rows of every account of a group (all groups when blank), grouped by account (col 2)
        AC_GROUP_LEDGER.Tag = "Select _Date As Date,VNo,Account,Particulars,Debit,Credit From (" &
            " Select 0 As BreakID,A.Name As Account,Null As Date,'' As VNo,'' As _Date,'OPENING BALANCE' As Particulars," &
            " Convert(Decimal(15,2),Case When Sum(L.Debit-L.Credit)>0 Then Sum(L.Debit-L.Credit) Else 0 End) As Debit," &
            " Convert(Decimal(15,2),Case When Sum(L.Debit-L.Credit)<0 Then -Sum(L.Debit-L.Credit) Else 0 End) As Credit" &
            " From S_Accountledger L Join Master_Account A On A.ID=L.Account Where L.Date<'#fromdate#' And (A.Parent='#textname1#' Or '#textname1#'='') Group By A.Name Having Sum(L.Debit-L.Credit)<>0" &
            " Union All Select 1,A.Name,L.Date,L.VNo,Convert(nvarchar(10),L.Date,103),L.Mode,Convert(Decimal(15,2),L.Debit),Convert(Decimal(15,2),L.Credit)" &
            " From S_Accountledger L Join Master_Account A On A.ID=L.Account Where L.Date Between '#fromdate#' And '#todate#' And (A.Parent='#textname1#' Or '#textname1#'='')" &
            ") T Order By Account,BreakID,Date,dbo.RemoveChar(VNo)"
        AC_GROUP_LEDGER.AccessibleDescription = "4,5~4,5~Portrait~Sort~Filter"
        AC_GROUP_LEDGER.AccessibleName = "quick~fromdate:From Date~todate:To Date~company~username~textname1:Group:ACCOUNT: And IsGroup=1"
        AC_GROUP_LEDGER.Description = "Group Ledger #textname1# from #fromdate# To #todate#"

        'Stock ledger: opening stock, then purchases (in) and sales (out) of a product; col 8 becomes the running stock
        PR_STOCK_LEDGER.Tag = "Select _Date As Date,VNo,Particulars,Account,Product,Rate,Inward,Outward,Stock From (" &
            " Select 0 As BreakID,Null As Date,'' As VNo,'' As _Date,'OPENING STOCK' As Particulars,'' As Account,P.Name As Product," &
            " Convert(Decimal(15,2),0) As Rate,Convert(Decimal(15,3),0) As Inward,Convert(Decimal(15,3),0) As Outward," &
            " Convert(Decimal(15,3),IsNull(P.OpeningStock,0)+IsNull((Select Sum(B.Quantity) From Purchase_Body B Join Purchase_Header H On H.VNo=B.VNo Where B.Product=P.ID And H.Date<'#fromdate#'),0)" &
            "-IsNull((Select Sum(B.Quantity) From Sales_Body B Join Sales_Header H On H.VNo=B.VNo Where B.Product=P.ID And H.Date<'#fromdate#'),0)) As Stock" &
            " From Master_Product P Where P.Name='#textname1#'" &
            " Union All Select 1,H.Date,H.VNo,Convert(nvarchar(10),H.Date,103),'PURCHASE',(Select Name From Master_Account Where ID=H.Account),P.Name," &
            " Convert(Decimal(15,2),B.Inclrate),Convert(Decimal(15,3),B.Quantity),0,Convert(Decimal(15,3),B.Quantity)" &
            " From Purchase_Body B Join Purchase_Header H On H.VNo=B.VNo Join Master_Product P On P.ID=B.Product Where P.Name='#textname1#' And H.Date Between '#fromdate#' And '#todate#'" &
            " Union All Select 1,H.Date,H.VNo,Convert(nvarchar(10),H.Date,103),'SALES',(Select Name From Master_Account Where ID=H.Account),P.Name," &
            " Convert(Decimal(15,2),B.Inclrate),0,Convert(Decimal(15,3),B.Quantity),Convert(Decimal(15,3),-B.Quantity)" &
            " From Sales_Body B Join Sales_Header H On H.VNo=B.VNo Join Master_Product P On P.ID=B.Product Where P.Name='#textname1#' And H.Date Between '#fromdate#' And '#todate#'" &
            ") T Order By BreakID,Date,dbo.RemoveChar(VNo)"
        PR_STOCK_LEDGER.AccessibleDescription = "5,6,7,8~6,7~Landscape~Sort~Filter"
        PR_STOCK_LEDGER.AccessibleName = "quick~fromdate:From Date~todate:To Date~company~username~textname1:Product:PRODUCT"
        PR_STOCK_LEDGER.Description = "#textname1# Stock Ledger from #fromdate# To #todate#"
    End Sub

    ''' <summary>The report viewer (MASTER_REPORT or MASTER_REPORT2) gets the definition of the report item of that name.</summary>
    Sub Set_Report(ByVal Frm As Form, ByVal ReportName As String)
        Dim Item As DevExpress.XtraBars.BarItem = {AC_ACCOUNTLEDGER, AC_GROUP_LEDGER, PR_STOCK_LEDGER}.First(Function(I) I.Name.Equals(ReportName, StringComparison.OrdinalIgnoreCase))
        Dim Btn As DevExpress.XtraBars.BarItem = If(TypeOf Frm Is MASTER_REPORT, CType(Frm, MASTER_REPORT).Reportbutton, CType(Frm, MASTER_REPORT2).Reportbutton)
        Btn.Tag = Item.Tag : Btn.AccessibleDescription = Item.AccessibleDescription : Btn.AccessibleName = Item.AccessibleName
        Btn.Description = Item.Description : Btn.Name = Item.Name
    End Sub

End Class
