' Runs a configurable grid report. A report button supplies the query, the subtitle, a
' parameter-field spec and a "~"-separated layout string, and the form builds its parameter panel
' from that spec. Report_Load and LoadDialog lay out the panel, OptionDialog copies the entered
' values into shared fields, and OptionValue puts them into the query's #...# placeholders.
' GSTR_1_B_ then loads the result into DGV, and GridAdjust applies stored column widths,
' alignment, sums and report-specific running balances. The substituted Query, the layout strings
' and RefDTT stay on the form, so Refresh can reload without reading the panel again.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.XtraGrid
Imports System.Data.Sql
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraCharts

Partial Public Class MASTER_REPORT2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Formats GridView1 after each data load. Only Num and NumTOT are used here; they are comma
    ''' lists of zero-based column indexes. The whole body sits in one Try, so any failure silently
    ''' skips every adjustment after it.
    ''' </summary>
    Sub GridAdjust(ByVal Num As String, ByVal NumTOT As String, ByVal G_Sort As String, ByVal G_Filter As String)
        Try
            Dim Dt As DataTable
            Dim LOAD_GRID_REPORT As Boolean
            ' Stored layout rows are read in Display_At order and matched to grid columns by
            ' position, not by the Field value. A null Visiblity counts as visible.
            Dt = General_Class.Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" & Reportbutton.Name & "' Order By Display_At")

            GridView1.Appearance.HeaderPanel.Font = Reportname.ItemAppearance.Normal.Font
            GridView1.Appearance.Row.Font = New Font(Reportname.Font, FontStyle.Regular)
            GridView1.Appearance.FooterPanel.Font = Reportname.ItemAppearance.Normal.Font
            ' Each column has its own Try, so a layout row with no matching column is skipped and
            ' the loop goes on.
            For I As Integer = 0 To Dt.Rows.Count - 1
                Try
                    GridView1.Columns(I).Width = Val(Dt.Rows(I).Item(1))
                    GridView1.Columns(I).Visible = CBool(Dt.Rows(I).Item(2))
                Catch ex As Exception

                End Try
            Next
            ' Columns listed in Num get right alignment. Empty entries, as from "3,4," or an empty
            ' Num, are skipped.
            For Each i As String In Num.Split(",")
                If i = "" Then Continue For
                Try
                    Dim k As Integer = Val(i)
                    GridView1.Columns(k).ImageAlignment = StringAlignment.Far
                Catch ex As Exception

                End Try
            Next

            ' Columns listed in NumTOT get a footer sum in currency format with two decimals.
            For Each i As String In NumTOT.Split(",")
                If i = "" Then Continue For
                Try
                    Dim k As Integer = Val(i)
                    GridView1.Columns(k).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                    GridView1.Columns(k).SummaryItem.DisplayFormat = "{0:c2}"
                Catch ex As Exception

                End Try

            Next
            LOAD_GRID_REPORT = False

            ' The last grid row is kept for totals, so the loops stop at RowCount - 2. Column 6
            ' becomes a running balance shown as its absolute value with ".Dr" when positive and
            ' ".Cr" otherwise, zero included. For example, values 100 and -150 give "100.Dr", then
            ' a running total of -50 that shows as "50.Cr".
            If Reportbutton.Name = "AC_ACCOUNTLEDGER" Then
                Dim ALTQTY As Decimal
                Dim TOTALAMT, TOTALGRADE As Decimal
                Dim B As String
                ALTQTY = 0
                TOTALAMT = 0
                TOTALGRADE = 0
                B = ""

                For i As Integer = 0 To GridView1.RowCount - 2
                    ALTQTY = ALTQTY + Val(GridView1.GetRowCellValue(i, GridView1.Columns(4)))
                    TOTALAMT = TOTALAMT + Val(GridView1.GetRowCellValue(i, GridView1.Columns(5)))
                    TOTALGRADE = TOTALGRADE + Val(GridView1.GetRowCellValue(i, GridView1.Columns(6)))
                    If TOTALGRADE > 0 Then
                        B = ".Dr"
                    Else
                        B = ".Cr"
                    End If
                    GridView1.SetRowCellValue(i, GridView1.Columns(6), Math.Round(Math.Abs(TOTALGRADE), 2) & B)
                Next

                ' The totals row gets the sums of columns 4 and 5 and the final balance. ConFormat
                ' keeps the signed figure, for example "Balance:-50".
                GridView1.SetRowCellValue(GridView1.RowCount - 1, GridView1.Columns(4), ALTQTY)
                GridView1.SetRowCellValue(GridView1.RowCount - 1, GridView1.Columns(5), TOTALAMT)

                If TOTALGRADE > 0 Then
                    B = ".Dr"
                Else
                    B = ".Cr"
                End If
                GridView1.SetRowCellValue(GridView1.RowCount - 1, GridView1.Columns(6), Math.Round(Math.Abs(TOTALGRADE), 2) & B)
                ConFormat = "Balance:" & TOTALGRADE
            End If

            ' The bank, cash and journal books sum columns 3 and 4 and turn column 5 into a
            ' running total rounded to two places. The last row again receives the totals.
            If Reportbutton.Name = "AC_BANK_BOOK" Or Reportbutton.Name = "AC_CASH_BOOK" Or Reportbutton.Name = "AC_JOURNAL_BOOK" Then
                Dim RecAmt, PaymntAmt, Balance As Decimal
                Balance = 0
                PaymntAmt = 0
                RecAmt = 0
                For i As Integer = 0 To GridView1.RowCount - 2
                    Balance = Balance + Val(GridView1.GetRowCellValue(i, GridView1.Columns(3)))
                    PaymntAmt = PaymntAmt + Val(GridView1.GetRowCellValue(i, GridView1.Columns(4)))
                    RecAmt = RecAmt + Val(GridView1.GetRowCellValue(i, GridView1.Columns(5)))
                    GridView1.SetRowCellValue(i, GridView1.Columns(5), Math.Round(RecAmt, 2))
                Next

                GridView1.SetRowCellValue(GridView1.RowCount - 1, GridView1.Columns(3), Balance)
                GridView1.SetRowCellValue(GridView1.RowCount - 1, GridView1.Columns(4), PaymntAmt)
                GridView1.SetRowCellValue(GridView1.RowCount - 1, GridView1.Columns(5), Math.Round(RecAmt, 2))
                ConFormat = "Balance:" & RecAmt
            End If


            ' Grouping by column 2 sets LOAD_GRID_REPORT, so focus is not moved to the last row.
            ' The trial balance below groups by column 1 but still moves to the last row.
            If Reportbutton.Name = "AC_GROUP_LEDGER" Then
                GridView1.Columns(2).Group()
                GridView1.OptionsView.ShowGroupPanel = False
                LOAD_GRID_REPORT = True
            End If

            If Reportbutton.Name = "AC_TRIAL_BALANCE" Then
                GridView1.Columns(1).Group()
                GridView1.OptionsView.ShowGroupPanel = False
            End If
            ' This loop includes the last row, so column 8 becomes a running total all the way
            ' down. The final cell ends up holding NetAmt.
            If Reportbutton.Name = "PR_STOCK_LEDGER" Then
                Dim BasicAmt, GSTAmt, NetAmt As Decimal
                NetAmt = 0
                GSTAmt = 0
                BasicAmt = 0
                For i As Integer = 0 To GridView1.RowCount - 1
                    NetAmt = NetAmt + Val(GridView1.GetRowCellValue(i, GridView1.Columns(8)))
                    GridView1.SetRowCellValue(i, GridView1.Columns(8), NetAmt)
                Next

                GridView1.SetRowCellValue(GridView1.RowCount - 1, GridView1.Columns(8), NetAmt)
                ConFormat = "Stock:" & NetAmt
            End If
            If Reportbutton.Name = "SI_TANK_SALES_STOCK_REPORT" Then
                GridView1.Columns(1).Group()
                GridView1.OptionsView.ShowGroupPanel = False
                LOAD_GRID_REPORT = True
            End If


            ' For ungrouped reports, focus moves to the last row, which holds the totals.
            If Not LOAD_GRID_REPORT Then
                GridView1.MoveLast()
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Collects the characters before the first digit and returns that prefix, for example "INV120"
    ''' gives "INV".
    ''' </summary>
    Function GetString(ByVal str) As String
        Dim ling As String = ""
        For i As Integer = 0 To str.ToString.Length
            If Not IsNumeric(str(i)) Then
                ling = ling & str(i)
            Else
                Return ling
            End If
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal. Nothing is
    ''' returned unchanged as Nothing.
    ''' </summary>
    Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Turns a range typed as prefix-number-"to"-number into a voucher filter. Input is lowercased
    ''' before "to" is replaced, so "TO" also works. For example, "INV100to150" gives LETTER "INV",
    ''' then "100~150", and the result "( VNo Like 'INV%' And Dbo.removechar(VNo) Between 100 And
    ''' 150 )". Any exception, such as input with no "to", returns "".
    ''' </summary>
    Function BilltoBill(ByVal Str) As String
        Try
            Dim LETTER As String
            LETTER = GetString(Str)
            Str = If(LETTER = "", Str, Str.Replace(LETTER, "")).ToString.ToLower.Replace("to", "~")
            Dim Alpha() As String = Str.ToString.ToLower.Split("~")
            Return " ( VNo Like '" & SqlText(LETTER) & "%' And  Dbo.removechar(VNo) Between " & Val(Alpha(0)) & " And " & Val(Alpha(1)) & " ) "
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Function OptionValue(ByVal Str As String) As String

        ' The dates go in as yyyy-MM-dd, and each text value has its quotes doubled by SqlText
        ' before substitution.
        Str = Str.Replace("#fromdate#", fromDate).Replace("#todate#", Todate).Replace("#textname1#", SqlText(textname1)).Replace("#textname2#", SqlText(textname2)).Replace("#textname3#", SqlText(textname3)).Replace("#textname4#", SqlText(textname4)).Replace("#textname5#", SqlText(textname5)).Replace("#textname6#", SqlText(textname6)).Replace("#textname7#", SqlText(textname7)).Replace("#textname8#", SqlText(textname8)).Replace("#textname9#", SqlText(textname9))
        If Str.Contains("#BillToBill#") Then
            Dim Str1 As String
            Str1 = BilltoBill(textname2)
            ' An empty range filter becomes "''=''", a condition true for every row, so the query
            ' keeps its shape and filters nothing.
            If Str1 = "" Then Str1 = "''=''"
            Str = Str.Replace("#BillToBill#", Str1)
        End If
        If Str.Contains("#TANKNAME#") Then
            ' #TANKTEST# receives a comma followed by the pivot list with each "]" turned into "
            ' TEST]". For example, "[A],[B]" becomes ",[A TEST],[B TEST]".
            Dim METALNAME As String = General_Class.Get_Pivot("select name from TANK_MASTER")
            Str = Str.Replace("#TANKNAME#", METALNAME)
            Str = Str.Replace("#TANKTEST#", "," + METALNAME.Replace("]", " TEST]"))
        End If

        Return Str
    End Function

    ''' <summary>
    ''' Binds DGV to the rows from the query, or to dtt when one is passed, then runs GridAdjust.
    ''' Failures are swallowed, and the return value is always Nothing.
    ''' </summary>
    Function GSTR_1_B_(ByVal Str As String, ByVal Num As String, ByVal NumTOT As String, ByVal STitle As String, ByVal dtt As System.Data.DataTable, ByVal G_Sort As String, ByVal G_Filter As String) As DataTable
        Try
            ValueColumns = ""
            LStatus.Tag = ""
            Dim PrTot As String = ""

            ' DGV.Name takes the grid name that Report_Click stored in AccessibleDescription.
            DGV.Name = DGV.AccessibleDescription
            If dtt Is Nothing Then Dt = General_Class.Get_Datatable(Str) Else Dt = dtt
            DGV.DataSource = Dt

            GridAdjust(Num, NumTOT, G_Sort, G_Filter)
        Catch ex As Exception
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Re-lays the panel through Report_Load and then reads its current values into the shared
    ''' fields. Dates are kept twice: yyyy-MM-dd for the query and dd/MM/yyyy for the subtitle.
    ''' </summary>
    Sub OptionDialog(ByVal str As String, ByVal Obj As String)
        Dia_String = str
        Report_Load(Nothing, Nothing)
        fromDate = Format(Tfromdate.Value, "yyyy-MM-dd")
        Todate = Format(Ttodate.Value, "yyyy-MM-dd")
        fromdateV = Format(Tfromdate.Value, "dd/MM/yyyy")
        todateV = Format(Ttodate.Value, "dd/MM/yyyy")
        textname1 = Ttextname1.Text
        textname2 = Ttextname2.Text
        textname3 = Ttextname3.Text
        textname4 = Ttextname4.Text
        textname5 = Ttextname5.Text
        textname6 = Ttextname6.Text
        textname7 = Ttextname7.Text
        textname8 = Ttextname8.Text
        textname9 = Ttextname9.Text
    End Sub
    ''' <summary>
    ''' Runs the report described by Reportbutton. Its Tag holds the query template, AccessibleName
    ''' the field spec, and Description the subtitle template.
    ''' </summary>
    Private Sub Report_Click(ByVal sender As Object, ByVal e As System.EventArgs, Optional ByVal Obj As String = "", Optional ByVal dtt As DataTable = Nothing)
        Try
            U_Entry = 0
            Query = Reportbutton.Tag
            ' AccessibleDescription has five "~" parts. For example, "3,4~4~GridA~SortDate~Filter"
            ' gives Num "3,4", NumTot "4", grid name "GridA", G_Sort "Date" and G_Filter "". Fewer
            ' parts raise an exception, which ends the click silently.
            Num = Reportbutton.AccessibleDescription.Split("~")(0)
            NumTot = Reportbutton.AccessibleDescription.Split("~")(1)
            DGV.AccessibleDescription = Reportbutton.AccessibleDescription.Split("~")(2)
            G_Sort = Reportbutton.AccessibleDescription.Split("~")(3).Replace("Sort", "")
            G_Filter = Reportbutton.AccessibleDescription.Split("~")(4).Replace("Filter", "")

            SubTitle = Reportbutton.Description
            Dim Query_Dialog As String = Reportbutton.AccessibleName
            Report_Name = Reportbutton.Name
            DGV.AccessibleName = Reportbutton.Name
            ' This must run before OptionValue, because the substitution reads the field values
            ' that OptionDialog sets.
            OptionDialog(Query_Dialog, Obj)
            Me.BTN_Option.Tag = sender
            Query = OptionValue(Query)
            ' The subtitle uses display-format dates and the raw text values, without quote
            ' doubling.
            SubTitle = SubTitle.Replace("#fromdate#", fromdateV).Replace("#todate#", todateV).Replace("#textname1#", textname1).Replace("#textname2#", textname2).Replace("#textname3#", textname3).Replace("#textname4#", textname4).Replace("#textname5#", textname5).Replace("#textname6#", textname6).Replace("#textname7#", textname7).Replace("#textname8#", textname8).Replace("#textname9#", textname9)
            Reportbutton.Caption = SubTitle
            Me.GSTR_1_B_(Query, Num, NumTot, SubTitle, dtt, G_Sort, G_Filter)
            ' RefDTT is kept so Refresh can rebind the same supplied table.
            RefDTT = dtt

        Catch ex As Exception


        End Try
    End Sub
    ''' <summary>
    ''' Opens the column-layout dialog for the current grid name and fills it before showing it
    ''' modally.
    ''' </summary>
    Private Sub Rep_GridAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rep_GridAdjust.Click
        Dim RGA As New Rep_Gridadjust
        RGA.GridName.Text = Me.DGV.AccessibleName
        RGA.Rep_Type = "Rep_Grid"
        RGA.Tag = "grid"
        RGA.USER_RIGHTS_Load(sender, e)
        RGA.BTN_SHOW_Click(sender, e)
        If RGA.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
    End Sub
    Private Sub Rep_GridUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rep_GridUpdate.Click
        ' Passes the report's name, the same key GridAdjust uses to filter GridAdjustment.
        General_Class.Grid_Template_Update_Dev(GridView1, Reportbutton.Name)
    End Sub
    Private Sub BTN_Option_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Option.ItemClick
        Try
            Report_Dialog.Visible = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reloads with the already-substituted Query, so the parameters from the last run are reused
    ''' even if the panel has changed.
    ''' </summary>
    Private Sub BTNRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNRefresh.ItemClick
        Try
            Dim Str() As String = RefQuery.Split("$")
            Me.GSTR_1_B_(Query, Num, NumTot, SubTitle, RefDTT, G_Sort, G_Filter)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GoTo_EDIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditProduct.Click, Sales.Click, Salesreturn.Click, Purchase.Click, Purchasereturn.Click, Billclear.Click, Openingstock.Click, EditAccount.Click
    End Sub
    ''' <summary>
    ''' The Tag is cleared, and the panel is laid out for the button's field spec when the form
    ''' opens.
    ''' </summary>
    Private Sub MASTER_REPORT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BTN_Option.Tag = Nothing
        Report_Load(Nothing, Nothing)
    End Sub
    Private Sub BTNExport_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BTN_ExpPDF.ItemClick, BTN_ExpExcel.ItemClick, BTN_ExpToText.ItemClick, Btn_ExpExcelX.ItemClick
        Dim Dialog As New SaveFileDialog
        Dim Name As String = e.Item.Name
        ' The filter and extension go on before the dialog, which adds the extension to a name typed
        ' without it.
        If Name = BTN_ExpPDF.Name Then
            Dialog.Filter = "PDF Document | *.pdf"
            Dialog.DefaultExt = "pdf"
        ElseIf Name = BTN_ExpExcel.Name Then
            Dialog.Filter = "Excel Work Book | *.xls"
            Dialog.DefaultExt = "xls"
        ElseIf Name = Btn_ExpExcelX.Name Then
            Dialog.Filter = "Excel Work Book | *.xlsx"
            Dialog.DefaultExt = "xlsx"
        ElseIf Name = BTN_ExpToText.Name Then
            Dialog.Filter = "Text File| *.txt"
            Dialog.DefaultExt = "txt"
        End If
        If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Name = BTN_ExpPDF.Name Then
                ' Each export writes the grid as it is shown, through DGV's export method for the
                ' format chosen above.
                DGV.ExportToPdf(Dialog.FileName)
            ElseIf Name = BTN_ExpExcel.Name Then
                DGV.ExportToXls(Dialog.FileName)
            ElseIf Name = Btn_ExpExcelX.Name Then
                DGV.ExportToXlsx(Dialog.FileName)
            ElseIf Name = BTN_ExpToText.Name Then
                DGV.ExportToText(Dialog.FileName)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The unbound "SNo" column shows the row handle the view gives each data-source row.
    ''' </summary>
    Private Sub GridView1_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridView1.CustomUnboundColumnData
        If e.Column.FieldName = "SNo" And e.IsGetData Then
            e.Value = GridView1.GetRowHandle(e.ListSourceRowIndex)
        End If
    End Sub

    Private Sub Rep_GridUpdate_Click_1(sender As Object, e As EventArgs) Handles Rep_GridUpdate.Click

    End Sub
    ''' <summary>
    ''' Registers each panel (P), label (L) and editor (T) under its prefix plus key, the names
    ''' LoadDialog builds. The list is cleared first so that running this again does not add a key
    ''' twice.
    ''' </summary>
    Sub Addtable()
        List.Clear()
        List.Add("Lquick", LQuick)
        List.Add("Lfromdate", Lfromdate)
        List.Add("Ltodate", Ltodate)
        List.Add("Ltextname1", Ltextname1)
        List.Add("Ltextname2", Ltextname2)
        List.Add("Ltextname3", Ltextname3)
        List.Add("Ltextname4", Ltextname4)
        List.Add("Ltextname5", Ltextname5)
        List.Add("Ltextname6", Ltextname6)
        List.Add("Ltextname7", Ltextname7)
        List.Add("Ltextname8", Ltextname8)
        List.Add("Ltextname9", Ltextname9)

        List.Add("Tquick", TQuick)
        List.Add("Tfromdate", Tfromdate)
        List.Add("Ttodate", Ttodate)
        List.Add("Ttextname1", Ttextname1)
        List.Add("Ttextname2", Ttextname2)
        List.Add("Ttextname3", Ttextname3)
        List.Add("Ttextname4", Ttextname4)
        List.Add("Ttextname5", Ttextname5)
        List.Add("Ttextname6", Ttextname6)
        List.Add("Ttextname7", Ttextname7)
        List.Add("Ttextname8", Ttextname8)
        List.Add("Ttextname9", Ttextname9)

        List.Add("Pquick", PQuick)
        List.Add("Pfromdate", Pfromdate)
        List.Add("Ptodate", Ptodate)
        List.Add("Ptextname1", Ptextname1)
        List.Add("Ptextname2", Ptextname2)
        List.Add("Ptextname3", Ptextname3)
        List.Add("Ptextname4", Ptextname4)
        List.Add("Ptextname5", Ptextname5)
        List.Add("Ptextname6", Ptextname6)
        List.Add("Ptextname7", Ptextname7)
        List.Add("Ptextname8", Ptextname8)
        List.Add("Ptextname9", Ptextname9)
    End Sub
    Private Sub Report_Dialog1_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        List.Clear()
    End Sub
    ''' <summary>
    ''' Ctrl+O sets the form's DialogResult to OK.
    ''' </summary>
    Private Sub REPORT_DIALOG_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.O Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub
    ''' <summary>
    ''' Addtable must run before LoadDialog, which reads List. Failing to copy the company and user
    ''' captions does not stop the layout.
    ''' </summary>
    Private Sub Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dia_String = Reportbutton.AccessibleName
        Try
            companyname.Text = MAINFORM.CompanyName.Caption
            Username.Text = MAINFORM.Username.Caption
        Catch ex As Exception

        End Try
        Addtable()
        LoadDialog()
    End Sub
    ''' <summary>
    ''' Lays out the parameter panel from Dia_String (General_Class.Dia_Fields): the panels of the listed fields show
    ''' with their captions, the lookup button only where the field has a lookup (kept on the box's Tag); the rest
    ''' hide. Values already entered stay, since OptionDialog runs this right before reading them.
    ''' </summary>
    Sub LoadDialog()
        Dim Fields = General_Class.Dia_Fields(Dia_String)
        For Each Key As String In {"quick", "fromdate", "todate", "textname1", "textname2", "textname3", "textname4", "textname5", "textname6", "textname7", "textname8", "textname9"}
            List("P" & Key).Visible = Fields.ContainsKey(Key)
            If Not Fields.ContainsKey(Key) Then Continue For
            ' An empty caption keeps the label's existing text.
            If Fields(Key)(0) <> "" Then List("L" & Key).Text = Fields(Key)(0)
            List("T" & Key).Tag = Fields(Key)
            ' The lookup button is found by name inside that field's panel.
            If Key.StartsWith("textname") Then List("P" & Key).Controls("BTN_" & Key).Visible = (Fields(Key)(1) <> "")
        Next
        Panel1.Visible = Fields.ContainsKey("company")
        Panel2.Visible = Fields.ContainsKey("username")
    End Sub
    ''' <summary>
    ''' OK runs the whole report with the values now in the panel.
    ''' </summary>
    Private Sub OK_BUTTON_Click(sender As Object, e As EventArgs) Handles OK_BUTTON.Click
        Report_Click(sender, e)
    End Sub
End Class

