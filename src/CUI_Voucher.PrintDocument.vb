' Renders a voucher as fixed-width text pages and then previews it, prints it or collects it into
' a report. PRINTDOCUMENT reads the page, line and field layout rows for the current bill from the
' CUI_*_Settings tables. It builds each page from top to bottom: top-margin blanks, header lines,
' rows of BodyTable, footer lines and bottom-margin blanks. Pagination state lives in form-level
' members (P_Rows, P_CPages, Multipage, P_Pages_List), which the Do loop reads and advances so
' each pass resumes where the last page stopped. Finished pages are stored in _PageList and listed
' in TSPage by page number before the chosen output path uses them.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

Partial Public Class CUI_Voucher
    Inherits DevExpress.XtraEditors.XtraForm

    'Global Variables
#Region "Print&Preview"


    ''' <summary>
    ''' PRINTTYPE picks the output: "preview" (in any case) puts page 1 into PRINTTEXT,
    ''' "previewondialog" shows page 1 in a PRINT_PREVIEWDIALOG, and any other value sends every
    ''' page to the printer. When ReportGen is set, PRINTTYPE is ignored and all pages are joined
    ''' into ReportInfo.
    ''' </summary>
    Private Sub PRINTDOCUMENT(ByVal PRINTTYPE As String)
        Dim CF, MaxFieldsInRows, FieldsPerRow, StoredRows, TopString, Spaces, LeftString, StartRow, StopRow, LeftCount, CTop, CLeft, FieldHeight, FieldWidth As Integer
        Dim Line_ID, LineHeight, LineWidth As Integer
        Dim Currow, Border, Numbertoword, _Formula As String
        Dim _Fortype, _Fexp As String
        Dim straddquery, InLine, TemLine, FieldString, PADDTEXT As String
        Dim hBorder, IsFormula, SNO As Boolean
        Dim FieldContent, PFieldContent, Horizantal, FieldFunction, PFunction, Page, PFieldName, SFieldName, PField_ID, Field_ID, FieldName As String
        Dim PFieldType, SFieldType As String
        Dim Dt_HF_, Dt_BF_, Dt_B_, Dt_LIST, Dt_Field, Dt_Function, DT_FNO, DT_FUNC As DataTable
        Dim cFooterRows As Integer
        Dim PFooterRows As String
        Dim Pr_CPages As Single
        Dim PrintPage As String
        Dim PreBody_Rows, PrintID As String
        Dim Pr_Start, Pr_Stop, Pr_Rows, Pr_Detail_Height, Page_Height, Body_Width, CPages, HFHeight, RCount As Integer
        Dim Pr_LeftM, Pr_RightM, Pr_TopM, Pr_BottomM As Integer
        Dim Pr_Width As Integer
        Dim Pr_Printer As String
        Dim Printer_Name As String
        Dim DTTABLE As DataTable
        Dim DT_HF As DataTable
        Dim HeaderOn As Boolean
        Dim CHKON As String
        Dim FR As Integer
        Dim SectionFooterRows As Integer
        Dim SPos As Integer
        Dim VSECTION As String
        Dim VLINE As String
        Dim PSINGLELINE As String
        Dim FooterString As String

        Dim OnAllPage, InDetailPage, OnSelectedPage, NoZero, firstsign, lastsign, ST, Ed, h, i, minus As Integer
        Dim ThisPage As Boolean
        ' Doubling each apostrophe keeps the bill ID inside the quoted SQL literals that every
        ' query below builds by concatenation.
        Dim SafeBillID As String = Replace(_PBillID, "'", "''")
    ' Each pass builds one complete page string. Standard paper loops again only while Multipage
    ' is "True", and any other paper type leaves after the first pass.
    Do
        DTTABLE = New DataTable
        DT_HF = New DataTable
        Dt_Field = New DataTable
        ' Per-page state is reset here so values from the previous page cannot leak into the next
        ' one.
        SPos = 0
        hBorder = False
        CHKON = ""
        Pr_Rows = 0
        Pr_Width = 0
        Pr_LeftM = 0
        Pr_RightM = 0
        Pr_TopM = 0
        Pr_BottomM = 0
        Pr_Printer = ""
        FieldHeight = 0
        FR = 0
        FooterString = ""
        OnAllPage = 0
        InDetailPage = 0
        OnSelectedPage = 0
        NoZero = 0
        firstsign = 0
        lastsign = 0
        ThisPage = False
        ST = 0
        Ed = 0
        h = 0
        i = 0
        minus = 0
        ' CPages is the current page number. It indexes P_Pages_List for every OnPage check on
        ' this pass.
        CPages = CInt(P_CPages)
        StoredRows = 0
        Printer_Name = ""
        ' If several settings rows match, the last one wins. If none match, the widths and margins
        ' stay zero and the printer name is empty.
        DTTABLE = General_Class.Get_Datatable("Select ID as Bill_ID,BillFor,MAll,MLeft,MRight,MTop,MBottom,Height,Width,PrinterName from CUI_Page_Settings Where ID='" & SafeBillID & "'")
        For Each PRD As DataRow In DTTABLE.Rows
            Dt_HF_ = Nothing
            Pr_Rows = PRD("Height")
            Pr_Width = PRD("Width")
            Pr_RightM = PRD("MRight")
            Pr_LeftM = PRD("MLeft")
            Pr_TopM = PRD("MTop")
            Pr_BottomM = PRD("MBottom")
            Pr_Printer = PRD("PrinterName")
        Next
        ' The logical slots "Printer1" to "Printer5" are resolved through the application
        ' settings, and any other stored value is used directly as the Windows printer name.
        If Pr_Printer = "Printer1" Then
            Printer_Name = My.Settings.PRINTER1
        ElseIf Pr_Printer = "Printer2" Then
            Printer_Name = My.Settings.PRINTER2
        ElseIf Pr_Printer = "Printer3" Then
            Printer_Name = My.Settings.PRINTER3
        ElseIf Pr_Printer = "Printer4" Then
            Printer_Name = My.Settings.PRINTER4
        ElseIf Pr_Printer = "Printer5" Then
            Printer_Name = My.Settings.PRINTER5
        Else
            Printer_Name = Pr_Printer
        End If
        ' Body_Width is the drawable span between the margins, so a width of 80 with margins of 2
        ' and 3 gives 75 columns for border rules.
        Body_Width = Pr_Width - (Pr_LeftM + Pr_RightM)
        PreBody_Rows = ""
        ' Each top-margin row is a full-width run of spaces, so every row of the page has the same
        ' length.
        For hh As Integer = 0 To Pr_TopM - 1
            PreBody_Rows = PreBody_Rows & Space(Pr_Width) & vbCrLf

        Next

        Page_Height = 0

        ' Header lines are taken in the order given by the server-side REMOVECHAR of the line
        ' name, and only lines with Visible = 1 are included.
        For Each ItemLine As DataRow In General_Class.Get_Datatable(" Select ID as Line_ID,Height,Width,Border,BorderStyle,MergeLine,OnPage  From CUI_Line_Settings Where Visible =1 And LineHead ='HEADER' AND Bill_ID='" & SafeBillID & "'  Order By dbo.REMOVECHAR(LINENAME)").Rows
            PrintPage = Space(Pr_Width)
            Line_ID = ItemLine("Line_ID")
            Page = ItemLine("OnPage")
            LineHeight = ItemLine("Height")
            LineWidth = ItemLine("Width")
            hBorder = ItemLine("Border")
            PADDTEXT = ItemLine("BorderStyle")
            PFooterRows = ItemLine("Mergeline")
            Page = ItemLine("OnPage")
            ' The match is a substring test on the text of this page's P_Pages_List entry, so an
            ' OnPage value of "1" also matches an entry whose text is "10". "All" matches every
            ' page.
            If P_Pages_List(CPages).ToString.Contains(Page) Or Page = "All" Then
                ' A bordered line prints only a rule across Body_Width, with margin spaces on both
                ' sides, and its fields are not read.
                If hBorder Then
                    PrintPage = Space(Pr_LeftM) & DrawLine(Body_Width, (PADDTEXT)) & Space(Pr_RightM)
                Else
                    ' LeftCount is the column offset inside the body. It advances by each field's
                    ' width even when the field is skipped for this page, so hidden fields still
                    ' reserve their columns.
                    LeftCount = 0
                    CTop = Page_Height
                    Dt_Field = General_Class.Get_Datatable("Select ID As Field_ID,FieldName,FieldType,Visible,Border,BorderStyle,Height,Width,Horizantal,DataType,DecimalPlace,Numbertoword,DateFormat,Prefix,Suffix,Find1,Replace1,Find2,Replace2,RemoveChar,Formula,FormulaType,FormulaExpression ,Functions,PageTotal,OnPage,BaseTable,BaseField,Table1,Field1,Show1,Table2,Field2,Show2,Table3,Field3,Show3,Table4,Field4,Show4,Condition   From CUI_Field_Settings Where Bill_ID='" & SafeBillID & "' And Line_ID=" & Line_ID & " Order By dbo.RemoveChar (FieldName)")
                    For Each Field As DataRow In Dt_Field.Rows
                        CF = Field("Field_ID")
                        Page = Field("OnPage")
                        FieldHeight = Field("Height")
                        FieldWidth = Field("Width")
                        Horizantal = Field("Horizantal")
                        hBorder = Field("Border")
                        Numbertoword = Field("Numbertoword")
                        Page = Field("OnPage")
                        IsFormula = Field("Formula")
                        _Fortype = Field("FormulaType")
                        _Fexp = Field("FormulaExpression")
                        If P_Pages_List(CPages).ToString.Contains(Page) Or Page = "All" Then
                            ' Get_HeaderTable receives the field ID, its formatting settings (data
                            ' type, decimals, date format, prefix/suffix, two find/replace pairs),
                            ' the formula settings and the current page. It returns the text to
                            ' place.
                            PFieldContent = Get_HeaderTable(CF, Field("DataType"), Val(Field("DecimalPlace")), Field("DateFormat"), Field("Prefix"), Field("Suffix"), Field("Find1"), Field("Replace1"), Field("Find2"), Field("Replace2"), IsFormula, _Fortype, _Fexp, "", CPages)
                            If Numbertoword Then
                                PFieldContent = NumToWord(PFieldContent)
                            End If
                            ' AssignLine places the content into PrintPage using the left margin,
                            ' the running column offset, the field width and the alignment.
                            PrintPage = General_Class.AssignLine(PrintPage, Pr_LeftM, PFieldContent, LeftCount, FieldWidth, Horizantal)
                        End If
                        LeftCount = LeftCount + FieldWidth
                    Next
                End If
            End If
            ' The height grows, and a row is appended, even when the line is not on this page.
            ' Such a line prints as a blank full-width row, which keeps later lines in place.
            Page_Height = Page_Height + LineHeight
            ' Any MergeLine value other than "None" is handed to MergeLine together with the
            ' rendered row.
            If Not PFooterRows = "None" Then
                PrintPage = MergeLine(PFooterRows, PrintPage, Pr_Width)
            End If
            PreBody_Rows = PreBody_Rows & PrintPage & vbCrLf
        Next
        For Each ItemLine As DataRow In General_Class.Get_Datatable(" Select ID as Line_ID,Height,Width,Border,BorderStyle,MergeLine,OnPage  From CUI_Line_Settings Where Visible =1 And LineHead ='BODY' AND Bill_ID='" & SafeBillID & "'  Order By dbo.REMOVECHAR(LINENAME)").Rows
            Line_ID = ItemLine("Line_ID")
            Page = ItemLine("OnPage")
            LineHeight = ItemLine("Height")
            LineWidth = ItemLine("Width")
            hBorder = ItemLine("Border")
            PADDTEXT = ItemLine("BorderStyle")
            PFooterRows = ItemLine("Mergeline")
            LeftCount = 0
            CTop = Page_Height
            Dt_Field = General_Class.Get_Datatable("Select ID As Field_ID,FieldName,FieldType,Visible,Border,BorderStyle,Height,Width,Horizantal,DataType,DecimalPlace,Numbertoword,DateFormat,Prefix,Suffix,Find1,Replace1,Find2,Replace2,RemoveChar,Formula,FormulaType,FormulaExpression ,Functions,PageTotal,OnPage,BaseTable,BaseField,Table1,Field1,Show1,Table2,Field2,Show2,Table3,Field3,Show3,Table4,Field4,Show4,Condition   From CUI_Field_Settings Where Bill_ID='" & SafeBillID & "' And Line_ID=" & Line_ID & " Order By dbo.RemoveChar (FieldName)")
            ' With no body data, the whole body section is skipped and the page goes straight to
            ' the footer.
            If BodyTable Is Nothing Then
                Exit For
            End If
            If BodyTable.Rows.Count = 0 Then
                Exit For
            End If
            ' P_Rows is the first data row not yet printed on an earlier page, so a continuation
            ' page starts there.
            For RCount = CInt(P_Rows) To BodyTable.Rows.Count - 1
                Currow = Space(Pr_Width)
                Dim SNOS As Boolean = False
                ' Field row F is paired with column position F of BodyTable, so Dt_Field needs at
                ' least Columns.Count - 1 rows. The last column of BodyTable is never visited.
                For F As Integer = 0 To BodyTable.Columns.Count - 2
                    Page = Dt_Field.Rows(F)("OnPage")
                    If P_Pages_List(CPages).ToString.Contains(Page) Or Page = "All" Then
                        PField_ID = Dt_Field.Rows(F)("Field_ID")
                        PFieldName = Dt_Field.Rows(F)("FieldName")
                        ' A field whose Prefix is "SNO" in any case reads the column named by that
                        ' prefix instead of its FieldName.
                        Horizantal = Dt_Field.Rows(F)("Prefix")
                        If Horizantal.ToUpper = "SNO" Then
                            SNOS = True
                            PFieldName = Horizantal
                        End If
                        If F = BodyTable.Columns.Count - 1 Then
                            If SNOS = False Then
                                Continue For
                            End If
                        End If
                        Page = Dt_Field.Rows(F)("OnPage")
                        FieldHeight = Dt_Field.Rows(F)("Height")
                        FieldWidth = Dt_Field.Rows(F)("Width")
                        hBorder = Dt_Field.Rows(F)("Border")
                        Horizantal = Dt_Field.Rows(F)("Horizantal")
                        ' A DBNull cell prints as an empty field rather than failing the string
                        ' conversion.
                        If Not IsDBNull(BodyTable.Rows(RCount)(PFieldName)) Then
                            PFieldContent = BodyTable.Rows(RCount)(PFieldName)
                        Else
                            PFieldContent = ""
                        End If
                        Currow = General_Class.AssignLine(Currow, Pr_LeftM, PFieldContent, LeftCount, FieldWidth, Horizantal)
                    End If
                    LeftCount = LeftCount + FieldWidth
                Next
                ' Each data row adds exactly one text row, while Page_Height grows by the line's
                ' configured height.
                PreBody_Rows = PreBody_Rows & Currow & vbCrLf
                Page_Height = Page_Height + LineHeight
                LeftCount = 0
                CTop = Page_Height
                ' On Standard paper, ChkLeft = (RCount + 1) mod _PPaperRows. For example, with 10
                ' rows per page and 23 data rows, pages end after rows 9 and 19. The last page
                ' holds 3 rows and gets 10 - 3 = 7 blank rows, so its footer lines up with the
                ' full pages.
                If _PPaperType = "Standard" Then
                    Dim ChkLeft As Integer = 0
                    Math.DivRem((RCount + 1), CInt(_PPaperRows), ChkLeft)
                    If RCount >= BodyTable.Rows.Count - 1 Then
                        ' On the last data row, the page counter is advanced and Multipage is set
                        ' to "False", which ends the Do loop after this page is stored.
                        P_CPages = P_CPages + 1
                        Multipage = "False"
                        If ChkLeft <> 0 Then
                            For ChkL As Integer = 1 To _PPaperRows - ChkLeft
                                PreBody_Rows = PreBody_Rows & Space(Pr_Width) & vbCrLf
                                Page_Height = Page_Height + LineHeight
                            Next

                        End If
                        Exit For
                    Else
                        ' A full page that is not the last one records the next start row,
                        ' advances the page counter and sets Multipage to "True" so the Do loop
                        ' builds another page.
                        If ChkLeft = 0 Then
                            P_Rows = RCount + 1
                            P_CPages = P_CPages + 1
                            Multipage = "True"
                            Exit For
                        End If
                    End If
                ElseIf _PPaperType = "Roll" Then
                    ' Roll paper never sets Multipage, so all remaining rows go on one page. The
                    ' padding only tops the body up to _PPaperRows, for example 4 blank rows for 8
                    ' data rows on a 12-row setting, and adds nothing when there are more rows
                    ' than that.
                    If Not _PPaperRows = 0 Then

                        Dim ChkLeft As Integer = 1
                        Math.DivRem((RCount + 1), CInt(_PPaperRows), ChkLeft)
                        If RCount >= BodyTable.Rows.Count - 1 Then

                            For ChkL As Integer = 1 To _PPaperRows - BodyTable.Rows.Count
                                PreBody_Rows = PreBody_Rows & Space(Pr_Width) & vbCrLf
                                Page_Height = Page_Height + LineHeight
                            Next

                        End If

                    End If


                End If
            Next
        Next
        ' Footer lines follow the same rendering rules as header lines, and Page_Height continues
        ' from the body.
        For Each ItemLine As DataRow In General_Class.Get_Datatable(" Select ID as Line_ID,Height,Width,Border,BorderStyle,MergeLine,OnPage  From CUI_Line_Settings Where Visible =1 And LineHead ='FOOTER' AND Bill_ID='" & SafeBillID & "'  Order By dbo.REMOVECHAR(LINENAME)").Rows
            PrintPage = Space(Pr_Width)
            Line_ID = ItemLine("Line_ID")
            Page = ItemLine("OnPage")
            LineHeight = ItemLine("Height")

            LineWidth = ItemLine("Width")

            PADDTEXT = ItemLine("BorderStyle")
            PFooterRows = ItemLine("Mergeline")
            hBorder = ItemLine("Border")
            Page = ItemLine("OnPage")


            If P_Pages_List(CPages).ToString.Contains(Page) Or Page = "All" Then
                If hBorder Then
                    PrintPage = Space(Pr_LeftM) & DrawLine(Body_Width, (PADDTEXT)) & Space(Pr_RightM)
                Else
                    LeftCount = 0
                    CTop = Page_Height
                    Dt_Field = General_Class.Get_Datatable("Select ID As Field_ID,FieldName,FieldType,Visible,Border,BorderStyle,Height,Width,Horizantal,DataType,DecimalPlace,Numbertoword,DateFormat,Prefix,Suffix,Find1,Replace1,Find2,Replace2,RemoveChar,Formula,FormulaType,FormulaExpression ,Functions,PageTotal,OnPage,BaseTable,BaseField,Table1,Field1,Show1,Table2,Field2,Show2,Table3,Field3,Show3,Table4,Field4,Show4,Condition   From CUI_Field_Settings Where Bill_ID='" & SafeBillID & "' And Line_ID=" & Line_ID & " Order By dbo.RemoveChar (FieldName)")

                    For Each Field As DataRow In Dt_Field.Rows
                        CF = Field("Field_ID")
                        Page = Field("OnPage")
                        FieldHeight = Field("Height")
                        FieldWidth = Field("Width")

                        hBorder = Field("Border")
                        Horizantal = Field("Horizantal")
                        Numbertoword = Field("Numbertoword")
                        Page = Field("OnPage")
                        IsFormula = Field("Formula")
                        _Fortype = Field("FormulaType")
                        _Fexp = Field("FormulaExpression")
                        If P_Pages_List(CPages).ToString.Contains(Page) Or Page = "All" Then
                            PFieldContent = Get_HeaderTable(CF, Field("DataType"), Val(Field("DecimalPlace")), Field("DateFormat"), Field("Prefix"), Field("Suffix"), Field("Find1"), Field("Replace1"), Field("Find2"), Field("Replace2"), IsFormula, _Fortype, _Fexp, "", CPages)
                            If Numbertoword Then
                                PFieldContent = NumToWord(PFieldContent)
                            End If
                            PrintPage = General_Class.AssignLine(PrintPage, Pr_LeftM, PFieldContent, LeftCount, FieldWidth, Horizantal)
                        End If
                        LeftCount = LeftCount + FieldWidth
                    Next
                End If
            End If
            Page_Height = Page_Height + LineHeight
            If Not PFooterRows = "None" Then
                PrintPage = MergeLine(PFooterRows, PrintPage, Pr_Width)
            End If

            PreBody_Rows = PreBody_Rows & PrintPage & vbCrLf
        Next


        ' The bottom margin is padded with full-width blank rows, mirroring the top margin.
        For A As Integer = 0 To Pr_BottomM - 1
            PreBody_Rows = PreBody_Rows & Space(Pr_Width) & vbCrLf
        Next

        ' Once pagination has run, P_CPages already points to the next page, so one is subtracted.
        ' If P_CPages was 1 when the page began, the counter is now 2 and the page is stored as 1.
        Dim PAGE_COUNT As Integer = 0
        If Multipage = "None" Then
            PAGE_COUNT = CInt(P_CPages)
        ElseIf Multipage = "True" Or Multipage = "False" Then
            PAGE_COUNT = CInt(P_CPages - 1)
        End If

        If _PPaperType = "Standard" Then
            ' Later code reads _PageList from key 1 up to Count, so the page numbers stored here
            ' must run from 1 without gaps.
            _PageList.Add(CInt(Val(PAGE_COUNT)), PreBody_Rows)
            TSPage.Items.Add(CInt(Val(PAGE_COUNT)))
            If Multipage = "True" Then

            Else
                Exit Do
            End If
        Else
            _PageList.Add(PAGE_COUNT, PreBody_Rows)
            TSPage.Items.Add(CInt(Val(PAGE_COUNT)))
            Exit Do

        End If


    Loop
        'Page 1 is Given to PrintPreview
        'Write print/Preview codings here
        If ReportGen Then
            ReportInfo = ""
            For RI As Integer = 1 To _PageList.Count
                ReportInfo = ReportInfo & _PageList(RI)
            Next
        Else
            If PRINTTYPE.ToLower = "preview" Then
                ' A plain preview shows only the first page.
                PRINTTEXT.Text = _PageList(1)
            ElseIf PRINTTYPE.ToLower = "previewondialog" Then

                ' PRINTTEXT is borrowed into the dialog's panel and removed again before Dispose,
                ' so the form's own control is not disposed along with the dialog. The dialog
                ' result is not used here.
                Dim PRINT_DIALOG As New PRINT_PREVIEWDIALOG
                PRINTTEXT.Text = _PageList(1)
                PRINT_DIALOG.PREVIEWPANEL.Tag = PRINTTEXT.Text
                PRINT_DIALOG.PREVIEWPANEL.Controls.Add(PRINTTEXT)
                PRINT_DIALOG.Tag = "cui"
                PRINT_DIALOG.LPRODUCT.Text = BTN_BILLNAME.Text
                PRINT_DIALOG.CUI_PrinterName = Printer_Name
                If PRINT_DIALOG.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                End If
                PRINT_DIALOG.PREVIEWPANEL.Controls.Remove(PRINTTEXT)
                PRINT_DIALOG.Dispose()
            Else

                ' Each page is sent separately as raw text to the resolved printer name. The
                ' availability checks and any failure message repeat for every page, and an
                ' exception on one page does not stop the following pages.
                For Cno As Integer = 1 To _PageList.Count
                    If MAINFORM.PrinterArrayList.Count = 0 Then
                        MsgBox("No Printers Available")
                    Else
                        If Not MAINFORM.PrinterArrayList.Contains(Printer_Name) Then
                            MsgBox(Printer_Name & " Not Connected Properly" & vbCrLf & "Or Accessed By Other Resource")
                        Else
                            Try
                                RawPrinterHelper.SendStringToPrinter(Printer_Name, _PageList(Cno))
                            Catch ex As Exception
                                MsgBox(Printer_Name & " Printer Not Working...")
                            End Try
                        End If
                    End If

                Next
            End If

        End If
    End Sub

#End Region
End Class
