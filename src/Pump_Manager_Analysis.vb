''' <summary>The bunk's daily report by manager: the collection of each salesman in the day's (Datevalue, yyyy-MM-dd) shifts.</summary>
Public Class Pump_Manager_Analysis
    Inherits Bunk_Analysis

    Public Overrides Sub Loaddate()
        If Day() Is Nothing Then Exit Sub
        Show_Report("SHIFT COLLECTION " & Format(Day().Value, "dd/MM/yyyy"), Bunk_Collection("H.Shift In (Select ID From Shift_Register Where Date=@Date)", "@Date", Day().Value))
    End Sub
End Class
