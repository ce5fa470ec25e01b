' Copies the voucher-number box into T_VNo on every edit, and when the page selector changes,
' shows the matching _PageList entry in PRINTTEXT.
Imports Microsoft.Reporting.WinForms
Imports CyneRen.General_Class


Partial Public Class CUI_Voucher
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub TVNo_TextChanged(sender As Object, e As EventArgs) Handles TVNo.TextChanged
        T_VNo = TVNo.Text
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TSPage.SelectedIndexChanged
        Try
            ' Val turns non-numeric text into 0; any lookup failure is swallowed, so PRINTTEXT
            ' keeps its previous text.
            PRINTTEXT.Text = _PageList.Item(CInt(Val(TSPage.Text)))
        Catch ex As Exception

        End Try
    End Sub
End Class
