' Exposes the settings of a voucher layout at field, head and line level as three property-grid
' objects, each property reading and writing a shared member of CUI_Voucher rather than an
' instance field. Because the store is shared, every instance sees the same values, and a change
' made through one class (for example the bill name, which all three expose) shows at once through
' the others. Attributes drive the grid: Category groups the properties, the numeric prefixes in
' category and property names order them, ReadOnly locks display-only values and TypeConverter
' supplies list behaviour. The intended bill, line and field must be loaded into CUI_Voucher
' before an object is shown, since the getters only report whatever is there at that moment.
Imports System.ComponentModel

''' <summary>
''' Field-level view over the current field's settings in CUI_Voucher; it keeps no state of its own,
''' so any number of instances edit the same field values.
''' </summary>
Public Class CUI_Field_Propery
    Inherits StringConverter

    ''' <summary>
    ''' ReadOnly(True) only stops the property grid from editing; code can still call the setter,
    ''' which writes the shared bill value that the head and line classes also display.
    ''' </summary>
    <[ReadOnly](True), Category("01.General"), TypeConverter(GetType(ClsBilltype))> Public Property F01_BillFor As String
        Get
            Return CUI_Voucher._PBillFor
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBillFor = value
        End Set
    End Property

    <Category("01.General"), [ReadOnly](True)> Public Property F02_BillName() As String
        Get
            Return CUI_Voucher._PBillName
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBillName = value
        End Set
    End Property
    ''' <summary>
    ''' The line head is shared with both other classes and is the value F43_Table compares with
    ''' "BODY", so changing it through code changes how the base table property behaves.
    ''' </summary>
    <Category("01.General"), [ReadOnly](True)> Public Property F03_LineHead As String
        Get
            Return CUI_Voucher._LLineHead
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LLineHead = value
        End Set
    End Property
    <Category("01.General"), [ReadOnly](True)> Public Property F04_LineName() As String
        Get
            Return CUI_Voucher._LLineName
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LLineName = value
        End Set
    End Property
    <Category("01.General"), [ReadOnly](True)> Public Property F05_FieldID As String
        Get
            Return CUI_Voucher._FFieldID
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FFieldID = value
        End Set
    End Property
    ''' <summary>
    ''' With no Category attribute, the grid places this property in its default Misc group rather
    ''' than beside the other general field values.
    ''' </summary>
    <[ReadOnly](True), TypeConverter(GetType(ClsFieldType))> Public Property F06_FieldType() As String
        Get
            Return CUI_Voucher._FFieldType
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FFieldType = value
        End Set
    End Property

    ''' <summary>
    ''' Editable, with no converter or check, so the grid writes whatever text is typed straight
    ''' into the shared field name.
    ''' </summary>
    <Category("01.General")> Public Property F07_FieldName() As String
        Get
            Return CUI_Voucher._FFieldName
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FFieldName = value
        End Set
    End Property
    ''' <summary>
    ''' Field-level visibility, kept apart from the line-level _LVisible that CUI_Line_Propery
    ''' edits.
    ''' </summary>
    <Category("01.General")> Public Property F09_Visible As Boolean
        Get
            Return CUI_Voucher._FVisible
        End Get
        Set(ByVal value As Boolean)
            CUI_Voucher._FVisible = value
        End Set
    End Property
    ''' <summary>
    ''' The border switch sits in category 04 while its style sits in 05, so the grid shows them as
    ''' two separate groups.
    ''' </summary>
    <Category("04.Border")> Public Property F13_Border() As Boolean
        Get
            Return CUI_Voucher._FBorder
        End Get
        Set(ByVal value As Boolean)
            CUI_Voucher._FBorder = value
        End Set
    End Property
    <Category("05.Border Info"), TypeConverter(GetType(Cls_CUS_BorderStyle)), DefaultValue(5)> Public Property F15_Borderstyle() As String
        Get
            Return CUI_Voucher._FBorderStyle
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FBorderStyle = value
        End Set
    End Property
    ''' <summary>
    ''' Size is a structure, so the grid edits Width and Height as sub-properties and assigns a
    ''' whole new value through this setter; unlike L15_Size, no width limit is applied here.
    ''' </summary>
    <Category("06.Size")> Public Property F17_Size() As Size
        Get
            Return CUI_Voucher._FSize
        End Get
        Set(ByVal value As Size)
            CUI_Voucher._FSize = value
        End Set
    End Property
    <Category("07.Alignment"), TypeConverter(GetType(ClsHorizantal))> Public Property F19_Horizantal() As String
        Get
            Return CUI_Voucher._FHorizantal
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FHorizantal = value
        End Set
    End Property

    <Category("09.Format"), TypeConverter(GetType(ClsDataType))> Public Property F21_DataType() As String
        Get
            Return CUI_Voucher._FDataType
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FDataType = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as an integer but exposed as text: the getter converts with CStr and the setter with
    ''' CInt. CInt rounds half to even, so "2.5" stores 2 and "3.5" stores 4, while empty or
    ''' non-numeric text throws InvalidCastException before the assignment, leaving the stored value
    ''' as it was.
    ''' </summary>
    <Category("09.Format")> Public Property F22_DecimalPlace As String
        Get
            Return CStr(CUI_Voucher._FDecimalPlace)
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FDecimalPlace = CInt(value)
        End Set
    End Property
    <Category("09.Format")> Public Property F23_Numbertoword() As Boolean
        Get
            Return CUI_Voucher._FNumberToWord
        End Get
        Set(ByVal value As Boolean)
            CUI_Voucher._FNumberToWord = value
        End Set
    End Property


    <Category("09.Format"), TypeConverter(GetType(ClsDateFormat))> Public Property F24_DateFormat() As String
        Get
            Return CUI_Voucher._FDateFormat
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FDateFormat = value
        End Set
    End Property
    <Category("10.Text Info"), TypeConverter(GetType(ClsPrefix))> Public Property F25_Prefix() As String
        Get
            Return CUI_Voucher._FPrefix
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FPrefix = value
        End Set
    End Property
    <Category("10.Text Info")> Public Property F26_Suffix() As String
        Get
            Return CUI_Voucher._FSuffix
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FSuffix = value
        End Set
    End Property
    ''' <summary>
    ''' The two find/replace pairs are separate shared strings; nothing here links a find to its
    ''' replacement or requires either to be set.
    ''' </summary>
    <Category("10.Text Info")> Public Property F27_Find_I() As String
        Get
            Return CUI_Voucher._FFindI
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FFindI = value
        End Set
    End Property
    <Category("10.Text Info")> Public Property F28_Replace_I() As String
        Get
            Return CUI_Voucher._FReplaceI
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FReplaceI = value
        End Set
    End Property
    <Category("10.Text Info")> Public Property F29_Find_II() As String
        Get
            Return CUI_Voucher._FFindII
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FFindII = value
        End Set
    End Property
    <Category("10.Text Info")> Public Property F30_Replace_II() As String
        Get
            Return CUI_Voucher._FReplaceII
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FReplaceII = value
        End Set
    End Property


    <Category("10.Text Info")> Public Property F32_RemoveChar() As String
        Get
            Return CUI_Voucher._FRemoveChar
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FRemoveChar = value
        End Set
    End Property
    ''' <summary>
    ''' The formula switch, its type and its expression are stored independently; setting one
    ''' neither clears nor checks the others.
    ''' </summary>
    <Category("12.Formula")> Public Property F35_Formula() As Boolean
        Get
            Return CUI_Voucher._FFormula
        End Get
        Set(ByVal value As Boolean)
            CUI_Voucher._FFormula = value
        End Set
    End Property
    <Category("12.Formula"), TypeConverter(GetType(ClsFormula))> Public Property F36_FormulaType() As String
        Get
            Return CUI_Voucher._FFormulaType
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FFormulaType = value
        End Set
    End Property
    <Category("12.Formula")> Public Property F37_FormulaExpression() As String
        Get
            Return CUI_Voucher._FFormulaExpression
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FFormulaExpression = value
        End Set
    End Property
    <Category("13.Sort"), TypeConverter(GetType(ClsSort))> Public Property F38_Sort() As String
        Get
            Return CUI_Voucher._FSort
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FSort = value
        End Set
    End Property
    ''' <summary>
    ''' The summary function and the page-total flag are stored side by side with no rule tying one
    ''' to the other.
    ''' </summary>
    <Category("14.Summary"), TypeConverter(GetType(ClsFunction))> Public Property F39_Function() As String
        Get
            Return CUI_Voucher._FFunctions
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FFunctions = value
        End Set
    End Property
    <Category("14.Summary")> Public Property F40_PageTotal() As Boolean
        Get
            Return CUI_Voucher._FPageTotal
        End Get
        Set(ByVal value As Boolean)
            CUI_Voucher._FPageTotal = value
        End Set
    End Property
    <Category("15.Condition")> Public Property F41_Condition() As String
        Get
            Return CUI_Voucher._FCondition
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FCondition = value
        End Set
    End Property

    ''' <summary>
    ''' Field-level print-on-page setting; the line class keeps its own in _LOnPage, edited through
    ''' L16_OnPage.
    ''' </summary>
    <Category("15.PrintOnPage"), TypeConverter(GetType(ClsPrintOnPage))> Public Property F42_OnPage() As String
        Get
            Return CUI_Voucher._FOnPage
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FOnPage = value
        End Set
    End Property
    ''' <summary>
    ''' For body lines the base table follows the bill: whenever the line head equals "BODY", the
    ''' getter copies _PBaseTable into _FBaseTable before returning it, so reading has a side
    ''' effect. For any other head, it returns the stored field value untouched.
    ''' </summary>
    <Category("16.Base Table"), Description("Good"), TypeConverter(GetType(ClassTable))> Public Property F43_Table() As String
        Get
            If CUI_Voucher._LLineHead = "BODY" Then
                CUI_Voucher._FBaseTable = CUI_Voucher._PBaseTable
                Return CUI_Voucher._FBaseTable
            Else
                Return CUI_Voucher._FBaseTable
            End If

        End Get
        Set(ByVal value As String)
            ' The setter mirrors the getter: on a BODY line the given value is discarded and
            ' _FBaseTable is reset from the bill's base table, so choosing another table in the
            ' grid has no effect. Other heads store the value as given. Example: with _PBaseTable
            ' "A" and head "BODY", setting "B" leaves "A".
            If CUI_Voucher._LLineHead = "BODY" Then
                CUI_Voucher._FBaseTable = CUI_Voucher._PBaseTable
            Else
                CUI_Voucher._FBaseTable = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' The base field uses ClsTable while the base table uses ClassTable; the numbered table groups
    ''' below follow the same split, with each group's field and show properties sharing one
    ''' converter type.
    ''' </summary>
    <Category("16.Base Table"), Description("Good"), TypeConverter(GetType(ClsTable))> Public Property F44_Field() As String
        Get
            Return CUI_Voucher._FBaseField
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FBaseField = value
        End Set
    End Property
    <Category("17.Table I"), Description("Good"), TypeConverter(GetType(ClassTable))> Public Property F45_Table_I() As String
        Get
            Return CUI_Voucher._FTable1
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FTable1 = value
        End Set
    End Property
    <Category("17.Table I"), Description("Good"), TypeConverter(GetType(ClsTable1))> Public Property F46_Field_I() As String
        Get
            Return CUI_Voucher._FField1
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FField1 = value
        End Set
    End Property
    <Category("17.Table I"), Description("Good"), TypeConverter(GetType(ClsTable1))> Public Property F47_Show_I() As String
        Get
            Return CUI_Voucher._FShow1
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FShow1 = value
        End Set
    End Property

    <Category("18.Table II"), Description("Good"), TypeConverter(GetType(ClassTable))> Public Property F48_Table_II() As String
        Get
            Return CUI_Voucher._FTable2
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FTable2 = value
        End Set
    End Property
    <Category("18.Table II"), Description("Good"), TypeConverter(GetType(ClsTable2))> Public Property F49_Field_II() As String
        Get
            Return CUI_Voucher._FField2
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FField2 = value
        End Set
    End Property
    <Category("18.Table II"), Description("Good"), TypeConverter(GetType(ClsTable2))> Public Property F50_Show_II() As String
        Get
            Return CUI_Voucher._FShow2
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FShow2 = value
        End Set
    End Property

    <Category("19.Table III"), Description("Good"), TypeConverter(GetType(ClassTable))> Public Property F51_Table_III() As String
        Get
            Return CUI_Voucher._FTable3
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FTable3 = value
        End Set
    End Property
    <Category("19.Table III"), Description("Good"), TypeConverter(GetType(ClsTable3))> Public Property F52_Field_III() As String
        Get
            Return CUI_Voucher._FField3
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FField3 = value
        End Set
    End Property
    ''' <summary>
    ''' The double underscore is part of the name the grid displays and sorts by, so renaming the
    ''' property changes its label and position.
    ''' </summary>
    <Category("19.Table III"), Description("Good"), TypeConverter(GetType(ClsTable3))> Public Property F53__Show_III() As String
        Get
            Return CUI_Voucher._FShow3
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FShow3 = value
        End Set
    End Property
    <Category("20.Table IV"), Description("Good"), TypeConverter(GetType(ClassTable))> Public Property F54_Table_IV() As String
        Get
            Return CUI_Voucher._FTable4
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FTable4 = value
        End Set
    End Property
    <Category("20.Table IV"), Description("Good"), TypeConverter(GetType(ClsTable4))> Public Property F55_Field_IV() As String
        Get
            Return CUI_Voucher._FField4
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FField4 = value
        End Set
    End Property
    <Category("20.Table IV"), Description("Good"), TypeConverter(GetType(ClsTable4))> Public Property F56_Show_IV() As String
        Get
            Return CUI_Voucher._FShow4
        End Get
        Set(ByVal value As String)
            CUI_Voucher._FShow4 = value
        End Set
    End Property


