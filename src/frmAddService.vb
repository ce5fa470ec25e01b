''' <summary>
''' Dialog that returns OK or Abort from its two buttons and keeps a distance field equal to the
''' "to" reading minus the "from" reading.
''' </summary>
Public Class frmAddService
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles tabort.Click
        Me.DialogResult = DialogResult.Abort
    End Sub

    Private Sub TReadFrom_TextChanged(sender As Object, e As EventArgs) Handles TReadFrom.TextChanged, TReadTo.TextChanged
        ' Val treats unparsable text as 0, so entering from 120 and to 150 shows 30, and a lower
        ' "to" reading gives a negative distance.
        TDistance.Text = Val(TReadTo.Text) - Val(TReadFrom.Text)
    End Sub
End Class
