Imports CyneRen

''' <summary>J03-J07: the general options, the home tiles and their drill-downs, the product dashboard, the small dialogs, Form3 and XtraForm1, opened as the main window opens them.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class HomeTests

    ''' <summary>
    ''' A random prefix, "H" plus eight hex digits. Every voucher number, product parent, account
    ''' name and unit name this fixture creates starts with it, so the teardown's LIKE patterns
    ''' remove them.
    ''' </summary>
    Private Key As String = "H" & Guid.NewGuid().ToString("N").Substring(0, 8)
    ''' <summary>
    ''' The first customer ID falls between 700000000 and 709999998, since Next(9999999) returns 0
    ''' to 9999998. Sale adds 1 for each new customer.
    ''' </summary>
    Private Customer As Integer = 700000000 + New Random().Next(9999999)
    ''' <summary>
    ''' A copy of General_Settings taken before each test, used by the teardown to put back the
    ''' options the tests save.
    ''' </summary>
    Private Saved As DataTable

    ''' <summary>
    ''' Returns the application's default MAINFORM. It is shown once and messages are pumped so its
    ''' load code runs before tests use its panel and buttons.
    ''' </summary>
    Private Shared Function Main() As MAINFORM
        Dim M = CyneRen.My.MyProject.Forms.MAINFORM
        If Not M.Visible Then M.Show() : Application.DoEvents()
        Return M
    End Function

    <SetUp>
    Public Sub Start()
        Dialogs.Reset()
        Saved = General_Class.Get_Datatable("Select Description,Value1,Value2,Value3,Value4 From General_Settings")
    End Sub

    <TearDown>
    Public Sub Clean()
        ' Each entry completes a Delete statement, with "@K" bound to Key & "%". Bodies come
        ' before their headers.
        For Each T In {"Sales_Body Where VNo Like @K", "Sales_Header Where VNo Like @K", "Cash_Body Where VNo Like @K", "Cash_Header Where VNo Like @K", "Master_Product Where Parent Like @K", "Master_Account Where Name Like @K", "Master_Unit Where Name Like @K"}
            General_Class.Cmd_Execute("Delete From " & T, "@K", Key & "%")
        Next
        'The options this fixture saves go back to what they were
        For Each Name In {"DEFAULT_UNIT", "UNSET_SALES_DELETE", "CHK_UNSET_SALES_DELETE", "Shiftclose"}
            ' Deletes the option's current rows, then re-inserts the saved ones. If the option had
            ' no row before the test, Select finds none and the option stays deleted.
            General_Class.Cmd_Execute("Delete From General_Settings Where Description=@D", "@D", Name)
            For Each R As DataRow In Saved.Select("Description='" & Name & "'")
                ' R(1) to R(4) are Value1 to Value4 by position in the SetUp query; index 0 is
                ' Description.
                General_Class.Cmd_Execute("Insert Into General_Settings(Description,Value1,Value2,Value3,Value4) Values(@D,@V1,@V2,@V3,@V4)", "@D", Name, "@V1", R(1), "@V2", R(2), "@V3", R(3), "@V4", R(4))
            Next
        Next
    End Sub

    ''' <summary>A type-3 customer of this test with a sale (header and one line) dated DaysAgo before the server's today.</summary>
    Private Function Sale(ByVal Name As String, ByVal DaysAgo As Integer, ByVal Amount As Decimal, Optional ByVal Account As Integer = 0) As Integer
        ' An Account of 0 creates a new type-3 customer from the next ID, named Key & Name.
        ' Passing an earlier return value adds another sale to that same customer.
        If Account = 0 Then
            Account = Customer : Customer += 1
            General_Class.Cmd_Execute("Insert Into Master_Account(ID,Name,Phone1,AccountType) Values(@ID,@N,'99',3)", "@ID", Account, "@N", Key & Name)
        End If
        ' For example, Key & "OLD40". Two sales with the same name and DaysAgo would share a
        ' voucher number.
        Dim VNo = Key & Name & DaysAgo
        ' The date is worked out on the server from getdate(), so it agrees with the server's
        ' today that the home figures use.
        General_Class.Cmd_Execute("Insert Into Sales_Header(VNo,Date,Account,NetAmount) Values(@V,DATEADD(day,-@D,CONVERT(date,getdate())),@A,@Net)", "@V", VNo, "@D", DaysAgo, "@A", Account, "@Net", Amount)
        General_Class.Cmd_Execute("Insert Into Sales_Body(VNo,Quantity,NetAmount) Values(@V,1,@Net)", "@V", VNo, "@Net", Amount)
        Return Account
    End Function

    Private Shared Function Figures(ByVal Home As frmHome) As Dictionary(Of String, Decimal)
        Home.LoadInformation()
        ' Each tile's second element text is parsed with Val into a Decimal and keyed by tile
        ' name. Val reads only the leading numeric part of the text.
        Return {Home.TI_Sales, Home.TI_Credit, Home.TI_Receipt, Home.TI_Receivable, Home.TI_Agebalance}.ToDictionary(Function(T) T.Name, Function(T) CDec(Val(T.Elements(1).Text)))
    End Function

    ''' <summary>Opens the next modal form's grid rows (DataGridView named Grid) as a table.</summary>
    Private Shared Function DrillDown(ByVal Tile As DevExpress.XtraEditors.TileItem) As DataTable
        ' The handler reads the DataSource of the control named "Grid" when the modal form
        ' appears. It must be registered before the click, and Rows stays Nothing if no form
        ' opens.
        Dim Rows As DataTable = Nothing
        Dialogs.Answer(Sub(F) Rows = CType(CType(F.Controls("Grid"), DataGridView).DataSource, DataTable))
        Tile.PerformItemClick()
        Return Rows
    End Function

    <Test>
    Public Sub J03_Options_TheUnitPickedWithF5IsStoredCachedAndShownAgain()
        ' Creates a unit named Key & "U" and reads its ID, because the option stores the ID, not
        ' the name.
        General_Class.Cmd_Execute("Insert Into Master_Unit(Name,Qty,Description) Values(@N,1,'')", "@N", Key & "U")
        Dim Unit = General_Class.SingleInteger("Select ID From Master_Unit Where Name='" & Key & "U'", False)
        ' The bar button must open the default GENERALOPTION inside MainPanel.
        Main().BarButtonItem3.PerformClick()
        Dim Options = CyneRen.My.MyProject.Forms.GENERALOPTION
        Assert.That(Options.Parent, Iz.SameAs(Main().MainPanel))
        Assert.That(Options.TXT_TOPSEARCH.Text, Iz.EqualTo(General_Class.SingleString("Select Value1 From General_Settings Where Description='TOPSEARCH'")))
        Options.TABCONTROL.SelectedTab = Options.PRODUCTTAB
        ' Queued before F5, because F5 in the unit box opens frmSEARCHDIALOG modally. The handler
        ' types the unit name and presses OK.
        Dialogs.Answer(Sub(F)
                           CType(F, frmSEARCHDIALOG).SEARCHTXT.Text = Key & "U"
                           Ui.Click(CType(F, frmSEARCHDIALOG).BTN_OK)
                       End Sub)
        Ui.Raise(Options.TXT_DEFAULT_UNIT, "OnKeyDown", New KeyEventArgs(Keys.F5))
        Assert.That(Options.TXT_DEFAULT_UNIT.Text, Iz.EqualTo(Key & "U"))
        ' Saving must store the unit ID and refresh MAINFORM's GENERAL_OPTIONS_1 cache.
        Options.BTN_DEFAULT_UNIT.PerformClick()
        Assert.That(Dialogs.Seen.Count, Iz.EqualTo(2)) 'the search and "Stored Successfully"
        Assert.That(General_Class.SingleString("Select Value1 From General_Settings Where Description='DEFAULT_UNIT'"), Iz.EqualTo(CStr(Unit)))
        Assert.That(Main().GENERAL_OPTIONS_1("DEFAULT_UNIT"), Iz.EqualTo(CStr(Unit)))
        Options.Close()
        ' A new instance must turn the stored ID back into the unit's name.
        Using Again As New GENERALOPTION
            Again.Show()
            Assert.That(Again.TXT_DEFAULT_UNIT.Text, Iz.EqualTo(Key & "U"))
        End Using
    End Sub

    <Test>
    Public Sub J04_Home_TilesShowTodaysVouchers_AndTheDrillDownsListThem()
        ' Uses the frmHome hosted in MainPanel. Single fails if there is none or more than one.
        Dim Home = CType(Main().MainPanel.Controls.OfType(Of frmHome).Single(), frmHome)
        ' The tiles are checked as differences from Before, so vouchers already dated today do not
        ' matter.
        Dim Before = Figures(Home)
        Dim Account = Sale("CUST", 0, 1000.5D)
        ' A receipt of 200.25 whose body credits the new customer. The receivable then grows by
        ' 1000.5 - 200.25 = 800.25.
        General_Class.Cmd_Execute("Insert Into Cash_Header(VNo,Date,Account,Debit,Credit) Values(@V,CONVERT(date,getdate()),37,200.25,0)", "@V", Key & "R")
        General_Class.Cmd_Execute("Insert Into Cash_Body(VNo,Account,Debit,Credit) Values(@V,@A,0,200.25)", "@V", Key & "R", "@A", Account)
        Dim After = Figures(Home)
        Assert.That(After("TI_Sales") - Before("TI_Sales"), Iz.EqualTo(1000.5D))
        Assert.That(After("TI_Credit") - Before("TI_Credit"), Iz.EqualTo(1000.5D))
        Assert.That(After("TI_Receipt") - Before("TI_Receipt"), Iz.EqualTo(200.25D))
        Assert.That(After("TI_Receivable") - Before("TI_Receivable"), Iz.EqualTo(800.25D))

        ' Each drill-down is searched for this test's own voucher or customer.
        Dim Credit = DrillDown(Home.TI_Credit).Select("VNo='" & Key & "CUST0'")
        Assert.That(Credit.Single()("CName"), Iz.EqualTo(Key & "CUST"))
        Assert.That(Credit.Single()("NetAmount"), Iz.EqualTo(1000.5D))
        Assert.That(Credit.Single()("Balance"), Iz.EqualTo(800.25D))
        Assert.That(DrillDown(Home.TI_Receipt).Select("VNo='" & Key & "R'").Single()("NetAmount"), Iz.EqualTo(200.25D))
        Assert.That(DrillDown(Home.TI_Sales).Select("VNo='" & Key & "CUST0'").Single()("NetAmount"), Iz.EqualTo(1000.5D))
        Dim Receivable = DrillDown(Home.TI_Receivable).Select("Account='" & Key & "CUST'")
        Assert.That(Receivable.Single()("Balance"), Iz.EqualTo(800.25D))
        ' The chart opens modally and the handler keeps the form. Its last day must be the
        ' server's today, with today's sales tile value as its amount.
        Dim Chart As frmChart = Nothing
        Dialogs.Answer(Sub(F) Chart = F)
        Home.TI_SalesChart.PerformItemClick()
        Assert.That(Chart.Days.Last, Iz.EqualTo(General_Class.SingleDATE("Select CONVERT(date,getdate())")))
        Assert.That(Chart.Amounts.Last, Iz.EqualTo(After("TI_Sales")))
    End Sub

    <Test>
    Public Sub J05_Dashboard_ShowsTheProductsByGroupWithTheirValue()
        ' Two products under Parent Key: A with quantity 4 at 2.5, and B with quantity 3 at 10.
        ' Their expected amounts are 10 and 30, in Name order.
        General_Class.Cmd_Execute("Insert Into Master_Product(Name,Parent,Quantity,Salesrate) Values(@N1,@K,4,2.5),(@N2,@K,3,10)", "@N1", Key & "A", "@N2", Key & "B", "@K", Key)
        Main().Dashboard.PerformClick()
        Dim Board = CyneRen.My.MyProject.Forms.Dashboard
        Assert.That(Board.Parent, Iz.SameAs(Main().MainPanel))
        Assert.That(Board.GridView1.Columns(1).GroupIndex, Iz.EqualTo(0))
        Dim Mine = CType(Board.GridControl1.DataSource, DataTable).Select("Groupname='" & Key & "'", "Name")
        Assert.That(Mine.Select(Function(R) CDec(R("Amount"))), Iz.EqualTo({10D, 30D}))
        Board.Close()
    End Sub

    <Test>
    Public Sub J06_MessageBox_TheSalesInputBoxReturnsTheTypedAnswer()
        ' The answers are used in order. The first types Key and presses Enter for the OK call.
        ' The second presses Cancel, for which INPUT_BOX must return "".
        Dialogs.Answer(Sub(F)
                           CType(F, Message_Box).TxtBOX.Text = Key
                           Ui.Raise(CType(F, Message_Box).TxtBOX, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                       End Sub)
        Dialogs.Answer(Sub(F) Ui.Click(CType(F, Message_Box).Cancel))
        Using Sales As New MASTER_SALES
            Assert.That(Sales.INPUT_BOX("OK", "Enter VNO", "Enter Manual Bill Number! "), Iz.EqualTo(Key))
            Assert.That(Sales.INPUT_BOX("CANCEL", "Enter VNO", "Enter Manual Bill Number! "), Iz.EqualTo(""))
        End Using
        Assert.That(Dialogs.Seen(0), Does.Contain("Enter Manual Bill Number!"))
    End Sub

    <Test>
    Public Sub J06_GroupForm_OkConfirms_CloseAndCancelDoNot()
        ' Each button is tried on a new GROUPFORM with its answer queued before the blocking
        ' ShowDialog. Only OK_Button gives OK, and the typed name stays readable after any of the
        ' three.
        For Each Pick In {"OK_Button", "BTNClose", "Cancel_Button"}
            Dim Name As String = ""
            Dialogs.Answer(Sub(F)
                               CType(F, GROUPFORM).GroupName.Text = Key
                               CType(F.Controls.Find(Pick, True).Single(), Button).PerformClick()
                           End Sub)
            Using G As New GROUPFORM
                Dim Result = G.ShowDialog()
                Assert.That(Result, Iz.EqualTo(If(Pick = "OK_Button", DialogResult.OK, DialogResult.Cancel)), Pick)
                Assert.That(G.GroupName.Text, Iz.EqualTo(Key))
            End Using
        Next
    End Sub

    <Test>
    Public Sub J07_Form3AndWizard_WorkAsFarAsTheirCodeGoes()
        ' Two Next presses from the welcome page reach WizardPage2, and Back returns to
        ' WizardPage1.
        Dim Wizard = CType(Main().Open_Screen("XtraForm1"), XtraForm1)
        Assert.That(Wizard.WizardControl1.SelectedPage, Iz.SameAs(Wizard.WelcomeWizardPage1))
        Wizard.WizardControl1.NextButton.PerformClick()
        Wizard.WizardControl1.NextButton.PerformClick()
        Assert.That(Wizard.WizardControl1.SelectedPage, Iz.SameAs(Wizard.WizardPage2))
        Wizard.WizardControl1.BackButton.PerformClick()
        Assert.That(Wizard.WizardControl1.SelectedPage, Iz.SameAs(Wizard.WizardPage1))
        Wizard.Close()
        Dim F3 = CType(Main().Open_Screen("Form3"), Form3)
        ' The lookup must list exactly the accounts with these AccountType values.
        Dim Accounts = General_Class.SingleInteger("Select Count(*) From Master_Account Where AccountType In (27,1,5,22,23,24)", False)
        Assert.That(CType(F3.LookUpEdit1.Properties.DataSource, DataTable).Rows.Count, Iz.EqualTo(Accounts))
        Assert.That(F3.Account.ColumnEdit, Iz.SameAs(F3.AGrid))
        Assert.That(F3.GridView1.RowCount, Iz.EqualTo(1))
        'Two rows typed, the second in the new item row, then Tab and back to the first: both stay, each showing its account's name.
        'The first is typed key by key as its start, which the lookup completes (Form3 swallows Space), and Tab takes it.
        Dim Table = F3.GridControl1.Controls.OfType(Of DataGridView).Single()
        ' ProcessTabKey is a protected DataGridView method. Reflection calls it to act as a Tab
        ' press without a real keyboard.
        Dim TabKey = Sub() Table.GetType().GetMethod("ProcessTabKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Table, {Keys.Tab})
        Table.Focus()
        Type(Table, 0, "Debit", "100")
        Table.CurrentCell = Table.Rows(0).Cells("Account") : Table.BeginEdit(True)
        ' Each character goes straight to the editing control's WndProc as WM_CHAR (&H102), so the
        ' lookup receives "cash" as typed keys and completes it.
        For Each C In "cash"
            Table.EditingControl.GetType().GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Table.EditingControl, {Message.Create(Table.EditingControl.Handle, &H102, New IntPtr(AscW(C)), IntPtr.Zero)})
        Next
        TabKey()
        ' The Account cell must hold the account ID as a string, while its formatted value shows
        ' the name.
        Assert.That(F3.GridView1.GetRowCellValue(0, "Account"), Iz.EqualTo(CStr(General_Class.SingleInteger("Select ID From Master_Account Where Name='CASH IN HAND'", False))))
        Type(Table, 1, "Account", "SALES ACCOUNT")
        Assert.That(Table.Rows(1).Cells("Account").FormattedValue, Iz.EqualTo("SALES ACCOUNT"))
        TabKey()
        ' Moving back to row 0 and pumping messages must keep both rows and the debit of 100.
        Table.CurrentCell = Table.Rows(0).Cells("Debit")
        Application.DoEvents()
        Assert.That(F3.GridView1.RowCount, Iz.EqualTo(2))
        Assert.That({F3.GridView1.GetRowCellValue(0, "Debit"), Table.Rows(0).Cells("Account").FormattedValue, Table.Rows(1).Cells("Account").FormattedValue}, Iz.EqualTo({100, "CASH IN HAND", "SALES ACCOUNT"}))
        'Text that is no account of the lookup's list is not taken
        Type(Table, 0, "Account", Key & " STAFF")
        Assert.That(Table.Rows(0).Cells("Account").FormattedValue, Iz.EqualTo("CASH IN HAND"))
        'A click on the second row's indicator, then Delete: that row goes
        Raise(Table, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, Table.GetRowDisplayRectangle(1, False).Top + 5, 0))
        Raise(Table, "OnKeyDown", New KeyEventArgs(Keys.Delete))
        Assert.That({F3.GridView1.RowCount, Table.Rows(0).Cells("Account").FormattedValue}, Iz.EqualTo({1, "CASH IN HAND"}))
        F3.Close()

    End Sub

    <Test>
    Public Sub Options_EachFlagAndKeyIsSavedUnderItsOwnName()
        ' A separate instance, not the default form used in J03.
        Dim Options As New GENERALOPTION
        Options.Show()
        Options.TABCONTROL.SelectedTab = Options.TabPage2
        Options.CHK_UNSET_SALES_DELETE.Checked = True
        ' The box CHK_UNSET_SALES_DELETE is saved under the name UNSET_SALES_DELETE, and no row
        ' may be named after the box. MAINFORM's cache must follow.
        Options.BTN_CHK_UNSET_SALES_DELETE.PerformClick()
        Assert.That(General_Class.SingleString("Select Value1 From General_Settings Where Description='UNSET_SALES_DELETE'"), Iz.EqualTo("1"))
        Assert.That(General_Class.SingleInteger("Select Count(*) From General_Settings Where Description='CHK_UNSET_SALES_DELETE'", False), Iz.EqualTo(0))
        Assert.That(Main().GENERAL_OPTIONS_1("UNSET_SALES_DELETE"), Iz.EqualTo("1"))
        Options.TABCONTROL.SelectedTab = Options.TabPage3
        Options.CHK_Shiftclose.Checked = True
        Options.BTN_Shiftclose.PerformClick()
        Assert.That(General_Class.SingleString("Select Value1 From General_Settings Where Description='Shiftclose'"), Iz.EqualTo("1"))

        'The two flags kept on this machine: each keeps its own box's state
        Dim Flags = {"NOTALLOWDATECHANGE", "UNSET_REPRINT_SEARCH_SETPRINT"}.Select(Function(N) General_Class.AssignTempSettings(N, "", "Get", Nothing)).ToList()
        Try
            Options.TABCONTROL.SelectedTab = Options.TabPage1
            Options.CHK_NOTALLOWDATECHANGE.Checked = True
            Options.CHK_UNSET_REPRINT_SEARCH_SETPRINT.Checked = False
            ' One button saves both flags, each from its own box: 1 and 0.
            Options.BTN_NOTALLOWDATECHANGE.PerformClick()
            Assert.That(General_Class.AssignTempSettings("NOTALLOWDATECHANGE", "", "Get", Nothing), Iz.EqualTo(1))
            Assert.That(General_Class.AssignTempSettings("UNSET_REPRINT_SEARCH_SETPRINT", "", "Get", Nothing), Iz.EqualTo(0))
            Options.Close()
            Using Again As New GENERALOPTION
                Again.Show()
                ' A new instance must reload all four boxes from what was saved.
                Assert.That(Again.CHK_NOTALLOWDATECHANGE.Checked And Again.CHK_UNSET_SALES_DELETE.Checked And Again.CHK_Shiftclose.Checked, Iz.True)
                Assert.That(Again.CHK_UNSET_REPRINT_SEARCH_SETPRINT.Checked, Iz.False)
            End Using
        Finally
            General_Class.AssignTempSettings("NOTALLOWDATECHANGE", CStr(Flags(0)), "Assign", Nothing)
            General_Class.AssignTempSettings("UNSET_REPRINT_SEARCH_SETPRINT", CStr(Flags(1)), "Assign", Nothing)
        End Try
    End Sub

    <Test>
    Public Sub Home_AgeBalance_CountsCustomersWhoseLastSaleIs15DaysOld_WithTheirPaise()
        ' A standalone frmHome, not the one in MainPanel. It is disposed at the end.
        Dim Home As New frmHome
        Dim Before = Figures(Home)("TI_Agebalance")
        ' OLD has sales 40 and 20 days ago, totalling 1500.75. RECENT's only sale is 5 days old.
        ' Only OLD's total may be added.
        Dim Old = Sale("OLD", 40, 1000.5D)
        Sale("OLD", 20, 500.25D, Old)
        Sale("RECENT", 5, 300D)
        Assert.That(Figures(Home)("TI_Agebalance") - Before, Iz.EqualTo(1500.75D))
        Dim Rows = DrillDown(Home.TI_Agebalance)
        ' OLD must appear once, with 20 (the age of its latest sale) in the VNo column and 1500.75
        ' as Balance. RECENT must not appear.
        Assert.That(Rows.Select("CName Like '" & Key & "%'").Select(Function(R) R("CName") & " " & R("VNo") & " " & R("Balance")), Iz.EqualTo({Key & "OLD 20 1500.75"}))
        Home.Dispose()
    End Sub

End Class
