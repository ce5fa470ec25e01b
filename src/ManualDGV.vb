' A grid that catches Enter before normal key handling and moves focus to the next control on its
' form; other keys get standard handling.
Imports System
Imports System.Windows.Forms
Public Class ManualDGV
    Inherits DataGridView
    Private Const WM_KEYDOWN As Integer = &H100, WM_KEYUP As Integer = &H101, WM_CHAR As Integer = &H102

    Public Overrides Function PreProcessMessage(ByRef msg As System.Windows.Forms.Message) As Boolean
        ' Masking with Keys.KeyCode drops modifier bits, so Shift+Enter also matches here.
        Dim keyCode As Keys = CType(msg.WParam.ToInt32 And Keys.KeyCode, Keys)
        If (msg.Msg = WM_KEYDOWN AndAlso keyCode = Keys.Enter) Then

            ' Moves forward through tab-stop controls only, not into nested children, and wraps to
            ' the first after the last.
            FindForm.SelectNextControl(Me, True, True, False, True)

            Return True
        End If
        Return MyBase.PreProcessMessage(msg)
    End Function

    Private Sub ManualDGV_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Down Then
            Dim unused As Integer = 0
        End If
    End Sub
End Class
