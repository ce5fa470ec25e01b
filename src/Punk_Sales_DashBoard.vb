''' <summary>frmHome's sales drill-down: today's sales vouchers (the rows behind the sales tile) with their total.</summary>
Public Class Punk_Sales_DashBoard

    Private Sub Punk_Sales_DashBoard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim DT As DataTable = Get_Datatable("Select VNo,BillTime,(Select Name from Master_Account Where ID=S.Account) as Customer,Quantity,NetAmount from Sales_Header S Where Date=CONVERT(date,getdate()) Order By ID")
        Grid.DataSource = DT
        TotalLabel.Text = "Total  " & Format(Val(DT.Compute("Sum(NetAmount)", "").ToString), "0.00")
    End Sub

End Class
