' Shows a DevExpress print preview of the report grid. Print_Setup wraps the grid control in a new
' A4 printable link, adds a company header and a page-count footer, and takes the page orientation
' from DGV's AccessibleDescription. GridView1_PrintInitialize uses the same orientation rule on
' the grid's own printing system.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid


Partial Public Class MASTER_REPORT2
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub Print_Setup()

        GridView1.OptionsPrint.RtfPageHeader() = ConFormat
        GridView1.OptionsPrint.RtfPageFooter() = ""
        Dim position As String = String.Empty
        Dim foot As String = "[Page # of Pages #]"
        Dim User As String = String.Empty
        Dim pcl As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem())
        pcl.PaperKind = System.Drawing.Printing.PaperKind.A4
        pcl.Component = GridView1.GridControl
        Dim pages As New System.Drawing.SizeF(827.0!, 1100.0!)
        Dim phf As PageHeaderFooter = pcl.PageHeaderFooter
        phf.Header.Content.Clear()
        ' The three strings fill the left, centre and right header areas. Both sides are empty, so
        ' only the centre block of name, address, city and report caption prints, with a blank
        ' line between each part.
        phf.Header.Content.AddRange(New String() {position, MAINFORM.CompanyName.Caption.ToUpper & vbCrLf & vbCrLf & MAINFORM.Address & vbCrLf & vbCrLf & MAINFORM.City & vbCrLf & vbCrLf & Reportbutton.Caption, User})
        phf.Header.Font = Reportname.ItemAppearance.Normal.Font
        ' The bracketed placeholder is expanded into page numbers, such as "Page 2 of 5".
        phf.Footer.Content.AddRange(New String() {position, foot, User})
        phf.Footer.LineAlignment = BrickAlignment.Near
        Try
            ' Only the exact text "Landscape" turns the page sideways. Any other value gives
            ' portrait, and an exception is swallowed, leaving the link's default orientation.
            If DGV.AccessibleDescription = "Landscape" Then
                pcl.Landscape = True
            Else
                pcl.Landscape = False
            End If
        Catch ex As Exception
        End Try
        pcl.ShowPreview()

    End Sub

    Private Sub GridView1_PrintInitialize(ByVal sender As Object, ByVal e As PrintInitializeEventArgs)
        Dim ps As PrintingSystemBase = CType(e.PrintingSystem, PrintingSystemBase)
        If DGV.AccessibleDescription = "Landscape" Then
            ps.PageSettings.Landscape = True
        Else
            ps.PageSettings.Landscape = False
        End If
    End Sub

    Private Sub BTN_Print_Click(sender As Object, e As EventArgs) Handles BTN_Print.ItemClick
        Print_Setup()
    End Sub


End Class
