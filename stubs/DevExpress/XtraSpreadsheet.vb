' Stand-in for DevExpress WinForms (DevExpress.XtraSpreadsheet.UI): the spreadsheet ribbon pages, groups
' and items that CyneRen's main window uses as ordinary ribbon parts.
Imports DevExpress.XtraBars.Ribbon

Namespace DevExpress.XtraSpreadsheet.UI

    Public Class PageLayoutRibbonPage
        Inherits RibbonPage
    End Class

    Public Class FileRibbonPage
        Inherits RibbonPage
    End Class

    Public Class HomeRibbonPage
        Inherits RibbonPage
    End Class

    Public Class ArrangeRibbonPageGroup
        Inherits RibbonPageGroup
    End Class

    Public Class CellsRibbonPageGroup
        Inherits RibbonPageGroup
    End Class

    Public Class TablesRibbonPageGroup
        Inherits RibbonPageGroup
    End Class

    Public Class IllustrationsRibbonPageGroup
        Inherits RibbonPageGroup
    End Class

    Public Class ChartsRibbonPageGroup
        Inherits RibbonPageGroup
    End Class

    Public Class LinksRibbonPageGroup
        Inherits RibbonPageGroup
    End Class

    Public Class SymbolsRibbonPageGroup
        Inherits RibbonPageGroup
    End Class

    Public Class SpreadsheetCommandBarSubItem
        Inherits DevExpress.XtraBars.BarSubItem
        ''' <summary>
        ''' CommandName is only stored here and has no effect; in DevExpress it binds the item to
        ''' the named spreadsheet command.
        ''' </summary>
        Public Property CommandName As String
    End Class

    Public Class SpreadsheetCommandGalleryItem
        Inherits GalleryItem
        Public Property CommandName As String
        Public Property AlwaysUpdateDescription As Boolean
        Public Property CaptionAsValue As Boolean
        Public Property IsEmptyHint As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraSpreadsheet.Design

    Public Class RepositoryItemSpreadsheetFontSizeEdit
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Public Property Control As Object
    End Class

End Namespace
