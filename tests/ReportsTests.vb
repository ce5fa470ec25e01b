Imports CyneRen
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' J19-J22: the report viewers, the ledger and the analysis hosts, opened as the main window opens them, on vouchers
''' that the fixture writes for its own customer and product (February 2030; an older sale makes the opening).
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ReportsTests

    ''' <summary>
    ''' Run key: R followed by eight upper-case hex digits of a new GUID. It is prefixed to every
    ''' name, voucher number and month type the fixture writes, so Clean can remove exactly this
    ''' run's rows with Like K%.
    ''' </summary>
    Private ReadOnly K As String = "R" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper
    Private Cust, Grp, Oil As String
    ''' <summary>
    ''' The report period that every dialog, panel and ledger in these tests is given. The S1 sale
    ''' in Vouchers is dated before From, so it reaches the reports only through the opening balance
    ''' and opening stock, never as a row of the period.
    ''' </summary>
    Private ReadOnly From As New Date(2030, 2, 1), Till As New Date(2030, 2, 28)

    <OneTimeSetUp>
    Public Sub Vouchers()
        Cust = K & " CUST" : Grp = K & " GROUP" : Oil = K & " OIL"
        ' The ID is computed inside the insert as Max(ID)+1, and IsNull makes the first ID 1 on an
        ' empty table. The group is written before the customer so that the customer's Parent
        ' names an existing group row.
        Dim Acc = "Insert Into Master_Account(ID,Name,Parent,AccountType,IsGroup) Values((Select IsNull(Max(ID),0)+1 From Master_Account),@N,@P,3,@G)"
        General_Class.Cmd_Execute(Acc, "@N", Grp, "@P", "", "@G", 1)
        General_Class.Cmd_Execute(Acc, "@N", Cust, "@P", Grp, "@G", 0)
        ' Opening stock 100 is the start of the stock ledger: after S1 it is 95, after P1 115, and
        ' after S2 107.
        General_Class.Cmd_Execute("Insert Into Master_Product(Name,IsGroup,OpeningStock) Values(@N,0,100)", "@N", Oil)
        ' Worked figures for the customer ledger: S1 is 5×100 = 500 before the period (the
        ' opening), P1 is 20×15 = 300 on the credit side, and S2 is 8×100 = 800. The running
        ' balance is therefore 500, 200, 1000.
        Voucher("Sales", K & "S1", New Date(2030, 1, 10), 5, 100)
        Voucher("Purchase", K & "P1", New Date(2030, 2, 5), 20, 15)
        Voucher("Sales", K & "S2", New Date(2030, 2, 10), 8, 100)
        ' A month-accounts row of 250 debit on the customer. Its Type carries the key, so Clean
        ' finds it by Type, and J22's month analysis lists it.
        General_Class.Cmd_Execute("Insert Into Month_Accounts(Account,Debit,Credit,Date,Type) Values((Select ID From Master_Account Where Name=@N),250,0,@D,@T)", "@N", Cust, "@D", New Date(2030, 2, 15), "@T", K & " TYPE")
    End Sub

    ''' <summary>
    ''' Writes one header and one body line. Kind is pasted into the table names, so it must be
    ''' Sales or Purchase. Both lines carry NetAmount = Qty×Rate (8 at 100 gives 800). The account
    ''' and the product are looked up by name, so Vouchers must have inserted them already.
    ''' </summary>
    Private Sub Voucher(ByVal Kind As String, ByVal VNo As String, ByVal D As Date, ByVal Qty As Decimal, ByVal Rate As Decimal)
        General_Class.Cmd_Execute("Insert Into " & Kind & "_Header(VNo,Date,Account,NetAmount) Values(@V,@D,(Select ID From Master_Account Where Name=@N),@A)", "@V", VNo, "@D", D, "@N", Cust, "@A", Qty * Rate)
        General_Class.Cmd_Execute("Insert Into " & Kind & "_Body(VNo,Product,Quantity,Inclrate,NetAmount) Values(@V,(Select ID From Master_Product Where Name=@N),@Q,@R,@A)", "@V", VNo, "@N", Oil, "@Q", Qty, "@R", Rate, "@A", Qty * Rate)
    End Sub

    <OneTimeTearDown>
    Public Sub Clean()
        ' Headers and bodies are both keyed by this run's voucher numbers, so the order of the
        ' four deletes does not matter here.
        For Each T In {"Sales_Header", "Sales_Body", "Purchase_Header", "Purchase_Body"}
            General_Class.Cmd_Execute("Delete From " & T & " Where VNo Like @K", "@K", K & "%")
        Next
        General_Class.Cmd_Execute("Delete From Month_Accounts Where Type Like @K", "@K", K & "%")
        ' The ledger's layout is saved under the report's own name AC_ACCOUNTLEDGER (J19), not
        ' under the key, so that name is removed explicitly.
        General_Class.Cmd_Execute("Delete From GridAdjustment Where GridName Like @K Or GridName='AC_ACCOUNTLEDGER'", "@K", K & "%")
        ' Accounts and products go last, after every voucher and month row that refers to them by
        ' ID.
        General_Class.Cmd_Execute("Delete From Master_Account Where Name Like @K", "@K", K & "%")
        General_Class.Cmd_Execute("Delete From Master_Product Where Name Like @K", "@K", K & "%")
    End Sub

    Private Function Main() As MAINFORM
        ' The application's default instance, which VB's My.Forms hands out again on every call
        ' until it is disposed. Screens opened from it therefore carry over from one test to the
        ' next.
        Dim M = CyneRen.My.MyProject.Forms.MAINFORM
        M.Show()
        Application.DoEvents()
        Return M
    End Function

    Private Shared Function Cell(ByVal View As GridView, ByVal Row As Integer, ByVal Col As Integer) As String
        ' Convert.ToString turns Nothing and DBNull into empty text, so a blank cell compares
        ' equal to "".
        Return Convert.ToString(View.GetRowCellValue(Row, View.Columns(Col)))
    End Function

    Private Shared Function Rows(ByVal View As GridView, ByVal Col As Integer) As List(Of String)
        ' The values of one column, read top to bottom over every row the view shows.
        Return Enumerable.Range(0, View.RowCount).Select(Function(R) Cell(View, R, Col)).ToList()
    End Function

    Private Shared Function All(ByVal C As Control) As IEnumerable(Of Control)
        ' Walks the whole control tree depth first, each control before its own children. Dialog
        ' buttons and boxes sit inside nested panels, so searching only the top level would miss
        ' them.
        Return C.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    ''' <summary>Clicks a control that has no PerformClick (a label).</summary>
    Private Shared Sub Click(ByVal C As Control)
        ' OnClick is protected, so it is reached through reflection. It raises the control's Click
        ' event just as a mouse click would.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, {EventArgs.Empty})
    End Sub

    ''' <summary>Answers the next Rep_Dialog with the period and the first text field.</summary>
    Private Sub AnswerDialog(ByVal Text1 As String, Optional ByVal Text2 As String = "")
        ' Setting DialogResult to OK closes the dialog as accepted, with the period From..Till and
        ' the two text fields filled in.
        Dialogs.Answer(Sub(f)
                           Dim D = CType(f, Rep_Dialog)
                           D.Tfromdate.Value = From : D.Ttodate.Value = Till
                           D.Ttextname1.Text = Text1 : D.Ttextname2.Text = Text2
                           D.DialogResult = DialogResult.OK
                       End Sub)
    End Sub

    ''' <summary>Answers the next save dialog with a file name.</summary>
    Private Shared Sub AnswerSave(ByVal File As String)
        Dialogs.Answer(Sub(f)
                           ' The file-name box is found as the first editable (DropDown-style)
                           ' combo in the dialog's tree. The button is found by its caption with
                           ' the mnemonic ampersand removed.
                           All(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = File
                           All(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Save").PerformClick()
                       End Sub)
    End Sub

    <Test>
    Public Sub J19_AccountLedger_FromTheRibbon_RowsTotalsRunningBalance_PreviewAndExport()
        Dialogs.Reset()
        ' The ribbon click's own period dialog is cancelled. The period is supplied afterwards
        ' through Option, so the report runs only when the test asks for it.
        Dialogs.Answer(Sub(f) CType(f, Rep_Dialog).DialogResult = DialogResult.Cancel)
        Main().AC_ACCOUNTLEDGER.PerformClick()
        Dim R = CyneRen.My.MyProject.Forms.MASTER_REPORT
        AnswerDialog(Cust)
        R.BTN_Option.PerformClick()
        Dim V = R.GridView1
        ' Column 2 is the particulars. S1 is not listed because it is folded into the opening row,
        ' and the TOTAL row closes the list.
        Assert.That(Rows(V, 2), Iz.EqualTo({"OPENING BALANCE", "PURCHASE", "SALES", "TOTAL"}))
        Assert.That(Rows(V, 0), Iz.EqualTo({"", K & "P1", K & "S2", ""}))
        ' Running balance: opening 500, minus purchase 300 gives 200, plus sale 800 gives 1000.
        ' The TOTAL row repeats the last balance.
        Assert.That(Rows(V, 6).Select(Function(x) Val(x)), Iz.EqualTo({500, 200, 1000, 1000}))
        ' TOTAL row: debit 500+800 = 1300 in column 4, credit 300 in column 5.
        Assert.That(Val(Cell(V, 3, 4)), Iz.EqualTo(1300)) : Assert.That(Val(Cell(V, 3, 5)), Iz.EqualTo(300))
        Assert.That(R.Reportbutton.Caption, Iz.EqualTo(Cust & " Ledger from 01/02/2030 To 28/02/2030"))

        'The VNo column dragged wider and the layout saved: the report run again shows it at that width
        Dim Grid = All(R.DGV).OfType(Of DataGridView).Single()
        Dim Was = Grid.Columns(0).Width
        Grid.Capture = True : Grid.Columns(0).Width = Was + 100 : Grid.Capture = False 'as a drag: the width changes while the grid holds the mouse
        Application.DoEvents()
        Dim Dragged = Grid.Columns(0).Width
        ' Only a clear widening is required, not the exact +100.
        Assert.That(Dragged, Iz.GreaterThan(Was + 20))
        ' Saves the current layout. The report is then run again through Option, and the saved
        ' width must come back within 2 pixels.
        R.Rep_GridUpdate.PerformClick()
        AnswerDialog(Cust)
        R.BTN_Option.PerformClick()
        Application.DoEvents()
        Assert.That(Grid.Columns(0).Width, Iz.EqualTo(Dragged).Within(2))

        R.BTN_Print.PerformClick()
        Application.DoEvents()
        ' Last picks the preview that the Print click has just opened, not one left open by an
        ' earlier step.
        Dim Preview = Application.OpenForms.OfType(Of PrintPreviewDialog).Last()
        Assert.That(Preview.Document, Iz.Not.Null)
        Assert.That(PrintFromPreview(Preview), Does.Contain(K & "P1").And.Contain(K & "S2").And.Contain("TOTAL"))

        ' The name is given without an extension. The test reads File & ".txt", so the export adds
        ' the extension itself.
        Dim File = IO.Path.Combine(IO.Path.GetTempPath(), K & "ledger")
        AnswerSave(File)
        R.BTN_ExpToText.PerformClick()
        Dim Text = IO.File.ReadAllText(File & ".txt")
        Assert.That(Text, Does.Contain(K & "S2").And.Contain("TOTAL").And.Contain("OPENING BALANCE"))
        IO.File.Delete(File & ".txt")

        'The stock ledger's landscape page, previewed and printed with its last column (the running stock)
        AnswerDialog(Oil)
        Main().PR_STOCK_LEDGER.PerformClick()
        CyneRen.My.MyProject.Forms.MASTER_REPORT.BTN_Print.PerformClick()
        Application.DoEvents()
        Preview = Application.OpenForms.OfType(Of PrintPreviewDialog).Last()
        ' A PreviewPrintController renders each page to an image instead of sending it to a
        ' printer. A page wider than it is tall shows that the stock ledger prints in landscape.
        Dim Pages As New Drawing.Printing.PreviewPrintController
        Preview.Document.PrintController = Pages
        Preview.Document.Print()
        Assert.That(Pages.GetPreviewPageInfo()(0).Image.Width, Iz.GreaterThan(Pages.GetPreviewPageInfo()(0).Image.Height))
        ' With -layout each printed row stays on one text line. The S2 line must therefore end in
        ' the running stock: 100−5 = 95, +20 = 115, −8 = 107.
        Assert.That(PrintFromPreview(Preview).Split(CChar(vbLf)).First(Function(L) L.Contains(K & "S2")).Trim(), Does.EndWith(" 107"))
    End Sub

    ''' <summary>Clicks Print in the preview (the first button of its tool bar), closes it and gives the printed PDF's text (pdftotext -layout).</summary>
    Private Function PrintFromPreview(ByVal Preview As PrintPreviewDialog) As String
        Dim Dir = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' PDFs that already exist are remembered, so that only files written after the click are
        ' examined.
        Dim Before = IO.Directory.GetFiles(Dir, "*.pdf")
        Dim Bar = All(Preview).OfType(Of ToolBar).Single()
        GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {New ToolBarButtonClickEventArgs(Bar.Buttons(0))})
        Preview.Close()
        ' The loop polls once a second for up to 60 seconds. If no new PDF contains K, it returns
        ' empty text, which fails the caller's Contains checks.
        For Wait = 1 To 60 'other programs on the machine may print too: the PDF is the one with this fixture's key
            Threading.Thread.Sleep(1000)
            For Each F In IO.Directory.GetFiles(Dir, "*.pdf").Except(Before)
                ' pdftotext with "-" as the output writes the text to standard output, which is
                ' redirected here and read whole.
                Dim P = Process.Start(New ProcessStartInfo("pdftotext", "-layout " & F & " -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim Text = P.StandardOutput.ReadToEnd()
                If Text.Contains(K) Then Return Text
            Next
        Next
        Return ""
    End Function

    <Test>
    Public Sub J20_StockLedger_InThePanelViewer_QuickDatesAndCompanyPicker()
        Dialogs.Reset()
        ' The panel viewer is opened by form name with the report's name. That name decides which
        ' fields the panel shows and which report runs.
        Dim R = CType(Main().Open_Screen("MASTER_REPORT2", "PR_STOCK_LEDGER"), MASTER_REPORT2)
        ' The product report shows only the first text field and the quick-date picker.
        Assert.That(R.Ptextname1.Visible And R.PQuick.Visible And Not R.Ptextname2.Visible, Iz.True)
        Assert.That(R.Ltextname1.Text, Iz.EqualTo("Product"))
        R.Tfromdate.Value = From : R.Ttodate.Value = Till : R.Ttextname1.Text = Oil
        ' Enter in the product field moves the focus to the company field rather than running the
        ' report.
        Ui.Enter(R.Ttextname1.MaskBox)
        Assert.That(R.ActiveControl, Iz.SameAs(R.companyname.MaskBox))
        R.OK_BUTTON.PerformClick()
        Dim V = R.GridView1
        Assert.That(Rows(V, 2), Iz.EqualTo({"OPENING STOCK", "PURCHASE", "SALES"}))
        ' Column 8 holds the running stock, with the same figures as the printed ledger in J19.
        Assert.That(Rows(V, 8).Select(Function(x) Val(x)), Iz.EqualTo({95, 115, 107}))
        Assert.That(R.Reportbutton.Caption, Iz.EqualTo(Oil & " Stock Ledger from 01/02/2030 To 28/02/2030"))

        ' The picker dialog is answered by selecting a company in its list and raising Enter
        ' through the protected OnKeyDown.
        Dialogs.Answer(Sub(f)
                           Dim S = CType(f, Logon_Search)
                           S.LIST.SelectedItem = "PETROL BUNK"
                           GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(S, {New KeyEventArgs(Keys.Enter)})
                       End Sub)
        ' The field is cleared first, so the final assertion proves that the picker filled it.
        R.companyname.Text = ""
        R.BTN_Company.PerformClick()
        Assert.That(R.companyname.Text, Iz.EqualTo("PETROL BUNK"))
    End Sub

    <Test>
    Public Sub J21_Ledger_OpeningRowAndThePeriodsRowsWithRunningBalance()
        Dialogs.Reset()
        Dim L = CType(Main().Open_Screen("frmLedger", Cust), frmLedger)
        L.tfromdate.Value = From : L.ttodate.Value = Till
        ' Button1 is a label, which has no PerformClick, so it is clicked through the OnClick
        ' helper.
        Click(L.Button1)
        Dim V = L.DGV
        Assert.That(Cell(V, 0, 2), Does.StartWith("OPENING BALANCE"))
        ' The opening row has no voucher number and shows "0" in column 0. Only the vouchers
        ' inside the period follow it.
        Assert.That(Rows(V, 0), Iz.EqualTo({"0", K & "P1", K & "S2"}))
        ' The same balances as J19 (500, 200, 1000), written as text with a Dr or Cr suffix.
        Assert.That(Rows(V, 9), Iz.EqualTo({"500.Dr", "200.Dr", "1000.Dr"}))
        Assert.That(L.Reportname.Text, Iz.EqualTo(Cust))
    End Sub

    <Test>
    Public Sub J22_DailyAndMonthAnalysis_ForAPickedDate_AndThePreview()
        Dialogs.Reset()
        ' Each call queues an answer for the next calendar dialog: the day is set to D and the
        ' dialog is accepted.
        Dim Pick = Sub(D As Date) Dialogs.Answer(Sub(f)
                                                     CType(f, frmMonthCalender).MCalender.SetDate(D)
                                                     f.DialogResult = DialogResult.OK
                                                 End Sub)
        Dim H = CType(Main().Open_Screen("Daily_Generate"), Daily_Generate)
        Pick(New Date(2030, 2, 10))
        H.tdate.PerformClick()
        Dim A = CType(H.CPanel.Controls("Daily_Analysis"), Daily_Analysis)
        ' Single requires exactly one analysis row for the fixture product on the picked day.
        Dim Row = A.DGV.Rows.Cast(Of DataGridViewRow).Single(Function(x) x.Cells(1).Value = Oil)
        ' Only S2 falls on that day: quantity 8 at 100 gives 800.
        Assert.That({Row.Cells(0).Value, Val(Row.Cells(2).Value), Val(Row.Cells(3).Value)}, Iz.EqualTo({"SALES", 8, 800}))
        Assert.That(H.tdate.Text, Iz.EqualTo("10/02/2030"))

        H.BTN_Print.PerformClick()
        Dim P = CType(H.CPanel.Controls("Print"), PRINT_Preview_Control)
        Assert.That(P.Visible And Not A.Visible, Iz.True)
        ' The print view shows the analysis grid itself rather than a copy, so what is printed
        ' matches what was shown.
        Assert.That(P.DGV, Iz.SameAs(A.DGV))
        Assert.That(P.Button2.Text, Iz.EqualTo("DAILY REPORT : 10/02/2030"))
        Assert.That(P.Preview.Document, Iz.SameAs(P.Document))
        ' The product line and the TOTAL line must both show 8.00 and 800.00, separated by runs of
        ' spaces.
        Assert.That(Printed(Oil, Sub() P.Button1.PerformClick()), Does.Match("SALES +" & Oil & " +8\.00 +800\.00").And.Match("SALES +TOTAL +8\.00 +800\.00"))
        'Another date fills the same view again: its wider figures show whole
        Voucher("Sales", K & "S3", New Date(2030, 3, 10), 1000, 1234.5)
        H.BTN_Showdata.PerformClick()
        Pick(New Date(2030, 3, 10))
        H.tdate.PerformClick()
        ' No cell's formatted text, measured in the grid's font, may be wider than its column. The
        ' wider figures must therefore not be cut off.
        Assert.That(A.DGV.Rows.Cast(Of DataGridViewRow).SelectMany(Function(R) R.Cells.Cast(Of DataGridViewCell)).Where(Function(C) TextRenderer.MeasureText(CStr(C.FormattedValue), A.DGV.Font).Width > C.OwningColumn.Width), Iz.Empty)

        Dim M = CType(Main().Open_Screen("MA_Generate"), MA_Generate)
        ' The picked day is early in the month, but the month-accounts row is dated later in that
        ' same month. The analysis covers the whole month of the picked date.
        Pick(New Date(2030, 2, 3))
        M.tdate.PerformClick()
        Dim MA = CType(M.CPanel.Controls("Daily_Analysis"), MA_Analysis)
        ' Rows of this run's month type are turned into "name:amount" pairs. Column 0 is the type,
        ' column 1 the account and column 2 the amount.
        Dim Lines = MA.DGV.Rows.Cast(Of DataGridViewRow).Where(Function(x) x.Cells(0).Value = K & " TYPE").Select(Function(x) x.Cells(1).Value & ":" & Val(x.Cells(2).Value)).ToList()
        Assert.That(Lines, Iz.EqualTo({Cust & ":250", "TOTAL:250"}))
        Assert.That(MA.LTitle.Text, Iz.EqualTo("MONTH ACCOUNTS : FEBRUARY 2030"))
    End Sub

    <Test>
    Public Sub TemplateFilling_QuotesTextsAndBuildsTheBillRange()
        Dialogs.Reset()
        ' A fresh instance rather than the shared default one, so no earlier report state leaks
        ' into the template checks.
        Dim R As New MASTER_REPORT
        AnswerDialog("O'Brien", "INV10to20")
        R.OptionDialog("textname1~textname2", "")
        ' The quote in O'Brien is doubled. INV10to20 is split into the prefix INV and the numeric
        ' range 10 to 20. The from-date is written month first, as 02/01 for the first of
        ' February.
        Assert.That(R.OptionValue("Name='#textname1#' And #BillToBill# And D>'#fromdate#'"),
                    Iz.EqualTo("Name='O''Brien' And  ( VNo Like 'INV%' And  Dbo.removechar(VNo) Between 10 And 20 )  And D>'02/01/2030'"))
        ' A bill number with no "to" gives no range, so #BillToBill# becomes the condition ''='',
        ' which is always true.
        AnswerDialog("x", "INV10")
        R.OptionDialog("textname1~textname2", "Option")
        Assert.That(R.OptionValue("#BillToBill#"), Iz.EqualTo("''=''"))
        ' a range with no prefix; Option again on a day-first machine keeps the dates it was given
        Dim Culture = Threading.Thread.CurrentThread.CurrentCulture
        ' Switches to a day-first culture for this one dialog and restores the original culture in
        ' Finally, even if the dialog throws.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            Dialogs.Answer(Sub(f)
                               CType(f, Rep_Dialog).Ttextname2.Text = "10to20" : f.DialogResult = DialogResult.OK
                           End Sub)
            R.OptionDialog("textname1~textname2", "Option")
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Culture
        End Try
        ' A range with no letters gives the prefix pattern '%'. The from-date stays month first
        ' even though the dialog ran under en-GB.
        Assert.That(R.OptionValue("#BillToBill#'#fromdate#'"), Iz.EqualTo(" ( VNo Like '%' And  Dbo.removechar(VNo) Between 10 And 20 ) '02/01/2030'"))
        Dim R2 As New MASTER_REPORT2
        ' The panel viewer reads its own text field, so no dialog is answered for it.
        R2.Ttextname2.Text = "10to20" : R2.OptionDialog("textname2", "")
        Assert.That(R2.OptionValue("#BillToBill#"), Iz.EqualTo(" ( VNo Like '%' And  Dbo.removechar(VNo) Between 10 And 20 ) "))
    End Sub

    <Test>
    Public Sub RunningBalance_DrCrTextInThePanelViewer_StockIncludesTheLastRow()
        Dialogs.Reset()
        Dim Dt As New DataTable
        ' Seven columns: 4 and 5 are Decimal debit and credit, and 6 holds the balance as text.
        For i = 0 To 6 : Dt.Columns.Add("C" & i, If(i = 4 Or i = 5, GetType(Decimal), GetType(String))) : Next
        Dt.Rows.Add("", "", "", "", 100, 0, "100") : Dt.Rows.Add("", "", "", "", 0, 150, "-150") : Dt.Rows.Add("", "", "TOTAL", "", 0, 0, "0")
        Dim R2 As New MASTER_REPORT2
        ' The report name alone selects the ledger treatment of the table in GSTR_1_B_.
        R2.Reportbutton.Name = "AC_ACCOUNTLEDGER"
        R2.GSTR_1_B_("", "", "", "", Dt, "", "")
        ' 100 debit gives 100.Dr. Then 150 credit gives 100−150 = −50, shown as 50.Cr. The TOTAL
        ' row carries the last balance, whatever text it came in with.
        Assert.That(Rows(R2.GridView1, 6), Iz.EqualTo({"100.Dr", "50.Cr", "50.Cr"}))
        ' The TOTAL row's credit cell is recomputed as the column's sum, 0+150, and is not taken
        ' from the 0 that was supplied.
        Assert.That(Val(Cell(R2.GridView1, 2, 5)), Iz.EqualTo(150))

        Dim St As New DataTable
        For i = 0 To 8 : St.Columns.Add("C" & i, GetType(Decimal)) : Next
        St.Rows.Add(0, 0, 0, 0, 0, 0, 0, 0, 10) : St.Rows.Add(0, 0, 0, 0, 0, 0, 0, 0, -4)
        Dim R As New MASTER_REPORT
        R.Reportbutton.Name = "PR_STOCK_LEDGER"
        R.GSTR_1_B_("", "", "", "", St, "", "")
        ' Column 8 becomes a running stock, 10 and then 10−4 = 6, and the last row is included in
        ' the sum.
        Assert.That(Rows(R.GridView1, 8), Iz.EqualTo({"10", "6"}))
    End Sub

    <Test>
    Public Sub QuickDates_TodayWeekMonthYesterdayLastWeek_InThePanelAndTheLedger()
        ' DayOfWeek counts from Sunday = 0, so subtracting it gives the Sunday that starts the
        ' current week.
        Dim Sunday = Today.AddDays(-Today.DayOfWeek), First = New Date(Today.Year, Today.Month, 1)
        ' The order matches the picker's indexes 0 to 4: today, this week, this month, yesterday,
        ' last week.
        Dim Expected = {{Today, Today}, {Sunday, Sunday.AddDays(6)}, {First, First.AddMonths(1).AddDays(-1)}, {Today.AddDays(-1), Today.AddDays(-1)}, {Sunday.AddDays(-7), Sunday.AddDays(-1)}}
        Dim R As New MASTER_REPORT2, L As New frmLedger
        For i = 0 To 4
            R.TQuick.SelectedIndex = i : L.TQuick.SelectedIndex = i
            ' The picker's text is passed as the failure message, so a failing case names itself.
            Assert.That({R.Tfromdate.Value.Date, R.Ttodate.Value.Date, L.tfromdate.Value.Date, L.ttodate.Value.Date}, Iz.EqualTo({Expected(i, 0), Expected(i, 1), Expected(i, 0), Expected(i, 1)}), R.TQuick.Text)
        Next
    End Sub

    <Test>
    Public Sub GridLayout_SavedUnderTheReportName_AppliedByPosition()
        Dialogs.Reset()
        Dim Dt As New DataTable
        Dt.Columns.Add("A") : Dt.Columns.Add("B") : Dt.Rows.Add("1", "2")
        Dim R As New MASTER_REPORT
        ' The key is part of the report name, so Clean removes the saved layout rows with the
        ' other run rows.
        R.Reportbutton.Name = K & "LAYOUT"
        R.GSTR_1_B_("", "", "", "", Dt, "", "")
        R.GridView1.Columns(1).Width = 77 : R.GridView1.Columns(0).Visible = False
        R.Rep_GridUpdate.PerformClick()
        Dim Again As New MASTER_REPORT
        Again.Reportbutton.Name = K & "LAYOUT"
        ' A second form on a copy of the same data. It starts with default columns, so the width
        ' and visibility can only come from the saved layout.
        Again.GSTR_1_B_("", "", "", "", Dt.Copy(), "", "")
        Assert.That(Again.GridView1.Columns(1).Width, Iz.EqualTo(77))
        Assert.That(Again.GridView1.Columns(0).Visible, Iz.False)
    End Sub

End Class
