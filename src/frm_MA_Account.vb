' Closes as a dialog with an OK or Abort result and, on load, uses the numeric form Tag to show or
' hide two panels. Pressing Enter in the listed text boxes moves focus onward like Tab.
Imports System.Data.SqlClient
Public Class frm_MA_Account
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Reports Abort rather than Cancel, so callers must test for Abort.
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub

    Sub Loaddata()
        ' Val gives 0 for a blank or non-numeric Tag, leaving panels as designed; Tag 11–13 shows
        ' them, e.g. Tag 5 hides them.
        If Val(Me.Tag) = 0 Then
        ElseIf Val(Me.Tag) = 11 Or Val(Me.Tag) = 12 Or Val(Me.Tag) = 13 Then
            PL1.Visible = True
            PL2.Visible = True
        Else
            PL1.Visible = False
            PL2.Visible = False
        End If
        Try
        Catch ex As Exception

        End Try

    End Sub
    Private Sub frmAddRoom_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Loaddata()
    End Sub

    Private Sub accountDebit_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Nametxt.KeyDown, Shortnametxt.KeyDown, PurchaseRate.KeyDown, Margin.KeyDown, Parenttxt.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try

                ' Sends Tab so focus follows the form's tab order.
                SendKeys.Send("{TAB}")


            Catch ex As Exception

            End Try
        End If
    End Sub

End Class
