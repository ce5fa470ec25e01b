' Handles the voucher form's toolbar and control events: the voucher number box is mirrored into
' T_VNo, the page selector sets P_PPControl's start page, and two buttons toggle the side panels.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Commands
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Partial Public Class GUI_Voucher
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub TVNo_TextChanged(sender As Object, e As EventArgs) Handles TVNo.TextChanged
        ' Runs on every edit, so T_VNo always holds the box's current text.
        T_VNo = TVNo.Text
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TSPage.SelectedIndexChanged
        Try
            ' Turns the one-based page entered into a zero-based start page: "3" gives 2, while
            ' empty or non-numeric text gives Val 0 and so -1. Any exception is swallowed, leaving
            ' the start page unchanged.
            P_PPControl.StartPage = CInt(Val(TSPage.Text) - 1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BTN_Hiderightpanel_Click(sender As Object, e As EventArgs) Handles BTN_Hiderightpanel.Click
        ' Each click flips the panel's visibility.
        If PNL_Right.Visible = True Then
            PNL_Right.Visible = False
        Else
            PNL_Right.Visible = True
        End If
    End Sub

    Private Sub BTN_Hideleftpanel_Click(sender As Object, e As EventArgs) Handles BTN_Hideleftpanel.Click
        If PNL_Left.Visible = True Then
            PNL_Left.Visible = False
        Else
            PNL_Left.Visible = True
        End If
    End Sub

    Private Sub ExpoToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ImportlinesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CMIImportlines.Click

    End Sub

End Class
