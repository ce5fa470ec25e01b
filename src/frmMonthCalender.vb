''' <summary>
''' Date picker: the caller may set MCalender's date first (SetDate) and reads MCalender.SelectionStart
''' after OK. OK or Enter confirms.
''' </summary>
Public Class frmMonthCalender
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
