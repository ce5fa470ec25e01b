''' <summary>The shift management report: the collection of each salesman of one shift (Datevalue holds the Shift_Register Name).</summary>
Public Class frmShift_Daily_Manager_Analysis
    Inherits Bunk_Analysis

    Public Overrides Sub Loaddate()
        If Datevalue = "" Then Exit Sub
        Show_Report("SHIFT " & Datevalue, Bunk_Collection("H.Shift In (Select ID From Shift_Register Where Name=@Name)", "@Name", Datevalue))
    End Sub
End Class
