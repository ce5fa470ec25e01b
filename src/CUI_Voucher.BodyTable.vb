' Builds and runs the query that fills a voucher's body grid from the field settings stored for
' the current bill. Get_BodyTable reads the BODY line's field rows in a first pass. It turns each
' row into a select expression: a base-table column, a value reached through a chain of LEFT
' JOINs, or a formula over other columns. It also collects sort keys, group keys and join text. A
' second pass expands formula placeholders into the raw expressions gathered earlier. The pieces
' are then joined into one SELECT, filtered by the voucher number in TVNo, using _PBillID and
' _PBaseField from the form.
Partial Public Class CUI_Voucher
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns the query result, or Nothing when any step throws, including a missing settings row
    ''' or a SQL error, so callers must check for Nothing.
    ''' </summary>
    Public Function Get_BodyTable() As DataTable
        Try

            ' ObjectList holds one select expression per settings row, in row order. VLable holds
            ' the raw, unformatted expression of each non-formula column, so a formula placeholder
            ' "(n)" refers to VLable(n). AGG holds the join text of each lookup row.
            Dim ObjectList As New ArrayList, VLable As New ArrayList, AGG As New ArrayList
            ' SortObject is keyed by its own count at insertion, so keys run 0, 1, 2 in
            ' configuration order. GroupObject is keyed by the configured group number, so two
            ' rows with the same number make Add throw, and the function returns Nothing.
            Dim SortObject As New SortedList, GroupObject As New SortedList, Groupby As String

            Dim Field As String = ""
            Dim FieldAsMTable As String = "", FieldAsSTable As String = "", FieldAsSTable1 As String = "", FieldAsSTable2 As String = "", FieldAsSTable3 As String = ""
            Dim Prefix As String = "", Suffix As String = ""
            Dim Decimal_Pl As String = ""
            Dim Datypes As String = "", OrderbY As String = "", DateFormat As String = ""

            Dim CharFindS1 As String = "", CharFindS2 As String = "", CharReplcS1 As String = "", CharReplcS2 As String = ""

            Dim Get_Line As Integer = 0
            Dim Rel_Table As String, SQLQuery As String

            Dim ColWidth As String = ""

            ' BodyTab is keyed by header text, so two formula rows with the same header make Add
            ' throw, and the whole function returns Nothing.
            Dim BodyTab As New SortedList, DatTable As New DataTable
            ' Finds the settings line marked BODY for this bill; quotes in the bill ID are doubled
            ' so it stays one SQL literal.
            Get_Line = General_Class.SingleInteger("Select ID  from CUI_line_settings Where LineHead ='BODY' AND Bill_ID='" & Replace(_PBillID, "'", "''") & "'", False)

            ' The rows come ordered by DBO.RemoveChar(FieldName). That order fixes both the column
            ' order and the index each plain column gets in VLable, so formula placeholders depend
            ' on it.
            DatTable = General_Class.Get_Datatable("Select ID As RNo,BaseTable as TABLENAME ,BaseField  as FIELDNAME, Table1  as MTABLE, Field1  as RFIELD, Show1  as SFIELD, Table2  as MTABLE1, Field2  as RFIELD1, Show2  as SFIELD1, Table3  as MTABLE2, " & _
                                     "Field3  as RFIELD2, Show3  as SFIELD2, Table4  as MTABLE3, Field4  as RFIELD3 , Show4  as SFIELD3, FieldName AS HEADERTEXT,'' As AGGREGATE,'' As GROUPBY,SORT As ORDERBY,DataType  as COLUMNTYPE, RemoveChar," & _
                                     "  Prefix  , Suffix , 0 As Total, DecimalPlace  as NOOFDECIMAL,Find1  , Replace1  , Find2  , Replace2  ,DateFormat, Formula   , FormulaType  , FormulaExpression  , " & _
                                     " Functions , PageTotal  , OnPage,Condition From CUI_Field_Settings Where  Bill_ID='" & Replace(_PBillID, "'", "''") & "' And Line_ID='" & Get_Line & "' " & _
                                     " Order By DBO.RemoveChar(FieldName)")

            ' With no settings rows, Rows(0) throws here and the function returns Nothing.
            Rel_Table = REMOVESPACE(DatTable.Rows(0)("TABLENAME") & DatTable.Rows(0)("RNO"))

            Dim V1 As String

            ' Only the first row's table is used as the FROM table, and every column below is
            ' qualified with Rel_Table; the TABLENAME of later rows is not read.
            V1 = CStr(DatTable.Rows(0)("TABLENAME"))

            For TTT As Integer = 0 To DatTable.Rows.Count - 1

                Field = Rel_Table & "." & DatTable.Rows(TTT).Item("FIELDNAME")
                Prefix = CStr(DatTable.Rows(TTT).Item("PREFIX"))
                Suffix = CStr(DatTable.Rows(TTT).Item("SUFFIX"))
                ' Prefix and suffix become SQL string concatenations around the column, with
                ' quotes doubled, so a prefix of Rs yields 'Rs'+ in front of the expression.
                If Prefix <> "" Then Prefix = "'" + Prefix.Replace("'", "''") + "'+"
                If Suffix <> "" Then Suffix = "+'" + Suffix.Replace("'", "''") + "'"

                ' For example, NOOFDECIMAL 3 gives "Decimal (15,3)"; a non-numeric value gives 0
                ' through Val, so "Decimal (15,0)".
                Decimal_Pl = "Decimal (15," & Val(DatTable.Rows(TTT).Item("NOOFDECIMAL")) & ")"
                Datypes = DatTable.Rows(TTT).Item("COLUMNTYPE").ToString.ToUpper
                CharFindS1 = DatTable.Rows(TTT).Item("Find1")
                CharReplcS1 = DatTable.Rows(TTT).Item("Replace1")
                CharFindS2 = DatTable.Rows(TTT).Item("Find2")
                CharReplcS2 = DatTable.Rows(TTT).Item("Replace2")
                ' Each find/replace pair becomes the last two arguments of a REPLACE call, so find
                ' "-" and replace "/" give "'-','/'".
                CharFindS1 = "'" & CharFindS1.Replace("'", "''") & "','" & CharReplcS1.Replace("'", "''") & "'"
                CharFindS2 = "'" & CharFindS2.Replace("'", "''") & "','" & CharReplcS2.Replace("'", "''") & "'"

                If Datypes = "DATE" Then
                    Try

                        DateFormat = DatTable.Rows(TTT).Item("DATEFORMAT").ToString

                        ' Takes the text between the first "(" and the first ")" as the CONVERT
                        ' style, so "dd/MM/yyyy (103)" becomes ",103". Without a "(" the start
                        ' index is negative, Substring throws, and style 3 is used.
                        DateFormat = DateFormat.Substring(DateFormat.IndexOf("("), DateFormat.IndexOf(")") - DateFormat.IndexOf("("))
                        DateFormat = "," & DateFormat.Replace("(", "").Replace(")", "")
                    Catch ex As Exception
                        DateFormat = ",3"
                    End Try

                End If

                ' An empty MTABLE means the value comes straight from the base table; otherwise it
                ' is fetched through the lookup chain in the Else branch.
                If DatTable.Rows(TTT).Item("MTABLE") = "" Then
                    Dim Formula As Boolean = False

                    ' The formula text is stored unexpanded because its placeholders can only be
                    ' resolved once VLable holds every plain column. Formula rows add nothing to
                    ' VLable in this pass.
                    If DatTable.Rows(TTT).Item("FORMULA") = True Then
                        If DatTable.Rows(TTT).Item("FORMULATYPE").ToString.ToUpper = "NUMBER" Then
                            ' The tag marks the entry as a number formula for the expansion loop.
                            ObjectList.Add("[NUMBER" & TTT & "]" & DatTable.Rows(TTT).Item("FORMULAEXPRESSION") & " AS " & DatTable.Rows(TTT).Item("HEADERTEXT"))
                            BodyTab.Add(DatTable.Rows(TTT).Item("HEADERTEXT"), Decimal_Pl & "@" & CharFindS1)
                        Else
                            ObjectList.Add("[TEXT" & TTT & "]" & DatTable.Rows(TTT).Item("FORMULAEXPRESSION") & " AS " & DatTable.Rows(TTT).Item("HEADERTEXT"))
                            BodyTab.Add(DatTable.Rows(TTT).Item("HEADERTEXT"), Decimal_Pl & "@" & CharFindS1)
                        End If
                        Formula = True
                    End If
                    If Formula = False Then

                        If DatTable.Rows(TTT).Item("AGGREGATE") <> "" Then


                            If Datypes = "TEXT" Then
                                ObjectList.Add(Prefix & "REPLACE(REPLACE(CONVERT(NVARCHAR(256)," & DatTable.Rows(TTT).Item("AGGREGATE") & "(" & Field & "))," & CharFindS1 & ")" & "," & CharFindS2 & ")" & Suffix & " AS " & DatTable.Rows(TTT).Item("HEADERTEXT"))
                            ElseIf Datypes = "NUMBER" Then
                                ObjectList.Add(Prefix & " REPLACE(REPLACE (CONVERT(NVARCHAR(256),CONVERT(" & Decimal_Pl & "," & DatTable.Rows(TTT).Item("AGGREGATE") & "(" & Field & ")))," & CharFindS1 & ")" & "," & CharFindS2 & ")" & Suffix & " AS " & DatTable.Rows(TTT).Item("HEADERTEXT"))
                            ElseIf Datypes = "DATE" Then
                                ObjectList.Add(Prefix & " REPLACE(REPLACE (CONVERT(NVARCHAR(256)," & DatTable.Rows(TTT).Item("AGGREGATE") & "(" & Field & ")" & DateFormat & ")," & CharFindS1 & ")" & "," & CharFindS2 & ")" & Suffix & " AS " & DatTable.Rows(TTT).Item("HEADERTEXT"))

                            End If
                            VLable.Add(DatTable.Rows(TTT).Item("AGGREGATE") & "(" & Field & ")")

                        Else

                            ' Each type is converted to NVARCHAR(256), passed through both
                            ' find/replace pairs, then wrapped in prefix and suffix. Numbers are
                            ' first cast to the configured decimal, so 12.5 with 2 places reads
                            ' 12.50 before replacing. A type other than TEXT, NUMBER or DATE adds
                            ' no select entry, yet VLable still gets the field.
                            If Datypes = "TEXT" Then
                                ObjectList.Add(Prefix & "REPLACE(REPLACE(CONVERT(NVARCHAR(256)," & Field & ")," & CharFindS1 & ")" & "," & CharFindS2 & ")" & Suffix & " AS " & DatTable.Rows(TTT).Item("HEADERTEXT"))
                            ElseIf Datypes = "NUMBER" Then
                                ObjectList.Add(Prefix & " REPLACE(REPLACE (CONVERT(NVARCHAR(256),CONVERT(" & Decimal_Pl & "," & Field & "))," & CharFindS1 & ")" & "," & CharFindS2 & ")" & Suffix & " AS " & DatTable.Rows(TTT).Item("HEADERTEXT"))
                            ElseIf Datypes = "DATE" Then
                                ObjectList.Add(Prefix & " REPLACE(REPLACE (CONVERT(NVARCHAR(256)," & DatTable.Rows(TTT).Item("AGGREGATE") & "(" & Field & ")" + DateFormat + ")," & CharFindS1 & ")" & "," & CharFindS2 & ")" + Suffix & " AS " & DatTable.Rows(TTT).Item("HEADERTEXT"))
                            End If
                            ' VLable keeps the bare column, without prefix, suffix or formatting,
                            ' so formulas compute on the stored value.
                            VLable.Add(Field)
                        End If
                    End If

                    ' Formula rows also reach here, and they sort by Rel_Table.FIELDNAME because
                    ' Field was set at the top of the loop. ORDERBY values other than the four
                    ' listed add no sort key.
                    OrderbY = DatTable.Rows(TTT).Item("ORDERBY")
                    If DatTable.Rows(TTT).Item("ORDERBY") = "RemoveCharAsc" Then
                        SortObject.Add(SortObject.Count, "DBO.RemoveChar(" & Field & ")" + " " + "Asc")
                    ElseIf DatTable.Rows(TTT).Item("ORDERBY") = "RemoveCharDesc" Then
                        SortObject.Add(SortObject.Count, "DBO.RemoveChar(" & Field & ")" + " " + "Desc")
                    ElseIf DatTable.Rows(TTT).Item("ORDERBY") = "Asc" Then
                        SortObject.Add(SortObject.Count, Field + " " + "Asc")
                    ElseIf DatTable.Rows(TTT).Item("ORDERBY") = "Desc" Then
                        SortObject.Add(SortObject.Count, Field + " " + "Desc")
                    End If

                    If DatTable.Rows(TTT).Item("GROUPBY") <> "" Then
                        ' Val turns a non-numeric group value into 0.
                        GroupObject.Add(CInt(Val(DatTable.Rows(TTT).Item("GROUPBY"))), Field)
                    End If

                Else

                    Dim MTableQuery As String = "", MTABLE1 As String = ""

                    ' Each lookup alias combines the table name with this row's ID, so two rows
                    ' joining the same master table get separate joins that don't clash.
                    FieldAsMTable = REMOVESPACE(DatTable.Rows(TTT).Item("MTABLE") & DatTable.Rows(TTT).Item("RNO"))
                    FieldAsSTable = REMOVESPACE(DatTable.Rows(TTT).Item("MTABLE1") & DatTable.Rows(TTT).Item("RNO"))
                    FieldAsSTable1 = REMOVESPACE(DatTable.Rows(TTT).Item("MTABLE2") & DatTable.Rows(TTT).Item("RNO"))
                    FieldAsSTable2 = REMOVESPACE(DatTable.Rows(TTT).Item("MTABLE3") & DatTable.Rows(TTT).Item("RNO"))

                    ' The deepest filled table decides the chain length. The check starts at the
                    ' fourth table, so levels must be filled in order. With two levels,
                    ' base.FIELDNAME = M.RFIELD and M.SFIELD = S.RFIELD1 are joined, and the value
                    ' shown is S.SFIELD1.
                    If DatTable.Rows(TTT).Item("MTABLE3") <> "" Then
                        Field = FieldAsSTable2 & "." & DatTable.Rows(TTT).Item("SFIELD3")

                        ' Each link joins the previous table's show column to the next table's key
                        ' column. LEFT JOIN keeps the body row when a lookup finds no match,
                        ' leaving the value null.
                        MTableQuery = MTableQuery & " LEFT JOIN " & DatTable.Rows(TTT).Item("MTABLE") & " " & FieldAsMTable & " ON " & Rel_Table & "." & DatTable.Rows(TTT).Item("FIELDNAME") & "=" & FieldAsMTable & "." & DatTable.Rows(TTT).Item("RFIELD")
                        MTABLE1 = FieldAsMTable
                        MTableQuery = MTableQuery & " LEFT JOIN " & DatTable.Rows(TTT).Item("MTABLE1") & " " & FieldAsSTable & " ON " & MTABLE1 & "." & DatTable.Rows(TTT).Item("SFIELD") & "=" & FieldAsSTable & "." & DatTable.Rows(TTT).Item("RFIELD1")
                        MTABLE1 = FieldAsSTable
                        MTableQuery = MTableQuery & " LEFT JOIN " & DatTable.Rows(TTT).Item("MTABLE2") & " " & FieldAsSTable1 & " ON " & MTABLE1 & "." & DatTable.Rows(TTT).Item("SFIELD1") & "=" & FieldAsSTable1 & "." & DatTable.Rows(TTT).Item("RFIELD2")
                        MTABLE1 = FieldAsSTable1
                        MTableQuery = MTableQuery & " LEFT JOIN " & DatTable.Rows(TTT).Item("MTABLE3") & " " & FieldAsSTable2 & " ON " & MTABLE1 & "." & DatTable.Rows(TTT).Item("SFIELD2") & "=" & FieldAsSTable2 & "." & DatTable.Rows(TTT).Item("RFIELD3")

                    ElseIf DatTable.Rows(TTT).Item("MTABLE2") <> "" Then
                        Field = FieldAsSTable1 & "." & DatTable.Rows(TTT).Item("SFIELD2")

                        MTableQuery = MTableQuery & " LEFT JOIN " & DatTable.Rows(TTT).Item("MTABLE") & " " & FieldAsMTable & " ON " & Rel_Table & "." & DatTable.Rows(TTT).Item("FIELDNAME") & "=" & FieldAsMTable & "." & DatTable.Rows(TTT).Item("RFIELD")
                        MTABLE1 = FieldAsMTable
                        MTableQuery = MTableQuery & " LEFT JOIN " & DatTable.Rows(TTT).Item("MTABLE1") & " " & FieldAsSTable & " ON " & MTABLE1 & "." & DatTable.Rows(TTT).Item("SFIELD") & "=" & FieldAsSTable & "." & DatTable.Rows(TTT).Item("RFIELD1")
                        MTABLE1 = FieldAsSTable
                        MTableQuery = MTableQuery & " LEFT JOIN " & DatTable.Rows(TTT).Item("MTABLE2") & " " & FieldAsSTable1 & " ON " & MTABLE1 & "." & DatTable.Rows(TTT).Item("SFIELD1") & "=" & FieldAsSTable1 & "." & DatTable.Rows(TTT).Item("RFIELD2")

                    ElseIf DatTable.Rows(TTT).Item("MTABLE1") <> "" Then
                        Field = FieldAsSTable & "." & DatTable.Rows(TTT).Item("SFIELD1")

                        MTableQuery = MTableQuery & " LEFT JOIN " & DatTable.Rows(TTT).Item("MTABLE") & " " & FieldAsMTable & " ON " & Rel_Table & "." & DatTable.Rows(TTT).Item("FIELDNAME") & "=" & FieldAsMTable & "." & DatTable.Rows(TTT).Item("RFIELD")
                        MTABLE1 = FieldAsMTable
                        MTableQuery = MTableQuery & " LEFT JOIN " & DatTable.Rows(TTT).Item("MTABLE1") & " " & FieldAsSTable & " ON " & MTABLE1 & "." & DatTable.Rows(TTT).Item("SFIELD") & "=" & FieldAsSTable & "." & DatTable.Rows(TTT).Item("RFIELD1")

                    ElseIf DatTable.Rows(TTT).Item("MTABLE") <> "" Then
                        Field = FieldAsMTable & "." & DatTable.Rows(TTT).Item("SFIELD")

                        MTableQuery = MTableQuery & " LEFT JOIN " & DatTable.Rows(TTT).Item("MTABLE") & " " & FieldAsMTable & " ON " & Rel_Table & "." & DatTable.Rows(TTT).Item("FIELDNAME") & "=" & FieldAsMTable & "." & DatTable.Rows(TTT).Item("RFIELD")

                    End If

                    ' All collected joins end up after FROM, in row order.
                    AGG.Add(MTableQuery)
                    ' Same formatting as direct columns, but Field now names the show column of
                    ' the last table in the chain.
                    If DatTable.Rows(TTT).Item("AGGREGATE") <> "" Then
                        If Datypes = "TEXT" Then
                            ObjectList.Add(Prefix & "REPLACE(REPLACE(CONVERT(NVARCHAR(256)," & DatTable.Rows(TTT).Item("AGGREGATE") & "(" & Field & "))," & CharFindS1 & ")" & "," & CharFindS2 & ")" & Suffix & " AS " & DatTable.Rows(TTT).Item("HEADERTEXT"))
                        ElseIf Datypes = "NUMBER" Then
                            ObjectList.Add(Prefix & " REPLACE(REPLACE (CONVERT(NVARCHAR(256),CONVERT(" & Decimal_Pl & "," & DatTable.Rows(TTT).Item("AGGREGATE") & "(" & Field & ")))," & CharFindS1 & ")" & "," & CharFindS2 & ")" & Suffix & " AS " & DatTable.Rows(TTT).Item("HEADERTEXT"))
                        ElseIf Datypes = "DATE" Then
                            ObjectList.Add(Prefix & " REPLACE(REPLACE (CONVERT(NVARCHAR(256)," & DatTable.Rows(TTT).Item("AGGREGATE") & "(" & Field & ")" + DateFormat + ")," & CharFindS1 & ")" & "," & CharFindS2 & ")" + Suffix & " AS " & DatTable.Rows(TTT).Item("HEADERTEXT"))
                        End If
                        VLable.Add(DatTable.Rows(TTT).Item("AGGREGATE") & "(" & Field & ")")
                    Else

                        If Datypes = "TEXT" Then
                            ObjectList.Add(Prefix & "REPLACE(REPLACE(CONVERT(NVARCHAR(256)," & Field & ")," & CharFindS1 & ")" & "," & CharFindS2 & ")" & Suffix & " AS " & DatTable.Rows(TTT).Item("HEADERTEXT"))
                        ElseIf Datypes = "NUMBER" Then
                            ObjectList.Add(Prefix & " REPLACE(REPLACE (CONVERT(NVARCHAR(256),CONVERT(" & Decimal_Pl & "," & Field & "))," & CharFindS1 & ")" & "," & CharFindS2 & ")" & Suffix & " AS " & DatTable.Rows(TTT).Item("HEADERTEXT"))
                        ElseIf Datypes = "DATE" Then
                            ObjectList.Add(Prefix & " REPLACE(REPLACE (CONVERT(NVARCHAR(256)," & DatTable.Rows(TTT).Item("AGGREGATE") & "(" & Field & ")" + DateFormat + ")," & CharFindS1 & ")" & "," & CharFindS2 & ")" + Suffix & " AS " & DatTable.Rows(TTT).Item("HEADERTEXT"))
                        End If
                        VLable.Add(Field)

                    End If

                    ' Sorting and grouping for lookup rows use the looked-up column, not the base
                    ' field.
                    OrderbY = DatTable.Rows(TTT).Item("ORDERBY")
                    If OrderbY = "RemoveCharAsc" Then
                        SortObject.Add(SortObject.Count, "DBO.RemoveChar(" & Field & ")" + " " + "Asc")
                    ElseIf OrderbY = "RemoveCharDesc" Then
                        SortObject.Add(SortObject.Count, "DBO.RemoveChar(" & Field & ")" + " " + "Desc")
                    ElseIf OrderbY = "Asc" Then
                        SortObject.Add(SortObject.Count, Field + " " + "Asc")
                    ElseIf OrderbY = "Desc" Then
                        SortObject.Add(SortObject.Count, Field + " " + "Desc")
                    End If

                    If DatTable.Rows(TTT).Item("GROUPBY") <> "" Then
                        GroupObject.Add(CInt(Val(DatTable.Rows(TTT).Item("GROUPBY"))), Field)
                    End If

                End If
            Next

            Dim colm As String = "", Whered As String = "", WCond As String = ""
            Dim BHead As String = "", FilteredRNO As String = ""

            ' An SNO row-number column is built only when at least one column exists.
            If ObjectList.Count >= 1 Then
                If SortObject.Count >= 1 Then
                    Dim Sort As String = ""
                    ' Keys 0 to Count-1 give configuration order, so entries "A.x Asc" and "B.y
                    ' Desc" become "A.x Asc,B.y Desc".
                    For hh As Integer = 0 To SortObject.Count - 1
                        Sort = Sort & ("," & SortObject(hh))
                    Next
                    If Sort <> "" Then Sort = Sort.Substring(1)
                    If Sort.Length <> 0 Then
                        If Sort.Substring(0, 1) = "," Then
                            Sort = Sort.Substring(1)
                        End If
                    End If
                    ' Row numbers follow the same order as the final ORDER BY.
                    colm = " CONVERT(BIGINT,ROW_NUMBER() OVER(ORDER BY " & Sort & "))" + " " + "AS SNO"
                Else
                    ' With no sort configured, SNO orders by the first column's expression, the
                    ' text before its first " AS ", with a formula's tag removed and placeholders
                    ' expanded. An error leaves colm empty, so no SNO column is produced.
                    Try
                        Dim Ab As String = ObjectList(0).ToString
                        If Ab.StartsWith("[NUMBER") OrElse Ab.StartsWith("[TEXT") Then
                            Dim IsNum As Boolean = Ab.StartsWith("[NUMBER")
                            Ab = Ab.Substring(Ab.IndexOf("]") + 1)
                            For cx As Integer = 0 To VLable.Count - 1
                                If IsNum Then
                                    Ab = Ab.Replace("(" & cx & ")", " CONVERT(MONEY,ISNULL(" & VLable(cx) & ",0))")
                                Else
                                    Ab = Ab.Replace("(" & cx & ")", " CONVERT(NVARCHAR(MAX)," & VLable(cx) & ")")
                                End If
                            Next
                        End If
                        Ab = Ab.Replace(" AS ", "%")
                        Dim _Abstring() As String = Ab.Split(CChar("%"))
                        ' For a plain column this is the formatted NVARCHAR text, so rows are
                        ' numbered in string order, where "10.00" comes before "9.00".
                        Dim FirstValue As String = _Abstring(0)
                        colm = " CONVERT(BIGINT,ROW_NUMBER() OVER(ORDER BY " & FirstValue & "))" + " " + "AS SNO"
                    Catch ex As Exception

                    End Try

                End If
            End If

            ' Second pass: expands tagged formulas in ObjectList order and builds the final column
            ' list after any SNO column.
            For ix As Integer = 0 To ObjectList.Count - 1
                Dim Hedertext As String = "", LastLable As Integer = VLable.Count - 1

                If ObjectList(ix).ToString.StartsWith("[NUMBER") = True Then
                    ' The tag starts at index 0, so removing through the first "]" strips it:
                    ' "[NUMBER4](0)*(1) AS Amount" becomes "(0)*(1) AS Amount".
                    Hedertext = ObjectList(ix).ToString.Remove(ObjectList(ix).ToString.IndexOf("["), ObjectList(ix).ToString.IndexOf("]") + 1)

                    Dim Check As Boolean = False

                    For cx As Integer = 0 To VLable.Count - 1

                        If Check Then

                        Else

                            ' With VLable ("T.Qty", "T.Rate"), "(0)*(1)" becomes "
                            ' CONVERT(MONEY,ISNULL(T.Qty,0))* CONVERT(MONEY,ISNULL(T.Rate,0))", so
                            ' null operands count as zero.
                            Hedertext = Hedertext.Replace("(" & cx & ")", " CONVERT(MONEY,ISNULL(" & VLable(cx) & ",0))")

                            ' At the last placeholder, the expanded expression before " AS " is
                            ' appended to VLable and takes the next index. With three plain
                            ' columns, the first number formula becomes "(3)" for any later number
                            ' formula. The loop bound was fixed when the loop began, so the new
                            ' entry is not visited. With VLable empty, nothing is appended.
                            If LastLable = cx Then
                                Dim Ab As String = Hedertext.Replace(" AS ", "~")
                                Dim _Abstring() As String = Ab.Split(CChar("~"))
                                Dim FirstValue As String = _Abstring(0)
                                VLable.Add(FirstValue)
                                Check = True
                            End If

                        End If
                    Next

                    Hedertext = Hedertext.Replace(" AS ", "^")
                    ' Number formulas always come out as text rounded to two decimals;
                    ' NOOFDECIMAL, prefix, suffix and find/replace are not applied to them. The
                    ' alias is the text after the first " AS ".
                    Hedertext = "CONVERT(VARCHAR(250),(CONVERT(DECIMAL(15,2)," & Hedertext.Split(CChar("^"))(0) & "))) AS " & Hedertext.Split(CChar("^"))(1)
                    colm = colm & "," & Hedertext
                Else

                    If ObjectList(ix).ToString.StartsWith("[TEXT") = True Then
                        ' Text formulas are stripped of their tag the same way but are never added
                        ' to VLable, so later formulas cannot refer to them.
                        Hedertext = ObjectList(ix).ToString.Remove(ObjectList(ix).ToString.IndexOf("["), ObjectList(ix).ToString.IndexOf("]") + 1)

                        For cx As Integer = 0 To VLable.Count - 1

                            ' CONVERT to NVARCHAR(MAX) keeps the whole value.
                            ' Null values are not replaced here.
                            Hedertext = Hedertext.Replace("(" & cx & ")", " CONVERT(NVARCHAR(MAX)," & VLable(cx) & ")")

                        Next

                        colm = colm & "," & Hedertext

                    Else
                        ' Plain and lookup columns are used exactly as built in the first pass.
                        colm = colm & "," & ObjectList(ix)

                    End If

                End If

            Next

            ' Join order matters: each chain's later joins refer to aliases created by its earlier
            ' ones.
            For FW1 As Integer = 0 To AGG.Count - 1
                Whered = Whered & " " & AGG(FW1)
            Next
            ' The upper bound is Count itself, and Contains skips absent keys; sort keys are 0 to
            ' Count-1, so all of them are taken in order.
            For CH As Integer = 0 To SortObject.Count
                If Not SortObject.Contains(CH) Then
                    Continue For
                End If
                BHead = BHead & "," & SortObject(CH)
            Next
            ' Group keys are the configured numbers, so only numbers from 0 to Count are used, in
            ' ascending order. With two groups numbered 1 and 5, only 1 is included.
            For CH1 As Integer = 0 To GroupObject.Count
                If Not GroupObject.Contains(CH1) Then
                    Continue For
                End If
                FilteredRNO = FilteredRNO & "," & GroupObject(CH1)
            Next

            ' Each list was built with a leading comma, which is dropped here.
            If colm <> "" Then colm = colm.Substring(1)
            If WCond <> "" Then WCond = WCond.Substring(1)
            If BHead <> "" Then BHead = BHead.Substring(1)
            If FilteredRNO <> "" Then FilteredRNO = FilteredRNO.Substring(1)
            If BHead <> "" Then BHead = " ORDER BY " & BHead

            Groupby = ""
            ' BHead already carries " ORDER BY ", so grouping with sorting gives " GROUP BY a,b
            ' ORDER BY ...". When grouping, SQL Server rejects select columns missing from the
            ' group list, and the error ends in Nothing.
            If FilteredRNO <> "" And BHead <> "" Then
                Groupby = " GROUP BY " & FilteredRNO & BHead
            ElseIf FilteredRNO <> "" And BHead = "" Then
                Groupby = " GROUP BY " & FilteredRNO
            ElseIf FilteredRNO = "" And BHead <> "" Then
                Groupby = BHead
            End If


            ' Result shape: SELECT columns FROM table alias, then every join, WHERE
            ' alias.<_PBaseField> = the voucher number in TVNo, with its quotes doubled.
            Dim blaa As String = " SELECT " & colm & " FROM " & V1 & " " & Rel_Table & Whered & " WHERE " & Rel_Table & "." & _PBaseField & "='" & TVNo.Text.Replace("'", "''") & "'"
            SQLQuery = ""
            Dim codss As String = ""
            Dim TagGroupBy As String = codss & " " & Groupby


            SQLQuery = blaa & " " & TagGroupBy
            SQLQuery = SQLQuery


            ' The returned table has SNO first, when built, then one column per settings row named
            ' by its header text.
            Return General_Class.Get_Datatable(SQLQuery)

        Catch ex As Exception
            ' Every exception in the method, from the settings lookups to the final query, ends
            ' here.
            Return Nothing
        End Try

    End Function
End Class
