''' <summary>
''' The preview of a bill layout that frmSET_GUI_BILL hosts in its panel: the layout's name (MPName), the voucher number
''' (LVNo) and the bill's document in PrintPreviewControl1; Print prints that document.
''' </summary>
Public Class frmPreviewdialog

    Public BillID As String = ""

    Private Sub BTNPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNPrint.Click
        If PrintPreviewControl1.Document IsNot Nothing Then PrintPreviewControl1.Document.Print()
    End Sub
End Class
