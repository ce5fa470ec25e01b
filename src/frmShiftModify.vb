' Lists the shift register entries for one calendar month in a grid and lets the user open or
' close a shift by clicking its status cell. The month and year fields hold the selected period.
' The load handler and the three navigation buttons set these fields and then call LoadData to
' rebuild the grid. The cell click handler refuses any change while pump readings or shift
' attendance are still open. It reopens a closed shift only when no shift is open, and after a
' successful update it keeps MAINFORM.Shift_ID in step and reloads.
Imports DevExpress.XtraEditors
Public Class frmShiftModify

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click

    End Sub
    ''' <summary>
    ''' Selected period read by LoadData. Both are zero until the Load handler sets them to the
    ''' current month.
    ''' </summary>
    Private month As Integer = 0, year As Integer = 0
    Sub LoadData()
        Try
            LStatus.Text = month & "/" & year
            ' Rows are cleared first because the loop below addresses new rows by index i, which
            ' must match the DataTable row index.
            Dgv.Rows.Clear()
            Dim Dt As New DataTable
            ' The manager name comes from a subquery on Master_Account, a null close date shows as
            ' an empty string, and the newest shifts come first.
            Dt = Get_Datatable("select  id,Name,(Select Name from Master_Account Where ID=M.Manager  ) as Manager,IsNull(CONVERT(Nvarchar(20),Dateclose),'') as Dateclose,Status from Shift_Register M Where month(Date)='" & month & "' and year(Date)='" & year & "' Order by Date desc")
            For i As Integer = 0 To Dt.Rows.Count - 1
                Dgv.Rows.Add()
                ' The row Tag keeps the shift id, which the click handler reads back to target its
                ' update.
                Dgv.Rows(i).Tag = Dt.Rows(i)("id")
                Dgv.Rows(i).Cells(Shiftname.Name).Value = Dt.Rows(i)("Name")
                Dgv.Rows(i).Cells(Manager.Name).Value = Dt.Rows(i)("Manager")
                Dgv.Rows(i).Cells(SClose.Name).Value = Dt.Rows(i)("Dateclose")
                Dgv.Rows(i).Cells(Status.Name).Value = Dt.Rows(i)("Status")
            Next

        Catch ex As Exception
            ' On failure the grid keeps whatever rows were added before the error.
            MsgBox(ex.Message)
        End Try


    End Sub
    Private Sub frmShiftregister_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        month = Now.Month
        year = Now.Year
        LoadData()

    End Sub

    Private Sub Dgv_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv.CellClick
        If e.RowIndex >= 0 AndAlso Dgv.Columns(e.ColumnIndex).Name = Me.Status.Name Then

            ' The count of open shifts is taken before the action is known, but it is used only
            ' when reopening.
            Dim count As Integer = SingleInteger("Select COUNT(*) from Shift_Register Where Status ='OPEN'", False)
            Dim s As String = SingleString("Select Name from Shift_Register  Where ID =(select max(Shift) from pumpreading_body where Status='OPEN')")
            If Not s = "" Then
                ' The dialog result is ignored, so either button leaves the status unchanged.
                MsgBox(s.ToString + " Pump Nosil Readings not closed , please finish first and then start to modify", MsgBoxStyle.OkCancel, s.ToString + " Still in opened")
                Exit Sub
            End If
            Dim t As String = SingleString("Select Name from Shift_Register  Where ID =(select max(Shift) from Shiftclose_Header where Status='OPEN')")
            If Not t = "" Then
                MsgBox(t + " shiftattendance not closed , please finish first and then start to modify", MsgBoxStyle.OkCancel, t + " Still in opened")
                Exit Sub
            End If
            Dim Value As String = Dgv.Rows(e.RowIndex).Cells(Status.Name).Value


            ' Status values other than CLOSED or OPEN fall through with no action.
            If Value = "CLOSED" Then


                ' A closed shift can be reopened only while no shift is open.
                If Not count = 0 Then
                    MsgBox("Please Close All Shift,Otherwise Can't Open")
                    Exit Sub
                End If
                If MsgBox("Confirm To Open", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    If Cmd_Execute("Update Shift_Register Set Status='OPEN' WHERE ID='" & Val(Dgv.Rows(e.RowIndex).Tag) & "'") Then
                        ' The reopened shift becomes MAINFORM's current shift.
                        MAINFORM.Shift_ID = Val(Dgv.Rows(e.RowIndex).Tag)
                        LoadData()
                    End If
                End If


            ElseIf Value = "OPEN" Then

                If MsgBox("Confirm To Close", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    If Cmd_Execute("Update Shift_Register Set Status='CLOSED' WHERE ID='" & Val(Dgv.Rows(e.RowIndex).Tag) & "'") Then
                        ' The current shift id is reset to 0 only when the closed shift was the
                        ' current one.
                        If MAINFORM.Shift_ID = Val(Dgv.Rows(e.RowIndex).Tag) Then MAINFORM.Shift_ID = 0
                        LoadData()
                    End If
                End If
            End If

        End If

    End Sub

    Private Sub thismonth_Click(sender As System.Object, e As System.EventArgs) Handles thismonth.Click
        month = Now.Month
        year = Now.Year
        LoadData()
    End Sub

    Private Sub btnnextmonth_Click(sender As System.Object, e As System.EventArgs) Handles btnnextmonth.Click
        ' Moving forward wraps the year; for example, month 12 of year Y becomes month 1 of year
        ' Y+1.
        If month = 12 Then
            month = 1
            year = year + 1
        Else
            month = month + 1
        End If
        LoadData()


    End Sub

    Private Sub btnpreviousmonth_Click(sender As System.Object, e As System.EventArgs) Handles btnpreviousmonth.Click
        ' Moving back from month 1 of year Y gives month 12 of year Y-1.
        If month = 1 Then
            month = 12
            year = year - 1
        Else
            month = month - 1
        End If
        LoadData()

    End Sub
End Class
