' Ties click events of ribbon bar items, a click on the ribbon control and a panel's Paint event
' to methods of this ribbon form through Handles clauses, so no AddHandler calls are needed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraWizard
Imports System.Windows.Forms
Imports System.ComponentModel.DataAnnotations
Imports System.Resources
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Partial Public Class SUPER_MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Handles requires PR_PRODUCT_LEDGER to be a WithEvents member of this class, so renaming or
    ''' removing that bar item stops compilation until this clause matches.
    ''' </summary>
    Private Sub PR_PRODUCT_LEDGER_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PR_PRODUCT_LEDGER.ItemClick

    End Sub

    Private Sub PR_PRODUCT_ANALYSIS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PR_PRODUCT_ANALYSIS.ItemClick

    End Sub

    ''' <summary>
    ''' Paint is raised on each repaint of MainPanel, so work here runs often; e.Graphics is valid
    ''' only during this call.
    ''' </summary>
    Private Sub MainPanel_Paint(sender As Object, e As PaintEventArgs) Handles MainPanel.Paint

    End Sub

    Private Sub PU_USER_SUMMARY_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PU_USER_SUMMARY.ItemClick

    End Sub

    Private Sub PU_ORDER_SUMMARY_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PU_ORDER_SUMMARY.ItemClick

    End Sub

    Private Sub PU_RETURN_DETAILED_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PU_RETURN_DETAILED.ItemClick

    End Sub

    Private Sub PU_GROUP_SUMMARY_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PU_GROUP_SUMMARY.ItemClick

    End Sub

    Private Sub SA_POINTS_SUMMARY_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SA_POINTS_SUMMARY.ItemClick

    End Sub

    Private Sub ribbonControl_Click(sender As Object, e As EventArgs) Handles ribbonControl.Click

    End Sub
End Class
