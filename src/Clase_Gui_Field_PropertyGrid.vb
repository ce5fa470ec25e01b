' Exposes the settings of the selected voucher field to a Windows Forms PropertyGrid, and supplies
' the dropdown lists the grid shows for them. GuI_Field_Propery holds no data of its own: each
' getter reads a member of GUI_Voucher and each setter writes one, so an edit in the grid lands
' directly in that state and code reading GUI_Voucher sees it at once. The converter classes below
' are attached through TypeConverter attributes. The grid calls GetStandardValuesSupported, gets
' True, then calls GetStandardValues to fill the dropdown. The column converters read the table
' already stored, so a table should be chosen before its field list is opened.
Option Explicit On
Imports System.ComponentModel
''' <summary>
''' Category strings start with a two-digit number because the PropertyGrid sorts categories
''' alphabetically in categorized view. The Fnn prefixes on property names keep the order inside a
''' category and in alphabetical view. Properties marked ReadOnly(True) appear greyed and cannot be
''' edited in the grid, but their setters still assign when called from code.
''' </summary>
Public Class GuI_Field_Propery      ' Property Class
    Inherits StringConverter

    ''' <summary>
    ''' Read-only in the grid, so the bill type shown here changes only when code assigns this
    ''' property or GUI_Voucher._PBillFor directly.
    ''' </summary>
    <CategoryAttribute("01.General"), TypeConverter(GetType(ClsBilltype)), [ReadOnly](True)> _
    Public Property F01_BillFor As String
        Get
            Return GUI_Voucher._PBillFor
        End Get
        Set(ByVal value As String)
            GUI_Voucher._PBillFor = value
        End Set
    End Property

    <CategoryAttribute("01.General"), [ReadOnly](True)> _
    Public Property F02_BillName As String
        Get
            Return GUI_Voucher._PBillName
        End Get
        Set(ByVal value As String)
            GUI_Voucher._PBillName = value
        End Set
    End Property

    ''' <summary>
    ''' LineHead is read-only here but drives F43_Table: when it equals "BODY", the base table is
    ''' forced to the bill's table.
    ''' </summary>
    <CategoryAttribute("01.General"), [ReadOnly](True)> _
    Public Property F03_LineHead As String
        Get
            Return GUI_Voucher._LLineHead
        End Get
        Set(ByVal value As String)
            GUI_Voucher._LLineHead = value
        End Set
    End Property

    <CategoryAttribute("01.General"), [ReadOnly](True)> _
    Public Property F04_LineName As String
        Get
            Return GUI_Voucher._LLineName
        End Get
        Set(ByVal value As String)
            GUI_Voucher._LLineName = value
        End Set
    End Property

    <CategoryAttribute("01.General"), [ReadOnly](True)> _
    Public Property F05_FieldID As String
        Get
            Return GUI_Voucher._FFieldID
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FFieldID = value
        End Set
    End Property

    ''' <summary>
    ''' This property has no CategoryAttribute, so the PropertyGrid files it under its default Misc
    ''' category instead of 01.General.
    ''' </summary>
    <[ReadOnly](True), TypeConverter(GetType(ClsFieldType))> _
    Public Property F06_FieldType As String
        Get
            Return GUI_Voucher._FFieldType
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FFieldType = value
        End Set
    End Property

    <CategoryAttribute("01.General")> _
    Public Property F07_FieldName As String
        Get
            Return GUI_Voucher._FFieldName
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FFieldName = value
        End Set
    End Property

    <CategoryAttribute("01.General")> _
    Public Property F09_Visible As Boolean
        Get
            Return GUI_Voucher._FVisible
        End Get
        Set(ByVal value As Boolean)
            GUI_Voucher._FVisible = value
        End Set
    End Property

    ''' <summary>
    ''' DefaultValue("Color") only makes the grid draw the value in normal weight when it equals
    ''' "Color" and lets Reset restore that text. It does not initialise _FBackType.
    ''' </summary>
    <[DefaultValue]("Color"), CategoryAttribute("02.Backtype"), TypeConverter(GetType(ClsBackType))> _
    Public Property F10_Backtype As String
        Get
            Return GUI_Voucher._FBackType
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FBackType = value
        End Set
    End Property

    ''' <summary>
    ''' The grid supplies its colour editor for Color. The chosen value is stored unchanged in
    ''' _FBackColor.
    ''' </summary>
    <CategoryAttribute("03.Background")> _
    Public Property F11_Backcolor As Color
        Get
            Return GUI_Voucher._FBackColor
        End Get
        Set(ByVal value As Color)
            GUI_Voucher._FBackColor = value
        End Set
    End Property
    ''' <summary>
    ''' The Image reference is assigned as given, so GUI_Voucher and the grid refer to the same
    ''' object. Clearing it in the grid stores Nothing.
    ''' </summary>
    <CategoryAttribute("03.Background")> _
    Public Property F12_Backimage As Image
        Get
            Return GUI_Voucher._FBackImage
        End Get
        Set(ByVal value As Image)
            GUI_Voucher._FBackImage = value
        End Set
    End Property


    <[DefaultValue](False), CategoryAttribute("03.SHAPE"), TypeConverter(GetType(ClsShape))> _
   Public Property F07_Shape As String
        Get
            Return GUI_Voucher._FShape
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FShape = value
        End Set
    End Property


    ''' <summary>
    ''' Padding is a structure, so editing Left, Top, Right or Bottom in the grid builds a new value
    ''' and passes it back through this setter. _fShapeAxis changes only when that whole value is
    ''' assigned.
    ''' </summary>
    <CategoryAttribute("03.SHAPE")> _
   Public Property F07_Axis As Padding
        Get
            Return GUI_Voucher._fShapeAxis
        End Get
        Set(ByVal value As Padding)
            GUI_Voucher._fShapeAxis = value

        End Set
    End Property

    <CategoryAttribute("04.Border")> _
    Public Property F13_Border As Boolean
        Get
            Return GUI_Voucher._FBorder
        End Get
        Set(ByVal value As Boolean)
            GUI_Voucher._FBorder = value
        End Set
    End Property

    ''' <summary>
    ''' Border colour and width sit in their own category, separate from the F13_Border switch, so
    ''' they stay editable whatever that switch holds.
    ''' </summary>
    <CategoryAttribute("05.Border Info"), DefaultValue(5)> _
    Public Property F14_Bordercolor As Color
        Get
            Return GUI_Voucher._FBorderColor
        End Get
        Set(ByVal value As Color)
            GUI_Voucher._FBorderColor = value
        End Set
    End Property

    <DefaultValue(5), CategoryAttribute("05.Border Info"), TypeConverter(GetType(ClsBorderStyle))> _
    Public Property F15_Borderstyle As String
        Get
            Return GUI_Voucher._FBorderStyle
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FBorderStyle = value
        End Set
    End Property

    <DefaultValue(5), CategoryAttribute("05.Border Info")> _
    Public Property F16_Borderwidth As Integer
        Get
            Return GUI_Voucher._FBorderWidth
        End Get
        Set(ByVal value As Integer)
            GUI_Voucher._FBorderWidth = value
        End Set
    End Property

    ''' <summary>
    ''' The grid lets Width and Height be edited separately. Each change arrives here as a complete
    ''' new Size and goes through the width check below.
    ''' </summary>
    <CategoryAttribute("06.Size")> _
    Public Property F17_Size As System.Drawing.Size
        Get
            Return GUI_Voucher._FSize
        End Get
        Set(ByVal Value As System.Drawing.Size)
            ' A new size is kept only if the width growth still fits: _LTFWidth plus the change in
            ' width must not exceed _LSize.Width. Example: with _LSize.Width 500, _LTFWidth 450
            ' and a current width of 100, a new width of 140 gives 450 + 40 = 490, so it is
            ' accepted. A width of 160 gives 510, so it is rejected. Shrinking always passes when
            ' the line already fits. A rejected size is dropped silently, and a height-only change
            ' is accepted or rejected by the same width test.
            If GUI_Voucher._LSize.Width >= (GUI_Voucher._LTFWidth + (Value.Width - GUI_Voucher._FSize.Width)) Then
                ' Only _FSize is updated here. _LTFWidth is left untouched, so the next check
                ' still uses its old value unless other code refreshes it.
                GUI_Voucher._FSize = Value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Choices come from ClsDirection as "number.Name" text such as "4096.NoWrap", or plain "None".
    ''' Readers of _FDirection must handle both shapes.
    ''' </summary>
    <CategoryAttribute("07.Alignment"), TypeConverter(GetType(ClsDirection))> _
  Public Property F18_Direction As String
        Get
            Return GUI_Voucher._FDirection
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FDirection = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as the text picked from ClsHorizantal, for example "1.Center", not as a number.
    ''' </summary>
    <CategoryAttribute("07.Alignment"), TypeConverter(GetType(ClsHorizantal))> _
    Public Property F19_Horizantal As String
        Get
            Return GUI_Voucher._FHorizantal
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FHorizantal = value
        End Set
    End Property

    <CategoryAttribute("07.Alignment"), TypeConverter(GetType(ClsVertical))> _
  Public Property F20_Vertical As String
        Get
            Return GUI_Voucher._FVertical
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FVertical = value

        End Set
    End Property

    <CategoryAttribute("09.Format"), TypeConverter(GetType(ClsDataType))> _
    Public Property F21_DataType As String
        Get
            Return GUI_Voucher._FDataType
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FDataType = value
        End Set
    End Property

    ''' <summary>
    ''' Typed as String for the grid, while _FDecimalPlace receives the result of CInt, so the
    ''' getter hands back that number converted to text.
    ''' </summary>
    <CategoryAttribute("09.Format")> _
    Public Property F22_DecimalPlace As String
        Get
            Return GUI_Voucher._FDecimalPlace
        End Get
        Set(ByVal value As String)
            ' CInt throws on text that is not numeric, such as "abc" or an empty entry, and the
            ' grid reports the error and keeps the old value. Fractional text is rounded to even:
            ' "2.5" is stored as 2 and "3.5" as 4.
            GUI_Voucher._FDecimalPlace = CInt(value)
        End Set
    End Property

    <CategoryAttribute("09.Format")> _
    Public Property F23_Numbertoword As Boolean
        Get
            Return GUI_Voucher._FNumberToWord
        End Get
        Set(ByVal value As Boolean)
            GUI_Voucher._FNumberToWord = value
        End Set
    End Property

    <CategoryAttribute("09.Format"), TypeConverter(GetType(ClsDateFormat))> _
    Public Property F24_DateFormat As String
        Get
            Return GUI_Voucher._FDateFormat
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FDateFormat = value
        End Set
    End Property

    <CategoryAttribute("10.Text Info"), TypeConverter(GetType(ClsPrefix))> _
    Public Property F25_Prefix As String
        Get
            Return GUI_Voucher._FPrefix
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FPrefix = value
        End Set
    End Property

    <CategoryAttribute("10.Text Info")> _
    Public Property F26_Suffix As String
        Get
            Return GUI_Voucher._FSuffix
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FSuffix = value
        End Set
    End Property

    <CategoryAttribute("10.Text Info")> _
    Public Property F27_Find_I As String
        Get
            Return GUI_Voucher._FFindI
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FFindI = value
        End Set
    End Property

    <CategoryAttribute("10.Text Info")> _
    Public Property F28_Replace_I As String
        Get
            Return GUI_Voucher._FReplaceI
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FReplaceI = value
        End Set
    End Property

    <CategoryAttribute("10.Text Info")> _
    Public Property F29_Find_II As String
        Get
            Return GUI_Voucher._FFindII
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FFindII = value
        End Set
    End Property

    <CategoryAttribute("10.Text Info")> _
    Public Property F30_Replace_II As String
        Get
            Return GUI_Voucher._FReplaceII
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FReplaceII = value
        End Set
    End Property

    <CategoryAttribute("10.Text Info")> _
    Public Property F31_WordWrap As Boolean
        Get
            Return GUI_Voucher._FWordWrap
        End Get
        Set(ByVal value As Boolean)
            GUI_Voucher._FWordWrap = value
        End Set
    End Property

    <CategoryAttribute("10.Text Info")> _
    Public Property F32_RemoveChar As String
        Get
            Return GUI_Voucher._FRemoveChar
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FRemoveChar = value
        End Set
    End Property

    ''' <summary>
    ''' Font colour and font are kept apart, so changing the font leaves _FFontColor as it was.
    ''' </summary>
    <CategoryAttribute("11.Font")> _
    Public Property F33_FontColor As Color
        Get
            Return GUI_Voucher._FFontColor
        End Get
        Set(ByVal value As Color)
            GUI_Voucher._FFontColor = value
        End Set
    End Property

    ''' <summary>
    ''' The Font object picked in the grid's font dialog is stored by reference in _FFontName.
    ''' </summary>
    <CategoryAttribute("11.Font")> _
    Public Property F34_FontName As Font
        Get
            Return GUI_Voucher._FFontName
        End Get
        Set(ByVal value As Font)
            GUI_Voucher._FFontName = value
        End Set
    End Property

    ''' <summary>
    ''' Formula is only a flag. Type and expression are stored separately below, whatever the flag
    ''' holds.
    ''' </summary>
    <CategoryAttribute("12.Formula")> _
    Public Property F35_Formula As Boolean
        Get
            Return GUI_Voucher._FFormula
        End Get
        Set(ByVal value As Boolean)
            GUI_Voucher._FFormula = value
        End Set
    End Property

    <CategoryAttribute("12.Formula"), TypeConverter(GetType(ClsFormula))> _
    Public Property F36_FormulaType As String
        Get
            Return GUI_Voucher._FFormulaType
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FFormulaType = value
        End Set
    End Property

    <CategoryAttribute("12.Formula")> _
    Public Property F37_FormulaExpression As String
        Get
            Return GUI_Voucher._FFormulaExpression
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FFormulaExpression = value
        End Set
    End Property

    <CategoryAttribute("13.Sort"), TypeConverter(GetType(ClsSort))> _
   Public Property F38_Sort As String
        Get
            Return GUI_Voucher._FSort
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FSort = value
        End Set
    End Property

    <CategoryAttribute("14.Summary"), TypeConverter(GetType(ClsFunction))> _
    Public Property F39_Function As String
        Get
            Return GUI_Voucher._FFunctions
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FFunctions = value
        End Set
    End Property

    <CategoryAttribute("14.Summary")> _
    Public Property F40_PageTotal As Boolean
        Get
            Return GUI_Voucher._FPageTotal
        End Get
        Set(ByVal value As Boolean)
            GUI_Voucher._FPageTotal = value
        End Set
    End Property

    ''' <summary>
    ''' Its category starts with "15." like F42_OnPage, but the two names differ, so the grid shows
    ''' them as separate categories.
    ''' </summary>
    <CategoryAttribute("15.Condition")> _
   Public Property F41_Condition As String
        Get
            Return GUI_Voucher._FCondition
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FCondition = value
        End Set
    End Property

    <CategoryAttribute("15.PrintOnPage"), TypeConverter(GetType(ClsPrintOnPage))> _
    Public Property F42_OnPage As String
        Get
            Return GUI_Voucher._FOnPage
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FOnPage = value
        End Set
    End Property


    ''' <summary>
    ''' The dropdown comes from ClassTable. Whatever is stored here is what ClsTable later reads as
    ''' _FBaseTable to list columns for F44_Field.
    ''' </summary>
    <CategoryAttribute("16.Base Table"), TypeConverter(GetType(ClassTable)), Description("Good")> _
    Public Property F43_Table As String
        Get
            ' For a BODY line the getter itself overwrites _FBaseTable with the bill's _PBaseTable
            ' before returning it. Merely displaying the grid therefore rewrites the field's base
            ' table.
            If GUI_Voucher._LLineHead = "BODY" Then
                GUI_Voucher._FBaseTable = GUI_Voucher._PBaseTable
                Return GUI_Voucher._FBaseTable
            Else
                Return GUI_Voucher._FBaseTable
            End If
        End Get
        Set(ByVal value As String)
            ' For a BODY line the value picked by the user is discarded and the bill's table is
            ' stored instead. Only non-BODY lines can choose their own base table.
            If GUI_Voucher._LLineHead = "BODY" Then
                GUI_Voucher._FBaseTable = GUI_Voucher._PBaseTable

            Else
                GUI_Voucher._FBaseTable = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Column choices come from ClsTable, which reads _FBaseTable at the moment the dropdown opens.
    ''' After the table changes, a field already stored here is not cleared or rechecked.
    ''' </summary>
    <CategoryAttribute("16.Base Table"), TypeConverter(GetType(ClsTable)), Description("Good")> _
    Public Property F44_Field As String
        Get
            Return GUI_Voucher._FBaseField
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FBaseField = value
        End Set
    End Property

    ''' <summary>
    ''' Each numbered table group pairs a table chosen from ClassTable with a field and a show
    ''' column. Both of those use the matching ClsTableN and so list columns of that group's table.
    ''' </summary>
    <CategoryAttribute("17.Table I"), TypeConverter(GetType(ClassTable)), Description("Good")> _
    Public Property F45_Table_I As String
        Get
            Return GUI_Voucher._FTable1
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FTable1 = value
        End Set
    End Property

    <CategoryAttribute("17.Table I"), TypeConverter(GetType(ClsTable1)), Description("Good")> _
    Public Property F46_Field_I As String
        Get
            Return GUI_Voucher._FField1
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FField1 = value
        End Set
    End Property

    <CategoryAttribute("17.Table I"), TypeConverter(GetType(ClsTable1)), Description("Good")> _
    Public Property F47_Show_I As String
        Get
            Return GUI_Voucher._FShow1
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FShow1 = value
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as Table I: the table stored in _FTable2 feeds the column lists offered by
    ''' ClsTable2.
    ''' </summary>
    <CategoryAttribute("18.Table II"), TypeConverter(GetType(ClassTable)), Description("Good")> _
   Public Property F48_Table_II As String
        Get
            Return GUI_Voucher._FTable2
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FTable2 = value
        End Set
    End Property

    <CategoryAttribute("18.Table II"), TypeConverter(GetType(ClsTable2)), Description("Good")> _
    Public Property F49_Field_II As String
        Get
            Return GUI_Voucher._FField2
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FField2 = value
        End Set
    End Property

    <CategoryAttribute("18.Table II"), TypeConverter(GetType(ClsTable2)), Description("Good")> _
  Public Property F50_Show_II As String
        Get
            Return GUI_Voucher._FShow2
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FShow2 = value
        End Set
    End Property

    ''' <summary>
    ''' Same pattern again: the table stored in _FTable3 feeds the column lists offered by
    ''' ClsTable3.
    ''' </summary>
    <CategoryAttribute("19.Table III"), TypeConverter(GetType(ClassTable)), Description("Good")> _
    Public Property F51_Table_III As String
        Get
            Return GUI_Voucher._FTable3
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FTable3 = value
        End Set
    End Property

    <CategoryAttribute("19.Table III"), TypeConverter(GetType(ClsTable3)), Description("Good")> _
 Public Property F52_Field_III As String
        Get
            Return GUI_Voucher._FField3
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FField3 = value
        End Set
    End Property

    <CategoryAttribute("19.Table III"), TypeConverter(GetType(ClsTable3)), Description("Good")> _
    Public Property F53__Show_III As String
        Get
            Return GUI_Voucher._FShow3
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FShow3 = value
        End Set
    End Property

    ''' <summary>
    ''' Last group: the table stored in _FTable4 feeds the column lists offered by ClsTable4.
    ''' </summary>
    <CategoryAttribute("20.Table IV"), TypeConverter(GetType(ClassTable)), Description("Good")> _
    Public Property F54_Table_IV As String
        Get
            Return GUI_Voucher._FTable4
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FTable4 = value
        End Set
    End Property

    <CategoryAttribute("20.Table IV"), TypeConverter(GetType(ClsTable4)), Description("Good")> _
   Public Property F55_Field_IV As String
        Get
            Return GUI_Voucher._FField4
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FField4 = value
        End Set
    End Property

    <CategoryAttribute("20.Table IV"), TypeConverter(GetType(ClsTable4)), Description("Good")> _
    Public Property F56_Show_IV As String
        Get
            Return GUI_Voucher._FShow4
        End Get
        Set(ByVal value As String)
            GUI_Voucher._FShow4 = value
        End Set
    End Property


End Class

''' <summary>
''' Supplies the list of table names for every table property, taken from whichever voucher the
''' grid's object belongs to.
''' </summary>
Public Class ClassTable
    Inherits StringConverter
    ''' <summary>
    ''' Context must carry an instance, as it does when the PropertyGrid calls this. A null Context
    ''' or Instance raises NullReferenceException before any list is built.
    ''' </summary>
    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection

        ' Which voucher's table list to use is decided by the instance's ToString text,
        ' upper-cased, containing "CUI". GuI_Field_Propery does not override ToString, so the
        ' inherited one returns its type name.
        If Context.Instance.ToString.ToUpper.Contains("CUI") Then
            ' The ArrayList is passed straight to StandardValuesCollection, so the dropdown shows
            ' those entries in their stored order.
            Return New StandardValuesCollection(CUI_Voucher._PTableArrayList)
        Else
            Return New StandardValuesCollection(GUI_Voucher._PTableArrayList)
        End If

    End Function
    ''' <summary>
    ''' Returning True makes the grid show a dropdown. GetStandardValuesExclusive is not overridden
    ''' and so stays False, which means the user may also type a name that is not in the list.
    ''' </summary>
    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
End Class
''' <summary>
''' Lists the columns of the current base table for F44_Field.
''' </summary>
Public Class ClsTable
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection
        ' This empty ArrayList is replaced by the list returned from A_List_Column.
        Dim Values As New ArrayList
        Dim Tbl As String = ""
        ' Uses the same "CUI" test on the instance's text as ClassTable, so tables and columns
        ' come from the same voucher.
        If Context.Instance.ToString.ToUpper.Contains("CUI") Then
            Tbl = CUI_Voucher._FBaseTable
        Else
            Tbl = GUI_Voucher._FBaseTable
        End If

        ' The table name is passed as stored. An empty name from an unset base table goes to
        ' A_List_Column unchanged, and the dropdown shows whatever it returns.
        Values = General_Class.A_List_Column(Tbl)

        Return New StandardValuesCollection(Values)
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True

    End Function
