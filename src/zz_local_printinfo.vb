' LOCAL ONLY, NOT COMMITTED: stands in for the bills area's Set_PrintInfo until it is merged.
Partial Public Module General_Class
    Public Sub Set_PrintInfo(ByVal VType As String, ByVal VNo As String, ByVal Reprint As Boolean)
        Trace.WriteLine("Set_PrintInfo " & VType & " " & VNo & " " & Reprint)
    End Sub
End Module
