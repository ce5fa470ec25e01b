Partial Class MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

End Class
