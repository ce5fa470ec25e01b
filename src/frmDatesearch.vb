' Date-picking dialog: the user chooses a date on MCalender and ends the modal form with OK
' (button or Enter) or Cancel, which the caller reads from DialogResult.
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmDatesearch
    Public Const WM_LBLKeyDown As Integer = &HA1
    Public Const HTCaption As Integer = &H2
    Dim List As New Hashtable
    Private Sub TITLELabel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            ' Capture is released and message &HA1 with HTCaption goes to the default window
            ' procedure, so Windows treats the press as a title-bar drag and the window follows
            ' the mouse.
            TITLELabel.Capture = False
            Dim msg As Message = Message.Create(Me.Handle, WM_LBLKeyDown, CType(HTCaption, IntPtr), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub
    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        ' Setting DialogResult closes a modal form and returns OK from ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub DATESEARCH_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub DATESEARCH_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        ' Focus goes to the calendar after showing so keys reach it at once.
        MCalender.Focus()
    End Sub
    Private Sub MCalender_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