End Class
''' <summary>
''' Same as ClsTable but reads _FTable1, serving both F46_Field_I and F47_Show_I.
''' </summary>
Public Class ClsTable1
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection
        Dim Values As New ArrayList
        Dim Tbl As String = ""
        If Context.Instance.ToString.ToUpper.Contains("CUI") Then
            Tbl = CUI_Voucher._FTable1
        Else
            Tbl = GUI_Voucher._FTable1
        End If

        Values = General_Class.A_List_Column(Tbl)

        Return New StandardValuesCollection(Values)
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
End Class

''' <summary>
''' Same as ClsTable1 but reads _FTable2, for the Table II field and show properties.
''' </summary>
Public Class ClsTable2
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection
        Dim Values As New ArrayList
        Dim Tbl As String = ""
        If Context.Instance.ToString.ToUpper.Contains("CUI") Then
            Tbl = CUI_Voucher._FTable2
        Else
            Tbl = GUI_Voucher._FTable2
        End If

        Values = General_Class.A_List_Column(Tbl)

        Return New StandardValuesCollection(Values)
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
End Class

''' <summary>
''' Same as ClsTable1 but reads _FTable3, for the Table III field and show properties.
''' </summary>
Public Class ClsTable3
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection
        Dim Values As New ArrayList
        Dim Tbl As String = ""
        If Context.Instance.ToString.ToUpper.Contains("CUI") Then
            Tbl = CUI_Voucher._FTable3
        Else
            Tbl = GUI_Voucher._FTable3
        End If

        Values = General_Class.A_List_Column(Tbl)

        Return New StandardValuesCollection(Values)
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
End Class

''' <summary>
''' Same as ClsTable1 but reads _FTable4, for the Table IV field and show properties.
''' </summary>
Public Class ClsTable4
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection
        Dim Values As New ArrayList
        Dim Tbl As String = ""
        If Context.Instance.ToString.ToUpper.Contains("CUI") Then
            Tbl = CUI_Voucher._FTable4
        Else
            Tbl = GUI_Voucher._FTable4
        End If

        Values = General_Class.A_List_Column(Tbl)

        Return New StandardValuesCollection(Values)
    End Function

    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
