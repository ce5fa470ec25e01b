Partial Class HOTEL_MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

End Class
