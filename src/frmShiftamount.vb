''' <summary>
''' Collects a name, type, quantity and amount, saves them as one Shiftamount_Body row under the
''' caller-set HID and SalesmanID, and returns OK on success.
''' </summary>
Public Class frmShiftamount
    Public HID As Integer = 0
    Public SalesmanID As Integer = 0

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Quotes in text are doubled; Val turns non-numeric quantity or amount into 0.
        If Cmd_Execute("Insert Into Shiftamount_Body(HID,Salesman,Name,Type,Qty,Amount)" &
                    "Values('" & HID & "','" & SalesmanID & "','" & TName.Text.Replace("'", "''") & "','" & Ttype.Text.Replace("'", "''") & "','" &
                     Val(TQty.Text) & "','" & Val(TAmount.Text) & "')") Then
            ' Setting DialogResult closes a modal form.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub frmShiftregister_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TName.Focus()
    End Sub

    Private Sub frmShiftamount_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focus is set again here because the controls are not yet visible during Load.
        TName.Focus()
    End Sub
End Class
