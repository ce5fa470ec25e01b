' Declares part of a DevExpress ribbon form and binds Handles-clause event handlers to the ribbon
' control and three of its items; Handles requires each of those four names to be a WithEvents
' field of this class.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Partial Public Class HOTEL_MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    '_________________________________________KOT______MNGMT__________________________________________________________________
    '_________________________________________KOT______SALES___________________________________________________________________

    Private Sub ribbonControl_Click(sender As Object, e As EventArgs) Handles ribbonControl.Click

    End Sub

    ''' <summary>
    ''' The Handles clause ties this method to that exact item name, so renaming or removing the
    ''' item stops the class compiling.
    ''' </summary>
    Private Sub HM_OCCUPIED_ROOMS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles HM_OCCUPIED_ROOMS.ItemClick

    End Sub

    Private Sub RM_GODOWN_STOCK_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RM_GODOWN_STOCK.ItemClick

    End Sub

    Private Sub RS_BILL_RECEIPT_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RS_BILL_RECEIPT.ItemClick

    End Sub
End Class
