''' <summary>Staff attendance of the open shift: check the staff who come on duty (those without an open attendance row) and their start time.</summary>
Public Class frmSTAFFAttendance

    Private Sub frmSTAFFAttendance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CSTAFF.Items.Clear()
        For Each R As DataRow In General_Class.Get_Datatable("Select Name From Master_Account Where ROOT='staff' And IsGroup=0 And ID Not In (Select Salesman From Shiftclose_Header Where Status='OPEN' And Salesman Is Not Null) Order By Name").Rows
            CSTAFF.Items.Add(R(0).ToString)
        Next
    End Sub

End Class
