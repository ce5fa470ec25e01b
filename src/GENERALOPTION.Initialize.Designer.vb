Partial Class GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    'Every declared control, laid out plainly: one tab page per group of options, one row per option
    '(its panels, then its caption or check box, value box and Save button from left to right).
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TABCONTROL = New System.Windows.Forms.TabControl() With {.Name = "TABCONTROL", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.GENERALTAB = New System.Windows.Forms.TabPage() With {.Name = "GENERALTAB", .Text = "General", .AutoScroll = True}
        Me.SALESTAB = New System.Windows.Forms.TabPage() With {.Name = "SALESTAB", .Text = "Sales", .AutoScroll = True}
        Me.S_PNL1 = New System.Windows.Forms.Panel() With {.Name = "S_PNL1"}
        Me.Panel18 = New System.Windows.Forms.Panel() With {.Name = "Panel18"}
        Me.BTN_EXPIRYPRODUCT = New System.Windows.Forms.Button() With {.Name = "BTN_EXPIRYPRODUCT"}
        Me.CMB_EXPIRYPRODUCT = New System.Windows.Forms.ComboBox() With {.Name = "CMB_EXPIRYPRODUCT"}
        Me.Label7 = New System.Windows.Forms.Label() With {.Name = "Label7", .Text = "Expiry Product"}
        Me.S_PNL2 = New System.Windows.Forms.Panel() With {.Name = "S_PNL2"}
        Me.Panel19 = New System.Windows.Forms.Panel() With {.Name = "Panel19"}
        Me.BTN_BARCODE_FOCUS = New System.Windows.Forms.Button() With {.Name = "BTN_BARCODE_FOCUS"}
        Me.CHK_BARCODE_FOCUS = New System.Windows.Forms.CheckBox() With {.Name = "CHK_BARCODE_FOCUS"}
        Me.S_PNL3 = New System.Windows.Forms.Panel() With {.Name = "S_PNL3"}
        Me.Panel12 = New System.Windows.Forms.Panel() With {.Name = "Panel12"}
        Me.BTN_ZEROQTY = New System.Windows.Forms.Button() With {.Name = "BTN_ZEROQTY"}
        Me.CHK_ZEROQTY = New System.Windows.Forms.CheckBox() With {.Name = "CHK_ZEROQTY"}
        Me.S_PNL5 = New System.Windows.Forms.Panel() With {.Name = "S_PNL5"}
        Me.Panel10 = New System.Windows.Forms.Panel() With {.Name = "Panel10"}
        Me.BTN_AFTER_SALES_HEADER_CLEAR = New System.Windows.Forms.Button() With {.Name = "BTN_AFTER_SALES_HEADER_CLEAR"}
        Me.CHK_AFTER_SALES_HEADER_CLEAR = New System.Windows.Forms.CheckBox() With {.Name = "CHK_AFTER_SALES_HEADER_CLEAR"}
        Me.S_PNL4 = New System.Windows.Forms.Panel() With {.Name = "S_PNL4"}
        Me.Panel20 = New System.Windows.Forms.Panel() With {.Name = "Panel20"}
        Me.BTN_BENEFIT_SEARCH = New System.Windows.Forms.Button() With {.Name = "BTN_BENEFIT_SEARCH"}
        Me.CHK_BENEFIT_SEARCH = New System.Windows.Forms.CheckBox() With {.Name = "CHK_BENEFIT_SEARCH"}
        Me.S_PNL6 = New System.Windows.Forms.Panel() With {.Name = "S_PNL6"}
        Me.Panel4 = New System.Windows.Forms.Panel() With {.Name = "Panel4"}
        Me.BTN_NEGATIVESTOCK = New System.Windows.Forms.Button() With {.Name = "BTN_NEGATIVESTOCK"}
        Me.CMB_NEGATIVESTOCK = New System.Windows.Forms.ComboBox() With {.Name = "CMB_NEGATIVESTOCK"}
        Me.Label2 = New System.Windows.Forms.Label() With {.Name = "Label2", .Text = "Negative Stock"}
        Me.G_PNL1 = New System.Windows.Forms.Panel() With {.Name = "G_PNL1"}
        Me.Panel3 = New System.Windows.Forms.Panel() With {.Name = "Panel3"}
        Me.BTN_BARCODESEARCH = New System.Windows.Forms.Button() With {.Name = "BTN_BARCODESEARCH"}
        Me.CMB_BARCODESEARCH = New System.Windows.Forms.ComboBox() With {.Name = "CMB_BARCODESEARCH"}
        Me.Label8 = New System.Windows.Forms.Label() With {.Name = "Label8", .Text = "Barcode Search"}
        Me.G_PNL2 = New System.Windows.Forms.Panel() With {.Name = "G_PNL2"}
        Me.Panel5 = New System.Windows.Forms.Panel() With {.Name = "Panel5"}
        Me.PNL2 = New System.Windows.Forms.Label() With {.Name = "PNL2", .Text = "Top Search"}
        Me.BTN_TOPSEARCH = New System.Windows.Forms.Button() With {.Name = "BTN_TOPSEARCH"}
        Me.TXT_TOPSEARCH = New System.Windows.Forms.TextBox() With {.Name = "TXT_TOPSEARCH"}
        Me.PRODUCTTAB = New System.Windows.Forms.TabPage() With {.Name = "PRODUCTTAB", .Text = "Product", .AutoScroll = True}
        Me.P_PNL1 = New System.Windows.Forms.Panel() With {.Name = "P_PNL1"}
        Me.Panel6 = New System.Windows.Forms.Panel() With {.Name = "Panel6"}
        Me.BTN_DEFAULT_UNIT = New System.Windows.Forms.Button() With {.Name = "BTN_DEFAULT_UNIT"}
        Me.TXT_DEFAULT_UNIT = New System.Windows.Forms.TextBox() With {.Name = "TXT_DEFAULT_UNIT"}
        Me.Label6 = New System.Windows.Forms.Label() With {.Name = "Label6", .Text = "Default Unit (F5)"}
        Me.Panel2 = New System.Windows.Forms.Panel() With {.Name = "Panel2"}
        Me.Panel7 = New System.Windows.Forms.Panel() With {.Name = "Panel7"}
        Me.BTN_GRID_ROW_HEIGHT = New System.Windows.Forms.Button() With {.Name = "BTN_GRID_ROW_HEIGHT"}
        Me.TXT_GRID_ROW_HEIGHT = New System.Windows.Forms.TextBox() With {.Name = "TXT_GRID_ROW_HEIGHT"}
        Me.Label5 = New System.Windows.Forms.Label() With {.Name = "Label5", .Text = "Grid Row Height"}
        Me.PURCHASETAB = New System.Windows.Forms.TabPage() With {.Name = "PURCHASETAB", .Text = "Purchase", .AutoScroll = True}
        Me.Panel8 = New System.Windows.Forms.Panel() With {.Name = "Panel8"}
        Me.BTN_PRODUCTSEARCH = New System.Windows.Forms.Button() With {.Name = "BTN_PRODUCTSEARCH"}
        Me.CMB_PRODUCTSEARCH = New System.Windows.Forms.ComboBox() With {.Name = "CMB_PRODUCTSEARCH"}
        Me.Label3 = New System.Windows.Forms.Label() With {.Name = "Label3", .Text = "Product Search"}
        Me.Panel11 = New System.Windows.Forms.Panel() With {.Name = "Panel11"}
        Me.Panel13 = New System.Windows.Forms.Panel() With {.Name = "Panel13"}
        Me.BTN_AUTOBATCH = New System.Windows.Forms.Button() With {.Name = "BTN_AUTOBATCH"}
        Me.CHK_AUTOBATCH = New System.Windows.Forms.CheckBox() With {.Name = "CHK_AUTOBATCH"}
        Me.Panel1 = New System.Windows.Forms.Panel() With {.Name = "Panel1"}
        Me.Panel9 = New System.Windows.Forms.Panel() With {.Name = "Panel9"}
        Me.BTN_BATCH = New System.Windows.Forms.Button() With {.Name = "BTN_BATCH"}
        Me.CHK_BATCH = New System.Windows.Forms.CheckBox() With {.Name = "CHK_BATCH"}
        Me.Panel14 = New System.Windows.Forms.Panel() With {.Name = "Panel14"}
        Me.Panel15 = New System.Windows.Forms.Panel() With {.Name = "Panel15"}
        Me.BTN_EXPIRYDATE = New System.Windows.Forms.Button() With {.Name = "BTN_EXPIRYDATE"}
        Me.CHK_EXPIRYDATE = New System.Windows.Forms.CheckBox() With {.Name = "CHK_EXPIRYDATE"}
        Me.Panel17 = New System.Windows.Forms.Panel() With {.Name = "Panel17"}
        Me.BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS = New System.Windows.Forms.Button() With {.Name = "BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS"}
        Me.CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS = New System.Windows.Forms.CheckBox() With {.Name = "CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS"}
        Me.Panel21 = New System.Windows.Forms.Panel() With {.Name = "Panel21"}
        Me.BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS = New System.Windows.Forms.Button() With {.Name = "BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS"}
        Me.CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS = New System.Windows.Forms.CheckBox() With {.Name = "CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS"}
        Me.Panel25 = New System.Windows.Forms.Panel() With {.Name = "Panel25"}
        Me.Panel26 = New System.Windows.Forms.Panel() With {.Name = "Panel26"}
        Me.BTN_AFTER_PURCHASE_HEADER_CLEAR = New System.Windows.Forms.Button() With {.Name = "BTN_AFTER_PURCHASE_HEADER_CLEAR"}
        Me.CHK_AFTER_PURCHASE_HEADER_CLEAR = New System.Windows.Forms.CheckBox() With {.Name = "CHK_AFTER_PURCHASE_HEADER_CLEAR"}
        Me.Panel27 = New System.Windows.Forms.Panel() With {.Name = "Panel27"}
        Me.Panel28 = New System.Windows.Forms.Panel() With {.Name = "Panel28"}
        Me.BTN_VATTYPE = New System.Windows.Forms.Button() With {.Name = "BTN_VATTYPE"}
        Me.CMB_VATTYPE = New System.Windows.Forms.ComboBox() With {.Name = "CMB_VATTYPE"}
        Me.Label4 = New System.Windows.Forms.Label() With {.Name = "Label4", .Text = "VAT Type"}
        Me.Panel23 = New System.Windows.Forms.Panel() With {.Name = "Panel23"}
        Me.Panel24 = New System.Windows.Forms.Panel() With {.Name = "Panel24"}
        Me.BTN_BATCHSELECTHIDEZEROQTY = New System.Windows.Forms.Button() With {.Name = "BTN_BATCHSELECTHIDEZEROQTY"}
        Me.CHK_BATCHSELECTHIDEZEROQTY = New System.Windows.Forms.CheckBox() With {.Name = "CHK_BATCHSELECTHIDEZEROQTY"}
        Me.Panel29 = New System.Windows.Forms.Panel() With {.Name = "Panel29"}
        Me.Panel30 = New System.Windows.Forms.Panel() With {.Name = "Panel30"}
        Me.BTN_WEIGHTSCALE = New System.Windows.Forms.Button() With {.Name = "BTN_WEIGHTSCALE"}
        Me.CHK_WEIGHTSCALE = New System.Windows.Forms.CheckBox() With {.Name = "CHK_WEIGHTSCALE"}
        Me.Panel31 = New System.Windows.Forms.Panel() With {.Name = "Panel31"}
        Me.Panel32 = New System.Windows.Forms.Panel() With {.Name = "Panel32"}
        Me.BTN_SMS = New System.Windows.Forms.Button() With {.Name = "BTN_SMS"}
        Me.CHK_SMS = New System.Windows.Forms.CheckBox() With {.Name = "CHK_SMS"}
        Me.Panel33 = New System.Windows.Forms.Panel() With {.Name = "Panel33"}
        Me.Panel34 = New System.Windows.Forms.Panel() With {.Name = "Panel34"}
        Me.TXT_POINTSPOINTS = New System.Windows.Forms.TextBox() With {.Name = "TXT_POINTSPOINTS"}
        Me.Label10 = New System.Windows.Forms.Label() With {.Name = "Label10", .Text = "amount gives points"}
        Me.TXT_POINTSAMOUNT = New System.Windows.Forms.TextBox() With {.Name = "TXT_POINTSAMOUNT"}
        Me.CHK_POINTS = New System.Windows.Forms.CheckBox() With {.Name = "CHK_POINTS"}
        Me.Panel38 = New System.Windows.Forms.Panel() With {.Name = "Panel38"}
        Me.Panel39 = New System.Windows.Forms.Panel() With {.Name = "Panel39"}
        Me.BTN_PRINTKEY = New System.Windows.Forms.Button() With {.Name = "BTN_PRINTKEY"}
        Me.TXT_PRINTKEY = New System.Windows.Forms.TextBox() With {.Name = "TXT_PRINTKEY"}
        Me.Label1 = New System.Windows.Forms.Label() With {.Name = "Label1", .Text = "Print Key"}
        Me.Panel35 = New System.Windows.Forms.Panel() With {.Name = "Panel35"}
        Me.BTN_POINTS = New System.Windows.Forms.Button() With {.Name = "BTN_POINTS"}
        Me.CMB_POINTSTYPE = New System.Windows.Forms.ComboBox() With {.Name = "CMB_POINTSTYPE"}
        Me.Label9 = New System.Windows.Forms.Label() With {.Name = "Label9", .Text = "Points Type"}
        Me.Txt_POINTSDISCOUNT = New System.Windows.Forms.TextBox() With {.Name = "Txt_POINTSDISCOUNT"}
        Me.Label11 = New System.Windows.Forms.Label() With {.Name = "Label11", .Text = "Points Discount"}
        Me.Panel36 = New System.Windows.Forms.Panel() With {.Name = "Panel36"}
        Me.BTN_SEPARATE_ROW_UNIT = New System.Windows.Forms.Button() With {.Name = "BTN_SEPARATE_ROW_UNIT"}
        Me.TXT_SEPARATE_ROW_UNIT = New System.Windows.Forms.TextBox() With {.Name = "TXT_SEPARATE_ROW_UNIT"}
        Me.SEPARATE_ROW_UNIT = New System.Windows.Forms.Label() With {.Name = "SEPARATE_ROW_UNIT", .Text = "Separate Row Unit"}
        Me.Panel37 = New System.Windows.Forms.Panel() With {.Name = "Panel37"}
        Me.Panel40 = New System.Windows.Forms.Panel() With {.Name = "Panel40"}
        Me.BTN_NOTDUPLICATEBARCODE = New System.Windows.Forms.Button() With {.Name = "BTN_NOTDUPLICATEBARCODE"}
        Me.CHK_NOTDUPLICATEBARCODE = New System.Windows.Forms.CheckBox() With {.Name = "CHK_NOTDUPLICATEBARCODE"}
        Me.Panel41 = New System.Windows.Forms.Panel() With {.Name = "Panel41"}
        Me.Panel42 = New System.Windows.Forms.Panel() With {.Name = "Panel42"}
        Me.BTN_NOTDUPLICATESHORTNAME = New System.Windows.Forms.Button() With {.Name = "BTN_NOTDUPLICATESHORTNAME"}
        Me.CHK_NOTDUPLICATESHORTNAME = New System.Windows.Forms.CheckBox() With {.Name = "CHK_NOTDUPLICATESHORTNAME"}
        Me.Panel43 = New System.Windows.Forms.Panel() With {.Name = "Panel43"}
        Me.BTN_Groupvisevno = New System.Windows.Forms.Button() With {.Name = "BTN_Groupvisevno"}
        Me.CHK_Groupvisevno = New System.Windows.Forms.CheckBox() With {.Name = "CHK_Groupvisevno"}
        Me.Panel46 = New System.Windows.Forms.Panel() With {.Name = "Panel46"}
        Me.Label29 = New System.Windows.Forms.Label() With {.Name = "Label29", .Text = "Grid Header Font"}
        Me.TXT_GRIDHEADERFONT = New System.Windows.Forms.TextBox() With {.Name = "TXT_GRIDHEADERFONT"}
        Me.BTN_GRIDHEADERFONT = New System.Windows.Forms.Button() With {.Name = "BTN_GRIDHEADERFONT"}
        Me.Panel47 = New System.Windows.Forms.Panel() With {.Name = "Panel47"}
        Me.TXT_GRIDBODYFONT = New System.Windows.Forms.TextBox() With {.Name = "TXT_GRIDBODYFONT"}
        Me.BTN_GRIDBODYFONT = New System.Windows.Forms.Button() With {.Name = "BTN_GRIDBODYFONT"}
        Me.Label12 = New System.Windows.Forms.Label() With {.Name = "Label12", .Text = "Grid Body Font"}
        Me.TabPage1 = New System.Windows.Forms.TabPage() With {.Name = "TabPage1", .Text = "Company / User", .AutoScroll = True}
        Me.Panel48 = New System.Windows.Forms.Panel() With {.Name = "Panel48"}
        Me.BTN_NOTALLOWDATECHANGE = New System.Windows.Forms.Button() With {.Name = "BTN_NOTALLOWDATECHANGE"}
        Me.CHK_NOTALLOWDATECHANGE = New System.Windows.Forms.CheckBox() With {.Name = "CHK_NOTALLOWDATECHANGE"}
        Me.Panel49 = New System.Windows.Forms.Panel() With {.Name = "Panel49"}
        Me.BTN_Companywise = New System.Windows.Forms.Button() With {.Name = "BTN_Companywise"}
        Me.CHK_Companywise = New System.Windows.Forms.CheckBox() With {.Name = "CHK_Companywise"}
        Me.Panel50 = New System.Windows.Forms.Panel() With {.Name = "Panel50"}
        Me.BTN_Userwise = New System.Windows.Forms.Button() With {.Name = "BTN_Userwise"}
        Me.CHK_Userwise = New System.Windows.Forms.CheckBox() With {.Name = "CHK_Userwise"}
        Me.Panel51 = New System.Windows.Forms.Panel() With {.Name = "Panel51"}
        Me.BTN_Petrolbunk = New System.Windows.Forms.Button() With {.Name = "BTN_Petrolbunk"}
        Me.CHK_Petrolbunk = New System.Windows.Forms.CheckBox() With {.Name = "CHK_Petrolbunk"}
        Me.Panel52 = New System.Windows.Forms.Panel() With {.Name = "Panel52"}
        Me.BTN_HEADER_EDIT_ON_ENTER = New System.Windows.Forms.Button() With {.Name = "BTN_HEADER_EDIT_ON_ENTER"}
        Me.CHK_HEADER_EDIT_ON_ENTER = New System.Windows.Forms.CheckBox() With {.Name = "CHK_HEADER_EDIT_ON_ENTER"}
        Me.Panel22 = New System.Windows.Forms.Panel() With {.Name = "Panel22"}
        Me.BTN_SALESCASHDIALOG = New System.Windows.Forms.Button() With {.Name = "BTN_SALESCASHDIALOG"}
        Me.CHK_SALESCASHDIALOG = New System.Windows.Forms.CheckBox() With {.Name = "CHK_SALESCASHDIALOG"}
        Me.Panel16 = New System.Windows.Forms.Panel() With {.Name = "Panel16"}
        Me.BTN_PURCHASECASHDIALOG = New System.Windows.Forms.Button() With {.Name = "BTN_PURCHASECASHDIALOG"}
        Me.CHK_PURCHASECASHDIALOG = New System.Windows.Forms.CheckBox() With {.Name = "CHK_PURCHASECASHDIALOG"}
        Me.Panel53 = New System.Windows.Forms.Panel() With {.Name = "Panel53"}
        Me.BTN_Uservisevno_sales = New System.Windows.Forms.Button() With {.Name = "BTN_Uservisevno_sales"}
        Me.CHK_Uservisevno_sales = New System.Windows.Forms.CheckBox() With {.Name = "CHK_Uservisevno_sales"}
        Me.Panel54 = New System.Windows.Forms.Panel() With {.Name = "Panel54"}
        Me.BTN_CODE = New System.Windows.Forms.Button() With {.Name = "BTN_CODE"}
        Me.CHK_CODE = New System.Windows.Forms.CheckBox() With {.Name = "CHK_CODE"}
        Me.Panel55 = New System.Windows.Forms.Panel() With {.Name = "Panel55"}
        Me.BTN_GROUPGRANDONLY = New System.Windows.Forms.Button() With {.Name = "BTN_GROUPGRANDONLY"}
        Me.CHK_GROUPGRANDONLY = New System.Windows.Forms.CheckBox() With {.Name = "CHK_GROUPGRANDONLY"}
        Me.TabPage2 = New System.Windows.Forms.TabPage() With {.Name = "TabPage2", .Text = "Billing", .AutoScroll = True}
        Me.Panel56 = New System.Windows.Forms.Panel() With {.Name = "Panel56"}
        Me.Panel57 = New System.Windows.Forms.Panel() With {.Name = "Panel57"}
        Me.BTN_CREDIT_ALLOW = New System.Windows.Forms.Button() With {.Name = "BTN_CREDIT_ALLOW"}
        Me.CHK_CREDIT_ALLOW = New System.Windows.Forms.CheckBox() With {.Name = "CHK_CREDIT_ALLOW"}
        Me.Panel58 = New System.Windows.Forms.Panel() With {.Name = "Panel58"}
        Me.BTN_NETAMOUNT_ADJUST_QTY = New System.Windows.Forms.Button() With {.Name = "BTN_NETAMOUNT_ADJUST_QTY"}
        Me.CHK_NETAMOUNT_ADJUST_QTY = New System.Windows.Forms.CheckBox() With {.Name = "CHK_NETAMOUNT_ADJUST_QTY"}
        Me.Panel59 = New System.Windows.Forms.Panel() With {.Name = "Panel59"}
        Me.Panel60 = New System.Windows.Forms.Panel() With {.Name = "Panel60"}
        Me.BTN_PURCHASE_MANUAL_VNO = New System.Windows.Forms.Button() With {.Name = "BTN_PURCHASE_MANUAL_VNO"}
        Me.CHK_PURCHASE_MANUAL_VNO = New System.Windows.Forms.CheckBox() With {.Name = "CHK_PURCHASE_MANUAL_VNO"}
        Me.Panel44 = New System.Windows.Forms.Panel() With {.Name = "Panel44"}
        Me.BTN_ACCOUNTINFO_DETAILED = New System.Windows.Forms.Button() With {.Name = "BTN_ACCOUNTINFO_DETAILED"}
        Me.CHK_ACCOUNTINFO_DETAILED = New System.Windows.Forms.CheckBox() With {.Name = "CHK_ACCOUNTINFO_DETAILED"}
        Me.Panel45 = New System.Windows.Forms.Panel() With {.Name = "Panel45"}
        Me.Panel61 = New System.Windows.Forms.Panel() With {.Name = "Panel61"}
        Me.BTN_ONEDAY_CASH = New System.Windows.Forms.Button() With {.Name = "BTN_ONEDAY_CASH"}
        Me.CHK_ONEDAY_CASH = New System.Windows.Forms.CheckBox() With {.Name = "CHK_ONEDAY_CASH"}
        Me.Panel62 = New System.Windows.Forms.Panel() With {.Name = "Panel62"}
        Me.Panel63 = New System.Windows.Forms.Panel() With {.Name = "Panel63"}
        Me.BTN_TEXTILES = New System.Windows.Forms.Button() With {.Name = "BTN_TEXTILES"}
        Me.CHK_TEXTILES = New System.Windows.Forms.CheckBox() With {.Name = "CHK_TEXTILES"}
        Me.Panel64 = New System.Windows.Forms.Panel() With {.Name = "Panel64"}
        Me.BTN_SALESBARCODEDOWN = New System.Windows.Forms.Button() With {.Name = "BTN_SALESBARCODEDOWN"}
        Me.CHK_SALESBARCODEDOWN = New System.Windows.Forms.CheckBox() With {.Name = "CHK_SALESBARCODEDOWN"}
        Me.Panel65 = New System.Windows.Forms.Panel() With {.Name = "Panel65"}
        Me.BTN_COMPANYWISE_PRODUCT_SALES = New System.Windows.Forms.Button() With {.Name = "BTN_COMPANYWISE_PRODUCT_SALES"}
        Me.CHK_COMPANYWISE_PRODUCT_SALES = New System.Windows.Forms.CheckBox() With {.Name = "CHK_COMPANYWISE_PRODUCT_SALES"}
        Me.Panel66 = New System.Windows.Forms.Panel() With {.Name = "Panel66"}
        Me.BTN_AFTER_SALES_DIRECT_GRID_FOCUS = New System.Windows.Forms.Button() With {.Name = "BTN_AFTER_SALES_DIRECT_GRID_FOCUS"}
        Me.CHK_AFTER_SALES_DIRECT_GRID_FOCUS = New System.Windows.Forms.CheckBox() With {.Name = "CHK_AFTER_SALES_DIRECT_GRID_FOCUS"}
        Me.Panel67 = New System.Windows.Forms.Panel() With {.Name = "Panel67"}
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT = New System.Windows.Forms.Button() With {.Name = "BTN_UNSET_REPRINT_SEARCH_SETPRINT"}
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT = New System.Windows.Forms.CheckBox() With {.Name = "CHK_UNSET_REPRINT_SEARCH_SETPRINT"}
        Me.Panel68 = New System.Windows.Forms.Panel() With {.Name = "Panel68"}
        Me.BTN_CHK_UNSET_SALES_DELETE = New System.Windows.Forms.Button() With {.Name = "BTN_CHK_UNSET_SALES_DELETE"}
        Me.CHK_UNSET_SALES_DELETE = New System.Windows.Forms.CheckBox() With {.Name = "CHK_UNSET_SALES_DELETE"}
        Me.Panel69 = New System.Windows.Forms.Panel() With {.Name = "Panel69"}
        Me.BTN_MANUALBARCODE = New System.Windows.Forms.Button() With {.Name = "BTN_MANUALBARCODE"}
        Me.TXT_MANUALBARCODE = New System.Windows.Forms.TextBox() With {.Name = "TXT_MANUALBARCODE"}
        Me.CHK_MANUALBARCODE = New System.Windows.Forms.CheckBox() With {.Name = "CHK_MANUALBARCODE"}
        Me.Panel70 = New System.Windows.Forms.Panel() With {.Name = "Panel70"}
        Me.BTN_EDITCOMPANYUSER = New System.Windows.Forms.Button() With {.Name = "BTN_EDITCOMPANYUSER"}
        Me.CHK_EDITCOMPANYUSER = New System.Windows.Forms.CheckBox() With {.Name = "CHK_EDITCOMPANYUSER"}
        Me.Panel71 = New System.Windows.Forms.Panel() With {.Name = "Panel71"}
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER = New System.Windows.Forms.Button() With {.Name = "BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER"}
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER = New System.Windows.Forms.CheckBox() With {.Name = "CHK_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER"}
        Me.Panel72 = New System.Windows.Forms.Panel() With {.Name = "Panel72"}
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER = New System.Windows.Forms.Button() With {.Name = "BTN_SET_ENABLE_QTY_ONLY_CASHIER"}
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER = New System.Windows.Forms.CheckBox() With {.Name = "CHK_SET_ENABLE_QTY_ONLY_CASHIER"}
        Me.Panel73 = New System.Windows.Forms.Panel() With {.Name = "Panel73"}
        Me.BTN_DEFAULT_ACCOUNT = New System.Windows.Forms.Button() With {.Name = "BTN_DEFAULT_ACCOUNT"}
        Me.CHK_DEFAULT_ACCOUNT = New System.Windows.Forms.CheckBox() With {.Name = "CHK_DEFAULT_ACCOUNT"}
        Me.Panel74 = New System.Windows.Forms.Panel() With {.Name = "Panel74"}
        Me.BTN_SALESALERT = New System.Windows.Forms.Button() With {.Name = "BTN_SALESALERT"}
        Me.CHK_SALESALERT = New System.Windows.Forms.CheckBox() With {.Name = "CHK_SALESALERT"}
        Me.Panel75 = New System.Windows.Forms.Panel() With {.Name = "Panel75"}
        Me.Panel76 = New System.Windows.Forms.Panel() With {.Name = "Panel76"}
        Me.BTN_PURCHASE_EST_NETAMOUNT = New System.Windows.Forms.Button() With {.Name = "BTN_PURCHASE_EST_NETAMOUNT"}
        Me.CHK_PURCHASE_EST_NETAMOUNT = New System.Windows.Forms.CheckBox() With {.Name = "CHK_PURCHASE_EST_NETAMOUNT"}
        Me.Panel78 = New System.Windows.Forms.Panel() With {.Name = "Panel78"}
        Me.BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG = New System.Windows.Forms.Button() With {.Name = "BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG"}
        Me.CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG = New System.Windows.Forms.CheckBox() With {.Name = "CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG"}
        Me.Panel77 = New System.Windows.Forms.Panel() With {.Name = "Panel77"}
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER = New System.Windows.Forms.Button() With {.Name = "BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER"}
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER = New System.Windows.Forms.CheckBox() With {.Name = "CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER"}
        Me.Panel79 = New System.Windows.Forms.Panel() With {.Name = "Panel79"}
        Me.BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE = New System.Windows.Forms.Button() With {.Name = "BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE"}
        Me.CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE = New System.Windows.Forms.CheckBox() With {.Name = "CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE"}
        Me.Panel80 = New System.Windows.Forms.Panel() With {.Name = "Panel80"}
        Me.BTN_DAY_USER_BILL_VNO = New System.Windows.Forms.Button() With {.Name = "BTN_DAY_USER_BILL_VNO"}
        Me.CHK_DAY_USER_BILL_VNO = New System.Windows.Forms.CheckBox() With {.Name = "CHK_DAY_USER_BILL_VNO"}
        Me.Panel81 = New System.Windows.Forms.Panel() With {.Name = "Panel81"}
        Me.BTN_MEDICAL = New System.Windows.Forms.Button() With {.Name = "BTN_MEDICAL"}
        Me.CHK_MEDICAL = New System.Windows.Forms.CheckBox() With {.Name = "CHK_MEDICAL"}
        Me.Panel82 = New System.Windows.Forms.Panel() With {.Name = "Panel82"}
        Me.BTN_NEWCASHFORM = New System.Windows.Forms.Button() With {.Name = "BTN_NEWCASHFORM"}
        Me.CHK_NEWCASHFORM = New System.Windows.Forms.CheckBox() With {.Name = "CHK_NEWCASHFORM"}
        Me.Panel83 = New System.Windows.Forms.Panel() With {.Name = "Panel83"}
        Me.BTN_PURCHASEGROUPGRANDONLY = New System.Windows.Forms.Button() With {.Name = "BTN_PURCHASEGROUPGRANDONLY"}
        Me.CHK_PURCHASEGROUPGRANDONLY = New System.Windows.Forms.CheckBox() With {.Name = "CHK_PURCHASEGROUPGRANDONLY"}
        Me.Panel84 = New System.Windows.Forms.Panel() With {.Name = "Panel84"}
        Me.BTN_SALES_GRIDREADONLY_CASHIER = New System.Windows.Forms.Button() With {.Name = "BTN_SALES_GRIDREADONLY_CASHIER"}
        Me.CHK_SALES_GRIDREADONLY_CASHIER = New System.Windows.Forms.CheckBox() With {.Name = "CHK_SALES_GRIDREADONLY_CASHIER"}
        Me.Panel85 = New System.Windows.Forms.Panel() With {.Name = "Panel85"}
        Me.BTN_MEDICAL_PRESCRIPTION_SALES = New System.Windows.Forms.Button() With {.Name = "BTN_MEDICAL_PRESCRIPTION_SALES"}
        Me.CHK_MEDICAL_PRESCRIPTION_SALES = New System.Windows.Forms.CheckBox() With {.Name = "CHK_MEDICAL_PRESCRIPTION_SALES"}
        Me.Panel86 = New System.Windows.Forms.Panel() With {.Name = "Panel86"}
        Me.BTN_INCLUSIVERATE = New System.Windows.Forms.Button() With {.Name = "BTN_INCLUSIVERATE"}
        Me.CHK_INCLUSIVERATE = New System.Windows.Forms.CheckBox() With {.Name = "CHK_INCLUSIVERATE"}
        Me.Panel87 = New System.Windows.Forms.Panel() With {.Name = "Panel87"}
        Me.BTN_WEIGHTSCALES = New System.Windows.Forms.Button() With {.Name = "BTN_WEIGHTSCALES"}
        Me.CHK_WEIGHTSCALES = New System.Windows.Forms.CheckBox() With {.Name = "CHK_WEIGHTSCALES"}
        Me.Panel88 = New System.Windows.Forms.Panel() With {.Name = "Panel88"}
        Me.BTN_BARCODEPRINT = New System.Windows.Forms.Button() With {.Name = "BTN_BARCODEPRINT"}
        Me.TXT_BARCODEPRINT = New System.Windows.Forms.TextBox() With {.Name = "TXT_BARCODEPRINT"}
        Me.Label14 = New System.Windows.Forms.Label() With {.Name = "Label14", .Text = "Barcode Print"}
        Me.Button1 = New System.Windows.Forms.Button() With {.Name = "Button1"}
        Me.TextBox1 = New System.Windows.Forms.TextBox() With {.Name = "TextBox1"}
        Me.Label13 = New System.Windows.Forms.Label() With {.Name = "Label13", .Text = "Label13"}
        Me.Panel89 = New System.Windows.Forms.Panel() With {.Name = "Panel89"}
        Me.BTN_PACKQTY = New System.Windows.Forms.Button() With {.Name = "BTN_PACKQTY"}
        Me.CHK_PACKQTY = New System.Windows.Forms.CheckBox() With {.Name = "CHK_PACKQTY"}
        Me.TabPage3 = New System.Windows.Forms.TabPage() With {.Name = "TabPage3", .Text = "Super Market", .AutoScroll = True}
        Me.Panel90 = New System.Windows.Forms.Panel() With {.Name = "Panel90"}
        Me.BTN_SUPERMART = New System.Windows.Forms.Button() With {.Name = "BTN_SUPERMART"}
        Me.CHK_SUPERMART = New System.Windows.Forms.CheckBox() With {.Name = "CHK_SUPERMART"}
        Me.Panel94 = New System.Windows.Forms.Panel() With {.Name = "Panel94"}
        Me.BTN_SM_PRICELIST = New System.Windows.Forms.Button() With {.Name = "BTN_SM_PRICELIST"}
        Me.CMB_SM_PRICELIST = New System.Windows.Forms.ComboBox() With {.Name = "CMB_SM_PRICELIST"}
        Me.Label18 = New System.Windows.Forms.Label() With {.Name = "Label18", .Text = "Price List"}
        Me.Panel92 = New System.Windows.Forms.Panel() With {.Name = "Panel92"}
        Me.BTN_SM_DISCOUNT = New System.Windows.Forms.Button() With {.Name = "BTN_SM_DISCOUNT"}
        Me.TXT_SM_MANUALDISCOUNT = New System.Windows.Forms.TextBox() With {.Name = "TXT_SM_MANUALDISCOUNT"}
        Me.Label16 = New System.Windows.Forms.Label() With {.Name = "Label16", .Text = "Manual Discount"}
        Me.Panel91 = New System.Windows.Forms.Panel() With {.Name = "Panel91"}
        Me.CMB_SM_DISCOUNT = New System.Windows.Forms.ComboBox() With {.Name = "CMB_SM_DISCOUNT"}
        Me.Label15 = New System.Windows.Forms.Label() With {.Name = "Label15", .Text = "Discount"}
        Me.Panel93 = New System.Windows.Forms.Panel() With {.Name = "Panel93"}
        Me.BTN_ALLOW_ALL_GO_TO_OPTION = New System.Windows.Forms.Button() With {.Name = "BTN_ALLOW_ALL_GO_TO_OPTION"}
        Me.CHK_ALLOW_ALL_GO_TO_OPTION = New System.Windows.Forms.CheckBox() With {.Name = "CHK_ALLOW_ALL_GO_TO_OPTION"}
        Me.Panel95 = New System.Windows.Forms.Panel() With {.Name = "Panel95"}
        Me.BTN_ALLOW_CHANGE_BATCH_PRODUCT = New System.Windows.Forms.Button() With {.Name = "BTN_ALLOW_CHANGE_BATCH_PRODUCT"}
        Me.CHK_ALLOW_CHANGE_BATCH_PRODUCT = New System.Windows.Forms.CheckBox() With {.Name = "CHK_ALLOW_CHANGE_BATCH_PRODUCT"}
        Me.Panel96 = New System.Windows.Forms.Panel() With {.Name = "Panel96"}
        Me.BTN_SHIFTMINUS = New System.Windows.Forms.Button() With {.Name = "BTN_SHIFTMINUS"}
        Me.CHK_SHIFTMINUS = New System.Windows.Forms.CheckBox() With {.Name = "CHK_SHIFTMINUS"}
        Me.Panel97 = New System.Windows.Forms.Panel() With {.Name = "Panel97"}
        Me.BTN_SUPERPURCHASE = New System.Windows.Forms.Button() With {.Name = "BTN_SUPERPURCHASE"}
        Me.CHK_SUPERPURCHASE = New System.Windows.Forms.CheckBox() With {.Name = "CHK_SUPERPURCHASE"}
        Me.Panel98 = New System.Windows.Forms.Panel() With {.Name = "Panel98"}
        Me.BTN_SUPERDISCOUNT = New System.Windows.Forms.Button() With {.Name = "BTN_SUPERDISCOUNT"}
        Me.TXT_SUPERDISCOUNT = New System.Windows.Forms.TextBox() With {.Name = "TXT_SUPERDISCOUNT"}
        Me.Label17 = New System.Windows.Forms.Label() With {.Name = "Label17", .Text = "Super Discount"}
        Me.Panel99 = New System.Windows.Forms.Panel() With {.Name = "Panel99"}
        Me.BTN_Shiftclose = New System.Windows.Forms.Button() With {.Name = "BTN_Shiftclose"}
        Me.CHK_Shiftclose = New System.Windows.Forms.CheckBox() With {.Name = "CHK_Shiftclose"}
        Me.SuspendLayout()
        Me.TABCONTROL.TabPages.AddRange(New System.Windows.Forms.TabPage() {Me.GENERALTAB, Me.SALESTAB, Me.PRODUCTTAB, Me.PURCHASETAB, Me.TabPage1, Me.TabPage2, Me.TabPage3})
        Row(Me.GENERALTAB, Me.G_PNL1, Me.Panel3, Me.Label8, Me.CMB_BARCODESEARCH, Me.BTN_BARCODESEARCH)
        Row(Me.GENERALTAB, Me.G_PNL2, Me.Panel5, Me.PNL2, Me.TXT_TOPSEARCH, Me.BTN_TOPSEARCH)
        Row(Me.GENERALTAB, Me.Panel27, Me.Panel28, Me.Label4, Me.CMB_VATTYPE, Me.BTN_VATTYPE)
        Row(Me.GENERALTAB, Me.Panel29, Me.Panel30, Me.CHK_WEIGHTSCALE, Me.BTN_WEIGHTSCALE)
        Row(Me.GENERALTAB, Me.Panel31, Me.Panel32, Me.CHK_SMS, Me.BTN_SMS)
        Row(Me.GENERALTAB, Me.Panel33, Me.Panel34, Me.CHK_POINTS, Me.TXT_POINTSAMOUNT, Me.Label10, Me.TXT_POINTSPOINTS)
        Row(Me.GENERALTAB, Me.Panel35, Me.Label9, Me.CMB_POINTSTYPE, Me.Label11, Me.Txt_POINTSDISCOUNT, Me.BTN_POINTS)
        Row(Me.GENERALTAB, Me.Panel38, Me.Panel39, Me.Label1, Me.TXT_PRINTKEY, Me.BTN_PRINTKEY)
        Row(Me.GENERALTAB, Me.Panel46, Me.Label29, Me.TXT_GRIDHEADERFONT, Me.BTN_GRIDHEADERFONT)
        Row(Me.GENERALTAB, Me.Panel47, Me.Label12, Me.TXT_GRIDBODYFONT, Me.BTN_GRIDBODYFONT)
        Row(Me.SALESTAB, Me.S_PNL1, Me.Panel18, Me.Label7, Me.CMB_EXPIRYPRODUCT, Me.BTN_EXPIRYPRODUCT)
        Row(Me.SALESTAB, Me.S_PNL2, Me.Panel19, Me.CHK_BARCODE_FOCUS, Me.BTN_BARCODE_FOCUS)
        Row(Me.SALESTAB, Me.S_PNL3, Me.Panel12, Me.CHK_ZEROQTY, Me.BTN_ZEROQTY)
        Row(Me.SALESTAB, Me.S_PNL4, Me.Panel20, Me.CHK_BENEFIT_SEARCH, Me.BTN_BENEFIT_SEARCH)
        Row(Me.SALESTAB, Me.S_PNL5, Me.Panel10, Me.CHK_AFTER_SALES_HEADER_CLEAR, Me.BTN_AFTER_SALES_HEADER_CLEAR)
        Row(Me.SALESTAB, Me.S_PNL6, Me.Panel4, Me.Label2, Me.CMB_NEGATIVESTOCK, Me.BTN_NEGATIVESTOCK)
        Row(Me.SALESTAB, Me.Panel17, Me.CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS, Me.BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS)
        Row(Me.PRODUCTTAB, Me.P_PNL1, Me.Panel6, Me.Label6, Me.TXT_DEFAULT_UNIT, Me.BTN_DEFAULT_UNIT)
        Row(Me.PRODUCTTAB, Me.Panel2, Me.Panel7, Me.Label5, Me.TXT_GRID_ROW_HEIGHT, Me.BTN_GRID_ROW_HEIGHT)
        Row(Me.PRODUCTTAB, Me.Panel36, Me.SEPARATE_ROW_UNIT, Me.TXT_SEPARATE_ROW_UNIT, Me.BTN_SEPARATE_ROW_UNIT)
        Row(Me.PRODUCTTAB, Me.Panel37, Me.Panel40, Me.CHK_NOTDUPLICATEBARCODE, Me.BTN_NOTDUPLICATEBARCODE)
        Row(Me.PRODUCTTAB, Me.Panel41, Me.Panel42, Me.CHK_NOTDUPLICATESHORTNAME, Me.BTN_NOTDUPLICATESHORTNAME)
        Row(Me.PURCHASETAB, Me.Panel8, Me.Label3, Me.CMB_PRODUCTSEARCH, Me.BTN_PRODUCTSEARCH)
        Row(Me.PURCHASETAB, Me.Panel11, Me.Panel13, Me.CHK_AUTOBATCH, Me.BTN_AUTOBATCH)
        Row(Me.PURCHASETAB, Me.Panel1, Me.Panel9, Me.CHK_BATCH, Me.BTN_BATCH)
        Row(Me.PURCHASETAB, Me.Panel14, Me.Panel15, Me.CHK_EXPIRYDATE, Me.BTN_EXPIRYDATE)
        Row(Me.PURCHASETAB, Me.Panel21, Me.CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS, Me.BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS)
        Row(Me.PURCHASETAB, Me.Panel25, Me.Panel26, Me.CHK_AFTER_PURCHASE_HEADER_CLEAR, Me.BTN_AFTER_PURCHASE_HEADER_CLEAR)
        Row(Me.PURCHASETAB, Me.Panel23, Me.Panel24, Me.CHK_BATCHSELECTHIDEZEROQTY, Me.BTN_BATCHSELECTHIDEZEROQTY)
        Row(Me.TabPage1, Me.Panel48, Me.CHK_NOTALLOWDATECHANGE, Me.BTN_NOTALLOWDATECHANGE)
        Row(Me.TabPage1, Me.Panel49, Me.CHK_Companywise, Me.BTN_Companywise)
        Row(Me.TabPage1, Me.Panel50, Me.CHK_Userwise, Me.BTN_Userwise)
        Row(Me.TabPage1, Me.Panel51, Me.CHK_Petrolbunk, Me.BTN_Petrolbunk)
        Row(Me.TabPage1, Me.Panel52, Me.CHK_HEADER_EDIT_ON_ENTER, Me.BTN_HEADER_EDIT_ON_ENTER)
        Row(Me.TabPage1, Me.Panel22, Me.CHK_SALESCASHDIALOG, Me.BTN_SALESCASHDIALOG)
        Row(Me.TabPage1, Me.Panel16, Me.CHK_PURCHASECASHDIALOG, Me.BTN_PURCHASECASHDIALOG)
        Row(Me.TabPage1, Me.Panel53, Me.CHK_Uservisevno_sales, Me.BTN_Uservisevno_sales)
        Row(Me.TabPage1, Me.Panel43, Me.CHK_Groupvisevno, Me.BTN_Groupvisevno)
        Row(Me.TabPage1, Me.Panel54, Me.CHK_CODE, Me.BTN_CODE)
        Row(Me.TabPage1, Me.Panel55, Me.CHK_GROUPGRANDONLY, Me.BTN_GROUPGRANDONLY)
        Row(Me.TabPage2, Me.Panel56, Me.Panel57, Me.CHK_CREDIT_ALLOW, Me.BTN_CREDIT_ALLOW)
        Row(Me.TabPage2, Me.Panel58, Me.CHK_NETAMOUNT_ADJUST_QTY, Me.BTN_NETAMOUNT_ADJUST_QTY)
        Row(Me.TabPage2, Me.Panel59, Me.Panel60, Me.CHK_PURCHASE_MANUAL_VNO, Me.BTN_PURCHASE_MANUAL_VNO)
        Row(Me.TabPage2, Me.Panel44, Me.CHK_ACCOUNTINFO_DETAILED, Me.BTN_ACCOUNTINFO_DETAILED)
        Row(Me.TabPage2, Me.Panel45, Me.Panel61, Me.CHK_ONEDAY_CASH, Me.BTN_ONEDAY_CASH)
        Row(Me.TabPage2, Me.Panel62, Me.Panel63, Me.CHK_TEXTILES, Me.BTN_TEXTILES)
        Row(Me.TabPage2, Me.Panel64, Me.CHK_SALESBARCODEDOWN, Me.BTN_SALESBARCODEDOWN)
        Row(Me.TabPage2, Me.Panel65, Me.CHK_COMPANYWISE_PRODUCT_SALES, Me.BTN_COMPANYWISE_PRODUCT_SALES)
        Row(Me.TabPage2, Me.Panel66, Me.CHK_AFTER_SALES_DIRECT_GRID_FOCUS, Me.BTN_AFTER_SALES_DIRECT_GRID_FOCUS)
        Row(Me.TabPage2, Me.Panel67, Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT, Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT)
        Row(Me.TabPage2, Me.Panel68, Me.CHK_UNSET_SALES_DELETE, Me.BTN_CHK_UNSET_SALES_DELETE)
        Row(Me.TabPage2, Me.Panel69, Me.CHK_MANUALBARCODE, Me.TXT_MANUALBARCODE, Me.BTN_MANUALBARCODE)
        Row(Me.TabPage2, Me.Panel70, Me.CHK_EDITCOMPANYUSER, Me.BTN_EDITCOMPANYUSER)
        Row(Me.TabPage2, Me.Panel71, Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER, Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER)
        Row(Me.TabPage2, Me.Panel72, Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER, Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER)
        Row(Me.TabPage2, Me.Panel77, Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER, Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER)
        Row(Me.TabPage2, Me.Panel73, Me.CHK_DEFAULT_ACCOUNT, Me.BTN_DEFAULT_ACCOUNT)
        Row(Me.TabPage2, Me.Panel74, Me.CHK_SALESALERT, Me.BTN_SALESALERT)
        Row(Me.TabPage2, Me.Panel75, Me.Panel76, Me.CHK_PURCHASE_EST_NETAMOUNT, Me.BTN_PURCHASE_EST_NETAMOUNT)
        Row(Me.TabPage2, Me.Panel78, Me.CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG, Me.BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG)
        Row(Me.TabPage2, Me.Panel79, Me.CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE, Me.BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE)
        Row(Me.TabPage2, Me.Panel80, Me.CHK_DAY_USER_BILL_VNO, Me.BTN_DAY_USER_BILL_VNO)
        Row(Me.TabPage2, Me.Panel81, Me.CHK_MEDICAL, Me.BTN_MEDICAL)
        Row(Me.TabPage2, Me.Panel82, Me.CHK_NEWCASHFORM, Me.BTN_NEWCASHFORM)
        Row(Me.TabPage2, Me.Panel83, Me.CHK_PURCHASEGROUPGRANDONLY, Me.BTN_PURCHASEGROUPGRANDONLY)
        Row(Me.TabPage2, Me.Panel84, Me.CHK_SALES_GRIDREADONLY_CASHIER, Me.BTN_SALES_GRIDREADONLY_CASHIER)
        Row(Me.TabPage2, Me.Panel85, Me.CHK_MEDICAL_PRESCRIPTION_SALES, Me.BTN_MEDICAL_PRESCRIPTION_SALES)
        Row(Me.TabPage2, Me.Panel86, Me.CHK_INCLUSIVERATE, Me.BTN_INCLUSIVERATE)
        Row(Me.TabPage2, Me.Panel87, Me.CHK_WEIGHTSCALES, Me.BTN_WEIGHTSCALES)
        Row(Me.TabPage2, Me.Panel88, Me.Label14, Me.TXT_BARCODEPRINT, Me.BTN_BARCODEPRINT, Me.Label13, Me.TextBox1, Me.Button1)
        Row(Me.TabPage2, Me.Panel89, Me.CHK_PACKQTY, Me.BTN_PACKQTY)
        Row(Me.TabPage3, Me.Panel90, Me.CHK_SUPERMART, Me.BTN_SUPERMART)
        Row(Me.TabPage3, Me.Panel94, Me.Label18, Me.CMB_SM_PRICELIST, Me.BTN_SM_PRICELIST)
        Row(Me.TabPage3, Me.Panel91, Me.Label15, Me.CMB_SM_DISCOUNT)
        Row(Me.TabPage3, Me.Panel92, Me.Label16, Me.TXT_SM_MANUALDISCOUNT, Me.BTN_SM_DISCOUNT)
        Row(Me.TabPage3, Me.Panel93, Me.CHK_ALLOW_ALL_GO_TO_OPTION, Me.BTN_ALLOW_ALL_GO_TO_OPTION)
        Row(Me.TabPage3, Me.Panel95, Me.CHK_ALLOW_CHANGE_BATCH_PRODUCT, Me.BTN_ALLOW_CHANGE_BATCH_PRODUCT)
        Row(Me.TabPage3, Me.Panel96, Me.CHK_SHIFTMINUS, Me.BTN_SHIFTMINUS)
        Row(Me.TabPage3, Me.Panel97, Me.CHK_SUPERPURCHASE, Me.BTN_SUPERPURCHASE)
        Row(Me.TabPage3, Me.Panel98, Me.Label17, Me.TXT_SUPERDISCOUNT, Me.BTN_SUPERDISCOUNT)
        Row(Me.TabPage3, Me.Panel99, Me.CHK_Shiftclose, Me.BTN_Shiftclose)
        '
        'GENERALOPTION
        '
        Me.ClientSize = New System.Drawing.Size(780, 560)
        Me.Controls.Add(Me.TABCONTROL)
        Me.Name = "GENERALOPTION"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "General Options"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Places one option row below the rows already on the page: the panels given nest in one another, the
    ''' other controls stand left to right in the innermost one. A check box shows its option's name, a
    ''' BTN_ button reads "Save".
    ''' </summary>
    Private Sub Row(ByVal Page As System.Windows.Forms.Control, ByVal ParamArray Items() As System.Windows.Forms.Control)
        Dim Host As System.Windows.Forms.Control = Page, X As Integer = 8
        For Each C In Items
            If TypeOf C Is System.Windows.Forms.Panel Then
                If Host Is Page Then C.SetBounds(0, Page.Controls.Count * 32, 750, 32) Else C.Dock = System.Windows.Forms.DockStyle.Fill
                Host.Controls.Add(C)
                Host = C
                Continue For
            End If
            Dim W As Integer = 150
            If TypeOf C Is System.Windows.Forms.CheckBox Then
                W = 306 : C.Text = C.Name.Substring(4).Replace("_", " ")
            ElseIf TypeOf C Is System.Windows.Forms.Button Then
                W = 70 : C.Text = If(C.Name.StartsWith("BTN_"), "Save", C.Name)
            End If
            C.SetBounds(X, 5, W, 23)
            Host.Controls.Add(C)
            X += W + 6
        Next
    End Sub

End Class
