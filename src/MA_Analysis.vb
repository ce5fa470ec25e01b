''' <summary>
''' The month accounts (Month_Accounts) of the month of Datevalue (yyyy-MM-dd; this month when empty), per sheet
''' category and account, each category closed by a TOTAL row; grid and title go to the host's preview.
''' </summary>
Public Class MA_Analysis
    Inherits Bunk_Analysis

    Public Overrides Sub Loaddate()
        Dim Day As Date = If(IsDate(Datevalue), CDate(Datevalue), Date.Today)
        Dim First As New Date(Day.Year, Day.Month, 1)
        Dim Dt As DataTable = General_Class.Get_Datatable("Select M.Type,A.Name As Particulars,Sum(M.Debit) As Debit,Sum(M.Credit) As Credit From Month_Accounts M Join Master_Account A On A.ID=M.Account" &
            " Where M.Date Between @From And @To Group By M.Type,A.Name Order By M.Type,A.Name", "@From", First, "@To", First.AddMonths(1).AddDays(-1))
        Daily_Analysis.Show_Data(DGV, LTitle, Dt, "MONTH ACCOUNTS : " & Format(Day, "MMMM yyyy").ToUpper)
    End Sub

End Class
