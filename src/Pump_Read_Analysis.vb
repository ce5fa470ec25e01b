''' <summary>The bunk's daily report by pump: every meter reading of the day (Datevalue, yyyy-MM-dd) with its sales.</summary>
Public Class Pump_Read_Analysis
    Inherits Bunk_Analysis

    Public Overrides Sub Loaddate()
        If Day() Is Nothing Then Exit Sub
        Show_Report("PUMP READINGS " & Format(Day().Value, "dd/MM/yyyy"), Bunk_Readings("B.Date=@Date", "@Date", Day().Value))
    End Sub
End Class
