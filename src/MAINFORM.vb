Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTabbedMdi

Partial Public Class MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Settings cache: General_Settings Description -> Value1..Value4
    Public GENERAL_OPTIONS_1 As New Hashtable, GENERAL_OPTIONS_2 As New Hashtable, GENERAL_OPTIONS_3 As New Hashtable, GENERAL_OPTIONS_4 As New Hashtable
    Public Shift_ID As Integer
    Public SalesFNO As String, Current_Grid_Form As String
    Public Address As String, City As String, Powername As String = "POWER"
    Public PrinterArrayList As New ArrayList
    Public PreviewTABOBject As PrintPreviewDialog
    Public Preview_TAB_BILLLID As String

    Private Sub ribbonControl_Click(sender As Object, e As EventArgs) Handles ribbonControl.Click

    End Sub

    ''' <summary>
    ''' Each handler is bound by its Handles clause, not by its method name. Renaming the method
    ''' keeps the binding; changing the field named in Handles moves it.
    ''' </summary>
    Private Sub HM_OCCUPIED_ROOMS_ItemClick(sender As Object, e As ItemClickEventArgs) Handles HM_OCCUPIED_ROOMS.ItemClick

    End Sub

    Private Sub RM_GODOWN_STOCK_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RM_GODOWN_STOCK.ItemClick

    End Sub

    Private Sub RS_BILL_RECEIPT_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RS_BILL_RECEIPT.ItemClick

    End Sub

    Private Sub ST_NEW_ADMISSION_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ST_NEW_ADMISSION.ItemClick

    End Sub

    ''' <summary>
    ''' TT_TABLECLASSIFY is a different field from TT_TABLE_CLASSIFY declared above, so this handler
    ''' does not receive that button's clicks.
    ''' </summary>
    Private Sub TT_TABLECLASSIFY_ItemClick(sender As Object, e As ItemClickEventArgs) Handles TT_TABLECLASSIFY.ItemClick

    End Sub

    Private Sub SF_SALARY_REPORT_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SF_SALARY_REPORT.ItemClick

    End Sub

    ''' <summary>
    ''' The method name says BarButtonItem10, but the Handles clause binds it to SC_HIGHERSTUDY_TC
    ''' clicks.
    ''' </summary>
    Private Sub BarButtonItem10_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SC_HIGHERSTUDY_TC.ItemClick

    End Sub

    Private Sub BM_BOOKS_ENQUIRY_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BM_BOOKS_ENQUIRY.ItemClick

    End Sub

    Private Sub AE_ACCOUNTS_ENTRY_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AE_ACCOUNTS_ENTRY.ItemClick

    End Sub

    Private Sub BarButtonItem20_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem20.ItemClick

    End Sub

    Private Sub MainPanel_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles MainPanel.Paint

    End Sub
End Class
