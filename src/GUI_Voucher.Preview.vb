' Loads a stored bill layout, sizes the page from its body rows and sends `PrintDocument1` to a
' printer or to one of several preview hosts. The click handler maps three buttons to a print type
' and calls `PRINT`. `PRINT` first runs an optional per-layout condition query. It then sets
' `T_VNo`, calls `LoadPage` and `Get_BodyTable`, and fills the page counters and the page-role
' list. Finally it applies the paper, margins, printer and orientation before choosing the output.
' The helper functions turn stored strings into brushes, fonts and pens, and build join-chain
' SELECT text that reads `T_VNo` as set by `PRINT`.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Collections


Partial Public Class GUI_Voucher
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Used only by the `previewonmastertab` branch, where it becomes the dialog title, the
    ''' `BTNConfig` caption and `BTNConfig.Tag`.
    ''' </summary>
    Public ReportID As String
    Public ReportName As String

    ''' <summary>
    ''' Holds the preview control created by the latest preview call; each preview branch replaces
    ''' it with a new instance.
    ''' </summary>
    Private P_PPControl As PrintPreviewControl


    ''' <summary>
    ''' The PRINTING button maps to "PRINT"; any other sender passes its control name, which `PRINT`
    ''' matches case-insensitively. So "PreviewOnTab" reaches the tab branch, and "Preview" matches
    ''' no named branch and falls to the in-panel preview.
    ''' </summary>
    Private Sub PREVIEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRINTING.Click, PreviewOnTab.Click, Preview.Click
        Dim PRINTTYPE As String = ""
        ' `sender` is typed Object, so the Name lookup here is late-bound.
        If sender.NAME = "PRINTING" Then
            PRINTTYPE = "PRINT"
        Else
            PRINTTYPE = sender.Name
        End If
        PRINT(T_VNo, CInt(_PBillID), PRINTTYPE)
        ' Runs after `PRINT` has stored the new `PrintPreviewDialog` in
        ' `MAINFORM.PreviewTABOBject`, so the tab gets the freshly built document.
        If PRINTTYPE = "PreviewOnTab" Then Show_PreviewTab()
    End Sub


    Public Sub PRINT(ByVal VNo As String, ByVal BillID As Integer, Optional ByVal PRINTTYPE As String = "PRINT")
        _PBillID = CStr(BillID)
        ' The Condition column may hold a SQL statement that gates printing. A placeholder
        ' character in it becomes a single quote, and #field# becomes the voucher number with
        ' quotes doubled, so "A'1" is inserted as "A''1". A result of 0 stops everything, while an
        ' empty condition always lets the layout proceed.
        Dim conditionalField As String = General_Class.SingleString("Select Condition from Gui_Page_settings Where ID='" & _PBillID & "'")
        If conditionalField <> "" Then
            conditionalField = conditionalField.Replace("আ", "'")
            conditionalField = conditionalField.Replace("#field#", Replace(VNo, "'", "''"))
            If General_Class.SingleInteger(conditionalField, False) = 0 Then
                Exit Sub
            End If
        End If

        If _PBillID = 0 Then

        Else

            ' `T_VNo` is assigned before `LoadPage` and `Get_BodyTable` run, and `HeaderQuery` and
            ' `BodyQuery` read it afterwards.
            T_VNo = VNo
            LoadPage(_PBillID)
            BodyTable = Get_BodyTable()
            ' A custom paper size whose width comes from the layout and whose height depends on
            ' the paper type below.
            Dim pagesetup As System.Drawing.Printing.PaperSize = New System.Drawing.Printing.PaperSize
            pagesetup.RawKind = PaperKind.Custom
            Dim Printers As String = ""
            Dim Res As DataTable = New DataTable
            Dim P_PrinterName As String = ""
            Dim HeadersHeigth As Integer = 0
            ' The PrinterName column holds either an alias "Printer1" to "Printer5", resolved
            ' through `My.Settings`, or a literal printer name used as it stands.
            Printers = General_Class.SingleString("Select PrinterName from gui_Page_settings Where ID='" & _PBillID & "'")
            If Printers = "Printer1" Then
                P_PrinterName = My.Settings.PRINTER1
            ElseIf Printers = "Printer2" Then
                P_PrinterName = My.Settings.PRINTER2
            ElseIf Printers = "Printer3" Then
                P_PrinterName = My.Settings.PRINTER3
            ElseIf Printers = "Printer4" Then
                P_PrinterName = My.Settings.PRINTER4
            ElseIf Printers = "Printer5" Then
                P_PrinterName = My.Settings.PRINTER5
            Else
                P_PrinterName = Printers
            End If

            ' Page numbering and the page selector restart at page 1 on every call, and a bill
            ' without body rows has no page count of its own.
            P_Rows = 0
            P_CPages = 1
            P_Pages = 0
            TSPage.Items.Clear()
            TSPage.Items.Add(P_CPages)


            ' Roll paper has no page breaks, so `P_Pages` stays 0. The height per body row is the
            ' sum of the BODY line heights, and the fixed part is the sum of all other lines.
            If _PPaperType = "Roll" Then
                P_BodyHeight = General_Class.SingleInteger("Select SUM(Height) from gui_Line_settings Where Bill_ID='" & _PBillID & "' And LineHead ='BODY'", False)
                HeadersHeigth = General_Class.SingleInteger("Select SUM(Height) from gui_Line_settings Where Bill_ID='" & _PBillID & "' And LineHead <>'BODY'", False)
                If BodyTable Is Nothing Then
                    P_BodyCount = 0
                Else
                    P_BodyCount = BodyTable.Rows.Count
                End If

            Else
                ' Standard paper splits body rows into pages of `_PPaperRows` each, rounded up.
                ' For example, 25 rows at 10 per page gives `Math.Ceiling(2.5)` = 3 pages, and no
                ' body table leaves 0 pages.
                If _PPaperType = "Standard" Then
                    Dim BodyCount As Integer = 0
                    P_BodyCount = 0
                    If BodyTable Is Nothing Then

                    Else
                        P_BodyCount = BodyTable.Rows.Count
                        P_Pages = Math.Ceiling(P_BodyCount / _PPaperRows)

                    End If

                End If
            End If


            ' Maps each page number to its role, First, Middle, Last or FirstLast, and is cleared
            ' so entries from an earlier call do not remain. With 0 or 1 pages, keys 0 and 1 both
            ' get FirstLast. With 4 pages, page 1 is First, pages 2 and 3 are Middle, and page 4
            ' is Last.
            P_Pages_List.Clear()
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
                Next i
                P_Pages_List.Add(CInt(Val(P_Pages)), "Last")
            End If


            pagesetup.Width = _PPaperSize.Width
            If _PPaperType = "Roll" Then

                ' Roll height grows with the data. For example, 5 rows × 20 + 120 header height +
                ' margins 10 + 10 gives 240, in the hundredths of an inch that `PaperSize` uses.
                pagesetup.Height = (P_BodyCount * P_BodyHeight) + HeadersHeigth + (_PMargin.Top + _PMargin.Bottom)
            Else
                pagesetup.Height = _PPaperSize.Height
            End If

            Dim PrintAccept As Integer = 0

            ' Only the exception path exits. After either message box, the paper settings below
            ' are still applied and the chosen output still runs with whatever printer
            ' `PrintDocument1` already had.
            If MAINFORM.PrinterArrayList.Count = 0 Then
                MsgBox("No Printers Available")
            ElseIf MAINFORM.PrinterArrayList.Contains(P_PrinterName) = False Then
                MsgBox(P_PrinterName & " Not Connected Properly" & vbCrLf & "Or Accessed By Other Resource")
            Else
                Try
                    ' Assigning the name can throw for a printer that cannot be used, and that
                    ' case aborts the whole call.
                    PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = P_PrinterName
                Catch ex As Exception
                    MsgBox(P_PrinterName & " Printer Not Working...")
                    Exit Sub
                End Try

            End If

            PrintDocument1.DefaultPageSettings.PaperSize = pagesetup
            PrintDocument1.DefaultPageSettings.Margins.Bottom = _PMargin.Bottom
            PrintDocument1.DefaultPageSettings.Margins.Top = _PMargin.Top
            PrintDocument1.DefaultPageSettings.Margins.Right = _PMargin.Right
            PrintDocument1.DefaultPageSettings.Margins.Left = _PMargin.Left
            ' `_PPaperName` carries the orientation; any other value leaves Landscape as an
            ' earlier call set it.
            If _PPaperName = "Portrait" Then
                PrintDocument1.DefaultPageSettings.Landscape = False

            ElseIf _PPaperName = "Landscape" Then
                PrintDocument1.DefaultPageSettings.Landscape = True

            End If
            BTN_BILLNAME.Text = _PBillName
            ' `previewontab` only builds the dialog and hands it to `MAINFORM`, and the click
            ' handler then shows it as a tab.
            If PRINTTYPE.ToLower = "previewontab" Then
                Dim preview As New PrintPreviewDialog
                preview.Document = PrintDocument1
                preview.Text = _PBillName
                MAINFORM.PreviewTABOBject = preview
            ElseIf PRINTTYPE.ToLower = "previewondialog" Then
                Dim Preview As New PRINT_PREVIEWDIALOG

                P_PPControl = New PrintPreviewControl
                P_PPControl.Zoom = 1
                P_PPControl.Document = PrintDocument1
                Preview.PREVIEWPANEL.Controls.Clear()
                P_PPControl.Dock = DockStyle.Fill
                Preview.Tag = "gui"
                Preview.BTN_BILLID.Text = BillID
                Preview.BTN_VNO.Text = VNo
                Preview.LPRODUCT.Text = _PBillName

                Preview.PREVIEWPANEL.Controls.Add(P_PPControl)
                If Preview.ShowDialog = Windows.Forms.DialogResult.OK Then
                Else

                End If
                Preview.Dispose()

            ElseIf PRINTTYPE.ToLower = "previewonmastertab" Then
                Dim Preview As New PRINT_PREVIEWDIALOG

                P_PPControl = New PrintPreviewControl
                P_PPControl.Zoom = 1
                P_PPControl.Document = PrintDocument1
                Preview.PREVIEWPANEL.Controls.Clear()
                P_PPControl.Dock = DockStyle.Fill
                Preview.Tag = "gui"
                Preview.BTN_BILLID.Text = BillID
                Preview.BTN_VNO.Text = VNo
                Preview.LPRODUCT.Text = _PBillName
                Preview.BTNConfig.Text = ReportName
                Preview.BTNConfig.Tag = ReportID
                Preview.BTN_VNO.Text = VNo
                Preview.Panel1.Visible = False
                Preview.BTNMax.Visible = False
                Preview.BTNClose.Visible = False
                Preview.Text = ReportName
                Preview.PREVIEWPANEL.Controls.Add(P_PPControl)

            ElseIf PRINTTYPE.ToLower = "print" Then
                PrintDocument1.Print()
            Else
                P_PPControl = New PrintPreviewControl
                P_PPControl.Document = PrintDocument1
                ' The layout's zoom is applied only on this form's first in-panel preview; later
                ' previews leave the new control at its default zoom.
                If PP_Preview_First <> True Then
                    PP_Preview_First = True
                    P_PPControl.Zoom = _PZoom
                End If
                P_PPControl.ContextMenuStrip = CMSZoom
                ' The controls are copied before `Clear` so the old preview controls can be
                ' disposed once removed. Only `PrintPreviewControl` instances are disposed; other
                ' controls are removed but kept.
                Dim OldControls As New ArrayList(PREVIEWPANEL.Controls)
                PREVIEWPANEL.Controls.Clear()
                For Each OldControl As Control In OldControls
                    If TypeOf OldControl Is PrintPreviewControl Then
                        OldControl.Dispose()
                    End If
                Next
                P_PPControl.Dock = DockStyle.Fill
                PREVIEWPANEL.Controls.Add(P_PPControl)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Removes only the plain space character, so "A B C" becomes "ABC" while tabs and other
    ''' whitespace remain.
    ''' </summary>
    Public Function REMOVESPACE(ByVal STR As String) As String
        Return STR.Replace(" ", "")
    End Function


    ''' <summary>
    ''' The string is implicitly converted to an integer ARGB value, so "-16777216" yields opaque
    ''' black. Non-numeric text makes the conversion throw.
    ''' </summary>
    Public Function Draw_BrushInfo(ByVal PColor As String) As Brush
        Dim Kld As New SolidBrush(Color.FromArgb(PColor))
        Return Kld
    End Function
    ''' <summary>
    ''' Expects "name,size,style", where style is the numeric `FontStyle` flag value, so
    ''' "Arial,10,1" gives 10 pt bold Arial. Any failure falls back to 12 pt regular Times New
    ''' Roman: fewer than three parts, a size that `Val` turns into 0, or a rejected font.
    ''' </summary>
    Public Function Draw_FontInfo(ByVal FontName As String) As Font
        Dim DF As New Font("Times New Roman", 12, FontStyle.Regular)
        Dim DFStyle As FontStyle
        Dim KLsize As Single
        Dim Klfontname As String
        Try
            Dim FN() As String
            FN = FontName.ToString.Split(",")
            DFStyle = Val(FN(2))
            KLsize = Val(FN(1))
            Klfontname = FN(0)
            Dim DF1 As New Font(Klfontname, KLsize, DFStyle)

            Return DF1
        Catch ex As Exception
            Return DF
        End Try
    End Function
    ''' <summary>
    ''' Colour is an ARGB integer string, while width and style go through `Val`, so style "1" gives
    ''' `DashStyle.Dash` and non-numeric text gives 0 (Solid).
    ''' </summary>
    Public Function Draw_PenInfo(ByVal PColor As String, ByVal PWidth As String, ByVal PStyle As String) As Pen
        Dim Kld As New Pen(System.Drawing.Color.FromArgb(PColor))
        Kld.DashStyle = Val(PStyle)
        Kld.Width = Val(PWidth)

        Return Kld

    End Function
    ''' <summary>
    ''' Builds a SELECT from the join chain stored for field `ID`. FT is the base table, T1 joins on
    ''' FT.BaseField = T1.Field1, and each later table joins on the previous Show column. The column
    ''' selected is the Show column of the deepest table named. #Rep1# and #Rep2# are left around
    ''' that column for callers to replace, and rows are filtered by FT.`_PBaseField` = `T_VNo`.
    ''' </summary>
    Public Function HeaderQuery(ByVal ID As Integer) As String
        Dim dttable As New DataTable
        Dim BaseTable As String, BaseField As String, Table1 As String, Field1 As String, Show1 As String, Table2 As String, Field2 As String, Show2 As String, Table3 As String, Field3 As String, Show3 As String, Table4 As String, Field4 As String, Show4 As String
        Dim Query As String = ""
        ' `ID` is an Integer, so it is concatenated without quotes.
        dttable = General_Class.Get_Datatable("Select BaseTable,BaseField,Table1,Field1,Show1,Table2,Field2,Show2,Table3,Field3,Show3,Table4,Field4,Show4  From GUI_Field_Settings Where BaseTable<>'' And BaseField<>'' And ID=" & ID)


        BaseTable = "" : BaseField = "" : Table1 = "" : Field1 = "" : Show1 = ""
        Table2 = "" : Field2 = "" : Show2 = "" : Table3 = "" : Field3 = "" : Show3 = ""
        Table4 = "" : Field4 = "" : Show4 = ""

        ' Each row overwrites `Query`, so only the last matching row counts, and no rows return an
        ' empty string.
        For i As Integer = 0 To dttable.Rows.Count - 1
            ' The columns are assigned straight to String variables, so every listed column must
            ' be non-null or the conversion throws.
            BaseTable = dttable.Rows(i)("BaseTable") : BaseField = dttable.Rows(i)("BaseField")
            Table1 = dttable.Rows(i)("Table1") : Field1 = dttable.Rows(i)("Field1") : Show1 = dttable.Rows(i)("Show1")
            Table2 = dttable.Rows(i)("Table2") : Field2 = dttable.Rows(i)("Field2") : Show2 = dttable.Rows(i)("Show2")
            Table3 = dttable.Rows(i)("Table3") : Field3 = dttable.Rows(i)("Field3") : Show3 = dttable.Rows(i)("Show3")
            Table4 = dttable.Rows(i)("Table4") : Field4 = dttable.Rows(i)("Field4") : Show4 = dttable.Rows(i)("Show4")
            ' The deepest non-empty table decides the shape. For example, Table2 filled and Table3
            ' empty selects T2.Show2 through the FT, T1 and T2 joins.
            If Table4 <> "" Then
                Query = "Select #Rep1#T4." & Show4 & "#Rep2#" & " From " & BaseTable & " FT Left Join " & Table1 & " T1 On FT." & BaseField & "=T1." & Field1 & " Left Join " & Table2 & " T2 On T1." & Show1 & "=T2." & Field2 & " Left Join " & Table3 & " T3 On T2." & Show2 & "=T3." & Field3 & "  Left Join " & Table4 & " T4 On T3." & Show3 & "=T4." & Field4 & " Where FT." & _PBaseField & "='" & Replace(T_VNo, "'", "''") & "'"

            ElseIf Table3 <> "" Then
                Query = "Select #Rep1#T3." & Show3 & "#Rep2#" & " From " & BaseTable & " FT Left Join " & Table1 & " T1 On FT." & BaseField & "=T1." & Field1 & " Left Join " & Table2 & " T2 On T1." & Show1 & "=T2." & Field2 & " Left Join " & Table3 & " T3 On T2." & Show2 & "=T3." & Field3 & " Where FT." & _PBaseField & "='" & Replace(T_VNo, "'", "''") & "'"

            ElseIf Table2 <> "" Then
                Query = "Select #Rep1#T2." & Show2 & "#Rep2#" & " From " & BaseTable & " FT Left Join " & Table1 & " T1 On FT." & BaseField & "=T1." & Field1 & " Left Join " & Table2 & " T2 On T1." & Show1 & "=T2." & Field2 & " Where FT." & _PBaseField & "='" & Replace(T_VNo, "'", "''") & "'"

            ElseIf Table1 <> "" Then
                Query = "Select #Rep1#T1." & Show1 & "#Rep2#" & " From " & BaseTable & " FT Left Join " & Table1 & " T1 On FT." & BaseField & "=T1." & Field1 & " Where FT." & _PBaseField & "='" & Replace(T_VNo, "'", "''") & "'"
            Else
                ' With no joined tables, the base table's own BaseField is selected.
                Query = "Select #Rep1#FT." & BaseField & "#Rep2#" & " From " & BaseTable & " FT Where FT." & _PBaseField & "='" & Replace(T_VNo, "'", "''") & "' "
            End If
        Next i
        Return Query
    End Function
    ''' <summary>
    ''' Reads the same `GUI_Field_Settings` columns and builds the same text as `HeaderQuery`, so
    ''' both return identical SQL for the same `ID` and `T_VNo`.
    ''' </summary>
    Public Function BodyQuery(ByVal ID As Integer) As String
        Dim dttable As New DataTable
        Dim BaseTable As String, BaseField As String, Table1 As String, Field1 As String, Show1 As String, Table2 As String, Field2 As String, Show2 As String, Table3 As String, Field3 As String, Show3 As String, Table4 As String, Field4 As String, Show4 As String
        Dim Query As String = ""
        dttable = General_Class.Get_Datatable("Select BaseTable,BaseField,Table1,Field1,Show1,Table2,Field2,Show2,Table3,Field3,Show3,Table4,Field4,Show4  From GUI_Field_Settings Where BaseTable<>'' And BaseField<>'' And ID=" & ID)


        BaseTable = "" : BaseField = "" : Table1 = "" : Field1 = "" : Show1 = ""
        Table2 = "" : Field2 = "" : Show2 = "" : Table3 = "" : Field3 = "" : Show3 = ""
        Table4 = "" : Field4 = "" : Show4 = ""
        ' As in `HeaderQuery`, the last row read determines the returned query.
        For i As Integer = 0 To dttable.Rows.Count - 1
            BaseTable = dttable.Rows(i)("BaseTable") : BaseField = dttable.Rows(i)("BaseField")
            Table1 = dttable.Rows(i)("Table1") : Field1 = dttable.Rows(i)("Field1") : Show1 = dttable.Rows(i)("Show1")
            Table2 = dttable.Rows(i)("Table2") : Field2 = dttable.Rows(i)("Field2") : Show2 = dttable.Rows(i)("Show2")
            Table3 = dttable.Rows(i)("Table3") : Field3 = dttable.Rows(i)("Field3") : Show3 = dttable.Rows(i)("Show3")
            Table4 = dttable.Rows(i)("Table4") : Field4 = dttable.Rows(i)("Field4") : Show4 = dttable.Rows(i)("Show4")
            If Table4 <> "" Then
                Query = "Select #Rep1#T4." & Show4 & "#Rep2#" & " From " & BaseTable & " FT Left Join " & Table1 & " T1 On FT." & BaseField & "=T1." & Field1 & " Left Join " & Table2 & " T2 On T1." & Show1 & "=T2." & Field2 & " Left Join " & Table3 & " T3 On T2." & Show2 & "=T3." & Field3 & "  Left Join " & Table4 & " T4 On T3." & Show3 & "=T4." & Field4 & " Where FT." & _PBaseField & "='" & Replace(T_VNo, "'", "''") & "'"

            ElseIf Table3 <> "" Then
                Query = "Select #Rep1#T3." & Show3 & "#Rep2#" & " From " & BaseTable & " FT Left Join " & Table1 & " T1 On FT." & BaseField & "=T1." & Field1 & " Left Join " & Table2 & " T2 On T1." & Show1 & "=T2." & Field2 & " Left Join " & Table3 & " T3 On T2." & Show2 & "=T3." & Field3 & " Where FT." & _PBaseField & "='" & Replace(T_VNo, "'", "''") & "'"

            ElseIf Table2 <> "" Then
                Query = "Select #Rep1#T2." & Show2 & "#Rep2#" & " From " & BaseTable & " FT Left Join " & Table1 & " T1 On FT." & BaseField & "=T1." & Field1 & " Left Join " & Table2 & " T2 On T1." & Show1 & "=T2." & Field2 & " Where FT." & _PBaseField & "='" & Replace(T_VNo, "'", "''") & "'"

            ElseIf Table1 <> "" Then
                Query = "Select #Rep1#T1." & Show1 & "#Rep2#" & " From " & BaseTable & " FT Left Join " & Table1 & " T1 On FT." & BaseField & "=T1." & Field1 & " Where FT." & _PBaseField & "='" & Replace(T_VNo, "'", "''") & "'"
            Else
                ' Base-only case: selects FT.BaseField, filtered on the voucher number with its
                ' quotes doubled.
                Query = "Select #Rep1#FT." & BaseField & "#Rep2#" & " From " & BaseTable & " FT Where FT." & _PBaseField & "='" & Replace(T_VNo, "'", "''") & "' "
            End If
        Next i
        Return Query

    End Function


End Class
