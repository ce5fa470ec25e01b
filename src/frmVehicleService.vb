' Shows one vehicle's service entries in an editable grid with totals for receipt, payment and
' balance. On load, the grid is filled from Vehicleserviceinfo rows matching TID, then totals are
' computed; editing column 1 or 2 recomputes them. The buttons only set DialogResult to OK or
' Abort.
Imports DevExpress.XtraEditors

Public Class frmVehicleService
    ''' <summary>
    ''' Set this before the form loads, because Load queries with it.
    ''' </summary>
    Public TID As Integer = 0
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles tabort.Click
        DialogResult = Windows.Forms.DialogResult.Abort
    End Sub

    Private Sub frmVehicleService_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dgv.AllowUserToAddRows = True
        LoadInfo()
    End Sub

    Private Sub dgv_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgv.CellEndEdit
        If e.ColumnIndex = 1 Or e.ColumnIndex = 2 Then
            LoadCal()
        End If
    End Sub

    Public Sub LoadInfo()
        Try
            Dim dt As DataTable = General_Class.Get_Datatable("Select Particular,Receipt,Payment from Vehicleserviceinfo Where Tid='" & TID & "'")
            For i As Integer = 0 To dt.Rows.Count - 1
                dgv.Rows.Add()
                dgv.Rows(i).Cells(Particular.Name).Value = dt.Rows(i)(0)
                dgv.Rows(i).Cells(Receipt.Name).Value = Val(dt.Rows(i)(1))
                dgv.Rows(i).Cells(Payment.Name).Value = Val(dt.Rows(i)(2))
            Next
            LoadCal()
        Catch ex As Exception
            ' If loading fails, OK is disabled so a partly filled grid can't be confirmed.
            SimpleButton1.Enabled = False
            MsgBox("Could not load the service entries: " & ex.Message, MsgBoxStyle.Critical, Text)
        End Try
    End Sub

    Public Sub LoadCal()
        Try
            LBalance.Text = 0 : LReceipt.Text = 0 : LPayment.Text = 0
            ' Stops at Count - 2 to skip the blank new-entry row that AllowUserToAddRows keeps
            ' last: 3 entries give 4 rows, so i runs 0 to 2.
            For i As Integer = 0 To dgv.Rows.Count - 2
                LReceipt.Text = Val(LReceipt.Text) + Val(dgv.Rows(i).Cells(Receipt.Name).Value)
                LPayment.Text = Val(LPayment.Text) + Val(dgv.Rows(i).Cells(Payment.Name).Value)
            Next
            ' Val turns empty cells into 0, so receipts of 500 and payments of 200 give a balance
            ' of 300.
            LBalance.Text = Val(LReceipt.Text) - Val(LPayment.Text)
        Catch ex As Exception

        End Try
    End Sub
End Class
