Partial Class HOTEL_MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem2 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem12 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem13 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem14 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem15 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem16 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem17 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem18 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem19 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem20 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem21 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim ReduceOperation4 As DevExpress.XtraBars.Ribbon.ReduceOperation = New DevExpress.XtraBars.Ribbon.ReduceOperation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HOTEL_MAINFORM))
        Me.ribbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.appMenu = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.Menu_Login = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_Connection = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_Settings = New DevExpress.XtraBars.BarSubItem()
        Me.Menu_Usersettings = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_Dashboard = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_Logout = New DevExpress.XtraBars.BarButtonItem()
        Me.iExit = New DevExpress.XtraBars.BarButtonItem()
        Me.ribbonImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.HP_HELP = New DevExpress.XtraBars.BarButtonItem()
        Me.HP_ABOUT = New DevExpress.XtraBars.BarButtonItem()
        Me.siStatus = New DevExpress.XtraBars.BarStaticItem()
        Me.siInfo = New DevExpress.XtraBars.BarStaticItem()
        Me.SK_SKINS = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.Username = New DevExpress.XtraBars.BarStaticItem()
        Me.CompanyName = New DevExpress.XtraBars.BarStaticItem()
        Me.Usertype = New DevExpress.XtraBars.BarStaticItem()
        Me.SERVERNAME = New DevExpress.XtraBars.BarStaticItem()
        Me.Systemname = New DevExpress.XtraBars.BarStaticItem()
        Me.Databasename = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BTNPrinters = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_INVOICE = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_CUSTOMER = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_SUPPLIER = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_GENERALACCOUNT = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_MASTER = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_PUMB_CLOSING = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_ACCOUNTSENTRY = New DevExpress.XtraBars.BarButtonItem()
        Me.Punkdashboard = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_BILL_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.RPT_Purchase = New DevExpress.XtraBars.BarButtonItem()
        Me.RPT_Account = New DevExpress.XtraBars.BarButtonItem()
        Me.RPT_Product = New DevExpress.XtraBars.BarButtonItem()
        Me.BACK_BACKUP = New DevExpress.XtraBars.BarButtonItem()
        Me.Dashboard = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_BILL_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCompanyText = New DevExpress.XtraBars.BarStaticItem()
        Me.BarSoftware = New DevExpress.XtraBars.BarStaticItem()
        Me.SI_VEHICLE_LEDGER = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_PRODUCT_SALES = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_CREDIT_SALES = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_ANALISIS = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASE_BILL_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASE_BILL_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASEINVOICE = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PRODUCT_PURCHASE = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_STOCK_STATEMENT = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_STOCK_LEDGER = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_STOCK_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_DAYBOOK_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_ACCOUNTLEDGER = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_GROUP_LEDGER = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_ENTRY_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_ENTRY_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_OPENING_STOCK = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_CLOSING_STOCKVALUE = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_CREDITSUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_Closingbalance = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_EXPENSESUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_DEBITSUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_OPENING_STOCKVALUE = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_ = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.ribbonImageCollectionLarge = New DevExpress.Utils.ImageCollection(Me.components)
        Me.RibbonMiniToolbar1 = New DevExpress.XtraBars.Ribbon.RibbonMiniToolbar(Me.components)
        Me.RBN_HOTEL_MASTER = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RBN_FRONT_OFFICE = New DevExpress.XtraSpreadsheet.UI.FileRibbonPage()
        Me.RPN_RESTAURANT_MASTER = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RBN_RESTAURENT_SALES = New DevExpress.XtraSpreadsheet.UI.HomeRibbonPage()
        Me.RBN_BACKUP = New DevExpress.XtraSpreadsheet.UI.PageLayoutRibbonPage()
        Me.RPG_BACKUP = New DevExpress.XtraSpreadsheet.UI.ArrangeRibbonPageGroup()
        Me.RBN_SKIN = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RPG_SKIINS = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBN_HELP = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RPG_HELP = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemFontEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemFontEdit()
        Me.RepositoryItemSpreadsheetFontSizeEdit1 = New DevExpress.XtraSpreadsheet.Design.RepositoryItemSpreadsheetFontSizeEdit()
        Me.RepositoryItemPopupGalleryEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPopupGalleryEdit()
        Me.ribbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.navbarImageCollectionLarge = New DevExpress.Utils.ImageCollection(Me.components)
        Me.navbarImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.SpreadsheetCommandBarSubItem39 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.SpreadsheetCommandBarSubItem40 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.CellsRibbonPageGroup2 = New DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.TablesRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.TablesRibbonPageGroup()
        Me.IllustrationsRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.IllustrationsRibbonPageGroup()
        Me.ChartsRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.ChartsRibbonPageGroup()
        Me.LinksRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.LinksRibbonPageGroup()
        Me.SymbolsRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.SymbolsRibbonPageGroup()
        Me.CellsRibbonPageGroup3 = New DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup()
        Me.CellsRibbonPageGroup4 = New DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup()
        Me.MainPanel = New DevExpress.XtraEditors.PanelControl()
        Me.CellsRibbonPageGroup5 = New DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup()
        Me.CellsRibbonPageGroup6 = New DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup()
        Me.CellsRibbonPageGroup7 = New DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup()
        Me.CellsRibbonPageGroup8 = New DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_MASTER_ROOMS = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.HM_ROOMS_MASTER = New DevExpress.XtraBars.BarButtonItem()
        Me.HM_ROOMS_CHARGES = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_SETTLEMENT = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.HM_HOTEL_SETTLEMENT = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_CHECKOUT_INFO = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.HM_CHECKOUT_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.HM_GST_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_ROOMS_INFO = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.HM_RESERVED_ROOMS = New DevExpress.XtraBars.BarButtonItem()
        Me.HM_ROOMS_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_RECEIPT_INFO = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.HM_OCCUPIED_ROOMS = New DevExpress.XtraBars.BarButtonItem()
        Me.HM_RECEIPT_DETAILS = New DevExpress.XtraBars.BarButtonItem()
        Me.HM_CREDIT_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_MAINTENANCE_INFO = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.HM_CLEANING_SERVICE = New DevExpress.XtraBars.BarButtonItem()
        Me.HM_PENDING_CLEAN = New DevExpress.XtraBars.BarButtonItem()
        Me.HM_BLOCKED_HISTORY = New DevExpress.XtraBars.BarButtonItem()
        Me.HM_BLOCKED_ROOMS = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_RESERVATION = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.FO_ROOM_RESERVE = New DevExpress.XtraBars.BarButtonItem()
        Me.FO_RESERVED_ROOMS = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_ROOMS_PROGERS = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.FO_CHECKIN_ROOMS = New DevExpress.XtraBars.BarButtonItem()
        Me.FO_TODAY_VOCATED_ROOMS = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_ROOM_STATUS = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.FO_ROOMS_AVAILABILITY = New DevExpress.XtraBars.BarButtonItem()
        Me.FO_ROOMS_STATUS = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_ROOM_MAINTENANCE = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.FO_ROOMS_CLEAN = New DevExpress.XtraBars.BarButtonItem()
        Me.FO_ROOMS_BLOCKED = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_KOT_MASTER = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RM_PRODUCT = New DevExpress.XtraBars.BarButtonItem()
        Me.RM_TABLES = New DevExpress.XtraBars.BarButtonItem()
        Me.RM_WAITER = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_KOT_SALES_INFO = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RM_SALES_SUMMARAY = New DevExpress.XtraBars.BarButtonItem()
        Me.RM_SALES_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.FM_PRODUCT_SALES = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_KOT_MASTER_INFO = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RM_PRODUCT_DETAILS = New DevExpress.XtraBars.BarButtonItem()
        Me.RM_TABLES_DETAILS = New DevExpress.XtraBars.BarButtonItem()
        Me.RM_WAITER_DETAILS = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_KOT_LEDGER = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RM_KOT_LEDGER = New DevExpress.XtraBars.BarButtonItem()
        Me.RM_KOT_DAYBOOK = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_KOT_INVENTORY_INFO = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RM_PURCHASE_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.RM_PURCHASE_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.RM_PRODUCT_PURCHASE = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_GODOWN_INFO = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RM_GODOWN_STOCK = New DevExpress.XtraBars.BarButtonItem()
        Me.RM_GODOWN_IN_OUT_DETAILS = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_SALES = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RS_RESTAURENT_SALES = New DevExpress.XtraBars.BarButtonItem()
        Me.RS_BILL_RECEIPT = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_PURCHASE = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RS_PURCHASE = New DevExpress.XtraBars.BarButtonItem()
        Me.RPG_INVENTORY = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RS_GODOWN_IN = New DevExpress.XtraBars.BarButtonItem()
        Me.RS_GODOWN_OUT = New DevExpress.XtraBars.BarButtonItem()
        Me.HM_Cleaner_Summary = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.ribbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ribbonImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ribbonImageCollectionLarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemFontEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpreadsheetFontSizeEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupGalleryEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.navbarImageCollectionLarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.navbarImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ribbonControl
        '
        Me.ribbonControl.ApplicationButtonDropDownControl = Me.appMenu
        Me.ribbonControl.ApplicationButtonText = Nothing
        Me.ribbonControl.ExpandCollapseItem.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.ribbonControl.ExpandCollapseItem.Id = 0
        Me.ribbonControl.Images = Me.ribbonImageCollection
        Me.ribbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ribbonControl.ExpandCollapseItem, Me.iExit, Me.HP_HELP, Me.HP_ABOUT, Me.siStatus, Me.siInfo, Me.SK_SKINS, Me.BarButtonItem1, Me.Username, Me.CompanyName, Me.Usertype, Me.SERVERNAME, Me.Systemname, Me.Databasename, Me.BarButtonItem2, Me.BTNPrinters, Me.SI_SALES_INVOICE, Me.AC_CUSTOMER, Me.AC_SUPPLIER, Me.AC_GENERALACCOUNT, Me.PR_PRODUCT_MASTER, Me.Menu_Login, Me.Menu_Dashboard, Me.Menu_Connection, Me.Menu_Logout, Me.SI_PUMB_CLOSING, Me.AC_ACCOUNTSENTRY, Me.Punkdashboard, Me.SI_SALES_BILL_SUMMARY, Me.RPT_Purchase, Me.RPT_Account, Me.RPT_Product, Me.BACK_BACKUP, Me.Dashboard, Me.SI_SALES_BILL_DETAILED, Me.BarButtonItem8, Me.BarCompanyText, Me.BarSoftware, Me.SI_VEHICLE_LEDGER, Me.SI_PRODUCT_SALES, Me.SI_CREDIT_SALES, Me.BarButtonItem16, Me.SI_SALES_ANALISIS, Me.PI_PURCHASE_BILL_SUMMARY, Me.PI_PURCHASE_BILL_DETAILED, Me.PI_PURCHASEINVOICE, Me.PI_PRODUCT_PURCHASE, Me.PR_STOCK_STATEMENT, Me.PR_STOCK_LEDGER, Me.PR_STOCK_SUMMARY, Me.AC_DAYBOOK_SUMMARY, Me.AC_ACCOUNTLEDGER, Me.AC_GROUP_LEDGER, Me.AC_ENTRY_SUMMARY, Me.AC_ENTRY_DETAILED, Me.PR_OPENING_STOCK, Me.PR_CLOSING_STOCKVALUE, Me.BarButtonItem31, Me.AC_CREDITSUMMARY, Me.AC_Closingbalance, Me.AC_EXPENSESUMMARY, Me.AC_DEBITSUMMARY, Me.PR_OPENING_STOCKVALUE, Me.PR_, Me.BarButtonItem3, Me.Menu_Usersettings, Me.Menu_Settings, Me.HM_ROOMS_MASTER, Me.HM_ROOMS_CHARGES, Me.HM_HOTEL_SETTLEMENT, Me.HM_CHECKOUT_SUMMARY, Me.HM_GST_SUMMARY, Me.HM_RESERVED_ROOMS, Me.HM_ROOMS_SUMMARY, Me.HM_OCCUPIED_ROOMS, Me.HM_RECEIPT_DETAILS, Me.HM_CREDIT_SUMMARY, Me.HM_CLEANING_SERVICE, Me.HM_PENDING_CLEAN, Me.HM_BLOCKED_HISTORY, Me.HM_BLOCKED_ROOMS, Me.FO_ROOM_RESERVE, Me.FO_RESERVED_ROOMS, Me.FO_CHECKIN_ROOMS, Me.FO_TODAY_VOCATED_ROOMS, Me.FO_ROOMS_AVAILABILITY, Me.FO_ROOMS_STATUS, Me.FO_ROOMS_CLEAN, Me.FO_ROOMS_BLOCKED, Me.RM_PRODUCT, Me.RM_TABLES, Me.RM_WAITER, Me.RM_SALES_SUMMARAY, Me.RM_SALES_DETAILED, Me.FM_PRODUCT_SALES, Me.RM_PRODUCT_DETAILS, Me.RM_TABLES_DETAILS, Me.RM_WAITER_DETAILS, Me.RM_KOT_LEDGER, Me.RM_KOT_DAYBOOK, Me.RM_PURCHASE_SUMMARY, Me.RM_PURCHASE_DETAILED, Me.RM_PRODUCT_PURCHASE, Me.RM_GODOWN_STOCK, Me.RM_GODOWN_IN_OUT_DETAILS, Me.RS_RESTAURENT_SALES, Me.RS_BILL_RECEIPT, Me.RS_PURCHASE, Me.RS_GODOWN_IN, Me.RS_GODOWN_OUT, Me.HM_Cleaner_Summary})
        Me.ribbonControl.LargeImages = Me.ribbonImageCollectionLarge
        Me.ribbonControl.Location = New System.Drawing.Point(0, 0)
        Me.ribbonControl.MaxItemId = 46
        Me.ribbonControl.MiniToolbars.Add(Me.RibbonMiniToolbar1)
        Me.ribbonControl.Name = "ribbonControl"
        Me.ribbonControl.PageHeaderItemLinks.Add(Me.HP_ABOUT)
        Me.ribbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RBN_HOTEL_MASTER, Me.RBN_FRONT_OFFICE, Me.RPN_RESTAURANT_MASTER, Me.RBN_RESTAURENT_SALES, Me.RBN_BACKUP, Me.RBN_SKIN, Me.RBN_HELP})
        Me.ribbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemFontEdit1, Me.RepositoryItemSpreadsheetFontSizeEdit1, Me.RepositoryItemPopupGalleryEdit1})
        Me.ribbonControl.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2013
        Me.ribbonControl.Size = New System.Drawing.Size(1100, 143)
        Me.ribbonControl.StatusBar = Me.ribbonStatusBar
        Me.ribbonControl.Toolbar.ItemLinks.Add(Me.HP_HELP)
        Me.ribbonControl.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Above
        '
        'appMenu
        '
        Me.appMenu.ItemLinks.Add(Me.Menu_Login)
        Me.appMenu.ItemLinks.Add(Me.Menu_Connection)
        Me.appMenu.ItemLinks.Add(Me.Menu_Settings)
        Me.appMenu.ItemLinks.Add(Me.Menu_Dashboard)
        Me.appMenu.ItemLinks.Add(Me.Menu_Logout)
        Me.appMenu.ItemLinks.Add(Me.iExit)
        Me.appMenu.Name = "appMenu"
        Me.appMenu.Ribbon = Me.ribbonControl
        Me.appMenu.ShowRightPane = True
        '
        'Menu_Login
        '
        Me.Menu_Login.Caption = "Login"
        Me.Menu_Login.Id = 2
        Me.Menu_Login.ImageIndex = 2
        Me.Menu_Login.ImageUri.Uri = "EditDataSource"
        Me.Menu_Login.Name = "Menu_Login"
        '
        'Menu_Connection
        '
        Me.Menu_Connection.Caption = "Connection"
        Me.Menu_Connection.Id = 315
        Me.Menu_Connection.ImageUri.Uri = "Customization"
        Me.Menu_Connection.Name = "Menu_Connection"
        '
        'Menu_Settings
        '
        Me.Menu_Settings.Caption = "Settings"
        Me.Menu_Settings.Id = 1
        Me.Menu_Settings.ImageUri.Uri = "Customization"
        Me.Menu_Settings.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.Menu_Usersettings)})
        Me.Menu_Settings.Name = "Menu_Settings"
        '
        'Menu_Usersettings
        '
        Me.Menu_Usersettings.Caption = "User Settings"
        Me.Menu_Usersettings.Id = 2
        Me.Menu_Usersettings.Name = "Menu_Usersettings"
        '
        'Menu_Dashboard
        '
        Me.Menu_Dashboard.Caption = "Dashboard"
        Me.Menu_Dashboard.Id = 3
        Me.Menu_Dashboard.ImageUri.Uri = "CustomizeGrid"
        Me.Menu_Dashboard.Name = "Menu_Dashboard"
        Me.Menu_Dashboard.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'Menu_Logout
        '
        Me.Menu_Logout.Caption = "Logout"
        Me.Menu_Logout.Id = 1
        Me.Menu_Logout.ImageUri.Uri = "DeleteDataSource"
        Me.Menu_Logout.Name = "Menu_Logout"
        '
        'iExit
        '
        Me.iExit.Caption = "Exit"
        Me.iExit.Description = "Closes this program after prompting you to save unsaved data."
        Me.iExit.Hint = "Closes this program after prompting you to save unsaved data"
        Me.iExit.Id = 20
        Me.iExit.ImageIndex = 6
        Me.iExit.ImageUri.Uri = "Cancel"
        Me.iExit.LargeImageIndex = 6
        Me.iExit.Name = "iExit"
        '
        'ribbonImageCollection
        '
        Me.ribbonImageCollection.ImageStream = CType(resources.GetObject("ribbonImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ribbonImageCollection.Images.SetKeyName(0, "Ribbon_New_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(1, "Ribbon_Open_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(2, "Ribbon_Close_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(3, "Ribbon_Find_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(4, "Ribbon_Save_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(5, "Ribbon_SaveAs_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(6, "Ribbon_Exit_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(7, "Ribbon_Content_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(8, "Ribbon_Info_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(9, "Ribbon_Bold_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(10, "Ribbon_Italic_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(11, "Ribbon_Underline_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(12, "Ribbon_AlignLeft_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(13, "Ribbon_AlignCenter_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(14, "Ribbon_AlignRight_16x16.png")
        '
        'HP_HELP
        '
        Me.HP_HELP.AccessibleName = ""
        Me.HP_HELP.Caption = "Help"
        Me.HP_HELP.Description = "Start the program help system."
        Me.HP_HELP.DropDownEnabled = False
        Me.HP_HELP.Hint = "Start the program help system"
        Me.HP_HELP.Id = 22
        Me.HP_HELP.ImageIndex = 7
        Me.HP_HELP.LargeImageIndex = 7
        Me.HP_HELP.Name = "HP_HELP"
        '
        'HP_ABOUT
        '
        Me.HP_ABOUT.AccessibleName = ""
        Me.HP_ABOUT.Caption = "About"
        Me.HP_ABOUT.Description = "Displays general program information."
        Me.HP_ABOUT.Hint = "Displays general program information"
        Me.HP_ABOUT.Id = 24
        Me.HP_ABOUT.ImageIndex = 8
        Me.HP_ABOUT.LargeImageIndex = 8
        Me.HP_ABOUT.Name = "HP_ABOUT"
        '
        'siStatus
        '
        Me.siStatus.Caption = "Some Status Info"
        Me.siStatus.Id = 31
        Me.siStatus.Name = "siStatus"
        Me.siStatus.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'siInfo
        '
        Me.siInfo.Caption = "Some Info"
        Me.siInfo.Id = 32
        Me.siInfo.Name = "siInfo"
        Me.siInfo.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'SK_SKINS
        '
        Me.SK_SKINS.AccessibleName = ""
        Me.SK_SKINS.Caption = "Skins"
        Me.SK_SKINS.Gallery.AllowHoverImages = True
        Me.SK_SKINS.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseFont = True
        Me.SK_SKINS.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseTextOptions = True
        Me.SK_SKINS.Gallery.Appearance.ItemCaptionAppearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SK_SKINS.Gallery.ColumnCount = 4
        Me.SK_SKINS.Gallery.FixedHoverImageSize = False
        Me.SK_SKINS.Gallery.ImageSize = New System.Drawing.Size(32, 17)
        Me.SK_SKINS.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Top
        Me.SK_SKINS.Gallery.RowCount = 4
        Me.SK_SKINS.Id = 60
        Me.SK_SKINS.Name = "SK_SKINS"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.ActAsDropDown = True
        Me.BarButtonItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.BarButtonItem1.Caption = "Pump Closing"
        Me.BarButtonItem1.Id = 382
        Me.BarButtonItem1.ImageUri.Uri = "NavigationBar"
        Me.BarButtonItem1.LargeImageIndex = 3
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'Username
        '
        Me.Username.Caption = "Username"
        Me.Username.Id = 391
        Me.Username.Name = "Username"
        Me.Username.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'CompanyName
        '
        Me.CompanyName.Caption = "CompanyName"
        Me.CompanyName.Id = 392
        Me.CompanyName.Name = "CompanyName"
        Me.CompanyName.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'Usertype
        '
        Me.Usertype.Caption = "Usertype"
        Me.Usertype.Id = 393
        Me.Usertype.Name = "Usertype"
        Me.Usertype.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'SERVERNAME
        '
        Me.SERVERNAME.Caption = "SERVERNAME"
        Me.SERVERNAME.Id = 394
        Me.SERVERNAME.Name = "SERVERNAME"
        Me.SERVERNAME.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'Systemname
        '
        Me.Systemname.Caption = "Systemname"
        Me.Systemname.Id = 395
        Me.Systemname.Name = "Systemname"
        Me.Systemname.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'Databasename
        '
        Me.Databasename.Caption = "Databasename"
        Me.Databasename.Id = 396
        Me.Databasename.Name = "Databasename"
        Me.Databasename.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 397
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BTNPrinters
        '
        Me.BTNPrinters.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BTNPrinters.Caption = "Printers"
        Me.BTNPrinters.Id = 398
        Me.BTNPrinters.Name = "BTNPrinters"
        '
        'SI_SALES_INVOICE
        '
        Me.SI_SALES_INVOICE.AccessibleName = ""
        Me.SI_SALES_INVOICE.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.SI_SALES_INVOICE.Caption = "Sales Invoice"
        Me.SI_SALES_INVOICE.Id = 400
        Me.SI_SALES_INVOICE.ImageUri.Uri = "Edit"
        Me.SI_SALES_INVOICE.ItemAppearance.Disabled.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SI_SALES_INVOICE.ItemAppearance.Disabled.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SI_SALES_INVOICE.ItemAppearance.Disabled.Options.UseFont = True
        Me.SI_SALES_INVOICE.Name = "SI_SALES_INVOICE"
        Me.SI_SALES_INVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'AC_CUSTOMER
        '
        Me.AC_CUSTOMER.AccessibleName = ""
        Me.AC_CUSTOMER.Caption = "Customer"
        Me.AC_CUSTOMER.Id = 401
        Me.AC_CUSTOMER.ImageUri.Uri = "BringForward"
        Me.AC_CUSTOMER.Name = "AC_CUSTOMER"
        Me.AC_CUSTOMER.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'AC_SUPPLIER
        '
        Me.AC_SUPPLIER.AccessibleName = ""
        Me.AC_SUPPLIER.Caption = "Supplier"
        Me.AC_SUPPLIER.Id = 403
        Me.AC_SUPPLIER.ImageUri.Uri = "BringToFront"
        Me.AC_SUPPLIER.Name = "AC_SUPPLIER"
        Me.AC_SUPPLIER.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'AC_GENERALACCOUNT
        '
        Me.AC_GENERALACCOUNT.AccessibleName = ""
        Me.AC_GENERALACCOUNT.Caption = "General Account"
        Me.AC_GENERALACCOUNT.Id = 404
        Me.AC_GENERALACCOUNT.ImageUri.Uri = "AlignVerticalCenter"
        Me.AC_GENERALACCOUNT.Name = "AC_GENERALACCOUNT"
        Me.AC_GENERALACCOUNT.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'PR_PRODUCT_MASTER
        '
        Me.PR_PRODUCT_MASTER.AccessibleName = ""
        Me.PR_PRODUCT_MASTER.Caption = "Product Master"
        Me.PR_PRODUCT_MASTER.Id = 405
        Me.PR_PRODUCT_MASTER.ImageUri.Uri = "AddNewDataSource"
        Me.PR_PRODUCT_MASTER.Name = "PR_PRODUCT_MASTER"
        '
        'SI_PUMB_CLOSING
        '
        Me.SI_PUMB_CLOSING.AccessibleName = ""
        Me.SI_PUMB_CLOSING.Caption = "Pump Closing"
        Me.SI_PUMB_CLOSING.Id = 3
        Me.SI_PUMB_CLOSING.ImageUri.Uri = "Paste"
        Me.SI_PUMB_CLOSING.Name = "SI_PUMB_CLOSING"
        '
        'AC_ACCOUNTSENTRY
        '
        Me.AC_ACCOUNTSENTRY.AccessibleName = ""
        Me.AC_ACCOUNTSENTRY.Caption = "Accounts Entry"
        Me.AC_ACCOUNTSENTRY.Id = 313
        Me.AC_ACCOUNTSENTRY.ImageUri.Uri = "SnapToCells"
        Me.AC_ACCOUNTSENTRY.Name = "AC_ACCOUNTSENTRY"
        '
        'Punkdashboard
        '
        Me.Punkdashboard.Caption = "Punk Dashboard"
        Me.Punkdashboard.Id = 316
        Me.Punkdashboard.ImageUri.Uri = "BringToFrontOfText"
        Me.Punkdashboard.Name = "Punkdashboard"
        '
        'SI_SALES_BILL_SUMMARY
        '
        Me.SI_SALES_BILL_SUMMARY.AccessibleName = ""
        Me.SI_SALES_BILL_SUMMARY.Caption = "Bill Summary"
        Me.SI_SALES_BILL_SUMMARY.Id = 320
        Me.SI_SALES_BILL_SUMMARY.ImageUri.Uri = "Currency"
        Me.SI_SALES_BILL_SUMMARY.Name = "SI_SALES_BILL_SUMMARY"
        Me.SI_SALES_BILL_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        Me.SI_SALES_BILL_SUMMARY.Tag = ""
        '
        'RPT_Purchase
        '
        Me.RPT_Purchase.Caption = "Purchase"
        Me.RPT_Purchase.Id = 322
        Me.RPT_Purchase.ImageUri.Uri = "CustomizeGrid"
        Me.RPT_Purchase.Name = "RPT_Purchase"
        '
        'RPT_Account
        '
        Me.RPT_Account.Caption = "Account"
        Me.RPT_Account.Id = 323
        Me.RPT_Account.ImageUri.Uri = "Chart"
        Me.RPT_Account.Name = "RPT_Account"
        '
        'RPT_Product
        '
        Me.RPT_Product.Caption = "Product"
        Me.RPT_Product.Id = 324
        Me.RPT_Product.ImageUri.Uri = "AddNewDataSource"
        Me.RPT_Product.Name = "RPT_Product"
        '
        'BACK_BACKUP
        '
        Me.BACK_BACKUP.AccessibleName = ""
        Me.BACK_BACKUP.Caption = "Backup"
        Me.BACK_BACKUP.Id = 325
        Me.BACK_BACKUP.ImageUri.Uri = "SaveAs"
        Me.BACK_BACKUP.Name = "BACK_BACKUP"
        '
        'Dashboard
        '
        Me.Dashboard.Caption = "Dashboard"
        Me.Dashboard.Id = 329
        Me.Dashboard.Name = "Dashboard"
        '
        'SI_SALES_BILL_DETAILED
        '
        Me.SI_SALES_BILL_DETAILED.AccessibleName = ""
        Me.SI_SALES_BILL_DETAILED.Caption = "Bill Detailed"
        Me.SI_SALES_BILL_DETAILED.Id = 331
        Me.SI_SALES_BILL_DETAILED.ImageUri.Uri = "BringForward"
        Me.SI_SALES_BILL_DETAILED.Name = "SI_SALES_BILL_DETAILED"
        Me.SI_SALES_BILL_DETAILED.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "good"
        Me.BarButtonItem8.Id = 2
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarCompanyText
        '
        Me.BarCompanyText.Caption = "ElreTro Software"
        Me.BarCompanyText.Id = 8
        Me.BarCompanyText.Name = "BarCompanyText"
        Me.BarCompanyText.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarSoftware
        '
        Me.BarSoftware.Caption = "ElreTro Software"
        Me.BarSoftware.Id = 10
        Me.BarSoftware.Name = "BarSoftware"
        Me.BarSoftware.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'SI_VEHICLE_LEDGER
        '
        Me.SI_VEHICLE_LEDGER.AccessibleName = ""
        Me.SI_VEHICLE_LEDGER.Caption = "Vehicle Ledger"
        Me.SI_VEHICLE_LEDGER.Id = 11
        Me.SI_VEHICLE_LEDGER.ImageUri.Uri = "ClearFormatting"
        Me.SI_VEHICLE_LEDGER.Name = "SI_VEHICLE_LEDGER"
        Me.SI_VEHICLE_LEDGER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SI_PRODUCT_SALES
        '
        Me.SI_PRODUCT_SALES.AccessibleName = ""
        Me.SI_PRODUCT_SALES.Caption = "Product Sales"
        Me.SI_PRODUCT_SALES.Id = 12
        Me.SI_PRODUCT_SALES.ImageUri.Uri = "AddNewDataSource"
        Me.SI_PRODUCT_SALES.Name = "SI_PRODUCT_SALES"
        Me.SI_PRODUCT_SALES.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SI_CREDIT_SALES
        '
        Me.SI_CREDIT_SALES.AccessibleName = ""
        Me.SI_CREDIT_SALES.Caption = "Credit Sales"
        Me.SI_CREDIT_SALES.Id = 13
        Me.SI_CREDIT_SALES.ImageUri.Uri = "Customization"
        Me.SI_CREDIT_SALES.Name = "SI_CREDIT_SALES"
        Me.SI_CREDIT_SALES.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "AGE Balance"
        Me.BarButtonItem16.Id = 1
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'SI_SALES_ANALISIS
        '
        Me.SI_SALES_ANALISIS.AccessibleName = ""
        Me.SI_SALES_ANALISIS.Caption = "Sales Analisis"
        Me.SI_SALES_ANALISIS.Id = 3
        Me.SI_SALES_ANALISIS.ImageUri.Uri = "ClearFormatting"
        Me.SI_SALES_ANALISIS.Name = "SI_SALES_ANALISIS"
        Me.SI_SALES_ANALISIS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PI_PURCHASE_BILL_SUMMARY
        '
        Me.PI_PURCHASE_BILL_SUMMARY.AccessibleName = ""
        Me.PI_PURCHASE_BILL_SUMMARY.Caption = "Bill Summary"
        Me.PI_PURCHASE_BILL_SUMMARY.Id = 4
        Me.PI_PURCHASE_BILL_SUMMARY.ImageUri.Uri = "SnapToCells"
        Me.PI_PURCHASE_BILL_SUMMARY.Name = "PI_PURCHASE_BILL_SUMMARY"
        Me.PI_PURCHASE_BILL_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PI_PURCHASE_BILL_DETAILED
        '
        Me.PI_PURCHASE_BILL_DETAILED.AccessibleName = ""
        Me.PI_PURCHASE_BILL_DETAILED.Caption = "Bill Detailed"
        Me.PI_PURCHASE_BILL_DETAILED.Id = 7
        Me.PI_PURCHASE_BILL_DETAILED.ImageUri.Uri = "SendBackward"
        Me.PI_PURCHASE_BILL_DETAILED.Name = "PI_PURCHASE_BILL_DETAILED"
        Me.PI_PURCHASE_BILL_DETAILED.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PI_PURCHASEINVOICE
        '
        Me.PI_PURCHASEINVOICE.AccessibleName = ""
        Me.PI_PURCHASEINVOICE.Caption = "Purchase Invoice"
        Me.PI_PURCHASEINVOICE.Id = 8
        Me.PI_PURCHASEINVOICE.ImageUri.Uri = "EditDataSource"
        Me.PI_PURCHASEINVOICE.Name = "PI_PURCHASEINVOICE"
        Me.PI_PURCHASEINVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'PI_PRODUCT_PURCHASE
        '
        Me.PI_PRODUCT_PURCHASE.AccessibleName = ""
        Me.PI_PRODUCT_PURCHASE.Caption = "Product_Purchase"
        Me.PI_PRODUCT_PURCHASE.Id = 10
        Me.PI_PRODUCT_PURCHASE.ImageUri.Uri = "Zoom"
        Me.PI_PRODUCT_PURCHASE.Name = "PI_PRODUCT_PURCHASE"
        Me.PI_PRODUCT_PURCHASE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_STOCK_STATEMENT
        '
        Me.PR_STOCK_STATEMENT.AccessibleName = ""
        Me.PR_STOCK_STATEMENT.Caption = "Stock Statement"
        Me.PR_STOCK_STATEMENT.Id = 405
        Me.PR_STOCK_STATEMENT.ImageUri.Uri = "Currency"
        Me.PR_STOCK_STATEMENT.Name = "PR_STOCK_STATEMENT"
        Me.PR_STOCK_STATEMENT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_STOCK_LEDGER
        '
        Me.PR_STOCK_LEDGER.AccessibleName = ""
        Me.PR_STOCK_LEDGER.Caption = "Stock Ledger"
        Me.PR_STOCK_LEDGER.Id = 406
        Me.PR_STOCK_LEDGER.ImageUri.Uri = "BringForward"
        Me.PR_STOCK_LEDGER.Name = "PR_STOCK_LEDGER"
        Me.PR_STOCK_LEDGER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_STOCK_SUMMARY
        '
        Me.PR_STOCK_SUMMARY.AccessibleName = ""
        Me.PR_STOCK_SUMMARY.Caption = "Stock Summary "
        Me.PR_STOCK_SUMMARY.Id = 407
        Me.PR_STOCK_SUMMARY.ImageUri.Uri = "BringToFrontOfText"
        Me.PR_STOCK_SUMMARY.Name = "PR_STOCK_SUMMARY"
        Me.PR_STOCK_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_DAYBOOK_SUMMARY
        '
        Me.AC_DAYBOOK_SUMMARY.AccessibleName = ""
        Me.AC_DAYBOOK_SUMMARY.Caption = "Day Book"
        Me.AC_DAYBOOK_SUMMARY.Id = 408
        Me.AC_DAYBOOK_SUMMARY.ImageUri.Uri = "Copy"
        Me.AC_DAYBOOK_SUMMARY.Name = "AC_DAYBOOK_SUMMARY"
        Me.AC_DAYBOOK_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_ACCOUNTLEDGER
        '
        Me.AC_ACCOUNTLEDGER.AccessibleName = ""
        Me.AC_ACCOUNTLEDGER.Caption = "Account Ledger"
        Me.AC_ACCOUNTLEDGER.Id = 412
        Me.AC_ACCOUNTLEDGER.ImageUri.Uri = "Currency"
        Me.AC_ACCOUNTLEDGER.Name = "AC_ACCOUNTLEDGER"
        Me.AC_ACCOUNTLEDGER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_GROUP_LEDGER
        '
        Me.AC_GROUP_LEDGER.AccessibleName = ""
        Me.AC_GROUP_LEDGER.Caption = "Group Ledger"
        Me.AC_GROUP_LEDGER.Id = 413
        Me.AC_GROUP_LEDGER.ImageUri.Uri = "EditDataSource"
        Me.AC_GROUP_LEDGER.Name = "AC_GROUP_LEDGER"
        Me.AC_GROUP_LEDGER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_ENTRY_SUMMARY
        '
        Me.AC_ENTRY_SUMMARY.AccessibleName = ""
        Me.AC_ENTRY_SUMMARY.Caption = "Entry Summary"
        Me.AC_ENTRY_SUMMARY.Id = 414
        Me.AC_ENTRY_SUMMARY.ImageUri.Uri = "Copy"
        Me.AC_ENTRY_SUMMARY.Name = "AC_ENTRY_SUMMARY"
        Me.AC_ENTRY_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_ENTRY_DETAILED
        '
        Me.AC_ENTRY_DETAILED.AccessibleName = ""
        Me.AC_ENTRY_DETAILED.Caption = "Entry Detailed"
        Me.AC_ENTRY_DETAILED.Id = 415
        Me.AC_ENTRY_DETAILED.ImageUri.Uri = "SendBehindText"
        Me.AC_ENTRY_DETAILED.Name = "AC_ENTRY_DETAILED"
        Me.AC_ENTRY_DETAILED.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_OPENING_STOCK
        '
        Me.PR_OPENING_STOCK.AccessibleName = ""
        Me.PR_OPENING_STOCK.Caption = "Opening Stock"
        Me.PR_OPENING_STOCK.Id = 416
        Me.PR_OPENING_STOCK.ImageUri.Uri = "Customization"
        Me.PR_OPENING_STOCK.Name = "PR_OPENING_STOCK"
        Me.PR_OPENING_STOCK.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'PR_CLOSING_STOCKVALUE
        '
        Me.PR_CLOSING_STOCKVALUE.AccessibleName = ""
        Me.PR_CLOSING_STOCKVALUE.Caption = "Closing StockValue"
        Me.PR_CLOSING_STOCKVALUE.Id = 417
        Me.PR_CLOSING_STOCKVALUE.ImageUri.Uri = "CustomizeGrid"
        Me.PR_CLOSING_STOCKVALUE.Name = "PR_CLOSING_STOCKVALUE"
        Me.PR_CLOSING_STOCKVALUE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem31
        '
        Me.BarButtonItem31.Caption = "Opening Balance"
        Me.BarButtonItem31.Id = 418
        Me.BarButtonItem31.ImageUri.Uri = "New"
        Me.BarButtonItem31.Name = "BarButtonItem31"
        Me.BarButtonItem31.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_CREDITSUMMARY
        '
        Me.AC_CREDITSUMMARY.AccessibleName = ""
        Me.AC_CREDITSUMMARY.Caption = "Credit Summary"
        Me.AC_CREDITSUMMARY.Id = 419
        Me.AC_CREDITSUMMARY.ImageUri.Uri = "Paste"
        Me.AC_CREDITSUMMARY.Name = "AC_CREDITSUMMARY"
        Me.AC_CREDITSUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_Closingbalance
        '
        Me.AC_Closingbalance.Caption = "Closing Balance"
        Me.AC_Closingbalance.Id = 420
        Me.AC_Closingbalance.ImageUri.Uri = "SendBehindText"
        Me.AC_Closingbalance.Name = "AC_Closingbalance"
        Me.AC_Closingbalance.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_EXPENSESUMMARY
        '
        Me.AC_EXPENSESUMMARY.AccessibleName = ""
        Me.AC_EXPENSESUMMARY.Caption = "Expensesummary"
        Me.AC_EXPENSESUMMARY.Id = 423
        Me.AC_EXPENSESUMMARY.ImageUri.Uri = "BringToFrontOfText"
        Me.AC_EXPENSESUMMARY.Name = "AC_EXPENSESUMMARY"
        Me.AC_EXPENSESUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_DEBITSUMMARY
        '
        Me.AC_DEBITSUMMARY.AccessibleName = ""
        Me.AC_DEBITSUMMARY.Caption = "Debit Summary"
        Me.AC_DEBITSUMMARY.Id = 424
        Me.AC_DEBITSUMMARY.ImageUri.Uri = "MoreLayoutOptions"
        Me.AC_DEBITSUMMARY.Name = "AC_DEBITSUMMARY"
        Me.AC_DEBITSUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_OPENING_STOCKVALUE
        '
        Me.PR_OPENING_STOCKVALUE.AccessibleName = ""
        Me.PR_OPENING_STOCKVALUE.Caption = "Opening StockValue"
        Me.PR_OPENING_STOCKVALUE.Id = 425
        Me.PR_OPENING_STOCKVALUE.ImageUri.Uri = "BringForward"
        Me.PR_OPENING_STOCKVALUE.Name = "PR_OPENING_STOCKVALUE"
        Me.PR_OPENING_STOCKVALUE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_
        '
        Me.PR_.Caption = "BarButtonItem7"
        Me.PR_.Id = 426
        Me.PR_.ImageUri.Uri = "Paste"
        Me.PR_.Name = "PR_"
        Me.PR_.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Settings"
        Me.BarButtonItem3.DropDownControl = Me.PopupMenu1
        Me.BarButtonItem3.Id = 1
        Me.BarButtonItem3.ImageUri.Uri = "Customization"
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.Menu_Usersettings)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.ribbonControl
        '
        'ribbonImageCollectionLarge
        '
        Me.ribbonImageCollectionLarge.ImageSize = New System.Drawing.Size(32, 32)
        Me.ribbonImageCollectionLarge.ImageStream = CType(resources.GetObject("ribbonImageCollectionLarge.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ribbonImageCollectionLarge.Images.SetKeyName(0, "Ribbon_New_32x32.png")
        Me.ribbonImageCollectionLarge.Images.SetKeyName(1, "Ribbon_Open_32x32.png")
        Me.ribbonImageCollectionLarge.Images.SetKeyName(2, "Ribbon_Close_32x32.png")
        Me.ribbonImageCollectionLarge.Images.SetKeyName(3, "Ribbon_Find_32x32.png")
        Me.ribbonImageCollectionLarge.Images.SetKeyName(4, "Ribbon_Save_32x32.png")
        Me.ribbonImageCollectionLarge.Images.SetKeyName(5, "Ribbon_SaveAs_32x32.png")
        Me.ribbonImageCollectionLarge.Images.SetKeyName(6, "Ribbon_Exit_32x32.png")
        Me.ribbonImageCollectionLarge.Images.SetKeyName(7, "Ribbon_Content_32x32.png")
        Me.ribbonImageCollectionLarge.Images.SetKeyName(8, "Ribbon_Info_32x32.png")
        '
        'RBN_HOTEL_MASTER
        '
        Me.RBN_HOTEL_MASTER.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_MASTER_ROOMS, Me.RPG_SETTLEMENT, Me.RPG_CHECKOUT_INFO, Me.RPG_ROOMS_INFO, Me.RPG_RECEIPT_INFO, Me.RPG_MAINTENANCE_INFO})
        Me.RBN_HOTEL_MASTER.Name = "RBN_HOTEL_MASTER"
        Me.RBN_HOTEL_MASTER.Text = "Hotel Master"
        '
        'RBN_FRONT_OFFICE
        '
        Me.RBN_FRONT_OFFICE.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_RESERVATION, Me.RPG_ROOMS_PROGERS, Me.RPG_ROOM_STATUS, Me.RPG_ROOM_MAINTENANCE})
        Me.RBN_FRONT_OFFICE.Name = "RBN_FRONT_OFFICE"
        Me.RBN_FRONT_OFFICE.Text = "Front Office"
        '
        'RPN_RESTAURANT_MASTER
        '
        Me.RPN_RESTAURANT_MASTER.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_KOT_MASTER, Me.RPG_KOT_SALES_INFO, Me.RPG_KOT_MASTER_INFO, Me.RPG_KOT_LEDGER, Me.RPG_KOT_INVENTORY_INFO, Me.RPG_GODOWN_INFO})
        Me.RPN_RESTAURANT_MASTER.Name = "RPN_RESTAURANT_MASTER"
        Me.RPN_RESTAURANT_MASTER.Text = "Restaurant Master"
        '
        'RBN_RESTAURENT_SALES
        '
        Me.RBN_RESTAURENT_SALES.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_SALES, Me.RPG_PURCHASE, Me.RPG_INVENTORY})
        Me.RBN_RESTAURENT_SALES.Name = "RBN_RESTAURENT_SALES"
        ReduceOperation4.Behavior = DevExpress.XtraBars.Ribbon.ReduceOperationBehavior.UntilAvailable
        ReduceOperation4.Group = Nothing
        ReduceOperation4.ItemLinkIndex = 2
        ReduceOperation4.ItemLinksCount = 0
        ReduceOperation4.Operation = DevExpress.XtraBars.Ribbon.ReduceOperationType.Gallery
        Me.RBN_RESTAURENT_SALES.ReduceOperations.Add(ReduceOperation4)
        Me.RBN_RESTAURENT_SALES.Text = "Restaurent Sales"
        '
        'RBN_BACKUP
        '
        Me.RBN_BACKUP.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_BACKUP})
        Me.RBN_BACKUP.Name = "RBN_BACKUP"
        Me.RBN_BACKUP.Text = "Backup"
        '
        'RPG_BACKUP
        '
        Me.RPG_BACKUP.ItemLinks.Add(Me.BACK_BACKUP)
        Me.RPG_BACKUP.Name = "RPG_BACKUP"
        Me.RPG_BACKUP.Text = "Backup"
        '
        'RBN_SKIN
        '
        Me.RBN_SKIN.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_SKIINS})
        Me.RBN_SKIN.Name = "RBN_SKIN"
        Me.RBN_SKIN.Text = "Skins"
        '
        'RPG_SKIINS
        '
        Me.RPG_SKIINS.ItemLinks.Add(Me.SK_SKINS)
        Me.RPG_SKIINS.Name = "RPG_SKIINS"
        Me.RPG_SKIINS.ShowCaptionButton = False
        Me.RPG_SKIINS.Text = "Skins"
        '
        'RBN_HELP
        '
        Me.RBN_HELP.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_HELP})
        Me.RBN_HELP.Name = "RBN_HELP"
        Me.RBN_HELP.Text = "Help"
        '
        'RPG_HELP
        '
        Me.RPG_HELP.ItemLinks.Add(Me.HP_HELP)
        Me.RPG_HELP.ItemLinks.Add(Me.HP_ABOUT)
        Me.RPG_HELP.Name = "RPG_HELP"
        Me.RPG_HELP.Text = "Help"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemFontEdit1
        '
        Me.RepositoryItemFontEdit1.AutoHeight = False
        Me.RepositoryItemFontEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemFontEdit1.Name = "RepositoryItemFontEdit1"
        '
        'RepositoryItemSpreadsheetFontSizeEdit1
        '
        Me.RepositoryItemSpreadsheetFontSizeEdit1.AutoHeight = False
        Me.RepositoryItemSpreadsheetFontSizeEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSpreadsheetFontSizeEdit1.Control = Nothing
        Me.RepositoryItemSpreadsheetFontSizeEdit1.Name = "RepositoryItemSpreadsheetFontSizeEdit1"
        '
        'RepositoryItemPopupGalleryEdit1
        '
        Me.RepositoryItemPopupGalleryEdit1.AutoHeight = False
        Me.RepositoryItemPopupGalleryEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemPopupGalleryEdit1.Gallery.AllowFilter = False
        Me.RepositoryItemPopupGalleryEdit1.Gallery.AutoFitColumns = False
        Me.RepositoryItemPopupGalleryEdit1.Gallery.ColumnCount = 1
        Me.RepositoryItemPopupGalleryEdit1.Gallery.FixedImageSize = False
        SpreadsheetCommandGalleryItem2.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem2.Caption = "General"
        SpreadsheetCommandGalleryItem2.CaptionAsValue = True
        SpreadsheetCommandGalleryItem2.CommandName = "FormatNumberGeneral"
        SpreadsheetCommandGalleryItem2.IsEmptyHint = True
        SpreadsheetCommandGalleryItem2.Value = "General"
        SpreadsheetCommandGalleryItem12.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem12.Caption = "Number"
        SpreadsheetCommandGalleryItem12.CaptionAsValue = True
        SpreadsheetCommandGalleryItem12.CommandName = "FormatNumberDecimal"
        SpreadsheetCommandGalleryItem12.IsEmptyHint = True
        SpreadsheetCommandGalleryItem12.Value = "Number"
        SpreadsheetCommandGalleryItem13.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem13.Caption = "Currency"
        SpreadsheetCommandGalleryItem13.CaptionAsValue = True
        SpreadsheetCommandGalleryItem13.CommandName = "FormatNumberAccountingCurrency"
        SpreadsheetCommandGalleryItem13.IsEmptyHint = True
        SpreadsheetCommandGalleryItem13.Value = "Currency"
        SpreadsheetCommandGalleryItem14.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem14.Caption = "Accounting"
        SpreadsheetCommandGalleryItem14.CaptionAsValue = True
        SpreadsheetCommandGalleryItem14.CommandName = "FormatNumberAccountingRegular"
        SpreadsheetCommandGalleryItem14.IsEmptyHint = True
        SpreadsheetCommandGalleryItem14.Value = "Accounting"
        SpreadsheetCommandGalleryItem15.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem15.Caption = "Short Date"
        SpreadsheetCommandGalleryItem15.CaptionAsValue = True
        SpreadsheetCommandGalleryItem15.CommandName = "FormatNumberShortDate"
        SpreadsheetCommandGalleryItem15.IsEmptyHint = True
        SpreadsheetCommandGalleryItem15.Value = "Short Date"
        SpreadsheetCommandGalleryItem16.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem16.Caption = "Long Date"
        SpreadsheetCommandGalleryItem16.CaptionAsValue = True
        SpreadsheetCommandGalleryItem16.CommandName = "FormatNumberLongDate"
        SpreadsheetCommandGalleryItem16.IsEmptyHint = True
        SpreadsheetCommandGalleryItem16.Value = "Long Date"
        SpreadsheetCommandGalleryItem17.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem17.Caption = "Time"
        SpreadsheetCommandGalleryItem17.CaptionAsValue = True
        SpreadsheetCommandGalleryItem17.CommandName = "FormatNumberTime"
        SpreadsheetCommandGalleryItem17.IsEmptyHint = True
        SpreadsheetCommandGalleryItem17.Value = "Time"
        SpreadsheetCommandGalleryItem18.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem18.Caption = "Percentage"
        SpreadsheetCommandGalleryItem18.CaptionAsValue = True
        SpreadsheetCommandGalleryItem18.CommandName = "FormatNumberPercentage"
        SpreadsheetCommandGalleryItem18.IsEmptyHint = True
        SpreadsheetCommandGalleryItem18.Value = "Percentage"
        SpreadsheetCommandGalleryItem19.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem19.Caption = "Fraction"
        SpreadsheetCommandGalleryItem19.CaptionAsValue = True
        SpreadsheetCommandGalleryItem19.CommandName = "FormatNumberFraction"
        SpreadsheetCommandGalleryItem19.IsEmptyHint = True
        SpreadsheetCommandGalleryItem19.Value = "Fraction"
        SpreadsheetCommandGalleryItem20.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem20.Caption = "Scientific"
        SpreadsheetCommandGalleryItem20.CaptionAsValue = True
        SpreadsheetCommandGalleryItem20.CommandName = "FormatNumberScientific"
        SpreadsheetCommandGalleryItem20.IsEmptyHint = True
        SpreadsheetCommandGalleryItem20.Value = "Scientific"
        SpreadsheetCommandGalleryItem21.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem21.Caption = "Text"
        SpreadsheetCommandGalleryItem21.CaptionAsValue = True
        SpreadsheetCommandGalleryItem21.CommandName = "FormatNumberText"
        SpreadsheetCommandGalleryItem21.IsEmptyHint = True
        SpreadsheetCommandGalleryItem21.Value = "Text"
        GalleryItemGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem2, SpreadsheetCommandGalleryItem12, SpreadsheetCommandGalleryItem13, SpreadsheetCommandGalleryItem14, SpreadsheetCommandGalleryItem15, SpreadsheetCommandGalleryItem16, SpreadsheetCommandGalleryItem17, SpreadsheetCommandGalleryItem18, SpreadsheetCommandGalleryItem19, SpreadsheetCommandGalleryItem20, SpreadsheetCommandGalleryItem21})
        Me.RepositoryItemPopupGalleryEdit1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1})
        Me.RepositoryItemPopupGalleryEdit1.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.MiddleLeft
        Me.RepositoryItemPopupGalleryEdit1.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.RepositoryItemPopupGalleryEdit1.Gallery.RowCount = 11
        Me.RepositoryItemPopupGalleryEdit1.Gallery.ShowGroupCaption = False
        Me.RepositoryItemPopupGalleryEdit1.Gallery.ShowItemText = True
        Me.RepositoryItemPopupGalleryEdit1.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Hide
        Me.RepositoryItemPopupGalleryEdit1.Gallery.StretchItems = True
        Me.RepositoryItemPopupGalleryEdit1.Name = "RepositoryItemPopupGalleryEdit1"
        Me.RepositoryItemPopupGalleryEdit1.ShowButtons = False
        Me.RepositoryItemPopupGalleryEdit1.ShowPopupCloseButton = False
        Me.RepositoryItemPopupGalleryEdit1.ShowSizeGrip = False
        '
        'ribbonStatusBar
        '
        Me.ribbonStatusBar.ItemLinks.Add(Me.Username)
        Me.ribbonStatusBar.ItemLinks.Add(Me.CompanyName)
        Me.ribbonStatusBar.ItemLinks.Add(Me.Usertype)
        Me.ribbonStatusBar.ItemLinks.Add(Me.SERVERNAME)
        Me.ribbonStatusBar.ItemLinks.Add(Me.Systemname)
        Me.ribbonStatusBar.ItemLinks.Add(Me.Databasename)
        Me.ribbonStatusBar.ItemLinks.Add(Me.BTNPrinters)
        Me.ribbonStatusBar.Location = New System.Drawing.Point(0, 669)
        Me.ribbonStatusBar.Name = "ribbonStatusBar"
        Me.ribbonStatusBar.Ribbon = Me.ribbonControl
        Me.ribbonStatusBar.Size = New System.Drawing.Size(1100, 31)
        '
        'navbarImageCollectionLarge
        '
        Me.navbarImageCollectionLarge.ImageSize = New System.Drawing.Size(32, 32)
        Me.navbarImageCollectionLarge.ImageStream = CType(resources.GetObject("navbarImageCollectionLarge.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.navbarImageCollectionLarge.TransparentColor = System.Drawing.Color.Transparent
        Me.navbarImageCollectionLarge.Images.SetKeyName(0, "Mail_32x32.png")
        Me.navbarImageCollectionLarge.Images.SetKeyName(1, "Organizer_32x32.png")
        '
        'navbarImageCollection
        '
        Me.navbarImageCollection.ImageStream = CType(resources.GetObject("navbarImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.navbarImageCollection.TransparentColor = System.Drawing.Color.Transparent
        Me.navbarImageCollection.Images.SetKeyName(0, "Inbox_16x16.png")
        Me.navbarImageCollection.Images.SetKeyName(1, "Outbox_16x16.png")
        Me.navbarImageCollection.Images.SetKeyName(2, "Drafts_16x16.png")
        Me.navbarImageCollection.Images.SetKeyName(3, "Trash_16x16.png")
        Me.navbarImageCollection.Images.SetKeyName(4, "Calendar_16x16.png")
        Me.navbarImageCollection.Images.SetKeyName(5, "Tasks_16x16.png")
        '
        'SpreadsheetCommandBarSubItem39
        '
        Me.SpreadsheetCommandBarSubItem39.Caption = "Accounts"
        Me.SpreadsheetCommandBarSubItem39.CommandName = "FormatCommandGroup"
        Me.SpreadsheetCommandBarSubItem39.Enabled = False
        Me.SpreadsheetCommandBarSubItem39.Id = 329
        Me.SpreadsheetCommandBarSubItem39.Name = "SpreadsheetCommandBarSubItem39"
        '
        'SpreadsheetCommandBarSubItem40
        '
        Me.SpreadsheetCommandBarSubItem40.Caption = "Accounts"
        Me.SpreadsheetCommandBarSubItem40.CommandName = "FormatCommandGroup"
        Me.SpreadsheetCommandBarSubItem40.Enabled = False
        Me.SpreadsheetCommandBarSubItem40.Id = 329
        Me.SpreadsheetCommandBarSubItem40.Name = "SpreadsheetCommandBarSubItem40"
        '
        'CellsRibbonPageGroup2
        '
        Me.CellsRibbonPageGroup2.ItemLinks.Add(Me.SI_SALES_INVOICE)
        Me.CellsRibbonPageGroup2.Name = "CellsRibbonPageGroup2"
        Me.CellsRibbonPageGroup2.Text = ""
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Sales"
        Me.BarButtonItem4.Id = 400
        Me.BarButtonItem4.ImageUri.Uri = "AddItem"
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Pump Closing"
        Me.BarButtonItem5.Id = 3
        Me.BarButtonItem5.ImageUri.Uri = "Paste"
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Pump Closing"
        Me.BarButtonItem6.Id = 3
        Me.BarButtonItem6.ImageUri.Uri = "Paste"
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'TablesRibbonPageGroup1
        '
        Me.TablesRibbonPageGroup1.Name = "TablesRibbonPageGroup1"
        Me.TablesRibbonPageGroup1.Text = ""
        '
        'IllustrationsRibbonPageGroup1
        '
        Me.IllustrationsRibbonPageGroup1.Name = "IllustrationsRibbonPageGroup1"
        Me.IllustrationsRibbonPageGroup1.Text = ""
        '
        'ChartsRibbonPageGroup1
        '
        Me.ChartsRibbonPageGroup1.Name = "ChartsRibbonPageGroup1"
        Me.ChartsRibbonPageGroup1.Text = ""
        '
        'LinksRibbonPageGroup1
        '
        Me.LinksRibbonPageGroup1.Name = "LinksRibbonPageGroup1"
        Me.LinksRibbonPageGroup1.Text = ""
        '
        'SymbolsRibbonPageGroup1
        '
        Me.SymbolsRibbonPageGroup1.Name = "SymbolsRibbonPageGroup1"
        Me.SymbolsRibbonPageGroup1.Text = ""
        '
        'CellsRibbonPageGroup3
        '
        Me.CellsRibbonPageGroup3.ItemLinks.Add(Me.SI_SALES_INVOICE)
        Me.CellsRibbonPageGroup3.ItemLinks.Add(Me.SI_PUMB_CLOSING)
        Me.CellsRibbonPageGroup3.ItemLinks.Add(Me.AC_ACCOUNTSENTRY)
        Me.CellsRibbonPageGroup3.Name = "CellsRibbonPageGroup3"
        Me.CellsRibbonPageGroup3.Text = ""
        '
        'CellsRibbonPageGroup4
        '
        Me.CellsRibbonPageGroup4.ItemLinks.Add(Me.SI_SALES_INVOICE)
        Me.CellsRibbonPageGroup4.ItemLinks.Add(Me.SI_PUMB_CLOSING)
        Me.CellsRibbonPageGroup4.ItemLinks.Add(Me.AC_ACCOUNTSENTRY)
        Me.CellsRibbonPageGroup4.Name = "CellsRibbonPageGroup4"
        Me.CellsRibbonPageGroup4.Text = ""
        '
        'MainPanel
        '
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 143)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(1100, 526)
        Me.MainPanel.TabIndex = 2
        '
        'CellsRibbonPageGroup5
        '
        Me.CellsRibbonPageGroup5.ItemLinks.Add(Me.SI_SALES_INVOICE)
        Me.CellsRibbonPageGroup5.ItemLinks.Add(Me.SI_PUMB_CLOSING)
        Me.CellsRibbonPageGroup5.ItemLinks.Add(Me.AC_ACCOUNTSENTRY)
        Me.CellsRibbonPageGroup5.Name = "CellsRibbonPageGroup5"
        Me.CellsRibbonPageGroup5.Text = ""
        '
        'CellsRibbonPageGroup6
        '
        Me.CellsRibbonPageGroup6.ItemLinks.Add(Me.SI_SALES_INVOICE)
        Me.CellsRibbonPageGroup6.ItemLinks.Add(Me.SI_PUMB_CLOSING)
        Me.CellsRibbonPageGroup6.ItemLinks.Add(Me.AC_ACCOUNTSENTRY)
        Me.CellsRibbonPageGroup6.Name = "CellsRibbonPageGroup6"
        Me.CellsRibbonPageGroup6.Text = ""
        '
        'CellsRibbonPageGroup7
        '
        Me.CellsRibbonPageGroup7.ItemLinks.Add(Me.SI_SALES_INVOICE)
        Me.CellsRibbonPageGroup7.ItemLinks.Add(Me.SI_PUMB_CLOSING)
        Me.CellsRibbonPageGroup7.ItemLinks.Add(Me.AC_ACCOUNTSENTRY)
        Me.CellsRibbonPageGroup7.Name = "CellsRibbonPageGroup7"
        Me.CellsRibbonPageGroup7.Text = ""
        '
        'CellsRibbonPageGroup8
        '
        Me.CellsRibbonPageGroup8.ItemLinks.Add(Me.SI_SALES_INVOICE)
        Me.CellsRibbonPageGroup8.ItemLinks.Add(Me.SI_PUMB_CLOSING)
        Me.CellsRibbonPageGroup8.ItemLinks.Add(Me.AC_ACCOUNTSENTRY)
        Me.CellsRibbonPageGroup8.Name = "CellsRibbonPageGroup8"
        Me.CellsRibbonPageGroup8.Text = ""
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Product Sales"
        Me.BarButtonItem12.Id = 12
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'RPG_MASTER_ROOMS
        '
        Me.RPG_MASTER_ROOMS.ItemLinks.Add(Me.HM_ROOMS_MASTER)
        Me.RPG_MASTER_ROOMS.ItemLinks.Add(Me.HM_ROOMS_CHARGES)
        Me.RPG_MASTER_ROOMS.Name = "RPG_MASTER_ROOMS"
        Me.RPG_MASTER_ROOMS.Text = "Master Rooms"
        '
        'HM_ROOMS_MASTER
        '
        Me.HM_ROOMS_MASTER.Caption = "Rooms Master"
        Me.HM_ROOMS_MASTER.Id = 2
        Me.HM_ROOMS_MASTER.ImageUri.Uri = "Customization"
        Me.HM_ROOMS_MASTER.Name = "HM_ROOMS_MASTER"
        '
        'HM_ROOMS_CHARGES
        '
        Me.HM_ROOMS_CHARGES.Caption = "Rooms Charges"
        Me.HM_ROOMS_CHARGES.Id = 3
        Me.HM_ROOMS_CHARGES.ImageUri.Uri = "EditDataSource"
        Me.HM_ROOMS_CHARGES.Name = "HM_ROOMS_CHARGES"
        '
        'RPG_SETTLEMENT
        '
        Me.RPG_SETTLEMENT.ItemLinks.Add(Me.HM_HOTEL_SETTLEMENT)
        Me.RPG_SETTLEMENT.Name = "RPG_SETTLEMENT"
        Me.RPG_SETTLEMENT.Text = "Settlement"
        '
        'HM_HOTEL_SETTLEMENT
        '
        Me.HM_HOTEL_SETTLEMENT.Caption = "Hotel Settlement"
        Me.HM_HOTEL_SETTLEMENT.Id = 4
        Me.HM_HOTEL_SETTLEMENT.ImageUri.Uri = "Edit"
        Me.HM_HOTEL_SETTLEMENT.Name = "HM_HOTEL_SETTLEMENT"
        '
        'RPG_CHECKOUT_INFO
        '
        Me.RPG_CHECKOUT_INFO.ItemLinks.Add(Me.HM_CHECKOUT_SUMMARY)
        Me.RPG_CHECKOUT_INFO.ItemLinks.Add(Me.HM_GST_SUMMARY)
        Me.RPG_CHECKOUT_INFO.Name = "RPG_CHECKOUT_INFO"
        Me.RPG_CHECKOUT_INFO.Text = "Checkout Info"
        '
        'HM_CHECKOUT_SUMMARY
        '
        Me.HM_CHECKOUT_SUMMARY.Caption = "Checkout Summary"
        Me.HM_CHECKOUT_SUMMARY.Id = 5
        Me.HM_CHECKOUT_SUMMARY.ImageUri.Uri = "Currency"
        Me.HM_CHECKOUT_SUMMARY.Name = "HM_CHECKOUT_SUMMARY"
        Me.HM_CHECKOUT_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'HM_GST_SUMMARY
        '
        Me.HM_GST_SUMMARY.Caption = "Gst_Summary"
        Me.HM_GST_SUMMARY.Id = 6
        Me.HM_GST_SUMMARY.ImageUri.Uri = "AddNewDataSource"
        Me.HM_GST_SUMMARY.Name = "HM_GST_SUMMARY"
        Me.HM_GST_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RPG_ROOMS_INFO
        '
        Me.RPG_ROOMS_INFO.ItemLinks.Add(Me.HM_RESERVED_ROOMS)
        Me.RPG_ROOMS_INFO.ItemLinks.Add(Me.HM_ROOMS_SUMMARY)
        Me.RPG_ROOMS_INFO.ItemLinks.Add(Me.HM_OCCUPIED_ROOMS)
        Me.RPG_ROOMS_INFO.Name = "RPG_ROOMS_INFO"
        Me.RPG_ROOMS_INFO.Text = "Rooms Info"
        '
        'HM_RESERVED_ROOMS
        '
        Me.HM_RESERVED_ROOMS.Caption = "Reserved Rooms"
        Me.HM_RESERVED_ROOMS.Id = 7
        Me.HM_RESERVED_ROOMS.ImageUri.Uri = "DayView"
        Me.HM_RESERVED_ROOMS.Name = "HM_RESERVED_ROOMS"
        Me.HM_RESERVED_ROOMS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'HM_ROOMS_SUMMARY
        '
        Me.HM_ROOMS_SUMMARY.Caption = "Rooms Summary"
        Me.HM_ROOMS_SUMMARY.Id = 8
        Me.HM_ROOMS_SUMMARY.ImageUri.Uri = "Copy"
        Me.HM_ROOMS_SUMMARY.Name = "HM_ROOMS_SUMMARY"
        Me.HM_ROOMS_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RPG_RECEIPT_INFO
        '
        Me.RPG_RECEIPT_INFO.ItemLinks.Add(Me.HM_RECEIPT_DETAILS)
        Me.RPG_RECEIPT_INFO.ItemLinks.Add(Me.HM_CREDIT_SUMMARY)
        Me.RPG_RECEIPT_INFO.Name = "RPG_RECEIPT_INFO"
        Me.RPG_RECEIPT_INFO.Text = "Receipt Info"
        '
        'HM_OCCUPIED_ROOMS
        '
        Me.HM_OCCUPIED_ROOMS.Caption = "Occupied Rooms"
        Me.HM_OCCUPIED_ROOMS.Id = 9
        Me.HM_OCCUPIED_ROOMS.ImageUri.Uri = "Paste"
        Me.HM_OCCUPIED_ROOMS.Name = "HM_OCCUPIED_ROOMS"
        Me.HM_OCCUPIED_ROOMS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'HM_RECEIPT_DETAILS
        '
        Me.HM_RECEIPT_DETAILS.Caption = "Receipt Details"
        Me.HM_RECEIPT_DETAILS.Id = 10
        Me.HM_RECEIPT_DETAILS.ImageUri.Uri = "BringToFrontOfText"
        Me.HM_RECEIPT_DETAILS.Name = "HM_RECEIPT_DETAILS"
        Me.HM_RECEIPT_DETAILS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'HM_CREDIT_SUMMARY
        '
        Me.HM_CREDIT_SUMMARY.Caption = "Credit Summary"
        Me.HM_CREDIT_SUMMARY.Id = 11
        Me.HM_CREDIT_SUMMARY.ImageUri.Uri = "BringForward"
        Me.HM_CREDIT_SUMMARY.Name = "HM_CREDIT_SUMMARY"
        Me.HM_CREDIT_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RPG_MAINTENANCE_INFO
        '
        Me.RPG_MAINTENANCE_INFO.ItemLinks.Add(Me.HM_CLEANING_SERVICE)
        Me.RPG_MAINTENANCE_INFO.ItemLinks.Add(Me.HM_PENDING_CLEAN)
        Me.RPG_MAINTENANCE_INFO.ItemLinks.Add(Me.HM_BLOCKED_ROOMS)
        Me.RPG_MAINTENANCE_INFO.ItemLinks.Add(Me.HM_BLOCKED_HISTORY)
        Me.RPG_MAINTENANCE_INFO.ItemLinks.Add(Me.HM_Cleaner_Summary)
        Me.RPG_MAINTENANCE_INFO.Name = "RPG_MAINTENANCE_INFO"
        Me.RPG_MAINTENANCE_INFO.Text = "Maintenance Info"
        '
        'HM_CLEANING_SERVICE
        '
        Me.HM_CLEANING_SERVICE.Caption = "Cleaning Service"
        Me.HM_CLEANING_SERVICE.Id = 12
        Me.HM_CLEANING_SERVICE.ImageUri.Uri = "ClearFormatting"
        Me.HM_CLEANING_SERVICE.Name = "HM_CLEANING_SERVICE"
        Me.HM_CLEANING_SERVICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'HM_PENDING_CLEAN
        '
        Me.HM_PENDING_CLEAN.Caption = "Pending Clean"
        Me.HM_PENDING_CLEAN.Id = 13
        Me.HM_PENDING_CLEAN.ImageUri.Uri = "Clear"
        Me.HM_PENDING_CLEAN.Name = "HM_PENDING_CLEAN"
        Me.HM_PENDING_CLEAN.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'HM_BLOCKED_HISTORY
        '
        Me.HM_BLOCKED_HISTORY.Caption = "Blocked History"
        Me.HM_BLOCKED_HISTORY.Id = 14
        Me.HM_BLOCKED_HISTORY.ImageUri.Uri = "DeleteDataSource"
        Me.HM_BLOCKED_HISTORY.Name = "HM_BLOCKED_HISTORY"
        Me.HM_BLOCKED_HISTORY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'HM_BLOCKED_ROOMS
        '
        Me.HM_BLOCKED_ROOMS.Caption = "Blocked Rooms"
        Me.HM_BLOCKED_ROOMS.Id = 15
        Me.HM_BLOCKED_ROOMS.ImageUri.Uri = "DeleteDataSource"
        Me.HM_BLOCKED_ROOMS.Name = "HM_BLOCKED_ROOMS"
        Me.HM_BLOCKED_ROOMS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RPG_RESERVATION
        '
        Me.RPG_RESERVATION.ItemLinks.Add(Me.FO_ROOM_RESERVE)
        Me.RPG_RESERVATION.ItemLinks.Add(Me.FO_RESERVED_ROOMS)
        Me.RPG_RESERVATION.Name = "RPG_RESERVATION"
        Me.RPG_RESERVATION.Text = "Reservation"
        '
        'FO_ROOM_RESERVE
        '
        Me.FO_ROOM_RESERVE.Caption = "Room Reserve"
        Me.FO_ROOM_RESERVE.Id = 16
        Me.FO_ROOM_RESERVE.ImageUri.Uri = "Home"
        Me.FO_ROOM_RESERVE.Name = "FO_ROOM_RESERVE"
        '
        'FO_RESERVED_ROOMS
        '
        Me.FO_RESERVED_ROOMS.Caption = "Reserved Rooms"
        Me.FO_RESERVED_ROOMS.Id = 17
        Me.FO_RESERVED_ROOMS.ImageUri.Uri = "BringToFrontOfText"
        Me.FO_RESERVED_ROOMS.Name = "FO_RESERVED_ROOMS"
        '
        'RPG_ROOMS_PROGERS
        '
        Me.RPG_ROOMS_PROGERS.ItemLinks.Add(Me.FO_CHECKIN_ROOMS)
        Me.RPG_ROOMS_PROGERS.ItemLinks.Add(Me.FO_TODAY_VOCATED_ROOMS)
        Me.RPG_ROOMS_PROGERS.Name = "RPG_ROOMS_PROGERS"
        Me.RPG_ROOMS_PROGERS.Text = "Rooms Progers"
        '
        'FO_CHECKIN_ROOMS
        '
        Me.FO_CHECKIN_ROOMS.Caption = "Checkin Rooms"
        Me.FO_CHECKIN_ROOMS.Id = 18
        Me.FO_CHECKIN_ROOMS.ImageUri.Uri = "DayView"
        Me.FO_CHECKIN_ROOMS.Name = "FO_CHECKIN_ROOMS"
        '
        'FO_TODAY_VOCATED_ROOMS
        '
        Me.FO_TODAY_VOCATED_ROOMS.Caption = "Today Vocated Rooms"
        Me.FO_TODAY_VOCATED_ROOMS.Id = 19
        Me.FO_TODAY_VOCATED_ROOMS.ImageUri.Uri = "Paste"
        Me.FO_TODAY_VOCATED_ROOMS.Name = "FO_TODAY_VOCATED_ROOMS"
        '
        'RPG_ROOM_STATUS
        '
        Me.RPG_ROOM_STATUS.ItemLinks.Add(Me.FO_ROOMS_AVAILABILITY)
        Me.RPG_ROOM_STATUS.ItemLinks.Add(Me.FO_ROOMS_STATUS)
        Me.RPG_ROOM_STATUS.Name = "RPG_ROOM_STATUS"
        Me.RPG_ROOM_STATUS.Text = "Rooms Status"
        '
        'FO_ROOMS_AVAILABILITY
        '
        Me.FO_ROOMS_AVAILABILITY.Caption = "Rooms Avalability"
        Me.FO_ROOMS_AVAILABILITY.Id = 20
        Me.FO_ROOMS_AVAILABILITY.ImageUri.Uri = "EditDataSource"
        Me.FO_ROOMS_AVAILABILITY.Name = "FO_ROOMS_AVAILABILITY"
        '
        'FO_ROOMS_STATUS
        '
        Me.FO_ROOMS_STATUS.Caption = "Rooms Status"
        Me.FO_ROOMS_STATUS.Id = 21
        Me.FO_ROOMS_STATUS.ImageUri.Uri = "Find"
        Me.FO_ROOMS_STATUS.Name = "FO_ROOMS_STATUS"
        '
        'RPG_ROOM_MAINTENANCE
        '
        Me.RPG_ROOM_MAINTENANCE.ItemLinks.Add(Me.FO_ROOMS_CLEAN)
        Me.RPG_ROOM_MAINTENANCE.ItemLinks.Add(Me.FO_ROOMS_BLOCKED)
        Me.RPG_ROOM_MAINTENANCE.Name = "RPG_ROOM_MAINTENANCE"
        Me.RPG_ROOM_MAINTENANCE.Text = "Room Maintenance"
        '
        'FO_ROOMS_CLEAN
        '
        Me.FO_ROOMS_CLEAN.Caption = "Rooms Clean"
        Me.FO_ROOMS_CLEAN.Id = 22
        Me.FO_ROOMS_CLEAN.ImageUri.Uri = "ClearFormatting"
        Me.FO_ROOMS_CLEAN.Name = "FO_ROOMS_CLEAN"
        '
        'FO_ROOMS_BLOCKED
        '
        Me.FO_ROOMS_BLOCKED.Caption = "Rooms Blocked"
        Me.FO_ROOMS_BLOCKED.Id = 23
        Me.FO_ROOMS_BLOCKED.ImageUri.Uri = "DeleteDataSource"
        Me.FO_ROOMS_BLOCKED.Name = "FO_ROOMS_BLOCKED"
        '
        'RPG_KOT_MASTER
        '
        Me.RPG_KOT_MASTER.ItemLinks.Add(Me.RM_PRODUCT)
        Me.RPG_KOT_MASTER.ItemLinks.Add(Me.RM_TABLES)
        Me.RPG_KOT_MASTER.ItemLinks.Add(Me.RM_WAITER)
        Me.RPG_KOT_MASTER.Name = "RPG_KOT_MASTER"
        Me.RPG_KOT_MASTER.Text = "Kot Master"
        '
        'RM_PRODUCT
        '
        Me.RM_PRODUCT.Caption = "Product"
        Me.RM_PRODUCT.Id = 24
        Me.RM_PRODUCT.ImageUri.Uri = "EditDataSource"
        Me.RM_PRODUCT.Name = "RM_PRODUCT"
        '
        'RM_TABLES
        '
        Me.RM_TABLES.Caption = "Tables"
        Me.RM_TABLES.Id = 25
        Me.RM_TABLES.ImageUri.Uri = "BringToFront"
        Me.RM_TABLES.Name = "RM_TABLES"
        '
        'RM_WAITER
        '
        Me.RM_WAITER.Caption = "Waiter"
        Me.RM_WAITER.Id = 26
        Me.RM_WAITER.ImageUri.Uri = "Edit"
        Me.RM_WAITER.Name = "RM_WAITER"
        '
        'RPG_KOT_SALES_INFO
        '
        Me.RPG_KOT_SALES_INFO.ItemLinks.Add(Me.RM_SALES_SUMMARAY)
        Me.RPG_KOT_SALES_INFO.ItemLinks.Add(Me.RM_SALES_DETAILED)
        Me.RPG_KOT_SALES_INFO.ItemLinks.Add(Me.FM_PRODUCT_SALES)
        Me.RPG_KOT_SALES_INFO.Name = "RPG_KOT_SALES_INFO"
        Me.RPG_KOT_SALES_INFO.Text = "Kot Sales Info"
        '
        'RM_SALES_SUMMARAY
        '
        Me.RM_SALES_SUMMARAY.Caption = "Sales Summary"
        Me.RM_SALES_SUMMARAY.Id = 27
        Me.RM_SALES_SUMMARAY.ImageUri.Uri = "Currency"
        Me.RM_SALES_SUMMARAY.Name = "RM_SALES_SUMMARAY"
        Me.RM_SALES_SUMMARAY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RM_SALES_DETAILED
        '
        Me.RM_SALES_DETAILED.Caption = "Sales Detailed"
        Me.RM_SALES_DETAILED.Id = 28
        Me.RM_SALES_DETAILED.ImageUri.Uri = "BringToFrontOfText"
        Me.RM_SALES_DETAILED.Name = "RM_SALES_DETAILED"
        Me.RM_SALES_DETAILED.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'FM_PRODUCT_SALES
        '
        Me.FM_PRODUCT_SALES.Caption = "Product Sales"
        Me.FM_PRODUCT_SALES.Id = 29
        Me.FM_PRODUCT_SALES.ImageUri.Uri = "AddNewDataSource"
        Me.FM_PRODUCT_SALES.Name = "FM_PRODUCT_SALES"
        Me.FM_PRODUCT_SALES.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RPG_KOT_MASTER_INFO
        '
        Me.RPG_KOT_MASTER_INFO.ItemLinks.Add(Me.RM_PRODUCT_DETAILS)
        Me.RPG_KOT_MASTER_INFO.ItemLinks.Add(Me.RM_TABLES_DETAILS)
        Me.RPG_KOT_MASTER_INFO.ItemLinks.Add(Me.RM_WAITER_DETAILS)
        Me.RPG_KOT_MASTER_INFO.Name = "RPG_KOT_MASTER_INFO"
        Me.RPG_KOT_MASTER_INFO.Text = "Kot Master Info"
        '
        'RM_PRODUCT_DETAILS
        '
        Me.RM_PRODUCT_DETAILS.Caption = "Product Details"
        Me.RM_PRODUCT_DETAILS.Id = 30
        Me.RM_PRODUCT_DETAILS.ImageUri.Uri = "EditDataSource"
        Me.RM_PRODUCT_DETAILS.Name = "RM_PRODUCT_DETAILS"
        Me.RM_PRODUCT_DETAILS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RM_TABLES_DETAILS
        '
        Me.RM_TABLES_DETAILS.Caption = "Tables Details"
        Me.RM_TABLES_DETAILS.Id = 31
        Me.RM_TABLES_DETAILS.ImageUri.Uri = "BringToFrontOfText"
        Me.RM_TABLES_DETAILS.Name = "RM_TABLES_DETAILS"
        Me.RM_TABLES_DETAILS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RM_WAITER_DETAILS
        '
        Me.RM_WAITER_DETAILS.Caption = "Waiter Details"
        Me.RM_WAITER_DETAILS.Id = 32
        Me.RM_WAITER_DETAILS.ImageUri.Uri = "Paste"
        Me.RM_WAITER_DETAILS.Name = "RM_WAITER_DETAILS"
        Me.RM_WAITER_DETAILS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RPG_KOT_LEDGER
        '
        Me.RPG_KOT_LEDGER.ItemLinks.Add(Me.RM_KOT_LEDGER)
        Me.RPG_KOT_LEDGER.ItemLinks.Add(Me.RM_KOT_DAYBOOK)
        Me.RPG_KOT_LEDGER.Name = "RPG_KOT_LEDGER"
        Me.RPG_KOT_LEDGER.Text = "Kot Ledger"
        '
        'RM_KOT_LEDGER
        '
        Me.RM_KOT_LEDGER.Caption = "Kot Ledger"
        Me.RM_KOT_LEDGER.Id = 33
        Me.RM_KOT_LEDGER.ImageUri.Uri = "SendBehindText"
        Me.RM_KOT_LEDGER.Name = "RM_KOT_LEDGER"
        Me.RM_KOT_LEDGER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RM_KOT_DAYBOOK
        '
        Me.RM_KOT_DAYBOOK.Caption = "Kot Daybook"
        Me.RM_KOT_DAYBOOK.Id = 34
        Me.RM_KOT_DAYBOOK.ImageUri.Uri = "SendBackward"
        Me.RM_KOT_DAYBOOK.Name = "RM_KOT_DAYBOOK"
        Me.RM_KOT_DAYBOOK.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RPG_KOT_INVENTORY_INFO
        '
        Me.RPG_KOT_INVENTORY_INFO.ItemLinks.Add(Me.RM_PURCHASE_SUMMARY)
        Me.RPG_KOT_INVENTORY_INFO.ItemLinks.Add(Me.RM_PURCHASE_DETAILED)
        Me.RPG_KOT_INVENTORY_INFO.ItemLinks.Add(Me.RM_PRODUCT_PURCHASE)
        Me.RPG_KOT_INVENTORY_INFO.Name = "RPG_KOT_INVENTORY_INFO"
        Me.RPG_KOT_INVENTORY_INFO.Text = "Kot Inventory Info"
        '
        'RM_PURCHASE_SUMMARY
        '
        Me.RM_PURCHASE_SUMMARY.Caption = "Purchase Summary"
        Me.RM_PURCHASE_SUMMARY.Id = 35
        Me.RM_PURCHASE_SUMMARY.ImageUri.Uri = "BringForward"
        Me.RM_PURCHASE_SUMMARY.Name = "RM_PURCHASE_SUMMARY"
        Me.RM_PURCHASE_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RM_PURCHASE_DETAILED
        '
        Me.RM_PURCHASE_DETAILED.Caption = "Purchase Detailed"
        Me.RM_PURCHASE_DETAILED.Id = 36
        Me.RM_PURCHASE_DETAILED.ImageUri.Uri = "Customization"
        Me.RM_PURCHASE_DETAILED.Name = "RM_PURCHASE_DETAILED"
        Me.RM_PURCHASE_DETAILED.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RM_PRODUCT_PURCHASE
        '
        Me.RM_PRODUCT_PURCHASE.Caption = "Product Purchase"
        Me.RM_PRODUCT_PURCHASE.Id = 37
        Me.RM_PRODUCT_PURCHASE.ImageUri.Uri = "Customization"
        Me.RM_PRODUCT_PURCHASE.Name = "RM_PRODUCT_PURCHASE"
        Me.RM_PRODUCT_PURCHASE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RPG_GODOWN_INFO
        '
        Me.RPG_GODOWN_INFO.ItemLinks.Add(Me.RM_GODOWN_STOCK)
        Me.RPG_GODOWN_INFO.ItemLinks.Add(Me.RM_GODOWN_IN_OUT_DETAILS)
        Me.RPG_GODOWN_INFO.Name = "RPG_GODOWN_INFO"
        Me.RPG_GODOWN_INFO.Text = "Godown Info"
        '
        'RM_GODOWN_STOCK
        '
        Me.RM_GODOWN_STOCK.Caption = "Godown Stock"
        Me.RM_GODOWN_STOCK.Id = 38
        Me.RM_GODOWN_STOCK.ImageUri.Uri = "BringToFront"
        Me.RM_GODOWN_STOCK.Name = "RM_GODOWN_STOCK"
        Me.RM_GODOWN_STOCK.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RM_GODOWN_IN_OUT_DETAILS
        '
        Me.RM_GODOWN_IN_OUT_DETAILS.Caption = "Godown In/Out Details"
        Me.RM_GODOWN_IN_OUT_DETAILS.Id = 39
        Me.RM_GODOWN_IN_OUT_DETAILS.ImageUri.Uri = "Find"
        Me.RM_GODOWN_IN_OUT_DETAILS.Name = "RM_GODOWN_IN_OUT_DETAILS"
        Me.RM_GODOWN_IN_OUT_DETAILS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RPG_SALES
        '
        Me.RPG_SALES.ItemLinks.Add(Me.RS_RESTAURENT_SALES)
        Me.RPG_SALES.ItemLinks.Add(Me.RS_BILL_RECEIPT)
        Me.RPG_SALES.Name = "RPG_SALES"
        Me.RPG_SALES.Text = "Sales"
        '
        'RS_RESTAURENT_SALES
        '
        Me.RS_RESTAURENT_SALES.Caption = "Restaurent Sales"
        Me.RS_RESTAURENT_SALES.Id = 40
        Me.RS_RESTAURENT_SALES.ImageUri.Uri = "Currency"
        Me.RS_RESTAURENT_SALES.Name = "RS_RESTAURENT_SALES"
        Me.RS_RESTAURENT_SALES.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'RS_BILL_RECEIPT
        '
        Me.RS_BILL_RECEIPT.Caption = "Bill Receipt"
        Me.RS_BILL_RECEIPT.Id = 41
        Me.RS_BILL_RECEIPT.ImageUri.Uri = "EditDataSource"
        Me.RS_BILL_RECEIPT.Name = "RS_BILL_RECEIPT"
        '
        'RPG_PURCHASE
        '
        Me.RPG_PURCHASE.ItemLinks.Add(Me.RS_PURCHASE)
        Me.RPG_PURCHASE.Name = "RPG_PURCHASE"
        Me.RPG_PURCHASE.Text = "Purchase"
        '
        'RS_PURCHASE
        '
        Me.RS_PURCHASE.Caption = "Purchase"
        Me.RS_PURCHASE.Id = 42
        Me.RS_PURCHASE.ImageUri.Uri = "SendBehindText"
        Me.RS_PURCHASE.Name = "RS_PURCHASE"
        '
        'RPG_INVENTORY
        '
        Me.RPG_INVENTORY.ItemLinks.Add(Me.RS_GODOWN_IN, True)
        Me.RPG_INVENTORY.ItemLinks.Add(Me.RS_GODOWN_OUT)
        Me.RPG_INVENTORY.Name = "RPG_INVENTORY"
        Me.RPG_INVENTORY.Text = "Inventory"
        '
        'RS_GODOWN_IN
        '
        Me.RS_GODOWN_IN.Caption = "Godown In"
        Me.RS_GODOWN_IN.Id = 43
        Me.RS_GODOWN_IN.ImageUri.Uri = "Customization"
        Me.RS_GODOWN_IN.Name = "RS_GODOWN_IN"
        '
        'RS_GODOWN_OUT
        '
        Me.RS_GODOWN_OUT.Caption = "Godown Out"
        Me.RS_GODOWN_OUT.Id = 44
        Me.RS_GODOWN_OUT.ImageUri.Uri = "CustomizeGrid"
        Me.RS_GODOWN_OUT.Name = "RS_GODOWN_OUT"
        '
        'HM_Cleaner_Summary
        '
        Me.HM_Cleaner_Summary.Caption = "Cleaner Summary"
        Me.HM_Cleaner_Summary.Id = 45
        Me.HM_Cleaner_Summary.ImageUri.Uri = "Clear"
        Me.HM_Cleaner_Summary.Name = "HM_Cleaner_Summary"
        Me.HM_Cleaner_Summary.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'HOTEL_MAINFORM
        '
        Me.AllowFormGlass = DevExpress.Utils.DefaultBoolean.[False]
        Me.Appearance.Image = My.Resources.Resources.TELVIRIXLogo
        Me.Appearance.Options.UseImage = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 700)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.ribbonStatusBar)
        Me.Controls.Add(Me.ribbonControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "HOTEL_MAINFORM"
        Me.Ribbon = Me.ribbonControl
        Me.StatusBar = Me.ribbonStatusBar
        Me.Text = "TELVIRIX Tech Software"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ribbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ribbonImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ribbonImageCollectionLarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemFontEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpreadsheetFontSizeEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupGalleryEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.navbarImageCollectionLarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.navbarImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
