Partial Class HOTEL_MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private WithEvents ribbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Private WithEvents iExit As DevExpress.XtraBars.BarButtonItem
    Private WithEvents siStatus As DevExpress.XtraBars.BarStaticItem
    Private WithEvents siInfo As DevExpress.XtraBars.BarStaticItem
    Private WithEvents RPG_SKIINS As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private WithEvents SK_SKINS As DevExpress.XtraBars.RibbonGalleryBarItem
    Private WithEvents RBN_HELP As DevExpress.XtraBars.Ribbon.RibbonPage
    Private WithEvents RPG_HELP As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Private WithEvents HP_HELP As DevExpress.XtraBars.BarButtonItem
    Private WithEvents HP_ABOUT As DevExpress.XtraBars.BarButtonItem
    Private WithEvents appMenu As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Private WithEvents ribbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Private WithEvents ribbonImageCollection As DevExpress.Utils.ImageCollection
    Private WithEvents ribbonImageCollectionLarge As DevExpress.Utils.ImageCollection
    Private WithEvents navbarImageCollection As DevExpress.Utils.ImageCollection
    Private WithEvents navbarImageCollectionLarge As DevExpress.Utils.ImageCollection
    Private WithEvents RBN_SKIN As DevExpress.XtraBars.Ribbon.RibbonPage

End Class
