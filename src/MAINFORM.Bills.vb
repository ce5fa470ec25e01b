Imports DevExpress.XtraBars

''' <summary>
''' The bill layout screens in the main window: the graphical and character bill designers and their settings screens.
''' The ribbon holds no items for them, so they get their own, shown in the bunk's group.
''' </summary>
Partial Public Class MAINFORM

    Friend WithEvents BL_GUI_DESIGNER As New BarButtonItem With {.Caption = "Bill Designer", .Name = "BL_GUI_DESIGNER"}
    Friend WithEvents BL_CUI_DESIGNER As New BarButtonItem With {.Caption = "Text Bill Designer", .Name = "BL_CUI_DESIGNER"}
    Friend WithEvents BL_GUI_SETTINGS As New BarButtonItem With {.Caption = "Bill Settings", .Name = "BL_GUI_SETTINGS"}
    Friend WithEvents BL_CUI_SETTINGS As New BarButtonItem With {.Caption = "Text Bill Settings", .Name = "BL_CUI_SETTINGS"}

    Sub Bill_Items()
        CellsRibbonPageGroup3.ItemLinks.Add(BL_GUI_DESIGNER)
        CellsRibbonPageGroup3.ItemLinks.Add(BL_CUI_DESIGNER)
        CellsRibbonPageGroup3.ItemLinks.Add(BL_GUI_SETTINGS)
        CellsRibbonPageGroup3.ItemLinks.Add(BL_CUI_SETTINGS)
    End Sub

    Private Sub Bill_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BL_GUI_DESIGNER.ItemClick, BL_CUI_DESIGNER.ItemClick, BL_GUI_SETTINGS.ItemClick, BL_CUI_SETTINGS.ItemClick
        Select Case e.Item.Name
            Case "BL_GUI_DESIGNER" : Open_Screen("GUI_Voucher")
            Case "BL_CUI_DESIGNER" : Open_Screen("CUI_Voucher")
            Case "BL_GUI_SETTINGS" : Open_Screen("frmSET_GUI_BILL")
            Case "BL_CUI_SETTINGS" : Open_Screen("frmSET_CUI_BILL")
        End Select
    End Sub

End Class
