Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports MySql.Data.MySqlClient.MySqlConnection
Imports MySql.Data.MySqlClient.MySqlConnectionStringBuilder
Imports MySql.Data.MySqlClient.MySqlConnectionProtocol
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports.UI

Partial Public Class Shitclosing
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles a click on the status cell of an attendance row in two steps. A row that is not
    ''' CLOSED is first checked, then closed with a chosen time. A row that reads CLOSED opens the
    ''' cash collection for that salesman. Both steps address the Shiftclose_Header by the ID kept
    ''' in the row Tag. Any exception is caught and dropped by the outer Try, so the grid stays as
    ''' it was.
    ''' </summary>
    Private Sub ADgv_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles ADgv.CellMouseClick
        Try
            ' Only the status column reacts. The first block runs while the cell shows anything
            ' other than CLOSED.
            If ADgv.Columns(e.ColumnIndex).Name = AStatus.Name Then
                'CLOSING
                If ADgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString <> "CLOSED" Then
                    ' The salesman ID comes from the salesman cell Tag and the shift from
                    ' LShift.Tag. Any reading of this salesman still OPEN in the current shift
                    ' blocks closing the attendance.
                    Dim spill As Integer = General_Class.SingleInteger("Select count(*) from Pumpreading_body where Status='OPEN' and salesman='" & Val(ADgv.Rows(e.RowIndex).Cells(ASalesman.Name).Tag) & "' and Shift='" & Val(LShift.Tag) & "'", False)
                    If spill <> 0 Then
                        MsgBox("Please Close NOSIL")
                        Exit Sub
                    End If
                    If spill = 0 Then
                        ' The payment check runs only when the salesman has readings stored as
                        ' Close in this shift. A salesman with no such readings can be closed
                        ' without a settled amount.
                        Dim paysettle As Integer = General_Class.SingleInteger("Select count(*) from Pumpreading_body where  Status='Close' And salesman='" & Val(ADgv.Rows(e.RowIndex).Cells(ASalesman.Name).Tag) & "' and Shift='" & Val(LShift.Tag) & "'", False)
                        If paysettle <> 0 Then
                            ' A header of this salesman and shift with a null or zero Amount means
                            ' no collection was saved for it, so closing is refused.
                            Dim countpayy As Integer = General_Class.SingleInteger("Select count(*) from Shiftclose_Header where  salesman='" & Val(ADgv.Rows(e.RowIndex).Cells(ASalesman.Name).Tag) & "' and IsNull(Amount,0)=0 and Shift='" & Val(LShift.Tag) & "'", False)
                            If countpayy <> 0 Then
                                MsgBox("Please settle Payment of user")
                                Exit Sub
                            End If

                        End If

                    End If
                    ' The attendance row Tag holds the Shiftclose_Header ID used by both updates
                    ' below.
                    Dim ID As Integer = Val(ADgv.Rows(e.RowIndex).Tag)
                    ' The dialog supplies the close time. Cancelling it leaves the header
                    ' untouched, and the click then reaches the second block, which does nothing
                    ' because the cell still does not read CLOSED.
                    Dim f As New frmDatesearch
                    If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' The Status='OPEN' guard means a header that is already closed is not
                        ' stamped again. Manager is taken from Manage_r, which the load handler
                        ' reads from the open Shift_Register row.
                        General_Class.Cmd_Execute("Update Shiftclose_Header Set Manager='" & Val(Manage_r) & "',TimeofClose='" & Format(f.MCalender.Value, "yyyy-MM-dd HH:mm:ss") & "',Status='CLOSED' Where Status='OPEN' And ID='" & ID & "'")

                        ' The attendance grid is rebuilt from the database after the update.
                        LoadAttendance()
                        ' The row now reads CLOSED: the collection must not open for it in this click.
                        Exit Sub
                    End If
                End If
            End If
            ' The second block handles a row already showing CLOSED: it records the cash
            ' collection for that salesman's shift.
            If ADgv.Columns(e.ColumnIndex).Name = AStatus.Name Then
                If ADgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "CLOSED" Then
                    Try
                        ' This counts readings of every status for the salesman in the current
                        ' shift. With none, there is nothing to collect and the click ends.
                        Dim paysettle As Integer = General_Class.SingleInteger("Select count(*) from Pumpreading_body where  salesman='" & Val(ADgv.Rows(e.RowIndex).Cells(ASalesman.Name).Tag) & "' and Shift='" & Val(LShift.Tag) & "'", False)
                        If paysettle = 0 Then Exit Sub
                        Dim ID As Integer = Val(ADgv.Rows(e.RowIndex).Tag)
                        Dim dt As New DataTable
                        ' Each reading's Balance goes into one of three columns by the lower-cased
                        ' pump name prefix. A name starting "petrol" goes to Petrol, "diesel" to
                        ' Diesel, and "xtra", "power" or "speed" to Power. Any other name adds 0
                        ' to all three. For example, a petrol pump with balance 120 gives the row
                        ' 120, 0, 0.
                        dt = General_Class.Get_Datatable("Select Case When (Select Lower(Name) from Master_Account  Where s.Pumpname =ID) Like 'petrol%' Then Balance Else 0 end as Petrol,Case When (Select Lower(Name) from Master_Account  Where s.Pumpname =ID) Like 'diesel%' Then Balance Else 0 end as Diesel,Case When (Select Lower(Name) from Master_Account  Where s.Pumpname =ID) Like 'xtra%' OR (Select Lower(Name) from Master_Account  Where s.Pumpname =ID) Like 'power%' OR (Select Lower(Name) from Master_Account  Where s.Pumpname =ID) Like 'speed%' Then Balance Else 0 end as Power from Pumpreading_body s Where hid='" & ID & "'")
                        Dim p As Decimal = 0
                        Dim Dd As Decimal = 0
                        Dim Pp As Decimal = 0
                        ' One row per nozzle reading: the salesman's litres are their sums.
                        For Each Reading As DataRow In dt.Rows
                            p += Val(Reading.Item(0))
                            Dd += Val(Reading.Item(1))
                            Pp += Val(Reading.Item(2))
                        Next
                        ' HID and SalesmanID must be set before ShowDialog so the collection form
                        ' knows which header and salesman it serves.
                        Dim f As New frmShiftCollection
                        f.HID = ID
                        f.SalesmanID = Val(ADgv.Rows(e.RowIndex).Cells(ASalesman.Name).Tag)
                        ' The amount starts from the Sales value shown on the attendance row.
                        f.LAMOUNT.Text = Val(ADgv.Rows(e.RowIndex).Cells(ASales.Name).Value)
                        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Dim shiftStatus As String = "OPEN"
                            ' The variance is rounded to whole units before the test. Math.Round
                            ' rounds halves to even, so 0.5 becomes 0 and closes the header, while
                            ' 0.6 becomes 1 and leaves it OPEN.
                            If Math.Round(Val(f.LVariance.Text), 0) = 0 Then shiftStatus = "CLOSED"
                            ' This update has no Status guard. Saving the collection again for the
                            ' same header overwrites the litres, denomination counts, payment
                            ' split and status. Text that Val cannot read is stored as 0.
                            General_Class.Cmd_Execute("Update Shiftclose_Header Set Petrol='" & p & "',Diesel='" & Dd & "',Power='" & Pp & "',V2000='" & Val(f.T2000.Text) & "',V500='" & Val(f.T500.Text) & "',V200='" & Val(f.T200.Text) & "',V100='" & Val(f.T100.Text) & "',V50='" & Val(f.T50.Text) & "',V20='" & Val(f.T20.Text) & "',V10='" & Val(f.T10.Text) & "',V5='" & Val(f.T5.Text) & "',V2='" & Val(f.T2.Text) & "',V1='" & Val(f.T1.Text) & "',AMOUNT='" & Val(f.LAMOUNT.Text) & "',OtherSales='" & Val(f.TOTHERSALES.Text) & "',CASH='" & Val(f.TCASH.Text) & "' ,UPI='" & Val(f.LUPI.Text) & "',CARD='" & Val(f.LCARD.Text) & "',CREDIT='" & Val(f.LCREDIT.Text) & "',Expense='" & Val(f.TExpense.Text) & "',Receipt='" & Val(f.TRECEIPTS.Text) & "',VARIANCE='" & Val(f.LVariance.Text) & "',Status='" & shiftStatus & "' Where  ID='" & ID & "'")
                            ' Both grids are reloaded. LoadPump lists only readings whose header
                            ' is still OPEN, so a header closed here drops its readings from the
                            ' pump grid.
                            LoadPump()
                            LoadAttendance()
                        End If
                    Catch ex As Exception

                    End Try
                End If
            End If


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Refresh reruns the whole load handler. That resets the shift captions, the manager, the
    ''' three date pickers and both grids.
    ''' </summary>
    Private Sub BTNRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BTNRefresh.ItemClick
        Shitclosing_Load(sender, e)

    End Sub
    ''' <summary>
    ''' Loads the closed-readings register for the day held in LRDate.Tag.
    ''' </summary>
    Private Sub SimpleButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNLoadRegiste.Click
        LoadRegister()

    End Sub

    ''' <summary>
    ''' Opens a month calendar on the day stored in LRDate.Tag. If SetDate throws on that value, the
    ''' error is dropped and the calendar keeps its own default.
    ''' </summary>
    Private Sub LRDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LRDate.Click
        Using lf As New frmMonthCalender
            Try
                lf.MCalender.SetDate(LRDate.Tag)
            Catch ex As Exception

            End Try

            ' On OK, the label shows the day as day/month/year. The Tag keeps yyyy-MM-dd, which
            ' LoadRegister puts straight into its SQL.
            If lf.ShowDialog = Windows.Forms.DialogResult.OK Then
                LRDate.Text = Format(lf.MCalender.SelectionStart.Date, "dd/MM/yyyy")
                LRDate.Tag = Format(lf.MCalender.SelectionStart.Date, "yyyy-MM-dd")
            End If
        End Using
    End Sub

    Private Sub TDate_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles LCurrentShift.ItemClick, tdate.ItemClick
    End Sub

    Private Sub BTNShiftopen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNShiftopen.ItemClick

    End Sub

    Private Sub BTNSHIFTCLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSHIFTCLOSE.ItemClick

    End Sub

    ''' <summary>
    ''' The same pick-a-day pattern as LRDate: the caption shows day/month/year and the Tag holds
    ''' yyyy-MM-dd.
    ''' </summary>
    Private Sub CPDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CPDate.Click
        Using lf As New frmMonthCalender
            Try
                lf.MCalender.SetDate(CPDate.Tag)
            Catch ex As Exception

            End Try

            If lf.ShowDialog = Windows.Forms.DialogResult.OK Then
                CPDate.Text = Format(lf.MCalender.SelectionStart.Date, "dd/MM/yyyy")
                CPDate.Tag = Format(lf.MCalender.SelectionStart.Date, "yyyy-MM-dd")
            End If
        End Using
    End Sub

    Private Sub BackstageViewTabItem1_ItemPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BackstageViewTabItem1.ItemPressed
        ' The report panel is rebuilt only when the pressed item is this tab. Rep_Panel_ADD
        ' disposes of any report already embedded.
        If e.Item.Caption = BackstageViewTabItem1.Caption Then
            Rep_Panel_ADD()
        End If

    End Sub

    Private Sub Removenosil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Removenosil.Click
        ' Salesman header rows get no row Tag in LoadPump, so a Tag of 0 stops a header from being
        ' deleted.
        If Val(dgv.Rows(dgv.CurrentRow.Index).Tag) = 0 Then Exit Sub
        ' LoadPump marks the status cell of CLOSED readings read-only, so only readings not yet
        ' closed can be removed.
        If Not dgv.Rows(dgv.CurrentRow.Index).Cells(Status.Name).ReadOnly Then
            If MsgBox("Confirm to Delete " & dgv.Rows(dgv.CurrentRow.Index).Cells(Pumpname.Name).Value & "?", MsgBoxStyle.YesNo) = vbYes Then
                ' The grids are reloaded only when Cmd_Execute reports success.
                If General_Class.Cmd_Execute("Delete from Pumpreading_body Where ID='" & Val(dgv.Rows(dgv.CurrentRow.Index).Tag) & "'") Then
                    LoadPump()
                    LoadAttendance()
                End If
            End If
        End If
    End Sub

    Private Sub btnREMOVESTAFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnREMOVESTAFF.Click
        Try
            ' A row Tag of 0 means no Shiftclose_Header is behind the row, so nothing is deleted.
            If Val(ADgv.Rows(ADgv.CurrentRow.Index).Tag) <> 0 Then
                ' Only a row whose status cell reads exactly "CLOSE" can be removed; other
                ' statuses end without a message.
                If ADgv.Rows(ADgv.CurrentRow.Index).Cells(AStatus.Name).Value = "CLOSE" Then
                    ' Readings of any status in the current shift count as assigned pumps, and any
                    ' count above zero blocks removal.
                    Dim paysettle As Integer = General_Class.SingleInteger("Select count(*) from Pumpreading_body where  salesman='" & Val(ADgv.Rows(ADgv.CurrentRow.Index).Cells(ASalesman.Name).Tag) & "' and Shift='" & Val(LShift.Tag) & "'", False)
                    If paysettle <> 0 Then
                        MsgBox("Nosil Assigned, Can't Remove")
                        Exit Sub
                    End If
                    If MsgBox("Confirm to Delete " & ADgv.Rows(ADgv.CurrentRow.Index).Cells(ASalesman.Name).Value & "?", MsgBoxStyle.YesNo) = vbYes Then
                        If General_Class.Cmd_Execute("Delete from ShiftClose_Header Where ID='" & Val(ADgv.Rows(ADgv.CurrentRow.Index).Tag) & "'") Then
                            LoadAttendance()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
