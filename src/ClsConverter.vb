' System.ComponentModel provides StringConverter and the Category, TypeConverter, ReadOnly and
' DefaultValue attributes. The property grid reads these to decide how each property below is
' grouped and edited.
Imports System.ComponentModel

''' <summary>
''' Gives the property grid a fixed drop-down of two text values. GetStandardValuesExclusive is not
''' overridden, and StringConverter's base answer for it is False. So the grid still accepts typed
''' text that is not in the list.
''' </summary>
Public Class ClsFormula
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        ' The order of the Add calls is the order of the entries in the returned collection.
        Dim arr As New ArrayList()
        arr.Add("Text")
        arr.Add("Number")
        Return New StandardValuesCollection(arr)
    End Function

    ''' <summary>
    ''' Returning True makes the grid call GetStandardValues and show a drop-down. With False the
    ''' property could only be typed as free text, and the list above would never be offered.
    ''' </summary>
    Public Overrides Function GetStandardValuesSupported(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function

End Class

''' <summary>
''' Offers the same two entries as ClsFormula plus "Date" and "Image". It works the same way: a
''' fixed list, editable as free text because exclusivity is left at the base default.
''' </summary>
Public Class ClsDataType
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Dim arr As New ArrayList()
        arr.Add("Text")
        arr.Add("Number")
        arr.Add("Date")
        arr.Add("Image")
        Return New StandardValuesCollection(arr)
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function
End Class 'ClsDataType

''' <summary>
''' Supplies five sort choices, with "None" first, so the first entry means no sorting is chosen.
''' </summary>
Public Class ClsSort
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Dim arr As New ArrayList()
        arr.Add("None")
        arr.Add("Asc")
        arr.Add("Desc")
        arr.Add("RemoveCharAsc")
        arr.Add("RemoveCharDesc")
        Return New StandardValuesCollection(arr)
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function 'GetStandardValuesSupported
End Class 'clsSort

''' <summary>
''' A one-entry list. The drop-down offers only "SNO", but because the list is not exclusive the
''' user can still type another value.
''' </summary>
Public Class ClsPrefix
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Dim arr As New ArrayList()
        arr.Add("SNO")
        Return New StandardValuesCollection(arr)
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function 'GetStandardValuesSupported
End Class


''' <summary>
''' Lists three field kinds for a property that uses this converter, in the order Table, Shape,
''' Text.
''' </summary>
Public Class ClsFieldType
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Dim arr As New ArrayList()
        arr.Add("Table")
        arr.Add("Shape")
        arr.Add("Text")
        Return New StandardValuesCollection(arr)
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function 'GetStandardValuesSupported
End Class 'ClsFieldType

''' <summary>
''' Offers five aggregate names as plain strings. Picking one only stores the text. No computation
''' happens in this converter.
''' </summary>
Public Class ClsFunction
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Dim arr As New ArrayList()
        arr.Add("Sum")
        arr.Add("Avg")
        arr.Add("Max")
        arr.Add("Min")
        arr.Add("Count")
        Return New StandardValuesCollection(arr)
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function 'GetStandardValuesSupported
End Class 'ClsFunction

''' <summary>
''' Offers date and time patterns. Each entry is one whole string: a bracketed number, a dot, then
''' the pattern.
''' </summary>
Public Class ClsDateFormat
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Dim arr As New ArrayList()
        ' The bracketed number and the dot are part of the stored value. Whatever reads the chosen
        ' property receives "(0).MMM dd yyyy hh:mmtt" as written, not just the pattern after the
        ' dot.
        arr.Add("(0).MMM dd yyyy hh:mmtt")
        arr.Add("(1).MM/dd/yyyy")
        arr.Add("(2).yy.MM.dd")
        arr.Add("(3).dd/MM/yyyy")
        arr.Add("(4).dd.MM.yy")
        arr.Add("(5).dd/MM/yyyy")
        arr.Add("(6).dd-MMM-yy")
        ' The bracketed numbers are not contiguous. The list holds exactly the eighteen entries
        ' added here, so a number that is missing from the list is only available by typing it.
        arr.Add("(8).hh.mm.ss")
        arr.Add("(9).MMM dd yyyy hh:mm:ss")
        arr.Add("(11).yy/MM/dd")
        arr.Add("(12).yyMMdd")
        arr.Add("(13).MM/dd/yyyy hh:mm")
        arr.Add("(14).hh:mm:ss:msec")
        arr.Add("(102).yyyy.MM.dd")
        arr.Add("(104).dd.MM.yyyy")
        arr.Add("(109).MMM dd yyyy hh:mm:ss")
        arr.Add("(112).yyyyMMdd")
        arr.Add("(126).yyyy-MM-ddThh:mm:ss")
        Return New StandardValuesCollection(arr)
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function 'GetStandardValuesSupported
End Class 'ClsDateFormat

