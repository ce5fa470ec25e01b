Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Data
Partial Public Class Shitclosing
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles clicks on the pump grid's status column. "CLOSE" on a reading row closes that
    ''' reading. "PAYMENT" on a salesman header row records the collection. Because LoadPump shows a
    ''' stored OPEN as CLOSE, "CLOSE" here is the button on a reading that is still open. Exceptions
    ''' are caught and dropped.
    ''' </summary>
    Private Sub dgv_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellClick
        Try
            If dgv.Columns(e.ColumnIndex).Name = Status.Name And dgv.Rows(e.RowIndex).Cells(Status.Name).Value = "CLOSE" Then

                ' A reading can close only with a non-zero opening, a non-zero closing no lower
                ' than the opening, and a non-zero rate. A first reading on a new pump opens at 0
                ' and must be edited first. Opening 1500 with closing 1450 is refused.
                If Val(dgv.Rows(e.RowIndex).Cells(Opening.Name).Value) = 0 Or Val(dgv.Rows(e.RowIndex).Cells(Closing.Name).Value) = 0 Or Val(dgv.Rows(e.RowIndex).Cells(Opening.Name).Value) > Val(dgv.Rows(e.RowIndex).Cells(Closing.Name).Value) Or Val(dgv.Rows(e.RowIndex).Cells(SalesRate.Name).Value) = 0 Then
                    MsgBox("Invalid Entry")
                    Exit Sub
                End If
                ' The reading row Tag holds the Pumpreading_body ID.
                Dim shitclose As Integer = Val(dgv.Rows(e.RowIndex).Tag)
                Dim closetime As New frmDatesearch
                Try
                    ' dclosedate keeps the last close time chosen, so the dialog starts from it.
                    ' An error while copying the value is dropped.
                    If dclosedate IsNot Nothing Then
                        closetime.MCalender.Value = dclosedate.Value
                    End If

                Catch ex As Exception

                End Try
                If closetime.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The Status='OPEN' guard stops a reading from being stamped twice. After the
                    ' reload, its stored CLOSE shows as CLOSED, with a red row and a read-only
                    ' cell.
                    Cmd_Execute("Update Pumpreading_body Set TimeofClose='" & Format(closetime.MCalender.Value, "yyyy-MM-dd HH:mm:ss") & "',Status='CLOSE' Where Status='OPEN' And ID='" & shitclose & "'")
                    LoadPump()
                    ' The chosen time is kept as the default for the next close or payment dialog.
                    dclosedate.Value = closetime.MCalender.Value
                End If
            End If
            ' A header shows PAYMENT only when every reading under it is CLOSED. Its Pumpname cell
            ' Tag holds the Shiftclose_Header ID and its Status cell Tag holds the salesman ID.
            If dgv.Columns(e.ColumnIndex).Name = Status.Name And dgv.Rows(e.RowIndex).Cells(Status.Name).Value = "PAYMENT" Then

                Dim Shitheader As Integer = Val(dgv.Rows(e.RowIndex).Cells(Pumpname.Name).Tag)
                Dim Mygt As New DataTable
                ' Balances are split into petrol, diesel and power by the pump name prefix, in the
                ' same way as the attendance collection.
                Mygt = Get_Datatable("Select Case When (Select Lower(Name) from Master_Account  Where s.Pumpname =ID) Like 'petrol%' Then Balance Else 0 end as Petrol,Case When (Select Lower(Name) from Master_Account  Where s.Pumpname =ID) Like 'diesel%' Then Balance Else 0 end as Diesel,Case When (Select Lower(Name) from Master_Account  Where s.Pumpname =ID) Like 'xtra%' OR (Select Lower(Name) from Master_Account  Where s.Pumpname =ID) Like 'power%' OR (Select Lower(Name) from Master_Account  Where s.Pumpname =ID) Like 'speed%' Then Balance Else 0 end as Power from Pumpreading_body s Where hid='" & Shitheader & "'")
                ' Nothing assigned to a Decimal is 0, so each total starts at zero.
                Dim Petrol As Decimal = Nothing
                Dim diesel As Decimal = Nothing
                Dim power As Decimal = Nothing
                ' One row per nozzle reading: the salesman's litres are their sums.
                For Each Reading As DataRow In Mygt.Rows
                    Petrol += Val(Reading(0))
                    diesel += Val(Reading(1))
                    power += Val(Reading(2))
                Next
                ' The close time is asked for before the collection. Cancelling either dialog
                ' stores nothing.
                Dim closetime As New frmDatesearch
                If dclosedate IsNot Nothing Then
                    closetime.MCalender.Value = dclosedate.Value
                End If
                If closetime.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim Frm As New frmShiftCollection
                    Frm.HID = Shitheader
                    Frm.SalesmanID = Val(dgv.Rows(e.RowIndex).Cells(Status.Name).Tag)
                    Frm.LAMOUNT.Text = Val(dgv.Rows(e.RowIndex).Cells(Sales.Name).Value)
                    If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Dim shiftclose As String = "OPEN"
                        ' Math.Round rounds halves to even, so a variance of 0.5 rounds to 0 and
                        ' closes the header.
                        If Math.Round(Val(Frm.LVariance.Text), 0) = 0 Then
                            shiftclose = "CLOSED"
                        End If
                        ' Unlike the attendance path, this also stamps TimeofClose and applies
                        ' only while the header is OPEN. Once the header is CLOSED, LoadPump no
                        ' longer lists its readings.
                        Cmd_Execute("Update Shiftclose_Header Set Petrol='" & Petrol & "',Diesel='" & diesel & "',Power='" & power & "',TimeofClose='" & Format(closetime.MCalender.Value, "yyyy-MM-dd HH:mm:ss") & "',V2000='" & Val(Frm.T2000.Text) & "',V500='" & Val(Frm.T500.Text) & "',V200='" & Val(Frm.T200.Text) & "',V100='" & Val(Frm.T100.Text) & "',V50='" & Val(Frm.T50.Text) & "',V20='" & Val(Frm.T20.Text) & "',V10='" & Val(Frm.T10.Text) & "',V5='" & Val(Frm.T5.Text) & "',V2='" & Val(Frm.T2.Text) & "',V1='" & Val(Frm.T1.Text) & "',AMOUNT='" & Val(Frm.LAMOUNT.Text) & "',OtherSales='" & Val(Frm.TOTHERSALES.Text) & "',CASH='" & Val(Frm.TCASH.Text) & "' ,UPI='" & Val(Frm.LUPI.Text) & "',CARD='" & Val(Frm.LCARD.Text) & "',CREDIT='" & Val(Frm.LCREDIT.Text) & "',Expense='" & Val(Frm.TExpense.Text) & "',Receipt='" & Val(Frm.TRECEIPTS.Text) & "',VARIANCE='" & Val(Frm.LVariance.Text) & "',Status='" & shiftclose & "' Where Status='OPEN' And ID='" & Shitheader & "'")
                        LoadPump()
                        LoadAttendance()
                        ' The default close time changes only when the collection is confirmed.
                        dclosedate.Value = closetime.MCalender.Value
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' After a cell edit, the row's Balance and Sales and every group total are recomputed, and
    ''' then the edited value is written back. The grid column Name is used as the database column
    ''' name, so each editable column must share its name with a Pumpreading_body column.
    ''' </summary>
    Private Sub dgv_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellEndEdit
        Try
            Dim NAME = dgv.Columns(e.ColumnIndex).Name
            Dim Myvalue$ = dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            Dim shitclose As Integer = Val(dgv.Rows(e.RowIndex).Tag)
            ' Shift_Summation must run before the update, because the Balance and Sales written
            ' come from the cells it sets.
            Shift_Summation(e.RowIndex)
            Cmd_Execute("Update Pumpreading_body Set " & NAME & "='" & Replace(Myvalue, "'", "''") & "',Balance='" & Val(dgv.Rows(e.RowIndex).Cells(Balance.Name).Value) & "' ,Sales='" & Val(dgv.Rows(e.RowIndex).Cells(Sales.Name).Value) & "' Where  ID='" & shitclose & "'")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the register grid with readings stored as CLOSE from shifts on the LRDate.Tag day
    ''' whose Shift_Register row is CLOSED. Each manager and salesman pair gets a green header row
    ''' with its sales total.
    ''' </summary>
    Public Sub LoadRegister()
        CDgv.Rows.Clear()

        ' Every row's Status is the literal 'CLOSED'. opencount therefore stays 0, and every group
        ' header ends up showing PAYMENT.
        Dim Myt As DataTable = Get_Datatable("Select ID,HID, Convert(nvarchar(20),TimeofClose) as StartTime,(Select Name from Master_Account where ID=B.Pumpname) as PumpName,(Select Name from Master_Account Where ID=B.Salesman) as Salesman,(Select Name from Master_Account Where ID=B.Manager) as Manager,Opening,Closing,Testing,Balance,Salesrate,IsNull(Sales,0) as Sales,Card,Credit,Cash,UPI, 'CLOSED' AS Status From Pumpreading_body b Where Status='CLOSE' AND  Shift In (Select Id from Shift_Register where Date='" & LRDate.Tag & "' And Status='CLOSED') Order By Manager,Salesman")
        Dim M As Integer = 0
        Dim salesman As String = ""
        Dim newrow As Integer = 0
        Dim salessum As Decimal = Nothing
        Dim opencount As Integer = 0
        For ROWNUM = 0 To Myt.Rows.Count - 1

            ' The group key is the salesman name followed by the manager name. The same salesman
            ' under two managers forms two groups, and rows must arrive sorted so each pair is
            ' contiguous.
            If Myt.Rows(ROWNUM)("Salesman") & Myt.Rows(ROWNUM)("Manager") <> salesman Then
                CDgv.Rows.Add()

                ' On the first row, newrow is 0 and this writes a placeholder total onto the
                ' header being added. The final-row step overwrites it later.
                CDgv.Rows(newrow).Cells(CSales.Name).Value = Val(salessum)
                If opencount = 0 Then
                    CDgv.Rows(newrow).Cells(Cstatus.Name).Value = "PAYMENT"
                Else
                    CDgv.Rows(newrow).Cells(Cstatus.Name).Value = ""
                End If
                ' The header row uses the reading columns as labels. StartTime shows "Salesman:",
                ' Pumpname shows the name, Opening shows "Manager:" and Closing shows the manager.
                CDgv.Rows(M).Cells(Cstarttime.Name).Value = "Salesman:"
                CDgv.Rows(M).Cells(cpumpname.Name).Value = Myt.Rows(ROWNUM)("Salesman")
                CDgv.Rows(M).Cells(cOpening.Name).Value = "Manager:"
                CDgv.Rows(M).Cells(cClosing.Name).Value = Myt.Rows(ROWNUM)("Manager")
                ' The header keeps the Shiftclose_Header ID in its Pumpname cell Tag.
                CDgv.Rows(M).Cells(cpumpname.Name).Tag = Myt.Rows(ROWNUM)("HID")
                CDgv.Rows(M).DefaultCellStyle.BackColor = Color.Green
                CDgv.Rows(M).DefaultCellStyle.ForeColor = Color.White
                salesman = Myt.Rows(ROWNUM)("Salesman") & Myt.Rows(ROWNUM)("Manager")
                newrow = M
                salessum = 0
                opencount = 0
                ' M is the index of the next grid row, so it stays in step only while each
                ' Rows.Add appends one row.
                M += 1
            End If
            CDgv.Rows.Add()
            CDgv.Rows(M).Tag = Myt.Rows(ROWNUM)("ID")
            ' Serial numbers run across the whole day, not per group.
            CDgv.Rows(M).Cells(Csno.Name).Value = ROWNUM + 1
            CDgv.Rows(M).Cells(cpumpname.Name).Value = Myt.Rows(ROWNUM)("Pumpname")
            CDgv.Rows(M).Cells(Cstarttime.Name).Value = Myt.Rows(ROWNUM)("StartTime")

            CDgv.Rows(M).Cells(cOpening.Name).Value = Myt.Rows(ROWNUM)("Opening")
            CDgv.Rows(M).Cells(cClosing.Name).Value = Myt.Rows(ROWNUM)("Closing")

            CDgv.Rows(M).Cells(CTest.Name).Value = Myt.Rows(ROWNUM)("Testing")
            CDgv.Rows(M).Cells(CBalance.Name).Value = Myt.Rows(ROWNUM)("Balance")
            CDgv.Rows(M).Cells(CRate.Name).Value = Myt.Rows(ROWNUM)("Salesrate")
            CDgv.Rows(M).Cells(CSales.Name).Value = Val(Myt.Rows(ROWNUM)("Sales"))
            CDgv.Rows(M).Cells(Cstatus.Name).Value = Myt.Rows(ROWNUM)("Status")
            salessum += Val(CDgv.Rows(M).Cells(CSales.Name).Value)
            If CDgv.Rows(M).Cells(Cstatus.Name).Value = "CLOSED" Then
                CDgv.Rows(M).Cells(Cstatus.Name).ReadOnly = True
            Else
                opencount += 1

            End If
            M += 1
            ' No later key change flushes the last group, so its total and status are written on
            ' the final row.
            If Myt.Rows.Count - 1 = ROWNUM Then
                CDgv.Rows(newrow).Cells(CSales.Name).Value = Val(salessum)
                If opencount = 0 Then
                    CDgv.Rows(newrow).Cells(Cstatus.Name).Value = "PAYMENT"
                Else
                    CDgv.Rows(newrow).Cells(Cstatus.Name).Value = ""
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Recomputes reading row i, then walks the whole grid to redo every group total and status.
    ''' Balance is closing minus opening minus testing, and Sales is rate times Balance, both
    ''' rounded to 2 places. For example, 1120.5 - 1000 - 5 gives 115.5, and at rate 100 that is
    ''' 11550. A closing of 0 sets both to 0.
    ''' </summary>
    Sub Shift_Summation(Optional ByVal i As Integer = 0)
        Try
            If Val(dgv.Rows(i).Cells(Closing.Name).Value) = 0 Then
                dgv.Rows(i).Cells(Balance.Name).Value = 0
                dgv.Rows(i).Cells(Sales.Name).Value = 0
            Else
                dgv.Rows(i).Cells(Balance.Name).Value = Math.Round(Val(dgv.Rows(i).Cells(Closing.Name).Value) - Val(dgv.Rows(i).Cells(Opening.Name).Value) - Val(dgv.Rows(i).Cells(Testing.Name).Value), 2)
                dgv.Rows(i).Cells(Sales.Name).Value = Math.Round(Val(dgv.Rows(i).Cells(SalesRate.Name).Value) * Val(dgv.Rows(i).Cells(Balance.Name).Value), 2)
            End If
            Dim Var As Integer = 0
            Dim varsales As Decimal = Nothing
            Dim openvariance As Integer = 0
            For I1 = 0 To dgv.Rows.Count - 1

                ' Header rows are found by their green row background. Reading rows are colored
                ' green only on the status cell style, and red when closed.
                If dgv.Rows(I1).DefaultCellStyle.BackColor = Color.Green Then
                    ' At each header, the running total and open count are written to the previous
                    ' header at Var. On row 0, Var is 0, so the header gets a placeholder that is
                    ' overwritten at the next header or at the last row.
                    dgv.Rows(Var).Cells(Sales.Name).Value = Val(varsales)
                    varsales = Nothing
                    If openvariance = 0 Then
                        dgv.Rows(Var).Cells(Status.Name).Value = "PAYMENT"
                    Else
                        dgv.Rows(Var).Cells(Status.Name).Value = ""
                    End If
                    Var = I1
                    openvariance = 0

                Else
                    ' Reading rows add their Sales to the running total of the current group.
                    varsales += Val(dgv.Rows(I1).Cells(Sales.Name).Value)
                    ' Closed styling is reapplied so a read-only red row stays consistent after
                    ' the edit.
                    If dgv.Rows(I1).Cells(Status.Name).Value = "CLOSED" Then
                        dgv.Rows(I1).Cells(Status.Name).ReadOnly = True
                        dgv.Rows(I1).DefaultCellStyle.BackColor = Color.Red
                        dgv.Rows(I1).DefaultCellStyle.ForeColor = Color.White
                    Else
                        dgv.Rows(I1).Cells(Status.Name).Style.BackColor = Color.Green
                        dgv.Rows(I1).Cells(Status.Name).Style.ForeColor = Color.White
                        openvariance += 1
                    End If
                    ' The last row flushes the final group's total and PAYMENT state, since no
                    ' header follows it.
                    If dgv.Rows.Count - 1 = I1 Then
                        dgv.Rows(Var).Cells(Sales.Name).Value = Val(varsales)
                        If openvariance = 0 Then
                            dgv.Rows(Var).Cells(Status.Name).Value = "PAYMENT"
                        Else
                            dgv.Rows(Var).Cells(Status.Name).Value = ""
                        End If
                    End If
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The calendar starts at Datevalue, which the load handler sets to the open shift's day or
    ''' else today. A failing SetDate is ignored.
    ''' </summary>
    Private Sub LMonth_Click(sender As Object, e As System.EventArgs) Handles LMonth.Click
        Using FRM As New frmMonthCalender
            Try
                FRM.MCalender.SetDate(Datevalue)
            Catch ex As Exception

            End Try
            If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The Tag holds the full month name, a hyphen and the four-digit year. The monthly
                ' query matches it against DATENAME month and year, so both must use the same
                ' month names.
                LMonth.Text = Format(FRM.MCalender.SelectionStart.Date, "MMMM-yyyy")
                LMonth.Tag = Format(FRM.MCalender.SelectionStart.Date, "MMMM-yyyy")
            End If
        End Using
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        ' Closed headers whose Starttime falls in the LMonth month are summed per salesman name.
        ' Each header adds 1 to Days. Hours uses DATEDIFF in hours, which counts hour boundaries
        ' crossed, so 09:50 to 10:10 counts as 1. A null TimeofClose adds 0 hours.
        Dim t As DataTable = Get_Datatable("Select Salesman,Sum(Diesel) as Diesel,Sum(Petrol) as Petrol,Sum(Power) as Power,Sum(Sales) as Sales,Sum(Variance) as Vari ,Sum(Days) as Days,Sum(THours) as Hours from (Select (Select Name from Master_Account Where ID=B.Salesman) as Salesman,ISNULL((Petrol),0) as Petrol,ISNULL ((Diesel),0) as Diesel,ISNULL((POWER),0) as Power,(Amount) as Sales,(Variance) as Variance,1 as Days,IsNull(DATEDIFF(HH,Starttime ,TimeofClose ),0) as THours From Shiftclose_Header b Where Status='CLOSED' and DATENAME (MM,Starttime )+'-'+DATENAME (year,Starttime )='" & LMonth.Tag & "' ) T Group By Salesman ")
        ' The grid is cleared before each run, so results from an earlier month never mix in.
        Mdgv.Rows.Clear()
        For ROWNUM = 0 To t.Rows.Count - 1
            Mdgv.Rows.Add()
            ' Row index and serial stay in step because each result row adds exactly one grid row.
            Mdgv.Rows(ROWNUM).Cells(msno.Name).Value = ROWNUM + 1
            Mdgv.Rows(ROWNUM).Cells(MSalesman.Name).Value = t.Rows(ROWNUM)("Salesman")
            Mdgv.Rows(ROWNUM).Cells(mdiesel.Name).Value = Val(t.Rows(ROWNUM)("Diesel"))
            Mdgv.Rows(ROWNUM).Cells(mpetrol.Name).Value = Val(t.Rows(ROWNUM)("Petrol"))
            Mdgv.Rows(ROWNUM).Cells(mpower.Name).Value = Val(t.Rows(ROWNUM)("Power"))
            Mdgv.Rows(ROWNUM).Cells(msales.Name).Value = t.Rows(ROWNUM)("Sales")
            Mdgv.Rows(ROWNUM).Cells(MDays.Name).Value = t.Rows(ROWNUM)("days")
            Mdgv.Rows(ROWNUM).Cells(mhours.Name).Value = t.Rows(ROWNUM)("Hours")
            Mdgv.Rows(ROWNUM).Cells(mvari.Name).Value = t.Rows(ROWNUM)("Vari")
        Next
    End Sub

    Private Sub SimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles BTNClosed_Staff_Register.Click
        ' Loads the closed attendance register.
        LoadClosedAttendance()
    End Sub


End Class
