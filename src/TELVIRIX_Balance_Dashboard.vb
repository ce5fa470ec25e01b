''' <summary>
''' The accounts behind frmHome's receivable and payable tiles: Tag 0 lists the customer/supplier accounts
''' (types 3, 4) whose ledger nets to a debit, Tag 1 those that net to a credit, each with its balance.
''' </summary>
Public Class TELVIRIX_Balance_Dashboard

    Private Sub TELVIRIX_Balance_Dashboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Title.Text
        Dim DT As DataTable = Get_Datatable("Select (Select Name from Master_Account Where ID=P.Account) as Account,(Select Phone1 from Master_Account Where ID=P.Account) as Contact,Convert(Decimal(15,2),abs(SUM(Debit-Credit))) as Balance from P_Accountproductledger P Where Account in (Select ID from Master_Account Where AccountType in (3,4)) group by Account having IsNull((SUM(Debit)-SUM(Credit)),0)*@Sign>0 Order By 3 Desc", "@Sign", If(Val(Tag) = 1, -1, 1))
        Grid.DataSource = DT
        TotalLabel.Text = "Total  " & Format(Val(DT.Compute("Sum(Balance)", "").ToString), "0.00")
    End Sub

End Class