''' <summary>
''' Serves as the object shown in a property grid for header-level details. It stores nothing
''' itself: each property reads and writes a member of GUI_Voucher. The grid therefore shows and
''' changes that state directly, and every view bound to the same GUI_Voucher member sees the change
''' at once. All five properties are marked read-only, so the grid only displays them, while code
''' can still assign them through the setters.
''' </summary>
Public Class GuI_Head_Property
    Inherits StringConverter

    ''' <summary>
    ''' The numeric prefixes on category names ("01.", "02.") and on property names (H01_…H05_) make
    ''' an alphabetically sorted grid list groups and rows in this order.
    ''' </summary>
    <Category("01.GENERAL")> _
    <TypeConverter(GetType(ClsBilltype))> _
    <[ReadOnly](True)> _
    Public Property H01_BILLFOR() As String
        Get
            ' ReadOnly(True) only blocks editing in the grid. Assigning H01_BILLFOR from code
            ' still reaches this setter and overwrites GUI_Voucher._PBillFor.
            Return GUI_Voucher._PBillFor
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PBillFor = Value
        End Set
    End Property

    <[ReadOnly](True)> _
    <Category("01.GENERAL")> _
    Public Property H02_BILLNAME() As String
        Get
            Return GUI_Voucher._PBillName
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PBillName = Value
        End Set
    End Property

    <Category("02.LINE")> _
    <[ReadOnly](True)> _
    Public Property H03_LINEHEAD() As String
        Get
            Return GUI_Voucher._LLineHead
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._LLineHead = Value
        End Set
    End Property

    <Category("02.LINE")> _
    <[ReadOnly](True)> _
    Public Property H04_TOTALLINES() As String
        Get
            ' The line total is exposed as a String, so whatever sits in _HTotalLines is shown as
            ' text without numeric validation.
            Return GUI_Voucher._HTotalLines
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._HTotalLines = Value
        End Set
    End Property

    <[ReadOnly](True)> _
    <Category("02.LINE")> _
    Public Property H05_TOTALHEIGHT() As String
        Get
            Return GUI_Voucher._HTotalHeight
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._HTotalHeight = Value
        End Set
    End Property

End Class 'GuI_Head_Property


''' <summary>
''' Serves as the property-grid view of a single line's settings, forwarding every property to a
''' GUI_Voucher member, as the head and page classes do. Bill fields are shared with those classes:
''' L01_BillFor, H01_BILLFOR and P01_BillFor all read and write _PBillFor, so an edit through the
''' page view appears here as well.
''' </summary>
Public Class GuI_Line_Propery

    Inherits StringConverter

    <TypeConverter(GetType(ClsBilltype))> _
    <Category("01.General")> _
    <[ReadOnly](True)> _
    Public Property L01_BillFor() As String
        Get
            ' Read-only here, so this view cannot change the bill type. It can be changed through
            ' P01_BillFor in GUI_Page_Property, which writes the same member.
            Return GUI_Voucher._PBillFor
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PBillFor = Value
        End Set
    End Property

    <Category("01.General")> _
    <[ReadOnly](True)> _
    Public Property L02_BillName() As String
        Get
            Return GUI_Voucher._PBillName
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PBillName = Value
        End Set
    End Property

    <Category("01.General")> _
    <[ReadOnly](True)> _
    Public Property L03_BillID() As String
        Get
            Return GUI_Voucher._PBillID
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PBillID = Value
        End Set
    End Property

    <Category("01.General")> _
    <[ReadOnly](True)> _
    Public Property L04_LineID() As String
        Get
            ' L04_LineID and L06_LineName identify the edited line and are display-only in the
            ' grid. Code that switches lines must update _LLineID and _LLineName for this view to
            ' follow.
            Return GUI_Voucher._LLineID
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._LLineID = Value
        End Set
    End Property

    <Category("01.General")> _
    <[ReadOnly](True)> _
    Public Property L05_LineHead() As String
        Get
            Return GUI_Voucher._LLineHead
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._LLineHead = Value
        End Set
    End Property

    <Category("01.General")> _
    <[ReadOnly](True)> _
    Public Property L06_LineName() As String
        Get
            Return GUI_Voucher._LLineName
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._LLineName = Value
        End Set
    End Property

    <Category("02.Appearance")> _
    Public Property L07_Visible() As Boolean
        Get
            ' Unlike the "01.General" rows, L07_Visible has no ReadOnly attribute, so the grid's
            ' checkbox writes _LVisible immediately.
            Return GUI_Voucher._LVisible
        End Get
        Set(ByVal Value As Boolean)
            GUI_Voucher._LVisible = Value
        End Set
    End Property

    <Category("03.SHAPE")> _
    <DefaultValue(False)> _
    <TypeConverter(GetType(ClsShape))> _
    Public Property L07_Shape() As String
        Get
            Return GUI_Voucher._LShape
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._LShape = Value
        End Set
    End Property

    <Category("03.SHAPE")> _
    <DefaultValue(False)> _
    Public Property L07_Axis() As System.Windows.Forms.Padding
        Get
            ' Padding is a structure, so the getter hands the grid a copy. Edits to Left, Top and
            ' the other parts reach _lShapeAxis only when the grid assigns a whole new Padding
            ' through this setter.
            Return GUI_Voucher._lShapeAxis
        End Get
        Set(ByVal Value As System.Windows.Forms.Padding)
            GUI_Voucher._lShapeAxis = Value
        End Set
    End Property

    <DefaultValue("Color")> _
    <Category("03.Backtype")> _
    <TypeConverter(GetType(ClsBackType))> _
    Public Property L08_Backtype() As String
        Get
            ' The ClsBackType converter governs this drop-down. The chosen text is stored
            ' unchanged in _LBackType.
            Return GUI_Voucher._LBackType
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._LBackType = Value
        End Set
    End Property

    <Category("04.Background")> _
    Public Property L09_BackColor() As Color
        Get
            ' L09_BackColor and L10_BackImage are stored in separate members, so setting one
            ' leaves the other unchanged.
            Return GUI_Voucher._LBackColor
        End Get
        Set(ByVal Value As Color)
            GUI_Voucher._LBackColor = Value
        End Set
    End Property

    <Category("04.Background")> _
    Public Property L10_BackImage() As Image
        Get
            Return GUI_Voucher._LBackImage
        End Get
        Set(ByVal Value As Image)
            GUI_Voucher._LBackImage = Value
        End Set
    End Property

    <Category("05.Border")> _
    <DefaultValue(False)> _
    Public Property L11_Border() As Boolean
        Get
            Return GUI_Voucher._LBorder
        End Get
        Set(ByVal Value As Boolean)
            GUI_Voucher._LBorder = Value
        End Set
    End Property

    <Category("05.Border")> _
    <DefaultValue(5)> _
    Public Property L12_Bordercolor() As System.Drawing.Color
        Get
            Return GUI_Voucher._LBorderColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            GUI_Voucher._LBorderColor = Value
        End Set
    End Property

    <Category("05.Border")> _
    <TypeConverter(GetType(ClsBorderStyle))> _
    <DefaultValue(5)> _
    Public Property L13_Borderstyle() As String
        Get
            ' ClsBorderStyle supplies entries such as "0.Solid", and the full text, prefix
            ' included, is what lands in _LBorderStyle.
            Return GUI_Voucher._LBorderStyle
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._LBorderStyle = Value
        End Set
    End Property

    <DefaultValue(5)> _
    <Category("05.Border")> _
    Public Property L14_Borderwidth() As Integer
        Get
            Return GUI_Voucher._LBorderWidth
        End Get
        Set(ByVal Value As Integer)
            GUI_Voucher._LBorderWidth = Value
        End Set
    End Property

    <Category("06.Size")> _
    Public Property L15_Size() As System.Drawing.Size
        Get
            ' Size is also a structure. Changing Width or Height in the grid replaces _LSize as a
            ' whole through this setter.
            Return GUI_Voucher._LSize
        End Get
        Set(ByVal Value As System.Drawing.Size)
            GUI_Voucher._LSize = Value
        End Set
    End Property

    <Category("07.PrintOnPage")> _
    <TypeConverter(GetType(ClsPrintOnPage))> _
    Public Property L16_OnPage() As String
        Get
            ' ClsPrintOnPage limits the drop-down to All, First, Middle and Last. Typed text is
            ' still accepted because that converter does not declare its list exclusive.
            Return GUI_Voucher._LOnPage
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._LOnPage = Value
        End Set
    End Property

    <Category("08.Total Field Width")> _
    Public Property L17_LineWidth() As String
        Get
            ' The "Total Field Width" row maps to _LTFWidth, not to _LSize, and holds text rather
            ' than a number.
            Return GUI_Voucher._LTFWidth
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._LTFWidth = Value
        End Set
    End Property

    <Category("09.Condition")> _
    <TypeConverter(GetType(ClsPrintOnPage))> _
    Public Property L18_Condition() As String
        Get
            ' L18_Condition uses the same ClsPrintOnPage list as L16_OnPage, so it offers the same
            ' four choices. The value is kept separately in _LCondition.
            Return GUI_Voucher._LCondition
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._LCondition = Value
        End Set
    End Property

End Class 'GuI_Line_Propery


''' <summary>
''' Lists the four page positions used by L16_OnPage and L18_Condition. The values are plain
''' strings, and the list is not exclusive.
''' </summary>
Public Class ClsPrintOnPage
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Dim arr As New ArrayList()
        arr.Add("All")
        arr.Add("First")
        arr.Add("Middle")
        arr.Add("Last")
        Return New StandardValuesCollection(arr)
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function
End Class 'ClsPrintOnPage

''' <summary>
''' Serves as the property-grid view of page-level settings and, unlike the head and line views,
''' does not inherit StringConverter. Each property forwards to a GUI_Voucher member. Several
''' drop-downs come from converters that can run code when opened, such as ClsTableList for
''' P19_Table.
''' </summary>
Public Class GUI_Page_Property

    <Category("01.GENERAL")> _
    <TypeConverter(GetType(ClsBilltype))> _
    Public Property P01_BillFor() As String
        Get
            Return GUI_Voucher._PBillFor
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PBillFor = Value
        End Set
    End Property

    <Category("01.GENERAL")> _
    Public Property P02_BillID() As String
        Get
            ' P02_BillID is editable here, while L03_BillID in the line view is read-only. Both
            ' write _PBillID, so a change made here shows up in the line view.
            Return GUI_Voucher._PBillID
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PBillID = Value
        End Set
    End Property

    <DefaultValue(5)> _
    <Category("01.GENERAL")> _
    Public Property P03_BillName() As String
        Get
            Return GUI_Voucher._PBillName
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PBillName = Value
        End Set
    End Property

    <DefaultValue("Color")> _
    <Category("02.BACKGROUND")> _
    <TypeConverter(GetType(ClsBackType))> _
    Public Property P04_Backtype() As String
        Get
            Return GUI_Voucher._PBackType
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PBackType = Value
        End Set
    End Property

    <Category("02.BACKGROUND")> _
    Public Property P05_Backcolor() As System.Drawing.Color
        Get
            Return GUI_Voucher._PBackColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            GUI_Voucher._PBackColor = Value
        End Set
    End Property

    <Category("02.BACKGROUND")> _
    Public Property P06_Backimage() As Image
        Get
            Return GUI_Voucher._PBackImage
        End Get
        Set(ByVal Value As Image)
            GUI_Voucher._PBackImage = Value
        End Set
    End Property

    <Category("03.SHAPE")> _
    <DefaultValue(False)> _
    <TypeConverter(GetType(ClsShape))> _
    Public Property P07_Shape() As String
        Get
            Return GUI_Voucher._PShape
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PShape = Value
        End Set
    End Property

    <Category("03.SHAPE")> _
    Public Property P07_Axis() As System.Windows.Forms.Padding
        Get
            ' Page shape axis, like the line's L07_Axis, is a Padding structure replaced whole
            ' through the setter. It is stored separately in _PShapeAxis.
            Return GUI_Voucher._PShapeAxis
        End Get
        Set(ByVal Value As System.Windows.Forms.Padding)
            GUI_Voucher._PShapeAxis = Value
        End Set
    End Property

    <Category("03.BORDER")> _
    <DefaultValue(False)> _
    Public Property P07_Border() As Boolean
        Get
            Return GUI_Voucher._PBorder
        End Get
        Set(ByVal Value As Boolean)
            GUI_Voucher._PBorder = Value
        End Set
    End Property

    <Category("03.BORDER")> _
    <DefaultValue(5)> _
    Public Property P08_BorderColor() As System.Drawing.Color
        Get
            Return GUI_Voucher._PBorderColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            GUI_Voucher._PBorderColor = Value
        End Set
    End Property

    <Category("03.BORDER")> _
    <TypeConverter(GetType(ClsBorderStyle))> _
    <DefaultValue(5)> _
    Public Property P09_BorderStyle() As String
        Get
            Return GUI_Voucher._PBorderStyle
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PBorderStyle = Value
        End Set
    End Property

    <Category("03.BORDER")> _
    <DefaultValue(5)> _
    Public Property P11_BorderWidth() As Integer
        Get
            Return GUI_Voucher._PBorderWidth
        End Get
        Set(ByVal Value As Integer)
            GUI_Voucher._PBorderWidth = Value
        End Set
    End Property

    <Category("04.MARGIN")> _
    <DefaultValue(5)> _
    Public Property P12_Margin() As System.Windows.Forms.Padding
        Get
            ' The margin is also a Padding. Individual side edits arrive here as a complete new
            ' value.
            Return GUI_Voucher._PMargin
        End Get
        Set(ByVal Value As System.Windows.Forms.Padding)
            GUI_Voucher._PMargin = Value
        End Set
    End Property

    <DefaultValue(True)> _
    <Category("05.DEFAULT PRINT")> _
    Public Property P13_Setdefault() As Boolean
        Get
            ' P13_Setdefault writes the Boolean _PSetDefault directly. Nothing here reacts to the
            ' change.
            Return GUI_Voucher._PSetDefault
        End Get
        Set(ByVal Value As Boolean)
            GUI_Voucher._PSetDefault = Value
        End Set
    End Property

    <Category("06.PAGE TYPE")> _
    <DefaultValue(5)> _
    <TypeConverter(GetType(ClsPageType))> _
    Public Property P14_Pagetype() As String
        Get
            Return GUI_Voucher._PPaperType
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PPaperType = Value
        End Set
    End Property

    <DefaultValue(5)> _
    <Category("07.PAGE MAXROW")> _
    Public Property P15_Rows() As String
        Get
            ' Maximum rows are held as text in _PPaperRows, so any numeric use has to convert the
            ' string.
            Return GUI_Voucher._PPaperRows
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PPaperRows = Value
        End Set
    End Property

    <DefaultValue(5)> _
    <Category("08.PAGE SIZE")> _
    Public Property P16_Size() As System.Drawing.Size
        Get
            Return GUI_Voucher._PPaperSize
        End Get
        Set(ByVal Value As System.Drawing.Size)
            GUI_Voucher._PPaperSize = Value
        End Set
    End Property

    <DefaultValue(5)> _
    <TypeConverter(GetType(ClsPaperName))> _
    <Category("08.PAGE SIZE")> _
    Public Property P17_PaperName() As String
        Get
            Return GUI_Voucher._PPaperName
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PPaperName = Value
        End Set
    End Property

    <DefaultValue(5)> _
    <TypeConverter(GetType(ClsPrinterName))> _
    <Category("09.PRINTER")> _
    Public Property P18_Printername() As String
        Get
            Return GUI_Voucher._PPrinterName
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PPrinterName = Value
        End Set
    End Property

    <DefaultValue(5)> _
    <TypeConverter(GetType(ClsTableList))> _
    <Category("10.TABLES")> _
    Public Property P19_Table() As String
        Get
            ' Opening this drop-down runs ClsTableList.GetStandardValues. That shows a modal
            ' dialog and may rewrite both GUI_Voucher._PTableList and _PTableArrayList before any
            ' value is picked.
            Return GUI_Voucher._PTableList
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PTableList = Value
        End Set
    End Property

    <TypeConverter(GetType(ClsBaseTable))> _
    <Category("11.BASE TABLE")> _
    Public Property P20_BaseTable() As String
        Get
            Return GUI_Voucher._PBaseTable
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PBaseTable = Value
        End Set
    End Property

    <TypeConverter(GetType(ClsBaseField))> _
    <Category("11.BASE TABLE")> _
    Public Property P21_BaseField() As String
        Get
            Return GUI_Voucher._PBaseField
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PBaseField = Value
        End Set
    End Property

    <Category("12.ZOOM")> _
    <[ReadOnly](True)> _
    <TypeConverter(GetType(ClsBaseField))> _
    Public Property P22_Zoom() As String
        Get
            ' Zoom is display-only in the grid. Code can still assign _PZoom through the setter.
            Return GUI_Voucher._PZoom
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PZoom = Value
        End Set
    End Property

    <Category("13.CONDITION")> _
    Public Property P23_Condition() As String
        Get
            ' P23_Condition has no converter, so it is edited as free text.
            Return GUI_Voucher._PCondition
        End Get
        Set(ByVal Value As String)
            GUI_Voucher._PCondition = Value
        End Set
    End Property
End Class 'GUI_Page_Property

''' <summary>
''' Builds its drop-down by opening the FIELDLIST dialog each time the grid asks for standard
''' values, instead of returning a fixed list. It picks CUI_Voucher or GUI_Voucher from the text of
''' the object being edited. After an OK result it rewrites that voucher's table array list and
''' joined table string, and it always returns a one-entry collection holding the joined string.
''' </summary>
Public Class ClsTableList
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        ' s collects each dialog item with a leading "+". It is reset on every call, so earlier
        ' opens never add to it.
        Dim s As String
        s = ""

        ' The selected object's ToString text is upper-cased and searched for "CUI". For an object
        ' that does not override ToString this is its type name. Any other text routes every read
        ' and write to GUI_Voucher.
        If Context.Instance.ToString.ToUpper.Contains("CUI") Then
            ' The current joined string is placed in the dialog's Tag before it is shown, so the
            ' dialog receives the existing selection.
            FIELDLIST.Tag = CUI_Voucher._PTableList
        Else
            FIELDLIST.Tag = GUI_Voucher._PTableList
        End If

        ' Modal call. Only OK rebuilds the edited voucher's list and string. Any other result leaves
        ' both as they were.
        If FIELDLIST.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Clearing first means the array list ends up holding exactly the dialog's items, in
            ' list order, with nothing kept from the previous selection.
            If Context.Instance.ToString.ToUpper.Contains("CUI") Then CUI_Voucher._PTableArrayList.Clear() Else GUI_Voucher._PTableArrayList.Clear()
            Dim i As Integer
            ' Example: items "A" then "B" give s = "+A+B", and Substring(1) below stores "A+B".
            ' The array list holds "A" and "B" as separate entries.
            For i = 0 To FIELDLIST.LFIELDLIST.Items.Count - 1
                s += "+" & FIELDLIST.LFIELDLIST.Items.Item(i).ToString
                If Context.Instance.ToString.ToUpper.Contains("CUI") Then
                    CUI_Voucher._PTableArrayList.Add(FIELDLIST.LFIELDLIST.Items.Item(i).ToString)
                Else
                    GUI_Voucher._PTableArrayList.Add(FIELDLIST.LFIELDLIST.Items.Item(i).ToString)
                End If

            Next
            ' The emptiness check is needed because "".Substring(1) throws. With no items the
            ' joined string is set to "" instead.
            If Not s = "" Then
                If Context.Instance.ToString.ToUpper.Contains("CUI") Then
                    CUI_Voucher._PTableList = s.Substring(1)
                Else
                    GUI_Voucher._PTableList = s.Substring(1)
                End If
            Else
                If Context.Instance.ToString.ToUpper.Contains("CUI") Then
                    CUI_Voucher._PTableList = ""
                Else
                    GUI_Voucher._PTableList = ""
                End If
            End If
        End If
        ' The single returned value is the edited voucher's joined list.
        Dim Arr As ArrayList
        Arr = New ArrayList()
        ' The voucher is chosen again by the same "CUI" test. The stored string is returned
        ' whether or not OK was pressed, so Cancel shows the unchanged value.
        Arr.Add(If(Context.Instance.ToString.ToUpper.Contains("CUI"), CUI_Voucher._PTableList, GUI_Voucher._PTableList))
        Return New StandardValuesCollection(Arr)
    End Function


    ''' <summary>
    ''' Returning True is what makes the grid call GetStandardValues, and so open the dialog,
    ''' whenever it builds the P19_Table drop-down.
    ''' </summary>
    Public Overrides Function GetStandardValuesSupported(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function 'GetStandardValuesSupported
End Class

''' <summary>
''' Lists five border styles as "digit.Name" strings. L13_Borderstyle and P09_BorderStyle store the
''' whole text, prefix included.
''' </summary>
Public Class ClsBorderStyle
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Dim arr As New ArrayList()
        arr.Add("0.Solid")
        arr.Add("1.Dash")
        arr.Add("2.Dot")
        arr.Add("3.Dashdot")
        arr.Add("4.Dashdotdot")

        Return New StandardValuesCollection(arr)
    End Function


    Public Overrides Function GetStandardValuesSupported(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function 'GetStandardValuesSupported
End Class
