Partial Class SUPER_MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private WithEvents RPG_SKIINS As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private WithEvents RBN_SKIN As DevExpress.XtraBars.Ribbon.RibbonPage
    Private WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Private WithEvents RibbonPage3 As DevExpress.XtraBars.Ribbon.RibbonPage
    Private WithEvents ribbonImageCollection As DevExpress.Utils.ImageCollection
    Private WithEvents ribbonImageCollectionLarge As DevExpress.Utils.ImageCollection
    Private WithEvents navbarImageCollectionLarge As DevExpress.Utils.ImageCollection
    Private WithEvents navbarImageCollection As DevExpress.Utils.ImageCollection
End Class