End Class
''' <summary>
''' Head-level view of the bill identity and the line head with its totals; every property is
''' ReadOnly in the grid, so this object only displays shared values unless code calls the setters.
''' </summary>
Public Class CuI_Head_Property
    Inherits StringConverter

    <[ReadOnly](True), Category("01.GENERAL"), TypeConverter(GetType(ClsBilltype))> Public Property H01_BILLFOR As String
        Get
            Return CUI_Voucher._PBillFor
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBillFor = value
        End Set
    End Property
    <Category("01.GENERAL"), [ReadOnly](True)> Public Property H02_BILLNAME As String
        Get
            Return CUI_Voucher._PBillName
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBillName = value
        End Set
    End Property

    <Category("02.LINE"), [ReadOnly](True)> Public Property H03_LINEHEAD As String
        Get
            Return CUI_Voucher._LLineHead
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LLineHead = value
        End Set
    End Property
    ''' <summary>
    ''' Both totals are held as text, not numbers, so whatever string code assigns is shown as it
    ''' is.
    ''' </summary>
    <Category("02.LINE"), [ReadOnly](True)> Public Property H04_TOTALLINES As String
        Get
            Return CUI_Voucher._HTotalLines
        End Get
        Set(ByVal value As String)
            CUI_Voucher._HTotalLines = value
        End Set
    End Property
    <Category("02.LINE"), [ReadOnly](True)> Public Property H05_TOTALHEIGHT As String
        Get
            Return CUI_Voucher._HTotalHeight
        End Get
        Set(ByVal value As String)
            CUI_Voucher._HTotalHeight = value
        End Set
    End Property

