' Shows one configurable report in a DevExpress grid, driven entirely by settings stored on the
' Reportbutton item. Reportbutton's Tag holds the SQL template, AccessibleName the dialog string,
' Description the subtitle and AccessibleDescription five "~"-separated layout fields. On load or
' Option, Report_Click runs OptionDialog to collect two dates and nine text values, and
' OptionValue substitutes them into the SQL. GSTR_1_B_ then binds the result, and GridAdjust
' applies saved column layout, sums and per-report running balances. The form fields keep the last
' dialog values between reruns, and ConFormat carries GridAdjust's balance text into Print_Setup's
' page header.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Data
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraCharts
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Public Class MASTER_REPORT
    Inherits DevExpress.XtraEditors.XtraForm
    Dim OnlineCompanyID As Integer = 0  '// 0-for Default company
    Dim U_Entry As Decimal = 0
    Dim L_Entry As Decimal = 0
    Dim C_Row As Integer = 0
    ''' <summary>
    ''' fromDate and Todate hold the dialog dates as MM/dd/yyyy, the form inserted into SQL and
    ''' parsed back by OptionDialog.
    ''' </summary>
    Dim fromDate As String = "", Todate As String = "", ProcessType As String = ""
    Dim Dt As New DataTable
    ''' <summary>
    ''' Dt holds whichever table is currently bound to DGV, whether queried or passed in.
    ''' </summary>
    Dim TaxString As String = ""
    Public SubTitle As String = ""
    ''' <summary>
    ''' Set by GridAdjust for the ledger, bank/cash book and stock reports, for example
    ''' "Balance:120". Print_Setup prints it as the grid's RTF page header.
    ''' </summary>
    Dim ConFormat As String = ""
    Dim ValueColumns As String = ""
    ''' <summary>
    ''' The nine free-text dialog values, kept raw here; OptionValue quotes them only when they go
    ''' into SQL.
    ''' </summary>
    Dim textname1 As String = "", textname2 As String = "", textname3 As String = "", textname4 As String = "", textname5 As String = "", textname6 As String = "", textname7 As String = "", textname8 As String = "", textname9 As String = ""
    ''' <summary>
    ''' fromdateV and todateV are the same dates as dd/MM/yyyy, used only in the displayed subtitle.
    ''' </summary>
    Dim fromdateV As String = "", todateV As String = "", Report_Name As String = ""
    Public Invoicevalue As String = ""
    Public GST_Condition As String = ""

    ''' <summary>
    ''' Builds a fresh print link around the grid control each time, with A4 paper, the company
    ''' header, a page-number footer and the report's orientation, then opens the preview.
    ''' </summary>
    Sub Print_Setup()
        GridView1.OptionsPrint.RtfPageHeader = ConFormat
        GridView1.OptionsPrint.RtfPageFooter = ""
        Dim topmargin, botommargin, pagenumber As String
        Dim pph As DevExpress.XtraPrinting.PageHeaderFooter = Nothing
        topmargin = String.Empty
        pagenumber = "[Page # of Pages #]"
        botommargin = String.Empty
        Dim printableComponentLink1 As New PrintableComponentLink(New PrintingSystem())
        printableComponentLink1.PaperKind = Drawing.Printing.PaperKind.A4
        printableComponentLink1.Component = GridView1.GridControl
        Dim Pagesize As New System.Drawing.SizeF(827, 1100)
        pph = printableComponentLink1.PageHeaderFooter
        ' The header content is three strings for the left, centre and right slots. Clearing first
        ' and adding exactly three puts the company block in the centre.
        pph.Header.Content.Clear()
        ' Reportbutton.Caption is the subtitle after Report_Click's placeholder substitution, so
        ' the printed header shows the chosen dates and values.
        pph.Header.Content.AddRange(New String() {topmargin, MAINFORM.CompanyName.Caption.ToUpper & vbCrLf & vbCrLf & MAINFORM.Address & vbCrLf & vbCrLf & MAINFORM.City & vbCrLf & vbCrLf &
                                                    Reportbutton.Caption, botommargin})
        pph.Header.Font = Reportname.ItemAppearance.Normal.Font
        pph.Footer.Content.AddRange(New String() {topmargin, pagenumber, botommargin})
        pph.Footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
        Try
            ' DGV.AccessibleDescription holds the third "~" field from Report_Click. Any value
            ' other than "Landscape" prints portrait.
            If DGV.AccessibleDescription = "Landscape" Then
                printableComponentLink1.Landscape = True
            Else
                printableComponentLink1.Landscape = False
            End If
        Catch ex As Exception

        End Try

        printableComponentLink1.ShowPreview()
    End Sub
    ''' <summary>
    ''' Applies the same "Landscape" flag to the printing system of a grid print started from the
    ''' view itself.
    ''' </summary>
    Private Sub GridView1_PrintInitialize(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.PrintInitializeEventArgs)
        Dim pbs As PrintingSystemBase = CType(e.PrintingSystem, PrintingSystemBase)
        If DGV.AccessibleDescription = "Landscape" Then
            pbs.PageSettings.Landscape = True
        Else
            pbs.PageSettings.Landscape = False
        End If
    End Sub
    Private Sub BTN_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Print.ItemClick
        Print_Setup()
    End Sub
    ''' <summary>
    ''' Needs a bound grid, because it reads and writes GridView1 columns and rows. Num and NumTOT
    ''' are comma-separated zero-based column indexes. The whole body shares one Try with an empty
    ''' Catch, so a failure silently skips every later step.
    ''' </summary>
    Sub GridAdjust(ByVal Num As String, ByVal NumTOT As String, ByVal G_Sort As String, ByVal G_Filter As String)
        Try

            ' Saved layout is keyed by the report button's name, with single quotes doubled. A
            ' null Visiblity reads as 'True', so unset columns stay visible.
            Dim dv_gridadjust As DataTable = General_Class.Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" & Reportbutton.Name.Replace("'", "''") & "' Order By Display_At")
            GridView1.Appearance.HeaderPanel.Font = Reportname.ItemAppearance.Normal.Font
            GridView1.Appearance.Row.Font = New Font(Reportname.Font, FontStyle.Regular)
            GridView1.Appearance.FooterPanel.Font = Reportname.ItemAppearance.Normal.Font

            For I As Integer = 0 To dv_gridadjust.Rows.Count - 1
                Try
                    GridView1.Columns(I).Width = Val(dv_gridadjust.Rows(I).Item(1))
                    GridView1.Columns(I).Visible = (dv_gridadjust.Rows(I).Item(2))

                Catch ex As Exception

                End Try
            Next
            ' For example Num "3,4," splits to "3", "4" and "". The empty entry is skipped and the
            ' others become column indexes 3 and 4.
            Dim Arr() As String = Num.Split(",")
            For K As Integer = 0 To Arr.Length - 1
                Try
                    If Arr(K) = "" Then Continue For
                    Dim KK As Integer = Val(Arr(K))
                    GridView1.Columns(KK).ImageAlignment = StringAlignment.Far

                Catch ex As Exception

                End Try
            Next
            ' Each NumTOT column gets a footer Sum in currency format; for example "4,5" totals
            ' columns 4 and 5.
            Arr = NumTOT.Split(",")
            For K As Integer = 0 To Arr.Length - 1
                Try
                    If Arr(K) = "" Then Continue For
                    Dim KK As Integer = Val(Arr(K))
                    GridView1.Columns(KK).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                    GridView1.Columns(KK).SummaryItem.DisplayFormat = "{0:c2}"


                Catch ex As Exception

                End Try
            Next

            Dim GroupEnable As Boolean = False
            If Reportbutton.Name = "AC_ACCOUNTLEDGER" Then
                Dim Debit As Decimal = 0
                Dim Credit As Decimal = 0
                Dim Total As Decimal = 0
                ' The last grid row is treated as the totals row. Every earlier row adds to debit
                ' (4) and credit (5), and its column 6 is overwritten with the cumulative balance.
                ' For example, column 6 values 100, -30 and 50 become 100, 70 and 120, the totals
                ' row gets 120, and ConFormat becomes "Balance:120".
                For Gi As Integer = 0 To GridView1.RowCount - 2
                    Debit = Debit + Val(GridView1.GetRowCellValue(Gi, GridView1.Columns(4)))
                    Credit = Credit + Val(GridView1.GetRowCellValue(Gi, GridView1.Columns(5)))
                    Total = Total + Val(GridView1.GetRowCellValue(Gi, GridView1.Columns(6)))
                    GridView1.SetRowCellValue(Gi, GridView1.Columns(6), Total)
                Next
                GridView1.SetRowCellValue(GridView1.RowCount - 1, GridView1.Columns(4), Debit)
                GridView1.SetRowCellValue(GridView1.RowCount - 1, GridView1.Columns(5), Credit)
                GridView1.SetRowCellValue(GridView1.RowCount - 1, GridView1.Columns(6), Total)
                ConFormat = "Balance:" & Total
            End If

            If Reportbutton.Name = "AC_BANK_BOOK" Or Reportbutton.Name = "AC_CASH_BOOK" Then
                Dim DebitC As Decimal = 0
                Dim DebitB As Decimal = 0
                Dim CreditB As Decimal = 0
                ' Same pattern for bank and cash books. Columns 3 and 4 are only totalled into the
                ' last row, while column 5 is made cumulative row by row.
                For Gi As Integer = 0 To GridView1.RowCount - 2
                    DebitC = DebitC + Val(GridView1.GetRowCellValue(Gi, GridView1.Columns(3)))
                    DebitB = DebitB + Val(GridView1.GetRowCellValue(Gi, GridView1.Columns(4)))
                    CreditB = CreditB + Val(GridView1.GetRowCellValue(Gi, GridView1.Columns(5)))
                    GridView1.SetRowCellValue(Gi, GridView1.Columns(5), CreditB)
                Next
                GridView1.SetRowCellValue(GridView1.RowCount - 1, GridView1.Columns(3), DebitC)
                GridView1.SetRowCellValue(GridView1.RowCount - 1, GridView1.Columns(4), DebitB)
                GridView1.SetRowCellValue(GridView1.RowCount - 1, GridView1.Columns(5), CreditB)
                ConFormat = "Balance:" & CreditB
            End If

            ' Grouping by column 2 sets GroupEnable, so the final MoveLast is skipped for this
            ' report.
            If Reportbutton.Name = "AC_GROUP_LEDGER" Then
                GridView1.Columns(2).Group()
                GridView1.OptionsView.ShowGroupPanel = False
                GroupEnable = True
            End If

            ' Trial balance is grouped by column 1 but leaves GroupEnable False, so the last row
            ' is still focused.
            If Reportbutton.Name = "AC_TRIAL_BALANCE" Then
                GridView1.Columns(1).Group()
                GridView1.OptionsView.ShowGroupPanel = False
            End If

            If Reportbutton.Name = "PR_STOCK_LEDGER" Then
                Dim Debit As Decimal = 0
                Dim Credit As Decimal = 0
                Dim Total As Decimal = 0
                ' This loop includes the last row, so every row, the last one too, becomes a
                ' running total. For example, 5, -2 and 3 become 5, 3 and 6, and ConFormat becomes
                ' "Stock:6".
                For Gi As Integer = 0 To GridView1.RowCount - 1
                    Total = Total + Val(GridView1.GetRowCellValue(Gi, GridView1.Columns(8)))
                    GridView1.SetRowCellValue(Gi, GridView1.Columns(8), Total)
                Next
                GridView1.SetRowCellValue(GridView1.RowCount - 1, GridView1.Columns(8), Total)
                ConFormat = "Stock:" & Total
            End If
            If Reportbutton.Name = "SI_TANK_SALES_STOCK_REPORT" Then
                GridView1.Columns(1).Group()
                GridView1.OptionsView.ShowGroupPanel = False
                GroupEnable = True
            End If

            ' Focuses the final row, which is the totals row for the ledger and book reports.
            If GroupEnable = False Then GridView1.MoveLast()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Collects characters until the first digit and returns them; for example "INV12to20" returns
    ''' "INV".
    ''' </summary>
    Public Function GetString(ByVal str) As String
        Dim retStr As String = ""
        For i As Integer = 0 To str.ToString.Length
            If Not IsNumeric(str(i)) Then retStr = retStr & str(i) Else Return retStr
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Turns a range like "INV12to20" into a voucher filter. The prefix is "INV", the rest "12to20"
    ''' is lowercased and "to" becomes "~", giving bounds 12 and 20. The result is ( VNo Like 'INV%'
    ''' And Dbo.removechar(VNo) Between 12 And 20 ). Input without "to" leaves arr with one element,
    ''' so arr(1) throws and the Catch returns "".
    ''' </summary>
    Public Function BilltoBill(ByVal Str) As String
        Try
            Dim RetStr As String = ""
            Dim ta As String = GetString(Str)
            ' A digit-first input gives an empty prefix, which is left out: String.Replace throws on an
            ' empty search string.
            If ta <> "" Then Str = Str.Replace(ta, "")
            Dim arr = Str.ToString.ToLower.Replace("to", "~").Split("~")
            ' Only the prefix is quoted here, which is why OptionValue passes textname2 in raw.
            ' Val turns non-numeric bounds into 0.
            RetStr = " ( VNo Like '" & ta.Replace("'", "''") & "%' And  Dbo.removechar(VNo) Between " & Val(arr(0)) & " And " & Val(arr(1)) & " ) "
            Return RetStr
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Fills the SQL template's placeholders. Dates go in as stored MM/dd/yyyy text, and text
    ''' values go in with single quotes doubled.
    ''' </summary>
    Public Function OptionValue(ByVal Str As String) As String
        Str = Str.Replace("#fromdate#", fromDate).Replace("#todate#", Todate).Replace("#textname1#", QuoteText(textname1)).Replace("#textname2#", QuoteText(textname2)).Replace("#textname3#", QuoteText(textname3)).Replace("#textname4#", QuoteText(textname4)).Replace("#textname5#", QuoteText(textname5)).Replace("#textname6#", QuoteText(textname6)).Replace("#textname7#", QuoteText(textname7)).Replace("#textname8#", QuoteText(textname8)).Replace("#textname9#", QuoteText(textname9))
        If Str.Contains("#BillToBill#") Then
            Dim ll = BilltoBill(textname2)
            ' When no range can be built, a fixed comparison takes the placeholder's place so the
            ' WHERE text stays whole.
            If ll = "" Then ll = "''=''"
            Str = Str.Replace("#BillToBill#", ll)
        End If
        Return Str
    End Function
    Private Function QuoteText(ByVal Value As String) As String
        ' Turns Nothing into "", so the Replace chain in OptionValue never calls Replace on a null
        ' value.
        If Value Is Nothing Then Return ""
        Return Value.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Uses the supplied table when dtt is given, and runs Str as a query otherwise. Binding must
    ''' come before GridAdjust, which reads the bound columns and rows. It always returns Nothing;
    ''' its work is the binding, and errors are swallowed.
    ''' </summary>
    Function GSTR_1_B_(ByVal Str As String, ByVal Num As String, ByVal NumTOT As String, ByVal STitle As String, ByVal dtt As DataTable, ByVal G_Sort As String, ByVal G_Filter As String) As DataTable
        Try
            ValueColumns = ""
            LStatus.Tag = ""
            Dim LocationCon As String = ""
            ' Renames the grid control to its orientation flag, for example "Landscape".
            Me.DGV.Name = DGV.AccessibleDescription

            If dtt Is Nothing Then
                Dt = General_Class.Get_Datatable(Str)
            Else
                Dt = dtt

            End If
            DGV.DataSource = Dt
            GridAdjust(Num, NumTOT, G_Sort, G_Filter)

        Catch ex As Exception

        End Try
        Return Nothing
    End Function
    Sub OptionDialog(ByVal str As String, ByVal Obj As String)
        Try
            ' "Refresh" skips the dialog, so the previous dates and texts are reused unchanged.
            If Obj = "Refresh" Then Exit Sub

            Dim Rep_Dia As New Rep_Dialog
            Rep_Dia.Dia_String = str
            ' Only "Option" after an OK pre-fills the dialog. On first load, and after a cancelled
            ' first dialog, it opens with its own defaults.
            If Obj = "Option" And fromDate <> "" Then
                Rep_Dia.Tfromdate.Value = Date.ParseExact(fromDate, "MM/dd/yyyy", Nothing)
                Rep_Dia.Ttodate.Value = Date.ParseExact(Todate, "MM/dd/yyyy", Nothing)
                Rep_Dia.Ttextname1.Text = textname1
                Rep_Dia.Ttextname2.Text = textname2
                Rep_Dia.Ttextname3.Text = textname3
                Rep_Dia.Ttextname4.Text = textname4
                Rep_Dia.Ttextname5.Text = textname5
                Rep_Dia.Ttextname6.Text = textname6
                Rep_Dia.Ttextname7.Text = textname7
                Rep_Dia.Ttextname8.Text = textname8
                Rep_Dia.Ttextname9.Text = textname9
            End If
            ' A cancelled dialog leaves every field as it was, and the report still reruns with
            ' the old values, or with empty ones on first load.
            If Rep_Dia.ShowDialog = Windows.Forms.DialogResult.OK Then
                fromDate = Format(Rep_Dia.Tfromdate.Value, "MM/dd/yyyy")
                Todate = Format(Rep_Dia.Ttodate.Value, "MM/dd/yyyy")
                fromdateV = Format(Rep_Dia.Tfromdate.Value, "dd/MM/yyyy")
                todateV = Format(Rep_Dia.Ttodate.Value, "dd/MM/yyyy")
                textname1 = Rep_Dia.Ttextname1.Text
                textname2 = Rep_Dia.Ttextname2.Text
                textname3 = Rep_Dia.Ttextname3.Text
                textname4 = Rep_Dia.Ttextname4.Text
                textname5 = Rep_Dia.Ttextname5.Text
                textname6 = Rep_Dia.Ttextname6.Text
                textname7 = Rep_Dia.Ttextname7.Text
                textname8 = Rep_Dia.Ttextname8.Text
                textname9 = Rep_Dia.Ttextname9.Text
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The run sequence for every report is: read the button's settings, run the dialog, fill the
    ''' SQL and subtitle, then bind and adjust. Obj is "" on load, "Option" from the Option button,
    ''' or "Refresh" to skip the dialog.
    ''' </summary>
    Private Sub Report_Click(sender As Object, e As System.EventArgs, Optional ByVal Obj As String = "", Optional ByVal dtt As DataTable = Nothing)
        Try

            Dim Str As String
            U_Entry = Nothing
            Dim Qstr As String = Reportbutton.Tag
            ' AccessibleDescription must have five "~" fields. For example
            ' "~4,5,~Landscape~Sort~Filter" gives Num "", NumTOT "4,5,", the orientation
            ' "Landscape", and empty sort and filter. Fewer fields throw, and the Catch ends the
            ' run with nothing shown.
            Dim Num As String = Reportbutton.AccessibleDescription.Split("~")(0)
            Dim NumTOT As String = Reportbutton.AccessibleDescription.Split("~")(1)
            DGV.AccessibleDescription = Reportbutton.AccessibleDescription.Split("~")(2)
            Dim G_Sort As String = Reportbutton.AccessibleDescription.Split("~")(3).Replace("Sort", "")
            Dim G_Filter As String = Reportbutton.AccessibleDescription.Split("~")(4).Replace("Filter", "")
            SubTitle = Reportbutton.Description
            Str = Reportbutton.AccessibleName
            Report_Name = Reportbutton.Name

            DGV.AccessibleName = Reportbutton.Name
            OptionDialog(Str, Obj)
            ' Storing the sender enables BTN_Option, which replays Report_Click with it; this
            ' happens even if the dialog was cancelled.
            BTN_Option.Tag = sender
            Qstr = OptionValue(Qstr)
            ' Unlike the SQL, the subtitle uses dd/MM dates and unquoted text, because it is only
            ' displayed.
            SubTitle = SubTitle.Replace("#fromdate#", fromdateV).Replace("#todate#", todateV).Replace("#textname1#", textname1).Replace("#textname2#", textname2).Replace("#textname3#", textname3).Replace("#textname4#", textname4).Replace("#textname5#", textname5).Replace("#textname6#", textname6).Replace("#textname7#", textname7).Replace("#textname8#", textname8).Replace("#textname9#", textname9)
            Reportbutton.Caption = SubTitle

            GSTR_1_B_(Qstr, Num, NumTOT, SubTitle, dtt, G_Sort, G_Filter)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the layout editor for DGV.AccessibleName, which Report_Click sets to the same button
    ''' name GridAdjust uses as its layout key. The editor's rights load and show step are called
    ''' before the dialog opens.
    ''' </summary>
    Private Sub Rep_GridAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rep_GridAdjust.Click
        Dim Rep_grid As New Rep_Gridadjust
        Dim GName As String = DGV.AccessibleName
        Rep_grid.GridName.Text = GName
        Rep_grid.Rep_Type = "Rep_Grid"
        Rep_grid.Tag = "grid"
        Rep_grid.USER_RIGHTS_Load(sender, e)
        Rep_grid.BTN_SHOW_Click(sender, e)
        If Rep_grid.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
    End Sub
    Private Sub Rep_GridUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rep_GridUpdate.Click
        ' Passes the live grid under the same report-button name that GridAdjust uses to read the
        ' layout.
        General_Class.Grid_Template_Update_Dev(GridView1, Reportbutton.Name)

    End Sub
    Private Sub BTN_Option_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Option.ItemClick
        Try

            ' The Tag is Nothing until Report_Click has run once after load, so clicks before then
            ' do nothing.
            If BTN_Option.Tag Is Nothing Then Exit Sub
            Report_Click(BTN_Option.Tag, e, "Option")
        Catch ex As Exception

        End Try
    End Sub


    Private Sub BTNRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNRefresh.ItemClick
    End Sub
    Private Sub GoTo_EDIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditAccount.Click, EditProduct.Click, Sales.Click, Salesreturn.Click, Purchase.Click, Openingstock.Click, Purchasereturn.Click, Billclear.Click


    End Sub

    Private Sub MASTER_REPORT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clearing the Tag first keeps Option disabled until this first run sets it; Obj "" opens
        ' the dialog with its own defaults.
        BTN_Option.Tag = Nothing
        Report_Click(sender, e)
    End Sub

    Private Sub BTNExport_Click(sender As Object, e As ItemClickEventArgs) Handles BTN_ExpToText.ItemClick, Btn_ExpExcelX.ItemClick, BTN_ExpPDF.ItemClick, BTN_ExpExcel.ItemClick
        ' The clicked item's Name selects the format both before the dialog and when exporting.
        Dim SFD As New SaveFileDialog
        Dim Name As String = e.Item.Name
        ' The format's filter and extension are set before the dialog, which adds the extension to
        ' a name typed without it.
        If Name = BTN_ExpPDF.Name Then
            SFD.Filter = "PDF Document | *.pdf"
            SFD.DefaultExt = "pdf"
        ElseIf Name = BTN_ExpExcel.Name Then
            SFD.Filter = "Excel Work Book | *.xls"
            SFD.DefaultExt = "xls"
        ElseIf Name = Btn_ExpExcelX.Name Then
            SFD.Filter = "Excel Work Book | *.xlsx"
            SFD.DefaultExt = "xlsx"
        ElseIf Name = BTN_ExpToText.Name Then
            SFD.Filter = "Text File| *.txt"
            SFD.DefaultExt = "txt"
        End If
        ' Cancelling the dialog exits before anything is written.
        If Not SFD.ShowDialog = Windows.Forms.DialogResult.OK Then Exit Sub

        If Name = BTN_ExpPDF.Name Then
            DGV.ExportToPdf(SFD.FileName)
        ElseIf Name = BTN_ExpExcel.Name Then
            DGV.ExportToXls(SFD.FileName)
        ElseIf Name = Btn_ExpExcelX.Name Then
            DGV.ExportToXlsx(SFD.FileName)

        ElseIf Name = BTN_ExpToText.Name Then
            DGV.ExportToText(SFD.FileName)

        End If
    End Sub

    Private Sub GridView1_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles GridView1.CustomUnboundColumnData
        ' Fills the unbound SNo column with the view's zero-based row handle for each data-source
        ' row, so numbering follows the grid's display order.
        If e.Column.FieldName = "SNo" And e.IsGetData = True Then

            e.Value = GridView1.GetRowHandle(e.ListSourceRowIndex)

        End If
    End Sub

End Class
