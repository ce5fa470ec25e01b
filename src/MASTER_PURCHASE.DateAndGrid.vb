' Lets the purchase form's date be picked from a calendar dialog and opens a grid-adjustment
' dialog, which is loaded with user rights and data before it is shown.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid

Partial Public Class MASTER_PURCHASE
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub TDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDate.Click
        ' Admins can always pick a date; other users are blocked only when that general option
        ' equals 1.
        If MAINFORM.Usertype.Caption <> "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1.Item("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then Exit Sub
        End If
        Using DATECALENDER As New frmMonthCalender
            If DATECALENDER.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The same date is kept in three formats: long text for display, day-first in
                ' AccessibleDescription and month-first in Tag.
                TDate.Text = Format(DATECALENDER.MCalender.SelectionStart.Date, "dddd, dd MMMM yyyy")
                TDate.AccessibleDescription = Format(DATECALENDER.MCalender.SelectionStart.Date, "dd/MM/yyyy")
                TDate.Tag = Format(DATECALENDER.MCalender.SelectionStart.Date, "MM/dd/yyyy")
                DateValue = DATECALENDER.MCalender.SelectionStart.Date
            End If
        End Using
    End Sub
    Private Sub GridAdjustToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridAdjustToolStripMenuItem.Click
        Dim GridAdjust As New Rep_Gridadjust
        GridAdjust.GridName.Text = SalesType_Text
        GridAdjust.Rep_Type = "Rep_Grid"
        GridAdjust.Tag = "grid"
        ' Rights are loaded before the show routine runs, so the dialog opens already filled.
        GridAdjust.USER_RIGHTS_Load(sender, e)
        GridAdjust.BTN_SHOW_Click(sender, e)
        If GridAdjust.ShowDialog() = Windows.Forms.DialogResult.OK Then
        End If
        ' A form shown with ShowDialog is not disposed on close, so it is released here.
        GridAdjust.Dispose()
    End Sub

End Class
