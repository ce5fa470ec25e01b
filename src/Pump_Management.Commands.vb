Partial Public Class Pump_Management
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Computes tank row i (StockValue: total, net sales, book closing, dip to quantity, variation) and saves it as the
    ''' date's Tank_Reading row: a new row when the grid row holds no Tank_Reading ID in its Tag, else that row.
    ''' </summary>
    Public Sub StoreTank(ByVal i As Integer)
        StockValue(i)
        Dim R As DataGridViewRow = TDgv.Rows(i)
        Dim Values() As Object = {"@ID", Val(R.Tag), "@Tank", Val(R.Cells(TankName.Name).Tag), "@Date", CDate(Datevalue), "@Shift", ShiftID,
            "@Opening", CDec(Val(R.Cells(Openingstock.Name).Value)), "@Receipt", CDec(Val(R.Cells(Receipt.Name).Value)),
            "@Cumulative", CDec(Val(R.Cells(CumulativeSales.Name).Value)), "@Dip", CDec(Val(R.Cells(ClosingDIP.Name).Value)), "@Qty", CDec(Val(R.Cells(ClosingQuantity.Name).Value))}
        If Val(R.Tag) = 0 Then
            R.Tag = General_Class.SingleObject("Insert Into Tank_Reading(TankName,Date,ShiftID,OpeningStock,Receipt,CumulativeSales,ClosingDIP,ClosingQty) Values(@Tank,@Date,@Shift,@Opening,@Receipt,@Cumulative,@Dip,@Qty); Select Max(ID) From Tank_Reading Where TankName=@Tank And Date=@Date", Values)
        Else
            General_Class.Cmd_Execute("Update Tank_Reading Set OpeningStock=@Opening,Receipt=@Receipt,CumulativeSales=@Cumulative,ClosingDIP=@Dip,ClosingQty=@Qty Where ID=@ID", Values)
        End If
    End Sub

    ''' <summary>Assigns nozzles to a salesman on duty (an OPEN Shiftclose_Header), as the shift closing screen does.</summary>
    Private Sub BTNAddNosil_Click(sender As Object, e As EventArgs) Handles BTNAddNosil.Click
        Dim Search As New frmSEARCHDIALOG
        Search.Tag = "STAFF"
        Search.AccessibleDescription = " And ID  In (Select Salesman from Shiftclose_Header Where Status='OPEN') "
        If Search.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim Frm As New frmNOSIlassign
        Frm.TSalesman.Text = Search.SEARCHTXT.Text
        Frm.TSalesman.Tag = Search.SEARCHTXT.Tag
        If Frm.ShowDialog() <> DialogResult.OK Then Exit Sub
        For Each Nosil As Object In Frm.CNOSIL.CheckedItems
            ' Opening: the pump's highest closing so far. Rate: the product the nozzle's name begins with.
            General_Class.Cmd_Execute("Insert Into Pumpreading_body (HID,StartTime,Date,Pumpname,Salesman,Opening,Closing,Testing,Balance,Salesrate,Card,Credit,Cash,UPI,Status,Manager,Shift) " &
                "Select H.ID,@Time,@Date,A.ID,H.Salesman,IsNull((Select Max(Closing) From Pumpreading_body Where Pumpname=A.ID),0),0,0,0," &
                "IsNull((Select Max(Salesrate) From Master_Product Where IsGroup=0 And ((@Name Like 'diesel%' And Name='diesel') Or (@Name Like 'petrol%' And Name='petrol') Or (@Name Like 'oil%' And Name='oil') Or " &
                "((@Name Like 'power%' Or @Name Like 'speed%' Or @Name Like 'xtra%') And (Name Like 'power%' Or Name Like 'xtra%' Or Name Like 'speed%')))),0),0,0,0,0,'OPEN',H.Manager,H.Shift " &
                "From Shiftclose_Header H, Master_Account A Where H.Salesman=@Salesman And H.Status='OPEN' And A.Name=@Name",
                "@Time", Frm.MCalender.Value, "@Date", Frm.MCalender.Value.Date, "@Name", CStr(Nosil), "@Salesman", CInt(Val(Frm.TSalesman.Tag)))
        Next
        LoadPump()
    End Sub

    ''' <summary>Closes every open reading of the date that is complete (opening and closing entered, closing not below opening, a rate).</summary>
    Private Sub BTNCloseall_Click(sender As Object, e As EventArgs) Handles BTNCloseall.Click
        Dim Closetime As New frmDatesearch
        If Closetime.ShowDialog() = DialogResult.OK Then
            General_Class.Cmd_Execute("Update Pumpreading_body Set TimeofClose=@Time,Status='CLOSE' Where Status='OPEN' And Date=@Date And Opening<>0 And Closing<>0 And Opening<=Closing And Salesrate<>0",
                "@Time", Closetime.MCalender.Value, "@Date", CDate(Datevalue))
            LoadPump()
        End If
    End Sub

    ''' <summary>Opens again the closed readings of the date whose salesman is not yet paid (attendance OPEN, no amount).</summary>
    Private Sub BTNResetopen_Click(sender As Object, e As EventArgs) Handles BTNResetopen.Click
        If MsgBox("Confirm to Open again the closed entries of " & tdate.Caption & "?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        General_Class.Cmd_Execute("Update Pumpreading_body Set Status='OPEN',TimeofClose=Null Where Status='CLOSE' And Date=@Date And HID In (Select ID From Shiftclose_Header Where Status='OPEN' And IsNull(Amount,0)=0)",
            "@Date", CDate(Datevalue))
        LoadPump()
    End Sub

    ''' <summary>Deletes the open readings of the date.</summary>
    Private Sub BTN_REMOVE_OPEN_ENTRIES_Click(sender As Object, e As EventArgs) Handles BTN_REMOVE_OPEN_ENTRIES.Click
        If MsgBox("Confirm to Delete the open entries of " & tdate.Caption & "?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        General_Class.Cmd_Execute("Delete From Pumpreading_body Where Status='OPEN' And Date=@Date", "@Date", CDate(Datevalue))
        LoadPump()
    End Sub

End Class
