''' <summary>
''' Asks for a password (TextBox1); the caller checks it against Master_User. Used through its default
''' instance, so the last text is selected when it is shown again and typing replaces it.
''' </summary>
Public Class PASSWORDFORM
    Private Sub PASSWORDFORM_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        TextBox1.SelectAll()
        TextBox1.Focus()
    End Sub
End Class
