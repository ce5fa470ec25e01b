''' <summary>
''' A modal dialog that collects a group name, focusing the GroupName box once shown. OK or Enter
''' returns OK, while Cancel or BTNClose returns Cancel. The caller reads DialogResult, and pressing
''' the left button on the title label drags the window.
''' </summary>
Public Class GROUPFORM
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Passwordform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub PASSWORDFORM_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        GroupName.Focus()
    End Sub
    'Allows to move the window
    Public Const WM_LBLKeyDown = &HA1
    Public Const HTCaption = 2
    Private Sub TITLELabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TITLELabel.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The label holds mouse capture after the press, so releasing it first lets the window
            ' receive the move that follows.
            TITLELabel.Capture = False
            ' The message makes the default window procedure treat this press as a click on a
            ' caption.
            Dim wmessage As Message = Message.Create(Me.Handle, WM_LBLKeyDown, New IntPtr(HTCaption), IntPtr.Zero)
            Me.DefWndProc(wmessage)
        End If
    End Sub

    Private Sub BTNClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNClose.Click
        ' On a dialog opened with ShowDialog, assigning DialogResult closes the form by itself.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GroupName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the name box ends the dialog the same way as OK.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

End Class
