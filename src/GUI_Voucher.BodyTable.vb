Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.Data.DataRowView
Imports DevExpress.XtraEditors.Controls

Imports System.Text.RegularExpressions
Partial Public Class GUI_Voucher
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Bill Header Code"

#Region "Bill Body  Code"
    ''' <summary>
    ''' Builds and runs a SELECT for the body rows of the current voucher from the
    ''' GUI_Field_Settings rows of the bill's BODY line. Each settings row becomes one output
    ''' column: a base-table field, a field reached through a chain of up to four LEFT JOINs, or a
    ''' formula over earlier columns, wrapped in CONVERT and REPLACE with optional prefix and suffix
    ''' text. The first loop fills FIELDARR (select items), RtableArr (bare expressions that
    ''' formulas refer to by index), INNER_JOINARR, DETSORTORDER and DETGRPORDER. Later steps join
    ''' these lists into the SNO column, SELECT, FROM, WHERE, GROUP BY and ORDER BY. Any exception,
    ''' such as a bill with no settings rows, returns Nothing instead of a table.
    ''' </summary>
    Public Function Get_BodyTable() As DataTable

        Dim INNER_JOIN, ORDER_BY, GROUP_BY, QUERY As String
        Dim TABLE As DataTable, INNER_JOINARR As ArrayList, FIELDARR As ArrayList, I, J As Integer, BASEALIAS, BASETABLENAME, SELECTION, PREFIX, SUFFIX, PRESCRIPTION_COLUMN, RNO, RTABLE As String, MaxQTY As Integer
        Dim PREFIXTEXT, SUFFIXTEXT As String
        Dim Searh_text As String
        Dim SEARCHTEXT, REPLACETEXT, SEARCHTEXT1, REPLACETEXT1 As String
        Dim Id As Integer
        Dim REPLACE_COLUMN, DECIMALSTRING, DATE_FORMAT As String
        Dim RtableArr As ArrayList
        Dim ROWSOURCE As String
        Dim MATCHCOLUMN As String
        Dim PREFIXCOL As String
        Dim SUFFIXCOL As String
        Dim COLUMNTYPE As String
        Dim FINALORDERBY As String
        Dim DETORDER As SortedList
        Dim RNUMBER As String
        Dim AGGREGATE As String
        Dim SPLIT_COLUMN As String
        Dim FINALSPLITCOLUMN, ARSELECTION, RTDATYPE As String
        Dim DETSORTORDER As SortedList
        Dim FINALGROUP As String
        Dim DETGRPORDER As SortedList

        Try

            INNER_JOINARR = New ArrayList
            FIELDARR = New ArrayList
            RtableArr = New ArrayList
            DETSORTORDER = New SortedList
            DETGRPORDER = New SortedList

            SELECTION = ""
            PREFIX = ""
            SUFFIX = ""
            MaxQTY = 0
            SEARCHTEXT = ""
            REPLACETEXT = ""
            SEARCHTEXT1 = ""
            REPLACETEXT1 = ""
            REPLACE_COLUMN = ""
            PRESCRIPTION_COLUMN = ""
            DECIMALSTRING = ""
            COLUMNTYPE = ""
            DATE_FORMAT = ""
            ORDER_BY = ""
            MATCHCOLUMN = ""
            PREFIXCOL = ""
            SUFFIXCOL = ""
            ROWSOURCE = ""
            GROUP_BY = ""
            FINALORDERBY = ""
            DETORDER = New SortedList
            TABLE = New DataTable
            'get Base Fileds from Base Header. 
            Id = General_Class.SingleInteger("Select ID  from gui_line_settings Where LineHead ='BODY' AND Bill_ID='" & Replace(_PBillID, "'", "''") & "'", False)
            ' Columns come back renamed (MTABLE to MTABLE3 for lookup tables, RFIELD for join
            ' fields, SFIELD for shown fields), and the loop reads them by those names. The
            ' DBO.RemoveChar(FieldName) order fixes both the column order of the result and the
            ' index each row gets in RtableArr.
            TABLE = General_Class.Get_Datatable("Select ID As RNo,BaseTable as TABLENAME ,BaseField  as FIELDNAME, Table1  as MTABLE, Field1  as RFIELD, Show1  as SFIELD, Table2  as MTABLE1, Field2  as RFIELD1, Show2  as SFIELD1, Table3  as MTABLE2, Field3  as RFIELD2, Show3  as SFIELD2, Table4  as MTABLE3, Field4  as RFIELD3 , Show4  as SFIELD3, FieldName AS HEADERTEXT,'' As AGGREGATE,'' As GROUPBY,SORT As ORDERBY,DataType  as COLUMNTYPE, RemoveChar,  Prefix  , Suffix , 0 As Total, DecimalPlace  as NOOFDECIMAL,Find1  , Replace1  , Find2  , Replace2  ,DateFormat, Formula   , FormulaType  , FormulaExpression  ,  Functions , PageTotal  , OnPage,Condition From GUI_Field_Settings Where  Bill_ID='" & Replace(_PBillID, "'", "''") & "' And Line_ID='" & Id & "'  Order By DBO.RemoveChar(FieldName)")
            ' The base alias is the base table name joined to the first row's RNo and passed
            ' through REMOVESPACE. Every base field and the WHERE clause use it. With no settings
            ' rows, Rows(0) throws and the function returns Nothing.
            BASEALIAS = REMOVESPACE(TABLE.Rows(0)("TABLENAME") & TABLE.Rows(0)("RNO"))
            BASETABLENAME = TABLE.Rows(0)("TABLENAME")

            SPLIT_COLUMN = ""

            For I = 0 To TABLE.Rows.Count - 1
                ' This starts as the base-table column. For lookup rows it is replaced below by
                ' the shown column of the deepest joined table, so sorting and grouping follow the
                ' displayed value.
                SELECTION = BASEALIAS & "." & TABLE.Rows(I)("FIELDNAME")
                If I = 0 Then SPLIT_COLUMN = SELECTION
                PREFIX = TABLE.Rows(I)("PREFIX")
                SUFFIX = TABLE.Rows(I)("SUFFIX")

                SUFFIXTEXT = SUFFIX
                PREFIXTEXT = PREFIX
                ' Placeholders in the prefix and suffix settings: #base# becomes the base alias,
                ' ## becomes a single quote, and #br# is wrapped in quotes.
                SUFFIX = SUFFIXTEXT.Replace("#base#", BASEALIAS).Replace("#br#", "'" & "#br#" & "'").Replace("##", "'")
                PREFIX = PREFIXTEXT.Replace("#base#", BASEALIAS).Replace("#br#", "'" & "#br#" & "'").Replace("##", "'")
                ' Text without the word select is treated as a literal and joined with +, so
                ' suffix kg becomes +'kg' and prefix Rs. becomes 'Rs.'+. Text containing select is
                ' spliced in as SQL as it stands.
                If SUFFIXTEXT.ToLower.Contains("select") = False Then
                    If SUFFIX <> "" Then SUFFIX = "+" & "'" & SUFFIX & "'"
                End If
                If PREFIXTEXT.ToLower.Contains("select") = False Then
                    If PREFIX <> "" Then PREFIX = "'" & PREFIX & "'" & "+"
                End If

                ' Number columns are converted to this type before becoming text. For example,
                ' NOOFDECIMAL 3 gives Decimal (15,3), and a blank value gives Val 0, which is
                ' Decimal (15,0).
                DECIMALSTRING = "Decimal (15," & Val(TABLE.Rows(I)("NOOFDECIMAL")) & ")"
                COLUMNTYPE = TABLE.Rows(I)("COLUMNTYPE").ToString().ToUpper
                SEARCHTEXT = (TABLE.Rows(I)("Find1"))
                REPLACETEXT = TABLE.Rows(I)("Replace1")
                SEARCHTEXT1 = TABLE.Rows(I)("Find2")
                REPLACETEXT1 = TABLE.Rows(I)("Replace2")
                ' The two find/replace pairs become the trailing arguments of the nested REPLACE
                ' calls wrapped around every non-formula column.
                REPLACE_COLUMN = "'" & SEARCHTEXT & "','" & REPLACETEXT & "'"
                PRESCRIPTION_COLUMN = "'" & SEARCHTEXT1 & "','" & REPLACETEXT1 & "'"

                If COLUMNTYPE = "DATE" Then
                    Try
                        Searh_text = TABLE.Rows(I)("DATEFORMAT").ToString()
                        ' The text between the first ( and the first ) becomes the CONVERT style,
                        ' so a DateFormat of dd/MM/yyyy (103) yields ,103. With no parentheses, or
                        ' a ) before the (, Substring throws and the catch falls back to style ,3.
                        DATE_FORMAT = Searh_text.Substring(Searh_text.IndexOf("("), Searh_text.IndexOf(")") - Searh_text.IndexOf("("))
                        DATE_FORMAT = "," & DATE_FORMAT.Replace("(", "").Replace(")", "")
                    Catch ex As Exception
                        DATE_FORMAT = ",3"
                    End Try
                End If
                ' Rows without a lookup table read the base table directly. They are also the only
                ' rows whose Formula flag is checked.
                If TABLE.Rows(I)("MTABLE") = "" Then
                    Dim Form_Field2 As Boolean
                    Form_Field2 = False
                    If TABLE.Rows(I)("FORMULA") = True Then
                        If TABLE.Rows(I)("FORMULATYPE").ToString().ToUpper() = "NUMBER" Then
                            ' Formula rows are tagged [NUMBERi] or [TEXTi] so the later loop can
                            ' recognise them and swap their (K) placeholders for RtableArr
                            ' entries. They add nothing to RtableArr, so (0) means the first
                            ' non-formula row, not the first row.
                            FIELDARR.Add("[NUMBER" & I & "]" & TABLE.Rows(I)("FORMULAEXPRESSION") & " AS " & TABLE.Rows(I)("HEADERTEXT"))
                            ' DETORDER is keyed by header text. A SortedList throws on a repeated
                            ' key, so two formula columns with the same header make the function
                            ' return Nothing.
                            DETORDER.Add(TABLE.Rows(I)("HEADERTEXT"), DECIMALSTRING & "@" & REPLACE_COLUMN)
                        Else
                            FIELDARR.Add("[TEXT" & I & "]" & TABLE.Rows(I)("FORMULAEXPRESSION") & " AS " & TABLE.Rows(I)("HEADERTEXT"))
                            DETORDER.Add(TABLE.Rows(I)("HEADERTEXT"), DECIMALSTRING & "@" & REPLACE_COLUMN)
                        End If
                        Form_Field2 = True
                    End If
                    If Form_Field2 = False Then
                        If TABLE.Rows(I)("AGGREGATE") <> "" Then
                            If COLUMNTYPE = "TEXT" Then
                                FIELDARR.Add(PREFIX & "REPLACE(REPLACE(CONVERT(NVARCHAR(256)," & TABLE.Rows(I)("AGGREGATE") & "(" & SELECTION & "))," & REPLACE_COLUMN & ")," & PRESCRIPTION_COLUMN & ")" & SUFFIX & " AS " & TABLE.Rows(I)("HEADERTEXT"))
                            ElseIf COLUMNTYPE = "NUMBER" Then
                                FIELDARR.Add(PREFIX + " REPLACE(REPLACE (CONVERT(NVARCHAR(256),CONVERT(" & DECIMALSTRING & "," & TABLE.Rows(I)("AGGREGATE") & "(" & SELECTION & ")))," & REPLACE_COLUMN & ")," & PRESCRIPTION_COLUMN & ")" & SUFFIX & " AS " & TABLE.Rows(I)("HEADERTEXT"))
                            ElseIf COLUMNTYPE = "DATE" Then
                                FIELDARR.Add(PREFIX + " REPLACE(REPLACE (CONVERT(NVARCHAR(256)," & TABLE.Rows(I)("AGGREGATE") & "(" & SELECTION & ")" & DATE_FORMAT & ")," & REPLACE_COLUMN & ")," & PRESCRIPTION_COLUMN & ")" & SUFFIX & " AS " & TABLE.Rows(I)("HEADERTEXT"))
                            End If
                            RtableArr.Add(TABLE.Rows(I)("AGGREGATE") & "(" & SELECTION & ")")
                        Else
                            If COLUMNTYPE = "TEXT" Then
                                ' Example for a TEXT row with no prefix or suffix:
                                ' REPLACE(REPLACE(CONVERT(NVARCHAR(256),Alias.Name),'a','b'),'c','d')
                                ' AS header, where the pairs come from Find1/Replace1 and
                                ' Find2/Replace2. Every non-formula column is returned as text.
                                FIELDARR.Add(PREFIX & "REPLACE(REPLACE(CONVERT(NVARCHAR(256)," & SELECTION & ")," & REPLACE_COLUMN & ")," & PRESCRIPTION_COLUMN & ")" & SUFFIX & " AS " & TABLE.Rows(I)("HEADERTEXT"))
                            ElseIf COLUMNTYPE = "NUMBER" Then
                                FIELDARR.Add(PREFIX + " REPLACE(REPLACE (CONVERT(NVARCHAR(256),CONVERT(" & DECIMALSTRING & "," & SELECTION & "))," & REPLACE_COLUMN & ")," & PRESCRIPTION_COLUMN & ")" & SUFFIX & " AS " & TABLE.Rows(I)("HEADERTEXT"))
                            ElseIf COLUMNTYPE = "DATE" Then
                                FIELDARR.Add(PREFIX + " REPLACE(REPLACE (CONVERT(NVARCHAR(256)," & TABLE.Rows(I)("AGGREGATE") & "(" & SELECTION & ")" & DATE_FORMAT & ")," & REPLACE_COLUMN & ")," & PRESCRIPTION_COLUMN & ")" & SUFFIX & " AS " & TABLE.Rows(I)("HEADERTEXT"))
                            End If
                            ' The bare expression is stored even when COLUMNTYPE is not TEXT,
                            ' NUMBER or DATE. Such a row adds no select item but still takes an
                            ' RtableArr index.
                            RtableArr.Add(SELECTION)
                        End If
                    End If

                    FINALORDERBY = TABLE.Rows(I)("ORDERBY")
                    If TABLE.Rows(I)("ORDERBY") = "RemoveCharAsc" Then
                        ' Sort entries are keyed by the current count, so keys run 0, 1, 2 in
                        ' settings order and the first sorted row becomes the leading ORDER BY
                        ' term. The RemoveChar variants sort by DBO.RemoveChar of the expression.
                        DETSORTORDER.Add(DETSORTORDER.Count, "DBO.RemoveChar(" & SELECTION & ")" & " Asc")
                    ElseIf TABLE.Rows(I)("ORDERBY") = "RemoveCharDesc" Then
                        DETSORTORDER.Add(DETSORTORDER.Count, "DBO.RemoveChar(" & SELECTION & ")" & " Desc")
                    ElseIf TABLE.Rows(I)("ORDERBY") = "Asc" Then
                        DETSORTORDER.Add(DETSORTORDER.Count, SELECTION & " Asc")
                    ElseIf TABLE.Rows(I)("ORDERBY") = "Desc" Then
                        DETSORTORDER.Add(DETSORTORDER.Count, SELECTION & " Desc")
                    End If

                    ' The group position is the numeric value of GROUPBY. A repeated position
                    ' throws and ends in Nothing.
                    If TABLE.Rows(I)("GROUPBY") <> "" Then DETGRPORDER.Add(CInt(Val(TABLE.Rows(I)("GROUPBY"))), SELECTION)
                Else

                    RTDATYPE = ""
                    RTABLE = ""

                    ' Each joined table gets an alias made of its table name plus this row's RNo,
                    ' so two rows that use the same lookup table get separate joins.
                    MATCHCOLUMN = REMOVESPACE(TABLE.Rows(I)("MTABLE") & TABLE.Rows(I)("RNO"))
                    PREFIXCOL = REMOVESPACE(TABLE.Rows(I)("MTABLE1") & TABLE.Rows(I)("RNO"))
                    SUFFIXCOL = REMOVESPACE(TABLE.Rows(I)("MTABLE2") & TABLE.Rows(I)("RNO"))
                    ROWSOURCE = REMOVESPACE(TABLE.Rows(I)("MTABLE3") & TABLE.Rows(I)("RNO"))

                    ' The deepest filled table level decides how long the chain is. With MTABLE3
                    ' set, four joins run base.FIELDNAME = M.RFIELD, M.SFIELD = M1.RFIELD1,
                    ' M1.SFIELD1 = M2.RFIELD2 and M2.SFIELD2 = M3.RFIELD3, and SELECTION becomes
                    ' M3.SFIELD3. LEFT JOIN keeps body rows whose lookup has no match.
                    If TABLE.Rows(I)("MTABLE3") <> "" Then
                        SELECTION = ROWSOURCE & "." & TABLE.Rows(I)("SFIELD3")
                        RTDATYPE = RTDATYPE & " LEFT JOIN " & TABLE.Rows(I)("MTABLE") & " " & MATCHCOLUMN & " ON " & BASEALIAS & "." & TABLE.Rows(I)("FIELDNAME") & "=" & MATCHCOLUMN & "." & TABLE.Rows(I)("RFIELD")
                        RTABLE = MATCHCOLUMN
                        RTDATYPE = RTDATYPE & " LEFT JOIN " & TABLE.Rows(I)("MTABLE1") & " " & PREFIXCOL & " ON " & RTABLE & "." & TABLE.Rows(I)("SFIELD") & "=" & PREFIXCOL & "." & TABLE.Rows(I)("RFIELD1")
                        RTABLE = PREFIXCOL
                        RTDATYPE = RTDATYPE & " LEFT JOIN " & TABLE.Rows(I)("MTABLE2") & " " & SUFFIXCOL & " ON " & RTABLE & "." & TABLE.Rows(I)("SFIELD1") & "=" & SUFFIXCOL & "." & TABLE.Rows(I)("RFIELD2")
                        RTABLE = SUFFIXCOL
                        RTDATYPE = RTDATYPE & " LEFT JOIN " & TABLE.Rows(I)("MTABLE3") & " " & ROWSOURCE & " ON " & RTABLE & "." & TABLE.Rows(I)("SFIELD2") & "=" & ROWSOURCE & "." & TABLE.Rows(I)("RFIELD3")
                    ElseIf TABLE.Rows(I)("MTABLE2") <> "" Then
                        SELECTION = SUFFIXCOL & "." & TABLE.Rows(I)("SFIELD2")
                        RTDATYPE = RTDATYPE & " LEFT JOIN " & TABLE.Rows(I)("MTABLE") & " " & MATCHCOLUMN & " ON " & BASEALIAS & "." & TABLE.Rows(I)("FIELDNAME") & "=" & MATCHCOLUMN & "." & TABLE.Rows(I)("RFIELD")
                        RTABLE = MATCHCOLUMN
                        RTDATYPE = RTDATYPE & " LEFT JOIN " & TABLE.Rows(I)("MTABLE1") & " " & PREFIXCOL & " ON " & RTABLE & "." & TABLE.Rows(I)("SFIELD") & "=" & PREFIXCOL & "." & TABLE.Rows(I)("RFIELD1")
                        RTABLE = PREFIXCOL
                        RTDATYPE = RTDATYPE & " LEFT JOIN " & TABLE.Rows(I)("MTABLE2") & " " & SUFFIXCOL & " ON " & RTABLE & "." & TABLE.Rows(I)("SFIELD1") & "=" & SUFFIXCOL & "." & TABLE.Rows(I)("RFIELD2")
                    ElseIf TABLE.Rows(I)("MTABLE1") <> "" Then
                        SELECTION = PREFIXCOL & "." & TABLE.Rows(I)("SFIELD1")
                        RTDATYPE = RTDATYPE & " LEFT JOIN " & TABLE.Rows(I)("MTABLE") & " " & MATCHCOLUMN & " ON " & BASEALIAS & "." & TABLE.Rows(I)("FIELDNAME") & "=" & MATCHCOLUMN & "." & TABLE.Rows(I)("RFIELD")
                        RTABLE = MATCHCOLUMN
                        RTDATYPE = RTDATYPE & " LEFT JOIN " & TABLE.Rows(I)("MTABLE1") & " " & PREFIXCOL & " ON " & RTABLE & "." & TABLE.Rows(I)("SFIELD") & "=" & PREFIXCOL & "." & TABLE.Rows(I)("RFIELD1")
                    ElseIf TABLE.Rows(I)("MTABLE") <> "" Then
                        SELECTION = MATCHCOLUMN & "." & TABLE.Rows(I)("SFIELD")
                        RTDATYPE = RTDATYPE & " LEFT JOIN " & TABLE.Rows(I)("MTABLE") & " " & MATCHCOLUMN & " ON " & BASEALIAS & "." & TABLE.Rows(I)("FIELDNAME") & "=" & MATCHCOLUMN & "." & TABLE.Rows(I)("RFIELD")
                    End If
                    ' Each lookup row adds its own join text. These are concatenated in settings
                    ' order after the FROM clause.
                    INNER_JOINARR.Add(RTDATYPE)

                    ' The select item is built exactly as for base-table rows, but over the joined
                    ' column.
                    If TABLE.Rows(I)("AGGREGATE") <> "" Then
                        If COLUMNTYPE = "TEXT" Then
                            FIELDARR.Add(PREFIX & "REPLACE(REPLACE(CONVERT(NVARCHAR(256)," & TABLE.Rows(I)("AGGREGATE") & "(" & SELECTION & "))," & REPLACE_COLUMN & ")," & PRESCRIPTION_COLUMN & ")" & SUFFIX & " AS " & TABLE.Rows(I)("HEADERTEXT"))
                        ElseIf COLUMNTYPE = "NUMBER" Then
                            FIELDARR.Add(PREFIX + " REPLACE(REPLACE (CONVERT(NVARCHAR(256),CONVERT(" & DECIMALSTRING & "," & TABLE.Rows(I)("AGGREGATE") & "(" & SELECTION & ")))," & REPLACE_COLUMN & ")," & PRESCRIPTION_COLUMN & ")" & SUFFIX & " AS " & TABLE.Rows(I)("HEADERTEXT"))
                        ElseIf COLUMNTYPE = "DATE" Then
                            FIELDARR.Add(PREFIX + " REPLACE(REPLACE (CONVERT(NVARCHAR(256)," & TABLE.Rows(I)("AGGREGATE") & "(" & SELECTION & ")" & DATE_FORMAT & ")," & REPLACE_COLUMN & ")," & PRESCRIPTION_COLUMN & ")" & SUFFIX & " AS " & TABLE.Rows(I)("HEADERTEXT"))
                        End If
                        RtableArr.Add(TABLE.Rows(I)("AGGREGATE") & "(" & SELECTION & ")")
                    Else
                        If COLUMNTYPE = "TEXT" Then
                            FIELDARR.Add(PREFIX & "REPLACE(REPLACE(CONVERT(NVARCHAR(256)," & SELECTION & ")," & REPLACE_COLUMN & ")," & PRESCRIPTION_COLUMN & ")" & SUFFIX & " AS " & TABLE.Rows(I)("HEADERTEXT"))
                        ElseIf COLUMNTYPE = "NUMBER" Then
                            FIELDARR.Add(PREFIX + " REPLACE(REPLACE (CONVERT(NVARCHAR(256),CONVERT(" & DECIMALSTRING & "," & SELECTION & "))," & REPLACE_COLUMN & ")," & PRESCRIPTION_COLUMN & ")" & SUFFIX & " AS " & TABLE.Rows(I)("HEADERTEXT"))
                        ElseIf COLUMNTYPE = "DATE" Then
                            FIELDARR.Add(PREFIX + " REPLACE(REPLACE (CONVERT(NVARCHAR(256)," & TABLE.Rows(I)("AGGREGATE") & "(" & SELECTION & ")" & DATE_FORMAT & ")," & REPLACE_COLUMN & ")," & PRESCRIPTION_COLUMN & ")" & SUFFIX & " AS " & TABLE.Rows(I)("HEADERTEXT"))
                        End If
                        RtableArr.Add(SELECTION)
                    End If

                    FINALORDERBY = TABLE.Rows(I)("ORDERBY")
                    If FINALORDERBY = "RemoveCharAsc" Then
                        DETSORTORDER.Add(DETSORTORDER.Count, "DBO.RemoveChar(" & SELECTION & ")" & " Asc")
                    ElseIf FINALORDERBY = "RemoveCharDesc" Then
                        DETSORTORDER.Add(DETSORTORDER.Count, "DBO.RemoveChar(" & SELECTION & ")" & " Desc")
                    ElseIf FINALORDERBY = "Asc" Then
                        DETSORTORDER.Add(DETSORTORDER.Count, SELECTION & " Asc")
                    ElseIf FINALORDERBY = "Desc" Then
                        DETSORTORDER.Add(DETSORTORDER.Count, SELECTION & " Desc")
                    End If

                    If TABLE.Rows(I)("GROUPBY") <> "" Then DETGRPORDER.Add(CInt(Val(TABLE.Rows(I)("GROUPBY"))), SELECTION)
                End If
            Next

            ARSELECTION = ""
            RNUMBER = ""
            INNER_JOIN = ""
            RNO = ""
            FINALSPLITCOLUMN = ""

            ' When any sort settings exist, ROW_NUMBER numbers the rows by the same terms as the
            ' final ORDER BY.
            If FIELDARR.Count >= 1 Then
                If DETSORTORDER.Count >= 1 Then
                    QUERY = ""
                    For J = 0 To DETSORTORDER.Count - 1
                        QUERY = QUERY & "," & DETSORTORDER.Item(J)
                    Next
                    ' This removes the leading comma added by the loop. The second check removes
                    ' one more if the first sort entry itself began with a comma.
                    If QUERY <> "" Then QUERY = QUERY.Substring(1)
                    If QUERY.Length <> 0 Then
                        If QUERY.Substring(0, 1) = "," Then QUERY = QUERY.Substring(1)
                    End If
                    ARSELECTION = " CONVERT(BIGINT,ROW_NUMBER() OVER(ORDER BY " & QUERY & ")) AS SNO"
                Else
                    Dim SLNO, SLNOFIELD As String
                    Try
                        ' Without sort settings, the first select item's expression, meaning the
                        ' text before its first " AS ", is the ROW_NUMBER order. A formula first
                        ' item has its tag removed and its (K) placeholders replaced as in the
                        ' main loop.
                        SLNO = FIELDARR(0).ToString()
                        If SLNO.StartsWith("[") Then
                            SLNO = SLNO.Substring(SLNO.IndexOf("]") + 1)
                            For K = 0 To RtableArr.Count - 1
                                SLNO = SLNO.Replace("(" & K & ")", If(FIELDARR(0).ToString.StartsWith("[NUMBER"), " CONVERT(MONEY,ISNULL(" & RtableArr(K) & ",0))", " CONVERT(NVARCHAR(MAX)," & RtableArr(K) & ")"))
                            Next
                        End If
                        SLNO = SLNO.Replace(" AS ", "%")
                        SLNOFIELD = SLNO.Split("%")(0)

                        ' For the bill named AVRLABREPORT every row's SNO is 0. If anything here
                        ' throws, the catch leaves ARSELECTION empty and the result has no SNO
                        ' column.
                        If _PBillName = "AVRLABREPORT" Then ARSELECTION = " 0 AS SNO" Else ARSELECTION = " CONVERT(BIGINT,ROW_NUMBER() OVER(ORDER BY " & SLNOFIELD & ")) AS SNO"
                    Catch ex As Exception
                    End Try
                End If
            End If


            For J = 0 To FIELDARR.Count - 1
                AGGREGATE = ""
                I = RtableArr.Count - 1
                If FIELDARR(J).ToString.StartsWith("[NUMBER") = True Then
                    ' This removes the [NUMBERi] tag. Because [ is at index 0, the count
                    ' IndexOf("]")+1 covers the whole tag.
                    AGGREGATE = FIELDARR(J).ToString.Remove(FIELDARR(J).ToString.IndexOf("["), FIELDARR(J).ToString.IndexOf("]") + 1)

                    Dim Boolean_value As Boolean = False
                    For K = 0 To RtableArr.Count - 1
                        If Boolean_value = True Then Exit For
                        ' Example: with RtableArr(0) = Alias.Qty and RtableArr(1) = Alias.Rate,
                        ' the formula (0)*(1) AS Amount becomes
                        ' CONVERT(MONEY,ISNULL(Alias.Qty,0))* CONVERT(MONEY,ISNULL(Alias.Rate,0))
                        ' AS Amount.
                        AGGREGATE = AGGREGATE.Replace("(" & K & ")", " CONVERT(MONEY,ISNULL(" & RtableArr(K) & ",0))")
                        ' After the last existing index is replaced, the converted formula (the
                        ' text before " AS ") is appended to RtableArr. A later formula can then
                        ' use this result by the next index, for example (2) in the example above.
                        ' When RtableArr is empty the loop does not run and nothing is appended.
                        If I = K Then
                            Dim STR1 As String
                            STR1 = AGGREGATE.Replace(" AS ", "~")
                            RtableArr.Add(STR1.Split("~")(0))
                            Boolean_value = True
                        End If
                    Next
                    AGGREGATE = AGGREGATE.Replace(" AS ", "^")
                    ' Number formulas always round to DECIMAL(15,2), whatever NOOFDECIMAL says,
                    ' and then become VARCHAR(250). The header is the text after the first " AS ".
                    AGGREGATE = "CONVERT(VARCHAR(250),(CONVERT(DECIMAL(15,2)," & AGGREGATE.Split("^")(0) & "))) AS " & AGGREGATE.Split("^")(1)
                    ARSELECTION = ARSELECTION & "," & AGGREGATE
                ElseIf FIELDARR(J).ToString.StartsWith("[TEXT") = True Then
                    AGGREGATE = FIELDARR(J).ToString.Remove(FIELDARR(J).ToString.IndexOf("["), FIELDARR(J).ToString.IndexOf("]") + 1)
                    For K = 0 To RtableArr.Count - 1
                        ' Text formulas convert each referenced expression to NVARCHAR(MAX) and
                        ' are not added to RtableArr.
                        AGGREGATE = AGGREGATE.Replace("(" & K & ")", " CONVERT(NVARCHAR(MAX)," & RtableArr(K) & ")")
                    Next
                    ARSELECTION = ARSELECTION & "," & AGGREGATE
                Else
                    ARSELECTION = ARSELECTION & "," & FIELDARR(J)
                End If
            Next

            ' Each join text already starts with " LEFT JOIN", and they follow the base alias in
            ' settings order.
            For I = 0 To INNER_JOINARR.Count - 1
                INNER_JOIN = INNER_JOIN & " " & INNER_JOINARR(I)
            Next

            ' The keys are 0 to Count-1, so looping to Count with the Contains check takes every
            ' sort entry in the order it was added.
            For I = 0 To DETSORTORDER.Count
                If DETSORTORDER.Contains(I) = False Then Continue For
                RNO = RNO & "," & DETSORTORDER.Item(I)
            Next

            ' Group keys are the configured numbers, so only keys from 0 up to the entry count are
            ' used. With entries 1 and 5 the count is 2, and only group 1 is emitted.
            For I = 0 To DETGRPORDER.Count
                If DETGRPORDER.Contains(I) = False Then Continue For
                FINALSPLITCOLUMN = FINALSPLITCOLUMN & "," & DETGRPORDER.Item(I)
            Next

            If ARSELECTION <> "" Then ARSELECTION = ARSELECTION.Substring(1)
            If RNUMBER <> "" Then RNUMBER = RNUMBER.Substring(1)

            If RNO <> "" Then RNO = RNO.Substring(1)
            If FINALSPLITCOLUMN <> "" Then FINALSPLITCOLUMN = FINALSPLITCOLUMN.Substring(1)

            If RNO <> "" Then RNO = " ORDER BY " & RNO
            FINALGROUP = ""
            ' GROUP BY comes before ORDER BY, and RNO already carries its ORDER BY keyword, giving
            ' for example GROUP BY A.x ORDER BY A.x Asc.
            If FINALSPLITCOLUMN <> "" And RNO <> "" Then
                FINALGROUP = " GROUP BY " & FINALSPLITCOLUMN & RNO
            ElseIf FINALSPLITCOLUMN <> "" And RNO = "" Then
                FINALGROUP = " GROUP BY " & FINALSPLITCOLUMN
            ElseIf FINALSPLITCOLUMN = "" And RNO <> "" Then
                FINALGROUP = RNO
            End If
            ' Rows are filtered on the base alias's _PBaseField equal to T_VNo, with single quotes
            ' in T_VNo doubled.
            QUERY = " SELECT " & ARSELECTION & " FROM " & BASETABLENAME & " " & BASEALIAS & INNER_JOIN & " WHERE " & BASEALIAS & "." & _PBaseField & "='" & Replace(T_VNo, "'", "''") & "' "
            SELECTION = ""
            RTDATYPE = ""
            FINALORDERBY = RTDATYPE & " " & FINALGROUP
            SELECTION = QUERY & " " & FINALORDERBY
            QUERY = SELECTION
            ' The final text has the shape SELECT CONVERT(BIGINT,ROW_NUMBER() OVER(ORDER BY ...))
            ' AS SNO, ... FROM BaseTable alias LEFT JOIN ... WHERE alias.field='V1' ORDER BY ...
            Get_BodyTable = General_Class.Get_Datatable((QUERY))
        Catch ex As Exception
            Get_BodyTable = Nothing
        End Try
    End Function

#End Region

#End Region

End Class
