''' <summary>
''' Dialog form that closes with a DialogResult the caller of ShowDialog can read, and runs Loaddata
''' when the form loads.
''' </summary>
Public Class frm_MA_Account_Entry
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs)
        ' Callers checking the result must test for Abort, not Cancel, to detect this path.
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub
    Public Sub Loaddata()
        Try

        Catch ex As Exception
        End Try
    End Sub
    Private Sub frmAddRoom_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Loaddata()
    End Sub

    Private Sub accountDebit_KeyDown(sender As Object, e As KeyEventArgs)
        ' Key code 13 is Enter; sending a Tab moves focus to the next control.
        If e.KeyCode = 13 Then


            Try
                SendKeys.Send("{TAB}")
            Catch ex As Exception

            End Try
        End If
    End Sub

End Class
