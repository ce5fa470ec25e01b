''' <summary>
''' The bill preview dialog of GUI_Voucher.PRINT and CUI_Voucher.PRINT ("PreviewOnDialog"). Tag "gui": PREVIEWPANEL holds a
''' PrintPreviewControl and Print prints its document; Tag "cui": PREVIEWPANEL.Tag holds the bill's text page and Print
''' sends it to CUI_PrinterName.
''' </summary>
Public Class PRINT_PREVIEWDIALOG

    Public CUI_PrinterName As String = ""

    Private Sub BTNPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNPrint.Click
        If CStr(Tag & "").ToLower = "cui" Then
            RawPrinterHelper.SendStringToPrinter(CUI_PrinterName, CStr(PREVIEWPANEL.Tag & ""))
        Else
            For Each Preview In PREVIEWPANEL.Controls.OfType(Of PrintPreviewControl)()
                Preview.Document.Print()
            Next
        End If
    End Sub

    Private Sub BTNMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNMax.Click
        WindowState = If(WindowState = FormWindowState.Maximized, FormWindowState.Normal, FormWindowState.Maximized)
    End Sub

    Private Sub BTNClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNClose.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