End Class

''' <summary>
''' Offers one text-layout option per selection for F18_Direction. Only a single entry can be
''' picked, so no combination of options is stored.
''' </summary>
Public Class ClsDirection
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection
        Dim Values As New ArrayList
        ' "None" is the only entry without a "number." prefix, so code splitting the stored text
        ' on the first dot must treat it separately.
        Values.Add("None")
        ' Each later entry is "number.Name", with the number before the first dot. The list builds
        ' the same ten entries in fixed order on every call.
        Values.Add("1.DirectionRightToLeft")
        Values.Add("2.DirectionVertical")
        Values.Add("4.FitBlackBox")
        Values.Add("32.DisplayFormatControl")
        Values.Add("1024.NoFontFallback")
        Values.Add("2048.MeasureTrailingSpaces")
        Values.Add("4096.NoWrap")
        Values.Add("8192.LineLimit")
        Values.Add("16384.NoClip")
        Return New StandardValuesCollection(Values)
    End Function
    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True

    End Function

End Class

''' <summary>
''' Three fixed choices for F19_Horizantal, each written as "index.Name" with the index 0 to 2
''' before the dot.
''' </summary>
Public Class ClsHorizantal
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection
        Dim Values As New ArrayList
        Values.Add("0.Left")
        Values.Add("1.Center")
        Values.Add("2.Right")
        Return New StandardValuesCollection(Values)
    End Function
    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True

    End Function

End Class

''' <summary>
''' Three fixed choices for F20_Vertical, in the same "index.Name" form with indexes 0 to 2 for top,
''' middle and bottom.
''' </summary>
Public Class ClsVertical
    Inherits StringConverter

    Public Overrides Function GetStandardValues(ByVal Context As ITypeDescriptorContext) As StandardValuesCollection
        Dim Values As New ArrayList
        Values.Add("0.Top")
        Values.Add("1.Middle")
        Values.Add("2.Bottom")
        Return New StandardValuesCollection(Values)
    End Function
    Public Overrides Function GetStandardValuesSupported(ByVal Context As ITypeDescriptorContext) As Boolean
        Return True

    End Function

End Class
