''' <summary>
''' The day's figures for the date its host hands over in Datevalue (yyyy-MM-dd; today when empty): meter sales per
''' nozzle, sales and purchases per product, receipts and payments per account, each section closed by a TOTAL row.
''' The grid and its title are left in My.Settings.Daily_DGV and Daily_ReportTitle for the host's preview.
''' </summary>
Public Class Daily_Analysis
    Inherits Bunk_Analysis

    Public Overrides Sub Loaddate()
        Dim Day As Date = If(IsDate(Datevalue), CDate(Datevalue), Date.Today)
        Dim Dt As DataTable = General_Class.Get_Datatable("Select Type,Particulars,Quantity,Amount From (" &
            " Select 1 As Sort,'METER SALES' As Type,A.Name As Particulars,Sum(P.Balance) As Quantity,Sum(P.Balance*P.Salesrate) As Amount From Pumpreading_Body P Join Master_Account A On A.ID=P.Pumpname Where P.Date=@Date Group By A.Name" &
            " Union All Select 2,'SALES',M.Name,Sum(B.Quantity),Sum(B.NetAmount) From Sales_Body B Join Sales_Header H On H.VNo=B.VNo Join Master_Product M On M.ID=B.Product Where H.Date=@Date Group By M.Name" &
            " Union All Select 3,'PURCHASE',M.Name,Sum(B.Quantity),Sum(B.NetAmount) From Purchase_Body B Join Purchase_Header H On H.VNo=B.VNo Join Master_Product M On M.ID=B.Product Where H.Date=@Date Group By M.Name" &
            " Union All Select 4,'RECEIPT',A.Name,Null,Sum(B.Credit) From Cash_Body B Join Cash_Header H On H.VNo=B.VNo Join Master_Account A On A.ID=B.Account Where H.Date=@Date And B.Credit<>0 Group By A.Name" &
            " Union All Select 5,'PAYMENT',A.Name,Null,Sum(B.Debit) From Cash_Body B Join Cash_Header H On H.VNo=B.VNo Join Master_Account A On A.ID=B.Account Where H.Date=@Date And B.Debit<>0 Group By A.Name" &
            ") T Order By Sort,Particulars", "@Date", Day)
        Show_Data(DGV, LTitle, Dt, "DAILY REPORT : " & Format(Day, "dd/MM/yyyy"))
    End Sub

    ''' <summary>Shows the rows (first column the section) with a TOTAL row after each section, and hands grid and title to the preview.</summary>
    Friend Shared Sub Show_Data(ByVal Grid As DataGridView, ByVal LTitle As Label, ByVal Dt As DataTable, ByVal Title As String)
        Dim Out As DataTable = Dt.Clone()
        For Each Section In Dt.Rows.Cast(Of DataRow).GroupBy(Function(R) R(0).ToString)
            Dim Total As DataRow = Out.NewRow()
            Total(0) = Section.Key : Total(1) = "TOTAL"
            For Each R In Section
                Out.ImportRow(R)
                For C = 2 To Dt.Columns.Count - 1
                    If Not IsDBNull(R(C)) Then Total(C) = If(IsDBNull(Total(C)), 0D, CDec(Total(C))) + CDec(R(C))
                Next
            Next
            Out.Rows.Add(Total)
        Next
        Grid.DataSource = Out
        For C = 2 To Out.Columns.Count - 1
            Grid.Columns(C).DefaultCellStyle.Format = "N2"
            Grid.Columns(C).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        LTitle.Text = Title
        My.Settings.Daily_DGV = Grid
        My.Settings.Daily_ReportTitle = Title
    End Sub

End Class
