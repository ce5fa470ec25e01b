Imports DevExpress.XtraEditors

Partial Public Class GUI_Voucher
    Inherits XtraForm

    ''' <summary>
    ''' Every rendering of the document starts at its first page and body row, so a preview's document prints again in
    ''' full from the preview windows; a print under Mono draws its pages through MonoPrintController.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        P_Rows = 0
        P_CPages = 1
        MonoPrintController.Use(PrintDocument1)
    End Sub

    Private Sub PrintDocument1_EndPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        MonoPrintController.Use(PrintDocument1, True)
    End Sub

    ''' <summary>The tab preview (MAINFORM.PreviewTABOBject) shown in the main window's panel, in front of the screens there.</summary>
    Private Sub Show_PreviewTab()
        Dim Preview As PrintPreviewDialog = MAINFORM.PreviewTABOBject
        If Preview Is Nothing Then Exit Sub
        Preview.TopLevel = False
        Preview.FormBorderStyle = FormBorderStyle.None
        Preview.Dock = DockStyle.Fill
        MAINFORM.MainPanel.Controls.Add(Preview)
        Preview.Show()
        Preview.BringToFront()
    End Sub

End Class
