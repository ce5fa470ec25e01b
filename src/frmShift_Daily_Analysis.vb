''' <summary>The shift daily report: the meter readings and sales of the day's (Datevalue, yyyy-MM-dd) shifts, per shift and salesman.</summary>
Public Class frmShift_Daily_Analysis
    Inherits Bunk_Analysis

    Public Overrides Sub Loaddate()
        If Day() Is Nothing Then Exit Sub
        Show_Report("SHIFT READINGS " & Format(Day().Value, "dd/MM/yyyy"), Bunk_Readings("B.Shift In (Select ID From Shift_Register Where Date=@Date)", "@Date", Day().Value))
    End Sub
End Class