End Class
''' <summary>
''' Line-level view over the current line's settings, adding the bill and line IDs and a size
''' limited to the printable paper width.
''' </summary>
Public Class CUI_Line_Propery
    Inherits StringConverter

    <[ReadOnly](True), Category("01.General"), TypeConverter(GetType(ClsBilltype))> Public Property L01_BillFor As String
        Get
            Return CUI_Voucher._PBillFor
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBillFor = value
        End Set
    End Property

    <Category("01.General"), [ReadOnly](True)> Public Property L02_BillName As String
        Get
            Return CUI_Voucher._PBillName
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBillName = value
        End Set
    End Property
    <Category("01.General"), [ReadOnly](True)> Public Property L03_BillID() As String
        Get
            Return CUI_Voucher._PBillID
        End Get
        Set(ByVal value As String)
            CUI_Voucher._PBillID = value
        End Set
    End Property
    <Category("01.General"), [ReadOnly](True)> Public Property L04_LineID As String
        Get
            Return CUI_Voucher._LLineID
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LLineID = value
        End Set
    End Property
    <Category("01.General"), [ReadOnly](True)> Public Property L05_LineHead() As String
        Get
            Return CUI_Voucher._LLineHead
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LLineHead = value
        End Set
    End Property
    <Category("01.General"), [ReadOnly](True)> Public Property L06_LineName As String
        Get
            Return CUI_Voucher._LLineName
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LLineName = value
        End Set
    End Property

    ''' <summary>
    ''' Line visibility, separate from the field-level _FVisible edited through F09_Visible.
    ''' </summary>
    <Category("02.Appearance")> Public Property L07_Visible As Boolean
        Get
            Return CUI_Voucher._LVisible
        End Get
        Set(ByVal value As Boolean)
            CUI_Voucher._LVisible = value
        End Set
    End Property
    <Category("05.Border"), DefaultValue(False)> Public Property L11_Border As Boolean
        Get
            Return CUI_Voucher._LBorder
        End Get
        Set(ByVal value As Boolean)
            CUI_Voucher._LBorder = value
        End Set
    End Property
    <Category("05.Border"), TypeConverter(GetType(Cls_CUS_BorderStyle)), DefaultValue(5)> Public Property L13_Borderstyle() As String
        Get
            Return CUI_Voucher._LBorderStyle
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LBorderStyle = value
        End Set
    End Property
    <Category("06.Size")> Public Property L15_Size() As Size
        Get
            Return CUI_Voucher._LSize
        End Get
        Set(ByVal value As Size)
            ' A new size is stored only if its width fits between the margins, where the usable
            ' width is paper width minus the left and right margins. With paper width 850 and
            ' margins of 50 and 50, 750 is usable, so width 750 is kept and 760 is silently
            ' dropped without an exception. Height is not checked.
            If CUI_Voucher._PPaperSize.Width - (CUI_Voucher._PMargin.Left + CUI_Voucher._PMargin.Right) >= value.Width Then CUI_Voucher._LSize = value
        End Set
    End Property
    ''' <summary>
    ''' Converter for L15_MergeLine's fixed choices; it is nested in the line class and reachable
    ''' from outside as CUI_Line_Propery.ClsMergeLine.
    ''' </summary>
    Public Class ClsMergeLine
        Inherits StringConverter
        ''' <summary>
        ''' Builds a new list on every call, in the order the grid shows it: None, Left, Center,
        ''' Right.
        ''' </summary>
        Public Overrides Function GetStandardValues(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
            Dim _Search As New ArrayList
            _Search.Add("None")
            _Search.Add("Left")
            _Search.Add("Center")
            _Search.Add("Right")
            Return New TypeConverter.StandardValuesCollection(_Search)
        End Function

        ''' <summary>
        ''' Returning True makes the grid offer the list as a drop-down; GetStandardValuesExclusive
        ''' is not overridden, so the inherited False also lets typed text outside the list through.
        ''' </summary>
        Public Overrides Function GetStandardValuesSupported(ByVal Context As System.ComponentModel.ITypeDescriptorContext) As Boolean
            Return True
        End Function
    End Class
    ''' <summary>
    ''' Shares the L15 prefix with L15_Size but has its own category, so the grid lists the two in
    ''' separate groups.
    ''' </summary>
    <Category("06.MERGE LINE"), TypeConverter(GetType(ClsMergeLine)), DefaultValue(5)> Public Property L15_MergeLine() As String
        Get
            Return CUI_Voucher._LMergeLine
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LMergeLine = value
        End Set
    End Property
    ''' <summary>
    ''' Line-level print-on-page value, stored apart from the field-level _FOnPage; it shares the
    ''' L16 prefix with L16_LineWidth but sits in a different category.
    ''' </summary>
    <Category("07.PrintOnPage"), TypeConverter(GetType(ClsPrintOnPage))> Public Property L16_OnPage() As String
        Get
            Return CUI_Voucher._LOnPage
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LOnPage = value
        End Set
    End Property
    ''' <summary>
    ''' The total field width is kept as free text; unlike L15_Size, no bound against the paper
    ''' width is applied.
    ''' </summary>
    <Category("08.Total Field Width")> Public Property L16_LineWidth() As String
        Get
            Return CUI_Voucher._LTFWidth
        End Get
        Set(ByVal value As String)
            CUI_Voucher._LTFWidth = value
        End Set
    End Property
End Class
