' Exposes page, print and data-source settings as properties that a PropertyGrid can display and
' edit. Every getter and setter passes straight through to a member reached through CUI_Voucher,
' so this class holds no state of its own. The grid uses the CategoryAttribute values to group the
' properties. TypeConverter names the converter the grid uses to convert and offer values, and
' DefaultValue and ReadOnly control how the grid marks or locks a value.
Imports System.ComponentModel

''' <summary>
''' All instances read and write the same CUI_Voucher members, so two instances shown in two grids
''' edit one set of settings. Edits stay in CUI_Voucher after this object is discarded.
''' </summary>
Public Class CUI_Page_Property
    '_____________From cui_Page_Properties_______________

    <CategoryAttribute("01.GENERAL")> _
    <TypeConverterAttribute(GetType(ClsBilltype))> _
    Public Property P01_BillFor() As String
        Get
            ' Values pass through unchanged in both directions, with no checking, so whatever the
            ' grid or converter produces is stored as it is.
            Return CUI_Voucher._PBillFor
        End Get
        Set(ByVal Value As String)
            CUI_Voucher._PBillFor = Value
        End Set
    End Property

    <CategoryAttribute("01.GENERAL")> _
    Public Property P02_BillID() As String
        Get
            Return CUI_Voucher._PBillID
        End Get
        Set(ByVal Value As String)
            CUI_Voucher._PBillID = Value
        End Set
    End Property


    ''' <summary>
    ''' DefaultValue only tells the grid when to show a value as changed and what Reset restores; it
    ''' never sets the stored member.
    ''' </summary>
    <CategoryAttribute("01.GENERAL"), _
    DefaultValue(5)> _
    Public Property P03_BillName() As String
        Get
            Return CUI_Voucher._PBillName
        End Get
        Set(ByVal Value As String)
            CUI_Voucher._PBillName = Value
        End Set
    End Property


    ''' <summary>
    ''' Padding is a structure, so the getter returns a copy; a change reaches CUI_Voucher only when
    ''' the whole value comes back through the setter.
    ''' </summary>
    <CategoryAttribute("04.MARGIN"), _
    DefaultValue(5)> _
    Public Property P12_Margin() As Padding
        Get
            Return CUI_Voucher._PMargin
        End Get
        Set(ByVal Value As Padding)
            CUI_Voucher._PMargin = Value
        End Set
    End Property


    <CategoryAttribute("05.DEFAULT PRINT"), _
    DefaultValue(True)> _
    Public Property P13_Setdefault() As Boolean
        Get
            Return CUI_Voucher._PSetDefault
        End Get
        Set(ByVal Value As Boolean)
            CUI_Voucher._PSetDefault = Value
        End Set
    End Property

    ''' <summary>
    ''' Category names start with a number because the grid sorts categories alphabetically, which
    ''' keeps "06.PAGE TYPE" after "05.DEFAULT PRINT". The P-number prefixes order the properties
    ''' within a category the same way.
    ''' </summary>
    <CategoryAttribute("06.PAGE TYPE"), _
    TypeConverter(GetType(ClsPageType)), _
    DefaultValue(5)> _
    Public Property P14_Pagetype() As String
        Get
            Return CUI_Voucher._PPaperType
        End Get
        Set(ByVal Value As String)
            CUI_Voucher._PPaperType = Value
        End Set
    End Property

    <CategoryAttribute("07.PAGE MAXROW"), _
   DefaultValue(5)> _
   Public Property P15_Rows() As String
        Get
            Return CUI_Voucher._PPaperRows
        End Get
        Set(ByVal Value As String)
            CUI_Voucher._PPaperRows = Value
        End Set
    End Property

    ''' <summary>
    ''' Shares "08.PAGE SIZE" with P17_PaperName so the two appear together in the grid, but they
    ''' are stored in separate members and nothing here keeps them consistent.
    ''' </summary>
    <CategoryAttribute("08.PAGE SIZE"),
    DefaultValue(5)> _
    Public Property P16_Size() As Size
        Get
            Return CUI_Voucher._PPaperSize
        End Get
        Set(ByVal Value As Size)
            CUI_Voucher._PPaperSize = Value
        End Set
    End Property


    <CategoryAttribute("08.PAGE SIZE"), _
   TypeConverter(GetType(ClsPaperName)), _
    DefaultValue(5)> _
    Public Property P17_PaperName() As String
        Get
            Return CUI_Voucher._PPaperName
        End Get
        Set(ByVal Value As String)
            CUI_Voucher._PPaperName = Value
        End Set
    End Property

    <CategoryAttribute("09.PRINTER"), _
    TypeConverter(GetType(ClsPrinterName)), _
    DefaultValue(5)> _
    Public Property P18_Printername() As String
        Get
            Return CUI_Voucher._PPrinterName
        End Get
        Set(ByVal Value As String)
            CUI_Voucher._PPrinterName = Value
        End Set
    End Property


    <CategoryAttribute("10.TABLES"), _
    TypeConverter(GetType(ClsTableList)), _
    DefaultValue(5)> _
    Public Property P19_Table() As String
        Get
            Return CUI_Voucher._PTableList
        End Get
        Set(ByVal Value As String)
            CUI_Voucher._PTableList = Value
        End Set
    End Property

    <CategoryAttribute("11.BASE TABLE"), _
   TypeConverter(GetType(ClsBaseTable))> _
    Public Property P20_BaseTable() As String
        Get
            Return CUI_Voucher._PBaseTable
        End Get
        Set(ByVal Value As String)
            CUI_Voucher._PBaseTable = Value
        End Set
    End Property

    <CategoryAttribute("11.BASE TABLE"), _
    TypeConverter(GetType(ClsBaseField))> _
    Public Property P21_BaseField() As String
        Get
            Return CUI_Voucher._PBaseField
        End Get
        Set(ByVal Value As String)
            CUI_Voucher._PBaseField = Value
        End Set
    End Property


    ''' <summary>
    ''' ReadOnly(True) only stops editing in the grid; code can still assign through the setter.
    ''' This property uses the same converter as P21_BaseField.
    ''' </summary>
    <CategoryAttribute("12.ZOOM"), _
    TypeConverter(GetType(ClsBaseField)), _
    [ReadOnly](True)> _
    Public Property P22_Zoom() As String
        Get
            Return CUI_Voucher._PZoom
        End Get
        Set(ByVal Value As String)
            CUI_Voucher._PZoom = Value
        End Set
    End Property

    ''' <summary>
    ''' Has no converter, so the grid edits the condition as free text.
    ''' </summary>
    <CategoryAttribute("13.CONDITION")>
    Public Property P23_Condition() As String
        Get
            Return CUI_Voucher._PCondition
        End Get
        Set(ByVal Value As String)
            CUI_Voucher._PCondition = Value
        End Set
    End Property

End Class
