''' <summary>
''' Acts as a small dialog whose visible buttons are chosen by its Tag before it opens, and whose
''' result is the clicked button's DialogResult. Load shows and docks the requested buttons. Shown
''' then moves focus to the text box when it is visible. Enter in that box closes the dialog as OK.
''' </summary>
Public Class Message_Box

    Private Sub Message_Box_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tag must be set before showing, or ToString fails here. Uppercasing makes the match
        ' case-insensitive. An unlisted value makes no button visible.
        Dim BTNNAME As String = Me.Tag.ToString.ToUpper
        Select Case BTNNAME
            Case "YES"
                Me.Yes.Visible = True
                Me.Yes.Dock = DockStyle.Fill
                Me.Yes.Focus()
            Case "NO"
                Me.No.Visible = True
                Me.No.Dock = DockStyle.Fill
                Me.No.Focus()
            Case "OK"
                Me.OK.Visible = True
                Me.OK.Dock = DockStyle.Fill
                Me.OK.Focus()
            Case "CANCEL"
                Me.Cancel.Visible = True
                Me.Cancel.Dock = DockStyle.Fill
                Me.Cancel.Focus()
            Case "YESNO"
                Me.Yes.Visible = True
                Me.No.Visible = True
                Me.Yes.Dock = DockStyle.Left
                Me.No.Dock = DockStyle.Left
                ' Each button gets half the panel width, rounded. For example, a 301-pixel panel
                ' gives 150.5, which Math.Round turns into 150 by rounding to even.
                Me.Yes.Width = Math.Round(Me.Panel1.Width / 2, 0)
                Me.No.Width = Math.Round(Me.Panel1.Width / 2, 0)
                Me.Yes.Focus()
        End Select
    End Sub

    Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK.Click, Cancel.Click, No.Click, Yes.Click
        ' The result is read late-bound from the clicked button, so each button's own DialogResult
        ' decides what the caller receives.
        Me.DialogResult = sender.DialogResult
        Me.Close()
    End Sub

    Private Sub Message_Box_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If Me.TxtBOX.Visible = True Then
            Me.TxtBOX.Focus()
        End If
    End Sub

    Private Sub TxtBOX_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtBOX.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
