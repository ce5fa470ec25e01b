Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class CUI_Voucher
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The clicked control's name is passed as the print type. PRINTDOCUMENT previews only when
    ''' that name, ignoring case, is "preview" or "previewondialog", and sends the pages to the
    ''' printer for any other name.
    ''' </summary>
    Private Sub PREVIEW_Click(sender As System.Object, e As System.EventArgs) Handles PRINTING.Click, PreviewOnTab.Click, Preview.Click
        PRINT(TVNo.Text, _PBillID, sender.Name, "DEFAULT")
    End Sub

    Public Sub PRINT(ByVal VNo As String, ByVal BillID As Integer, Optional ByVal PRINTTYPE As String = "PRINT", Optional ByVal DefaultPrinter As String = "DEFAULT")
        ' Multipage "None" tells PRINTDOCUMENT that no body page break has happened yet. Its page
        ' number then stays at P_CPages instead of one less.
        Multipage = "None"
        _PBillID = BillID
        ' The condition, base field and base table are read from the same settings row. The base
        ' field is later used as the Where column by HeaderQuery and BodyQuery.
        Dim ConditionStr As String = SingleString("Select Condition from Cui_Page_settings Where ID='" & _PBillID & "'")
        _PBaseField = SingleString("Select BaseField from Cui_Page_settings Where ID='" & _PBillID & "'")
        _PBaseTable = SingleString("Select BaseTable from Cui_Page_settings Where ID='" & _PBillID & "'")
        If ConditionStr <> "" Then
            ' Each stored আ character is turned into an apostrophe so the condition becomes
            ' runnable SQL.
            ConditionStr = ConditionStr.Replace("আ", "'")
            ' Apostrophes in the voucher number are doubled so it stays inside any quoted literal
            ' in the condition.
            ConditionStr = ConditionStr.Replace("#field#", Replace(VNo, "'", "''"))
            ConditionStr = ConditionStr.Replace("#companyid#", Val(MAINFORM.CompanyName.Tag))
            ConditionStr = ConditionStr.Replace("#userid#", Val(MAINFORM.Username.Tag))
            ' A condition that returns 0 stops here, before _PageList is cleared, so nothing is
            ' rebuilt or printed. An empty condition skips the check entirely.
            If SingleInteger(ConditionStr, False) = 0 Then
                Exit Sub
            End If
        End If
        _PageList.Clear()
        If _PBillID = 0 Then
            Exit Sub
        End If
        TVNo.Text = VNo
        BodyTable = Get_BodyTable()
        Dim PSize As New Printing.PaperSize
        PSize.RawKind = System.Drawing.Printing.PaperKind.Custom
        Dim Ptype As String = ""
        Dim PSource As New DataTable


        LoadPage(_PBillID)


        If DefaultPrinter = "DEFAULT" Then
            Ptype = _PPrinterName
        Else
            Ptype = DefaultPrinter
        End If
        ' PRINTDOCUMENT starts the body at row P_Rows on page P_CPages, so every run must begin at
        ' row 0 on page 1.
        P_Rows = 0
        P_CPages = 1
        ' PRINTDOCUMENT adds one page number here for each page it builds, so old entries are
        ' removed first.
        TSPage.Items.Clear()

        ' For example, Width 48 with MLeft 2 and MRight 2 gives 44.
        PNWidth = SingleInteger("Select Width-(MLeft+MRight) from CUI_Page_settings Where ID='" & _PBillID & "'", False)

        If _PPaperType = "Roll" Then
            P_BodyHeight = SingleInteger("Select SUM(Height) from CUI_Line_settings Where Bill_ID='" & _PBillID & "' And LineHead ='BODY'", False)
            If BodyTable Is Nothing Then
                P_BodyCount = 0
            Else
                P_BodyCount = BodyTable.Rows.Count
            End If

        ElseIf _PPaperType = "Standard" Then
            Dim BRows As Integer = 0
            P_BodyCount = 0
            If BodyTable IsNot Nothing Then
                P_BodyCount = BodyTable.Rows.Count
                ' For example, 23 body rows with 10 rows per page gives 3 pages. With zero body
                ' rows this gives 0.
                P_Pages = Math.Ceiling(P_BodyCount / _PPaperRows)
            End If
        End If
        P_Pages_List.Clear()
        ' This reduces to P_Pages = 1. PRINTDOCUMENT matches line OnPage values by substring, so
        ' "FirstLast" shows lines marked First and lines marked Last on the single page. Keys 1
        ' and 0 both get the entry.
        If P_Pages = 1 And P_Pages = 1 Or P_Pages = 1 And P_Pages = 0 Then
            P_Pages_List.Add(1, "FirstLast")
            P_Pages_List.Add(0, "FirstLast")
        ElseIf P_Pages = 1 Or P_Pages = 0 Then
            P_Pages_List.Add(1, "First")
            P_Pages_List.Add(0, "First")
        ElseIf P_Pages = 2 Then
            P_Pages_List.Add(1, "First")
            P_Pages_List.Add(2, "Last")
        ElseIf P_Pages >= 2 Then
            P_Pages_List.Add(1, "First")
            For i As Integer = 2 To P_Pages - 1
                P_Pages_List.Add(CInt(Val(i)), "Middle")
            Next
            P_Pages_List.Add(CInt(Val(P_Pages)), "Last")
        End If
        PSize.Width = _PPaperSize.Width
        PSize.Height = _PPaperSize.Height

        Dim CPage As Integer = 0
        ' PRINTDOCUMENT builds every page from the state set above, then previews it, prints it or
        ' collects it as report text.
        PRINTDOCUMENT(PRINTTYPE)
    End Sub
    Public Function REMOVESPACE(ByVal STR As String) As String
        ' Only ordinary space characters are removed. Tabs and other whitespace stay.
        Return STR.Replace(" ", "")
    End Function
    Public Function Draw_BrushInfo(ByVal PColor As String) As Brush
        ' The string is converted to a single 32-bit ARGB integer, so it must hold a number such
        ' as the value from Color.ToArgb.
        Return New SolidBrush(Drawing.Color.FromArgb(PColor))
    End Function

    Public Function Draw_FontInfo(ByVal FontName As String) As Font
        Try
            ' The text is read as "name,size,style". For example, "Arial,10,1" gives Arial at 10
            ' points with FontStyle 1, which is Bold.
            Dim FontSplit As String() = FontName.ToString.Split(",")
            Dim PStyle As FontStyle = Val(FontSplit(2))
            Dim PSize As Single = Val(FontSplit(1))
            Dim PFontName As String = FontSplit(0)
            Dim PFont As New Font(PFontName, PSize, PStyle)
            Return PFont
        Catch ex As Exception
            ' Any failure, such as fewer than three parts or an unknown style, falls back to a 12
            ' point regular font.
            Return New Font("Times New Roman", 12, FontStyle.Regular)
        End Try
    End Function
    Public Function Draw_PenInfo(ByVal PColor As String, ByVal PWidth As String, ByVal PStyle As String) As Pen
        Dim p As Pen = New Pen(Drawing.Color.FromArgb(PColor))
        ' The style and width are stored as numbers. The style is the DashStyle enum value and the
        ' width is in pen units.
        p.DashStyle = Val(PStyle)
        p.Width = Val(PWidth)
        Return p
    End Function
    Public Function HeaderQuery(ByVal ID As Integer) As String
        Dim HeaderTable As String = ""
        Dim ASTDT = New DataTable
        ' Every settings row with a base table and field is visited. Each overwrites HeaderTable,
        ' so the last row wins, and no rows gives an empty string.
        ASTDT = Get_Datatable("Select BaseTable,BaseField,Table1,Field1,Show1,Table2,Field2,Show2,Table3,Field3,Show3,Table4,Field4,Show4  From CUI_Field_Settings Where BaseTable<>'' And BaseField<>'' And ID=" & ID)
        Dim BaseTable, BaseField, Table1, Field1, Show1, Table2, Field2, Show2, Table3, Field3, Show3, Table4, Field4, Show4 As String
        Dim SafeVNo As String = Replace(T_VNo, "'", "''")

        BaseTable = ""
        BaseField = ""
        Table1 = ""
        Field1 = ""
        Show1 = ""

        Table2 = ""
        Field2 = ""
        Show2 = ""

        Table3 = ""
        Field3 = ""
        Show3 = ""

        Table4 = ""
        Field4 = ""
        Show4 = ""

        For i As Integer = 0 To ASTDT.Rows.Count - 1
            BaseTable = ASTDT.Rows(i)("BaseTable")
            BaseField = ASTDT.Rows(i)("BaseField")

            Table1 = ASTDT.Rows(i)("Table1")
            Field1 = ASTDT.Rows(i)("Field1")
            Show1 = ASTDT.Rows(i)("Show1")

            Table2 = ASTDT.Rows(i)("Table2")
            Field2 = ASTDT.Rows(i)("Field2")
            Show2 = ASTDT.Rows(i)("Show2")

            Table3 = ASTDT.Rows(i)("Table3")
            Field3 = ASTDT.Rows(i)("Field3")
            Show3 = ASTDT.Rows(i)("Show3")

            Table4 = ASTDT.Rows(i)("Table4")
            Field4 = ASTDT.Rows(i)("Field4")
            Show4 = ASTDT.Rows(i)("Show4")

            ' Joins chain from the base table through up to four lookup tables. Each level joins
            ' on the previous level's Show column, and the deepest filled level's Show column is
            ' selected. For example, with Table1 and Table2 set, FT.BaseField matches T1.Field1,
            ' T1.Show1 matches T2.Field2, and T2.Show2 is returned.
            If Table4 <> "" Then
                ' #Rep1# and #Rep2# are left for Get_HeaderTable, which wraps the selected column
                ' in a conversion or removes them.
                HeaderTable = "Select #Rep1#T4." & Show4 & "#Rep2# From " & BaseTable & " FT Left Join " & Table1 & " T1 On FT." & BaseField & "=T1." & Field1 & " Left Join " & Table2 & " T2 On T1." & Show1 & "=T2." & Field2 & " Left Join " & Table3 & " T3 On T2." & Show2 & "=T3." & Field3 & "  Left Join " & Table4 & " T4 On T3." & Show3 & "=T4." & Field4 & " Where FT." & _PBaseField & "='" & SafeVNo & "'"
            ElseIf Table3 <> "" Then
                HeaderTable = "Select #Rep1#T3." & Show3 & "#Rep2# From " & BaseTable & " FT Left Join " & Table1 & " T1 On FT." & BaseField & "=T1." & Field1 & " Left Join " & Table2 & " T2 On T1." & Show1 & "=T2." & Field2 & " Left Join " & Table3 & " T3 On T2." & Show2 & "=T3." & Field3 & " Where FT." & _PBaseField & "='" & SafeVNo & "'"
            ElseIf Table2 <> "" Then
                HeaderTable = "Select #Rep1#T2." & Show2 & "#Rep2# From " & BaseTable & " FT Left Join " & Table1 & " T1 On FT." & BaseField & "=T1." & Field1 & " Left Join " & Table2 & " T2 On T1." & Show1 & "=T2." & Field2 & " Where FT." & _PBaseField & "='" & SafeVNo & "'"
            ElseIf Table1 <> "" Then
                HeaderTable = "Select #Rep1#T1." & Show1 & "#Rep2# From " & BaseTable & " FT Left Join " & Table1 & " T1 On FT." & BaseField & "=T1." & Field1 & " Where FT." & _PBaseField & "='" & SafeVNo & "'"
            Else
                HeaderTable = "Select #Rep1#FT." & BaseField & "#Rep2# From " & BaseTable & " FT Where FT." & _PBaseField & "='" & SafeVNo & "' "
            End If
        Next
        Return HeaderTable
    End Function
    Public Function BodyQuery(ByVal ID As Integer) As String
        Dim HeaderTable As String = ""
        Dim ASTDT = New DataTable
        ' This builds the same join chain as HeaderQuery, filtered by _PBaseField and the escaped
        ' T_VNo.
        ASTDT = Get_Datatable("Select BaseTable,BaseField,Table1,Field1,Show1,Table2,Field2,Show2,Table3,Field3,Show3,Table4,Field4,Show4  From CUI_Field_Settings Where BaseTable<>'' And BaseField<>'' And ID=" & ID)
        Dim BaseTable, BaseField, Table1, Field1, Show1, Table2, Field2, Show2, Table3, Field3, Show3, Table4, Field4, Show4 As String
        Dim SafeVNo As String = Replace(T_VNo, "'", "''")

        BaseTable = ""
        BaseField = ""
        Table1 = ""
        Field1 = ""
        Show1 = ""

        Table2 = ""
        Field2 = ""
        Show2 = ""

        Table3 = ""
        Field3 = ""
        Show3 = ""

        Table4 = ""
        Field4 = ""
        Show4 = ""

        For i As Integer = 0 To ASTDT.Rows.Count - 1
            BaseTable = ASTDT.Rows(i)("BaseTable")
            BaseField = ASTDT.Rows(i)("BaseField")

            Table1 = ASTDT.Rows(i)("Table1")
            Field1 = ASTDT.Rows(i)("Field1")
            Show1 = ASTDT.Rows(i)("Show1")

            Table2 = ASTDT.Rows(i)("Table2")
            Field2 = ASTDT.Rows(i)("Field2")
            Show2 = ASTDT.Rows(i)("Show2")

            Table3 = ASTDT.Rows(i)("Table3")
            Field3 = ASTDT.Rows(i)("Field3")
            Show3 = ASTDT.Rows(i)("Show3")

            Table4 = ASTDT.Rows(i)("Table4")
            Field4 = ASTDT.Rows(i)("Field4")
            Show4 = ASTDT.Rows(i)("Show4")

            If Table4 <> "" Then
                HeaderTable = "Select #Rep1#T4." & Show4 & "#Rep2# From " & BaseTable & " FT Left Join " & Table1 & " T1 On FT." & BaseField & "=T1." & Field1 & " Left Join " & Table2 & " T2 On T1." & Show1 & "=T2." & Field2 & " Left Join " & Table3 & " T3 On T2." & Show2 & "=T3." & Field3 & "  Left Join " & Table4 & " T4 On T3." & Show3 & "=T4." & Field4 & " Where FT." & _PBaseField & "='" & SafeVNo & "'"
            ElseIf Table3 <> "" Then
                HeaderTable = "Select #Rep1#T3." & Show3 & "#Rep2# From " & BaseTable & " FT Left Join " & Table1 & " T1 On FT." & BaseField & "=T1." & Field1 & " Left Join " & Table2 & " T2 On T1." & Show1 & "=T2." & Field2 & " Left Join " & Table3 & " T3 On T2." & Show2 & "=T3." & Field3 & " Where FT." & _PBaseField & "='" & SafeVNo & "'"
            ElseIf Table2 <> "" Then
                HeaderTable = "Select #Rep1#T2." & Show2 & "#Rep2# From " & BaseTable & " FT Left Join " & Table1 & " T1 On FT." & BaseField & "=T1." & Field1 & " Left Join " & Table2 & " T2 On T1." & Show1 & "=T2." & Field2 & " Where FT." & _PBaseField & "='" & SafeVNo & "'"
            ElseIf Table1 <> "" Then
                HeaderTable = "Select #Rep1#T1." & Show1 & "#Rep2# From " & BaseTable & " FT Left Join " & Table1 & " T1 On FT." & BaseField & "=T1." & Field1 & " Where FT." & _PBaseField & "='" & SafeVNo & "'"
            Else
                HeaderTable = "Select #Rep1#FT." & BaseField & "#Rep2# From " & BaseTable & " FT Where FT." & _PBaseField & "='" & SafeVNo & "' "
            End If
        Next
        Return HeaderTable
    End Function

    ''' <summary>
    ''' There is no declared return type, so the result is an Object. It is text for most types and
    ''' the raw query value for Image.
    ''' </summary>
    Public Function Get_HeaderTable(ByVal ID As Integer, ByVal ValueType As String, ByVal NumDecimal As Integer, ByVal DateFormat As String, ByVal Prefix As String, ByVal Suffix As String, ByVal Find1 As String, ByVal Replace1 As String, ByVal Find2 As String, ByVal Replace2 As String, ByVal Formula As Boolean, ByVal Formulatype As String, ByVal Formulaexpression As String, ByVal No_To_Word As String, ByVal PageNo As String)
        Dim HeaderTable As String = ""
        PageNo = Val(PageNo)
        Formulaexpression = Formulaexpression.Replace("আ", "'")
        ' For example, with 10 rows per page on page 3, #rows# becomes 30 and #brows# becomes 20,
        ' the row count before this page.
        Formulaexpression = Formulaexpression.Replace("#rows#", (_PPaperRows * PageNo))
        Formulaexpression = Formulaexpression.Replace("#brows#", (_PPaperRows * (PageNo - 1)))
        If ValueType = "Date" Then
            ' Only the part before the first dot is kept, without parentheses. For example,
            ' "(103).dd/mm/yyyy" becomes 103, the SQL Server Convert style.
            DateFormat = DateFormat.Split(".")(0).ToString().Replace(")", "").Replace("(", "")
            HeaderTable = HeaderQuery(ID).Replace("#Rep1#", "Convert(Varchar(50),").Replace("#Rep2#", "," & DateFormat & ")")
            HeaderTable = SingleString(HeaderTable)
        ElseIf ValueType = "Number" Then
            If (Formula = True) Then
                Formulaexpression = Formulaexpression.Replace("#vno#", "'" & Replace(T_VNo, "'", "''") & "'").Replace("#companyid#", "'" & Val(MAINFORM.CompanyName.Tag) & "'")
                HeaderTable = SingleString(Formulaexpression)
            Else
                ' The value is rounded to NumDecimal places by converting to
                ' Decimal(15,NumDecimal).
                HeaderTable = HeaderQuery(ID).Replace("#Rep1#", "Convert(Decimal(15," & NumDecimal & "),").Replace("#Rep2#", ")")
                HeaderTable = SingleString(HeaderTable)
            End If
        ElseIf ValueType = "Image" Then
            HeaderTable = HeaderQuery(ID).Replace("#Rep1#", "").Replace("#Rep2#", "").Replace("#companyid#", "'" & Val(MAINFORM.CompanyName.Tag) & "'")

            ' An image value returns here directly, so the find, replace, prefix and suffix steps
            ' never apply to it.
            Return SingleObject(HeaderTable)
        ElseIf ValueType = "Text" Then
            If Formula = True Then
                Formulaexpression = Formulaexpression.Replace("#vno#", "'" & Replace(T_VNo, "'", "''") & "'").Replace("#companyid#", "'" & Val(MAINFORM.CompanyName.Tag) & "'")
                HeaderTable = SingleString(Formulaexpression)
            Else
                HeaderTable = HeaderQuery(ID).Replace("#Rep1#", "").Replace("#Rep2#", "")
                HeaderTable = SingleString(HeaderTable)
            End If
        Else
            HeaderTable = HeaderQuery(ID).Replace("#Rep1#", "").Replace("#Rep2#", "")
            HeaderTable = SingleString(HeaderTable)
        End If

        ' If the query yields Nothing, an empty string is returned without a prefix or suffix.
        If HeaderTable Is Nothing Then
            Return ""
        Else
            If Find1 <> "" Then
                HeaderTable = HeaderTable.Replace(Find1, Replace1)
            End If
            If Find2 <> "" Then
                HeaderTable = HeaderTable.Replace(Find2, Replace2)
            End If

            ' The prefix and suffix are dropped only for this exact pair. PRINTDOCUMENT passes ""
            ' for No_To_Word, so its calls always get them.
            If No_To_Word.ToUpper = "TRUE" And Prefix.ToUpper = "TAMIL" Then
                HeaderTable = HeaderTable
            Else
                HeaderTable = Prefix & HeaderTable & Suffix
            End If
            Return HeaderTable
        End If
    End Function


    Public Function Stringformat(ByVal Horizantal As String, ByVal Vertical As String, ByVal Direction As String) As StringFormat
        Dim SForamt As New StringFormat
        ' The values are StringAlignment numbers, where 0 is Near, 1 is Center and 2 is Far.
        ' Direction is a StringFormatFlags bit value.
        SForamt.Alignment = Val(Horizantal)
        SForamt.LineAlignment = Val(Vertical)
        SForamt.FormatFlags = Val(Direction)
        Return SForamt
    End Function
    Public Function NumToWord(ByVal Text As String) As String
        Dim Val As String = ""
        ' MoneyList is loaded on the first call that finds it empty.
        If MoneyList.Count = 0 Then LoadMoneyList()
        If IsNumeric(Text) Then
            ' Each character, including any sign or decimal point, is looked up by itself. For
            ' example, "12" gives MoneyList("1") and MoneyList("2"), each followed by a space.
            For i As Integer = 0 To Text.Length - 1
                Dim CH As String = Text.Chars(i).ToString
                Val = Val & MoneyList.Item(CH) & " "
            Next
        Else
            ' Text that is not numeric is returned unchanged.
            Return Text
        End If
        Return Val

    End Function
    Public Function DrawLine(ByVal Line As Integer, ByVal Type As String) As String
        Dim Str As String = ""
        If Type = "DrawDoubleLine" Then
            ' Padding an empty string yields Line copies of the character. For example, 5 with
            ' DrawLine gives "-----", and an unknown type gives an empty string.
            Str = Str.PadLeft(Line, ChrW(61))
        ElseIf Type = "DrawLine" Then
            Str = Str.PadLeft(Line, ChrW(45))
        ElseIf Type = "DrawStarLine" Then
            Str = Str.PadLeft(Line, ChrW(42))
        End If
        Return Str
    End Function

End Class
