Imports System.Reflection
Imports CyneRen

''' <summary>Rows of the sales area's tests: accounts, products and vouchers named with one run's key, removed at the end.</summary>
Public Module SalesData
    ''' <summary>
    ''' Run key: ZT followed by six upper-case hex digits of a new GUID. It prefixes every name
    ''' written through this module, so Clean's Like Key% patterns catch them all.
    ''' </summary>
    Public ReadOnly Key As String = "ZT" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper

    Public Function NewAccount(ByVal Name As String, ByVal AType As Integer, ByVal Parent As String, Optional ByVal More As String = "") As Integer
        ' The new ID is read as Max+1 before the insert, and that same value is returned without
        ' reading it back.
        Dim ID = General_Class.SingleInteger("Select Max(ID) From Master_Account", False) + 1
        ' Every account gets phone 98765 and tax rate 5. J08 expects the SMS to go to 98765, and
        ' the line amounts in these tests assume 5% tax whichever tax account is picked.
        General_Class.Cmd_Execute("Insert Into Master_Account(ID,Name,AccountType,IsGroup,Parent,Phone1,TaxRate,Root) Values(@ID,@N,@T,0,@P,'98765',5,@R)", "@ID", ID, "@N", Key & Name, "@T", AType, "@P", Parent, "@R", More)
        Return ID
    End Function

    Public Function NewProduct(ByVal Name As String, ByVal Rate As Decimal, ByVal Tax As Integer) As Integer
        ' The purchase rate is Rate−10 and the MRP is Rate+10. A product at 100 therefore buys at
        ' 90, which J12 and the purchase totals rely on.
        General_Class.Cmd_Execute("Insert Into Master_Product(Name,ShortName,Parent,IsGroup,Salesrate,Purchaserate,MRP,Tax) Values(@N,@N,@P,0,@R,@R-10,@R+10,@T)", "@N", Key & Name, "@P", Key & "GROUP", "@R", Rate, "@T", Tax)
        ' The ID is read back by the name written just above, since the database assigns it.
        Return General_Class.SingleInteger("Select ID From Master_Product Where Name='" & Key & Name & "'", False)
    End Function

    Public Sub Clean()
        For Each T In {"Sales", "Purchase"}
            ' Bodies are found through their headers' voucher numbers, so each body delete must
            ' run before its header delete.
            General_Class.Cmd_Execute("Delete From " & T & "_Body Where VNo In (Select VNo From " & T & "_Header Where Account In (Select ID From Master_Account Where Name Like @K))", "@K", Key & "%")
            General_Class.Cmd_Execute("Delete From " & T & "_Header Where Account In (Select ID From Master_Account Where Name Like @K)", "@K", Key & "%")
        Next
        ' Month rows are found through the accounts' IDs, so they go before the accounts.
        General_Class.Cmd_Execute("Delete From Month_Accounts Where Account In (Select ID From Master_Account Where Name Like @K)", "@K", Key & "%")
        General_Class.Cmd_Execute("Delete From Master_Account Where Name Like @K", "@K", Key & "%")
        General_Class.Cmd_Execute("Delete From Master_Product Where Name Like @K", "@K", Key & "%")
        General_Class.Cmd_Execute("Delete From Master_Unit Where Name Like @K", "@K", Key & "%")
        General_Class.Cmd_Execute("Delete From USER_RIGHTS Where USERTYPE Like @K", "@K", Key & "%")
        General_Class.Cmd_Execute("Delete From GridAdjustment Where GridName Like @K", "@K", Key & "%")
        For Each Part In {"Field", "Line"}
            ' Field and line settings are found through the page's ID, so both are removed before
            ' the page settings.
            General_Class.Cmd_Execute("Delete From GUI_" & Part & "_Settings Where Bill_ID In (Select ID From GUI_Page_Settings Where BillName Like @K)", "@K", Key & "%")
        Next
        General_Class.Cmd_Execute("Delete From GUI_Page_Settings Where BillName Like @K", "@K", Key & "%")
    End Sub

    ''' <summary>Opens a screen as the main window does (the main window shown first).</summary>
    Public Function Open(ByVal FormName As String) As Form
        ' Reset before opening, so that answers queued by an earlier test cannot reach this
        ' screen's dialogs.
        Dialogs.Reset()
        CyneRen.My.MyProject.Forms.MAINFORM.Show()
        Application.DoEvents()
        Return CyneRen.My.MyProject.Forms.MAINFORM.Open_Screen(FormName)
    End Function
End Module

''' <summary>Clicks, keys, grid edits and private members, as the user's actions reach them.</summary>
Public Module Ui
    Public Sub Raise(C As Control, Method As String, Args As EventArgs)
        ' Finds a non-public instance method whose one parameter has exactly the runtime type of
        ' Args, for example OnKeyDown for KeyEventArgs. If no such method exists, GetMethod
        ' returns Nothing and the Invoke call fails.
        C.GetType().GetMethod(Method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {Args.GetType()}, Nothing).Invoke(C, {Args})
    End Sub

    Public Sub Click(C As Control)
        Raise(C, "OnClick", EventArgs.Empty)
    End Sub

    Public Sub Enter(C As Control)
        ' Only the key-down is raised; no key-up follows.
        Raise(C, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>Types Text into a grid cell and leaves it, as the user does.</summary>
    Public Sub Type(G As DataGridView, Row As Integer, Column As String, Text As String)
        G.CurrentCell = G.Rows(Row).Cells(Column)
        ' BeginEdit(True) selects the whole cell text, so the new text replaces the old one.
        ' EndEdit then commits it, which raises the screen's end-of-edit handling.
        G.BeginEdit(True)
        G.EditingControl.Text = Text
        G.EndEdit()
        ' Lets messages posted by the end-of-edit handlers run before the next step reads the
        ' grid.
        Application.DoEvents()
    End Sub

    ''' <summary>The control of C that has the focus, Nothing when none has.</summary>
    Public Function Focused(C As Control) As Control
        If C.Focused Then Return C
        ' Depth first, returning the first focused control found. Strike passes this result
        ' straight to Raise, so it fails if nothing in F has the focus.
        Return C.Controls.Cast(Of Control).Select(Function(x) Focused(x)).FirstOrDefault(Function(x) x IsNot Nothing)
    End Function

    ''' <summary>
    ''' Presses and releases keys as the user does (Pending holds each key twice: down, then up), each going to the
    ''' control that has the focus at that moment, until F closes: a dialog that a key opens takes the next ones.
    ''' </summary>
    Public Sub Strike(F As Form, Pending As Queue(Of Keys))
        While Pending.Count > 0 AndAlso F.Visible AndAlso F.DialogResult = DialogResult.None
            ' The parity of the remaining count picks the event, so a queue of even length starts
            ' with a key-down. For six keys the events are down, up, down, up, down, up.
            Raise(Focused(F), If(Pending.Count Mod 2 = 0, "OnKeyDown", "OnKeyUp"), New KeyEventArgs(Pending.Dequeue()))
        End While
    End Sub

    ''' <summary>Answers the search dialog: types Text and takes the first row with OK.</summary>
    Public Function Search(Text As String) As Action(Of Form)
        Return Sub(d)
                   Dim S = CType(d, frmSEARCHDIALOG)
                   S.SEARCHTXT.Text = Text
                   ' OK is clicked through OnClick, as a mouse click would do.
                   Click(S.BTN_OK)
               End Sub
    End Function

    ''' <summary>Answers an input box (Message_Box): types Text and takes it with OK.</summary>
    Public Function Typing(Text As String) As Action(Of Form)
        Return Sub(d)
                   CType(d, Message_Box).TxtBOX.Text = Text
                   d.DialogResult = DialogResult.OK
               End Sub
    End Function

    Public Function Password(Text As String) As Action(Of Form)
        Return Sub(d)
                   ' The password box is TextBox1. The dialog is accepted whatever was typed, and
                   ' the screen decides whether the password is good.
                   CType(d, PASSWORDFORM).TextBox1.Text = Text
                   d.DialogResult = DialogResult.OK
               End Sub
    End Function

    Public Function Member(Obj As Object, Name As String) As Object
        ' The field is tried first, then a property of the same name. VB WithEvents controls are
        ' compiled as properties, so the second lookup reaches them. If neither exists, GetValue
        ' is called on Nothing and fails.
        Dim F = Obj.GetType().GetField(Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        If F IsNot Nothing Then Return F.GetValue(Obj)
        Return Obj.GetType().GetProperty(Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Obj)
    End Function

    Public Function Label(Obj As Object, Name As String) As String
        ' Reads the Text of a control member, even one the form keeps private.
        Return CType(Member(Obj, Name), Control).Text
    End Function
End Module

''' <summary>J08, J09: sales and purchase vouchers, as the main window opens them.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class VoucherTests

    ''' <summary>
    ''' IDs of the rows Rows creates once for the whole fixture. The products carry the tax
    ''' account's ID as their Tax.
    ''' </summary>
    Private Customer, Supplier, Tax, P1, P2 As Integer

    <OneTimeSetUp>
    Public Sub Rows()
        ' Account type 50 under TAXES. The tax rate itself is the 5 that NewAccount writes on
        ' every account.
        Tax = NewAccount("GST5", 50, "TAXES")
        Customer = NewAccount("CUSTOMER", 3, "SUNDRY DEBTORS")
        Supplier = NewAccount("SUPPLIER", 4, "SUNDRY CREDITORS")
        P1 = NewProduct("PETROL", 100D, Tax)
        ' OIL at 50.25 gives the worked amounts below: 50.25 × 1.05 = 52.7625, shown as 52.76.
        P2 = NewProduct("OIL", 50.25D, Tax)
    End Sub

    <OneTimeTearDown>
    Public Sub Cleanup()
        SalesData.Clean()
    End Sub

    <TearDown>
    Public Sub CloseScreens()
        ' ToList takes a snapshot first, because closing a form changes Application.OpenForms
        ' during the loop.
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is MASTER_SALES Or TypeOf x Is MASTER_PURCHASE).ToList()
            F.Close()
        Next
    End Sub

    Private Function OpenSales() As MASTER_SALES
        CyneRen.My.MyProject.Forms.MAINFORM.Show()
        Dialogs.Reset()
        CyneRen.My.MyProject.Forms.MAINFORM.SI_SALES_INVOICE.PerformClick()
        ' The ribbon click opens the default instance, so the same form is returned and reused
        ' across tests. CloseScreens closes it after each test.
        Return CyneRen.My.MyProject.Forms.MASTER_SALES
    End Function

    Private Function OpenPurchase() As MASTER_PURCHASE
        CyneRen.My.MyProject.Forms.MAINFORM.Show()
        Dialogs.Reset()
        CyneRen.My.MyProject.Forms.MAINFORM.PI_PURCHASEINVOICE.PerformClick()
        Return CyneRen.My.MyProject.Forms.MASTER_PURCHASE
    End Function

    ''' <summary>A sales voucher for the test customer with the given lines (product, quantity), not yet saved.</summary>
    Private Function SalesVoucher(ParamArray Lines() As String) As MASTER_SALES
        Dim F = OpenSales()
        F.TAccount.Text = Key & "CUSTOMER"
        Ui.Enter(F.TAccount)
        ' Lines alternate product and quantity, and i\2 is the grid row. ("PETROL","3","OIL","4")
        ' fills row 0 with PETROL 3 and row 1 with OIL 4.
        For i = 0 To Lines.Length - 1 Step 2
            Ui.Type(F.PGrid, i \ 2, "Product", Key & Lines(i))
            Ui.Type(F.PGrid, i \ 2, "Quantity", Lines(i + 1))
        Next
        Return F
    End Function

    Private Function Saved(F As Form) As String
        ' The number is read before saving, because saving moves the screen on to the next number.
        Dim VNo = Label(F, "TInvoice")
        Ui.Click(Member(F, "BTNSave"))
        Return VNo
    End Function

    Private Function Count(Table As String, VNo As String) As Integer
        ' The voucher number is pasted into the SQL text, so it must not contain a quote.
        Return General_Class.SingleInteger("Select Count(*) From " & Table & " Where VNo='" & VNo & "'", False)
    End Function

    <Test>
    Public Sub J08_SalesVoucher_SavedFoundChangedAndDeleted()
        Dim F = OpenSales()
        Dim NextVNo = F.TInvoice.Text, VNo = Key & "M1"
        ' With the manual-voucher option set, clicking the invoice field asks for a number, which
        ' the queued Typing answer supplies.
        CyneRen.My.MyProject.Forms.MAINFORM.GENERAL_OPTIONS_1("MANUAL_VOUCHER") = 1
        Ui.Click(F.BTNNew)
        Dialogs.Answer(Typing(VNo))
        Ui.Click(F.TInvoice)
        ' A second account whose name also starts with Key & "CUST", so the search offers two
        ' candidates. The keys below must pick the right one, and the Tag check proves they did.
        NewAccount("CUSTODIAN", 3, "SUNDRY DEBTORS")
        F.TAccount.Text = Key & "CUST"
        F.TAccount.Focus()
        Dim Typed As New Queue(Of Keys)({Keys.Enter, Keys.Enter, Keys.Down, Keys.Down, Keys.Enter, Keys.Enter})
        Dialogs.Answer(Sub(d) Strike(d, Typed))
        Strike(F, Typed)
        Assert.That(F.TAccount.Tag, Iz.EqualTo(Customer))
        Ui.Type(F.PGrid, 0, "Product", Key & "PETROL")
        Ui.Type(F.PGrid, 0, "Quantity", "2")
        Ui.Type(F.PGrid, 0, "DiscountRate", "10")
        Ui.Type(F.PGrid, 1, "Product", Key & "OIL")
        ' 2 × 100 = 200, less 10% discount gives 180, plus 5% tax gives 189.00.
        Assert.That(F.PGrid.Rows(0).Cells("NetAmount").Value, Iz.EqualTo("189.00"))
        ' The SMS option is on only for this save and removed at once, so later saves send
        ' nothing.
        CyneRen.My.MyProject.Forms.MAINFORM.GENERAL_OPTIONS_1("SMS") = 1
        Ui.Click(F.BTNSave)
        CyneRen.My.MyProject.Forms.MAINFORM.GENERAL_OPTIONS_1.Remove("SMS")
        ' The lines sum to 189.00 + 52.76 = 241.76, which agrees with the OIL line at one unit
        ' since its quantity was never typed. The message carries the rounded value 242.00.
        Assert.That(Sms.Gateway.Received.Last(), Does.StartWith("98765" & vbTab).And.Contains("Sales " & VNo & " insert 242.00"))
        Assert.That(General_Class.SingleString("Select Account From Sales_Header Where VNo='" & VNo & "'"), Iz.EqualTo(Customer.ToString))
        Assert.That(Count("Sales_Body", VNo), Iz.EqualTo(2))
        Dialogs.Answer(Typing("a"))
        Ui.Click(F.TInvoice)
        ' After the save, the number the screen offers is the automatic one it showed on opening.
        Assert.That(F.TInvoice.Text, Iz.EqualTo(NextVNo))
        CyneRen.My.MyProject.Forms.MAINFORM.GENERAL_OPTIONS_1.Remove("MANUAL_VOUCHER")

        Dialogs.Answer(Search(VNo))
        Ui.Click(F.BTNSearch)
        Assert.That(F.TInvoice.Text, Iz.EqualTo(VNo))
        Assert.That(F.PGrid.Rows(1).Cells("Product").Value, Iz.EqualTo(Key & "OIL"))
        Assert.That(Label(F, "LNetamount"), Iz.EqualTo("241.76"))
        ' A voucher found by search opens locked, so it is switched to edit before the quantity is
        ' changed.
        F.ENABLE("EDIT")
        Ui.Type(F.PGrid, 1, "Quantity", "3")
        Ui.Click(F.BTNSave)
        Assert.That(General_Class.SingleDecimal("Select Quantity From Sales_Body Where VNo='" & VNo & "' And Product=" & P2), Iz.EqualTo(3D))
        ' OIL at 3 units: 150.75 × 1.05 = 158.29, plus 189.00 gives 347.29.
        Assert.That(General_Class.SingleDecimal("Select NetAmount From Sales_Header Where VNo='" & VNo & "'"), Iz.EqualTo(347.29D))

        Dialogs.Answer(Search(VNo))
        Ui.Click(F.BTNSearch)
        ' Two answers, in order: the admin password, then Yes to the confirmation.
        Dialogs.Answer(Password("admin"))
        Dialogs.Answer(Sub(d) d.DialogResult = DialogResult.Yes)
        Ui.Click(F.BTNDELETE)
        Assert.That(Count("Sales_Header", VNo) + Count("Sales_Body", VNo), Iz.EqualTo(0))
    End Sub

    <Test>
    Public Sub J09_PurchaseVoucher_LookupPickSavedFoundAndDeleted()
        Dim F = OpenPurchase()
        ' A reference with a quote and a slash. The header must store it unchanged, and the search
        ' must show it back.
        F.TVNo.Text = "O'NEIL/7"
        NewAccount("SUPPLIANT", 4, "SUNDRY CREDITORS")
        F.TAccount.Text = Key & "SUPPL"
        F.TAccount.Focus()
        Dim Typed As New Queue(Of Keys)({Keys.Enter, Keys.Enter, Keys.Down, Keys.Down, Keys.Enter, Keys.Enter})
        Dialogs.Answer(Sub(d) Strike(d, Typed))
        Strike(F, Typed)
        Assert.That(F.TAccount.Tag, Iz.EqualTo(Supplier))
        ' Typing only the key matches both products, so a candidate list (CGRID) opens. The
        ' double-click on OIL picks it.
        Ui.Type(F.PGrid, 0, "Product", Key)
        Dim Oil = F.CGRID.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("Name").Value.ToString = Key & "OIL")
        F.CGRID.CurrentCell = Oil.Cells("Name")
        Ui.Raise(F.CGRID, "OnCellDoubleClick", New DataGridViewCellEventArgs(Oil.Cells("Name").ColumnIndex, Oil.Index))
        Assert.That(F.PGrid.Rows(0).Cells("Product").Tag, Iz.EqualTo(P2))
        ' Created only now, so the tax lookup below offers both GST5 and GST9, and the keys must
        ' land on GST9.
        Dim Gst9 = NewAccount("GST9", 50, "TAXES")
        F.PGrid.CurrentCell = F.PGrid.Rows(0).Cells("TAX")
        F.PGrid.BeginEdit(True) : F.PGrid.EditingControl.Text = Key & "GS"
        F.PGrid.CurrentCell = F.PGrid.Rows(0).Cells("TAXAmount") 'Tab
        Application.DoEvents()
        F.PGrid.Focus()
        ' F4 opens the tax list, Down moves to the second entry, and Enter takes it. Each key is
        ' sent down and then up.
        Strike(F, New Queue(Of Keys)({Keys.F4, Keys.F4, Keys.Down, Keys.Down, Keys.Enter, Keys.Enter}))
        Assert.That(F.PGrid.Rows(0).Cells("TAX").Tag, Iz.EqualTo(Gst9))
        Ui.Type(F.PGrid, 0, "Quantity", "4")
        Ui.Type(F.PGrid, 1, "Product", Key & "PETROL")
        Dim VNo = Saved(F)
        Dim H = General_Class.Get_Datatable("Select RefVNo,Account,NetAmount,InvoiceValue,RoundedPaise,TotalItems From Purchase_Header Where VNo=@V", "@V", VNo).Rows(0)
        ' Purchase rates are the sales rates less 10. OIL: 4 × 40.25 = 161, × 1.05 = 169.05.
        ' PETROL: 90 × 1.05 = 94.50. The net is 263.55, the invoice rounds to 264, and
        ' RoundedPaise is 0.45.
        Assert.That(H.ItemArray, Iz.EqualTo({"O'NEIL/7", Supplier, 263.55D, 264D, 0.45D, 2}))

        Dialogs.Answer(Search(VNo))
        Ui.Click(F.BTNSearch)
        Assert.That(F.TVNo.Text, Iz.EqualTo("O'NEIL/7"))
        Assert.That(F.PGrid.Rows(0).Cells("NetAmount").Value, Iz.EqualTo("169.05"))
        Dialogs.Answer(Password("admin"))
        Dialogs.Answer(Sub(d) d.DialogResult = DialogResult.Yes)
        Ui.Click(F.BTNDELETE)
        Assert.That(Count("Purchase_Header", VNo) + Count("Purchase_Body", VNo), Iz.EqualTo(0))
    End Sub

    <Test>
    Public Sub Lines_GrossDiscountTaxNet_AndTotals()
        Dim F = SalesVoucher("PETROL", "3", "OIL", "4")
        ' Row 0 is PETROL at 3. The discount is an amount, not a rate.
        Ui.Type(F.PGrid, 0, "Discount", "15.40")
        Dim R = F.PGrid.Rows(0)
        ' Gross 300.00, less 15.40 gives 284.60 taxable. Tax at 5% is 14.23 and the net is 298.83.
        ' Inclrate is the net per unit: 298.83 / 3 = 99.61.
        Assert.That({R.Cells("Gross").Value, R.Cells("TAXAmount").Value, R.Cells("NetAmount").Value, R.Cells("Inclrate").Value}, Iz.EqualTo({"300.00", "14.23", "298.83", "99.61"}))
        Assert.That(F.PGrid.Rows(1).Cells("NetAmount").Value, Iz.EqualTo("211.05"))
        ' Totals: quantity 3+4 = 7, taxable 284.60+201.00 = 485.60, tax 14.23+10.05 = 24.28, net
        ' 509.88.
        Assert.That({Label(F, "LQuantity"), Label(F, "LTaxable"), Label(F, "LTax"), Label(F, "LNetamount")}, Iz.EqualTo({"7", "485.60", "24.28", "509.88"}))
    End Sub

    <Test>
    Public Sub Save_RoundsTheInvoiceValue_CountsTheLines_AndNumbersTheNext()
        Dim F = SalesVoucher("PETROL", "1", "OIL", "1")
        Dim VNo = Saved(F)
        Dim H = General_Class.Get_Datatable("Select NetAmount,InvoiceValue,RoundedPaise,TotalItems From Sales_Header Where VNo=@V", "@V", VNo).Rows(0)
        ' 105.00 + 52.76 = 157.76 rounds to 158, which leaves 0.24 in RoundedPaise, over 2 lines.
        Assert.That(H.ItemArray, Iz.EqualTo({157.76D, 158D, 0.24D, 2}))
        ' The next number is "SA" plus the numeric part plus one. This assumes a two-character
        ' prefix on the saved number.
        Assert.That(F.TInvoice.Text, Iz.EqualTo("SA" & (Val(VNo.Substring(2)) + 1)))
    End Sub

    <Test>
    Public Sub Modes_ViewLocksTheVoucher_EditOpensIt_NewHidesDeleteAndReprint()
        Dim F = SalesVoucher("PETROL", "1")
        ' A new voucher offers neither delete nor reprint.
        Assert.That(F.BTNDELETE.Visible Or F.BTNReprint.Visible, Iz.False)
        Dim VNo = Saved(F)
        Dialogs.Answer(Search(VNo))
        Ui.Click(F.BTNSearch)
        Assert.That(F.BTNDELETE.Visible And F.BTNReprint.Visible And Not F.BTNSave.Visible, Iz.True)
        F.PGrid.CurrentCell = F.PGrid.Rows(0).Cells("Quantity")
        ' In view mode the grid refuses to start an edit.
        Assert.That(F.PGrid.BeginEdit(True), Iz.False)
        ' Ui.Click raises Click even though Save is hidden. The check below reads the Status the
        ' header has after that click.
        Ui.Click(F.BTNSave)
        Assert.That(General_Class.SingleInteger("Select Status From Sales_Header Where VNo='" & VNo & "'", False), Iz.EqualTo(1))
        F.ENABLE("EDIT")
        Assert.That(F.PGrid.BeginEdit(True), Iz.True)
        ' The edit that was started is cancelled, so the voucher is left unchanged before New.
        F.PGrid.CancelEdit() : F.PGrid.EndEdit()
        Ui.Click(F.BTNNew)
        ' New clears the voucher back to a single empty grid row and hides delete and reprint
        ' again.
        Assert.That(F.BTNDELETE.Visible Or F.BTNReprint.Visible Or F.PGrid.RowCount > 1, Iz.False)
    End Sub

    <Test>
    Public Sub Delete_RefusedWithoutTheAdminPassword()
        Dim F = SalesVoucher("OIL", "1")
        Dim VNo = Saved(F)
        Dialogs.Answer(Search(VNo))
        Ui.Click(F.BTNSearch)
        ' Only the password answer is queued. After a wrong password the header row must still
        ' exist.
        Dialogs.Answer(Password("wrong"))
        Ui.Click(F.BTNDELETE)
        Assert.That(Count("Sales_Header", VNo), Iz.EqualTo(1))
    End Sub

    ''' <summary>A graphical bill, the default of its kind: one line with "BILL " and the voucher number, printing to the PDF printer.</summary>
    Private Sub Bill(Kind As String)
        ' BillFor and BillName are both Kind, and SetDefault is 1. Output goes to the printer
        ' named PDF, which Printed watches.
        General_Class.Cmd_Execute("Insert Into GUI_Page_Settings(BillFor,BillName,ShapeX,ShapeY,ShapeX1,ShapeY1,BackType,BackColor,Border,BorderColor,BorderStyle,BorderWidth,Zoom,MAll,MLeft,MRight,MTop,MBottom,SetDefault,PaperType,PaperRows,Height,Width,PrinterName,Tables,BaseTable,BaseField,Shape,PaperName,Condition) Values(@K,@K,0,0,0,0,'None',-1,0,-16777216,'0.Solid',1,'0.5',-1,25,25,25,25,1,'Standard',10,600,800,'PDF','Sales_Body+Sales_Header','Sales_Body','VNo','','','')", "@K", Kind)
        Dim B = General_Class.SingleInteger("Select ID From GUI_Page_Settings Where BillName='" & Kind & "'", False)
        ' These columns all receive ''. The values are built by splitting this same list, so the
        ' value count always matches the column count.
        Dim Empty = "Find1,Replace1,Find2,Replace2,RemoveChar,FormulaExpression,Sort,Functions,Table1,Field1,Show1,Table2,Field2,Show2,Table3,Field3,Show3,Table4,Field4,Show4,Condition,DateFormat,Suffix"
        General_Class.Cmd_Execute("Insert Into GUI_Line_Settings(Bill_ID,LineHead,LineName,Visible,Shape,ShapeX,ShapeY,ShapeX1,ShapeY1,BackType,BackColor,Border,BorderColor,BorderStyle,BorderWidth,Width,Height,OnPage,Condition) Values(@B,'HEADER','Line1',1,'None',0,0,0,0,'None',-1,0,-16777216,'0.Solid',1,750,20,'All','')", "@B", B)
        ' One header line holding one field, bound to Sales_Header.VNo with the prefix "BILL ".
        ' The printed text is therefore "BILL " followed by the voucher number.
        General_Class.Cmd_Execute("Insert Into GUI_Field_Settings(Bill_ID,Line_ID,FieldName,FieldType,Visible,Shape,ShapeX,ShapeY,ShapeX1,ShapeY1,BackType,BackColor,Border,BorderColor,BorderStyle,BorderWidth,Height,Width,Direction,Horizantal,Vertical,DataType,DecimalPlace,Numbertoword,WordWrap,FontColor,FontName,Formula,FormulaType,PageTotal,OnPage,BaseTable,BaseField,Prefix," & Empty & ") " &
            "Values(@B,(Select Max(ID) From GUI_Line_Settings Where Bill_ID=@B),'Field1','Table',1,'None',0,0,0,0,'None',-1,0,-1,'0.Solid',1,20,750,'None','0.Left','1.Middle','Text',0,0,0,-16777216,'DejaVu Sans,12,0',0,'Text',0,'All','Sales_Header','VNo','BILL '," & String.Join(",", Empty.Split(","c).Select(Function(x) "''")) & ")", "@B", B)
    End Sub

    ''' <summary>The text of the next PDF the printer writes.</summary>
    Private Function Printed(Act As Action) As String
        Dim Dir = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Existing files are remembered, and an empty list is used when the folder does not exist
        ' yet.
        Dim Before = If(IO.Directory.Exists(Dir), IO.Directory.GetFiles(Dir), {})
        Act()
        ' Polls up to 200 times, 300 ms apart and handling messages in between. If nothing
        ' appears, it returns text that fails the callers' Contains checks.
        For i = 1 To 200
            Dim NewPdf = If(IO.Directory.Exists(Dir), IO.Directory.GetFiles(Dir), {}).Except(Before).FirstOrDefault()
            If NewPdf IsNot Nothing Then
                ' Waits a second after the file appears so that the printer can finish writing it
                ' before it is read.
                Threading.Thread.Sleep(1000)
                Dim P = Process.Start(New ProcessStartInfo("pdftotext", """" & NewPdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Return P.StandardOutput.ReadToEnd()
            End If
            Threading.Thread.Sleep(300) : Application.DoEvents()
        Next
        Return "no PDF printed"
    End Function

    <Test>
    Public Sub Print_SavesAndPrintsThroughTheDefaultBill_ReprintPrintsThePickedVoucher()
        Dim F = OpenSales()
        ' The screen's bill type is set to the same name the bill is inserted under, so this bill
        ' is the one it uses.
        F.SalesType_Text = Key & "BILL"
        Bill(Key & "BILL")
        Ui.Click(F.BTNNew)
        Dim First = F.TInvoice.Text
        F.TAccount.Text = Key & "CUSTOMER"
        Ui.Enter(F.TAccount)
        Ui.Type(F.PGrid, 0, "Product", Key & "PETROL")
        Assert.That(Printed(Sub() Ui.Click(Member(F, "BTNPrint"))), Does.Contain("BILL " & First))
        ' Print saved the voucher as well as printing it.
        Assert.That(Count("Sales_Header", First), Iz.EqualTo(1))
        F.TAccount.Text = Key & "CUSTOMER"
        Ui.Enter(F.TAccount)
        Ui.Type(F.PGrid, 0, "Product", Key & "OIL")
        Dim Second = Saved(F)
        Dialogs.Answer(Search(Second))
        Ui.Click(F.BTNSearch)
        ' The reprint's own search is answered with the first voucher, so reprint prints that one
        ' rather than the voucher on screen.
        Dialogs.Answer(Search(First))
        Assert.That(Printed(Sub() Ui.Click(F.BTNReprint)), Does.Contain("BILL " & First))
    End Sub

    <Test>
    Public Sub GridTemplate_SavedAdjustedAndApplied()
        Dim F = OpenSales()
        F.SalesType_Text = Key & "GRID"
        F.UpdateTemplateToolStripMenuItem.PerformClick()
        ' Updating the template writes one layout row per grid column under the type name.
        Assert.That(General_Class.SingleInteger("Select Count(*) From GridAdjustment Where GridName='" & Key & "GRID'", False), Iz.EqualTo(F.PGrid.ColumnCount))
        Dialogs.Answer(Sub(d)
                           Dim R = CType(d, Rep_Gridadjust)
                           ' The adjust dialog hides BALANCE and sets Product to width 150. The
                           ' values are given as text, as the dialog's cells hold them.
                           R.DGV.Rows.Cast(Of DataGridViewRow).Single(Function(x) x.Cells("Field").Value = "BALANCE").Cells("Visiblity").Value = "False"
                           R.DGV.Rows.Cast(Of DataGridViewRow).Single(Function(x) x.Cells("Field").Value = "Product").Cells("Width").Value = "150"
                           Ui.Click(R.OK_Button)
                       End Sub)
        F.GridAdjustToolStripMenuItem.PerformClick()
        Assert.That(F.BALANCE.Visible, Iz.False)
        Assert.That(F.Quantity.Visible, Iz.True)
        ' Expected Product-to-Quantity ratio: 150 over Quantity's stored width. Filling columns
        ' share the grid's width in proportion to their stored widths.
        Dim Ratio = 150 / General_Class.SingleInteger("Select Width From GridAdjustment Where GridName='" & Key & "GRID' And Field='Quantity'", False)
        F.Width -= 1 'resized, the grid shares its width out among the filling columns again
        Assert.That(F.Product.Width / F.Quantity.Width, Iz.EqualTo(Ratio).Within(0.1))
        Dim P = OpenPurchase()
        P.SalesType_Text = Key & "GRID"
        ' The purchase screen, given the same type name, takes the same layout through Template.
        P.Template()
        P.Width -= 1
        Assert.That(P.Product.Width / P.Quantity.Width, Iz.EqualTo(Ratio).Within(0.1))
    End Sub

End Class

''' <summary>J10: the search dialog, as the screens open it.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class SearchDialogTests

    <TearDown>
    Public Sub Cleanup()
        ' Clean runs after each test, so the units and user types never pile up between tests.
        SalesData.Clean()
    End Sub

    <Test>
    Public Sub J10_Unit_TypingFilters_DownMoves_OkReturnsThePick()
        General_Class.Cmd_Execute("Insert Into Master_Unit(Name,Qty,Description) Values(@A,1,''),(@B,12,'')", "@A", Key & "A", "@B", Key & "B")
        ' The Tag chooses which list the dialog searches.
        Dim F As New frmSEARCHDIALOG With {.Tag = "UNIT"}
        F.Show()
        F.SEARCHTXT.Text = Key
        Assert.That(F.DGV.Rows.Count, Iz.EqualTo(2))
        ' Down is raised as a key-down and then a key-up. Together they move to the second row,
        ' and that row's name is put into the search text.
        Ui.Raise(F.SEARCHTXT, "OnKeyDown", New KeyEventArgs(Keys.Down))
        Ui.Raise(F.SEARCHTXT, "OnKeyUp", New KeyEventArgs(Keys.Down))
        Assert.That(F.SEARCHTXT.Text, Iz.EqualTo(Key & "B"))
        Ui.Click(F.BTN_OK)
        Assert.That(F.DialogResult, Iz.EqualTo(DialogResult.OK))
        ' After OK the picked row's ID is left in the search box's Tag.
        Assert.That(F.SEARCHTXT.Tag, Iz.EqualTo(General_Class.SingleInteger("Select ID From Master_Unit Where Name='" & Key & "B'", False)))
    End Sub

    <Test>
    Public Sub UserRights_ListsTheUserTypes()
        Dialogs.Reset()
        General_Class.Cmd_Execute("Insert Into USER_RIGHTS(USERTYPE) Values(@K)", "@K", Key & "CASHIER")
        ' SearchValue pre-filters the list, so only this run's user type is listed.
        Dim F As New frmSEARCHDIALOG With {.Tag = "USERRIGHTS", .SearchValue = Key}
        F.Show()
        Assert.That(F.DGV.Rows.Count, Iz.EqualTo(1))
        Assert.That(Dialogs.Seen, Iz.Empty)
        F.Close()
    End Sub

End Class

''' <summary>J11 to J13: the month accounts sheet, opening balances and stock, the account entry screen.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class AccountScreensTests

    <TearDown>
    Public Sub Cleanup()
        ' A snapshot of the open forms is taken before closing them, and the data cleanup follows.
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is Main_Purchase Or TypeOf x Is Account_OpeningBalance Or TypeOf x Is Product_Openingstock Or TypeOf x Is MASTER_Accountentry_NEW).ToList()
            F.Close()
        Next
        SalesData.Clean()
    End Sub

    Private Function Line(G As DataGridView, Column As String, Name As String) As DataGridViewRow
        ' Single fails unless exactly one row's text in Column equals the keyed name.
        ' Convert.ToString turns empty cells into "".
        Return G.Rows.Cast(Of DataGridViewRow).Single(Function(r) Convert.ToString(r.Cells(Column).Value) = Key & Name)
    End Function

    <Test>
    Public Sub J11_MonthAccounts_CategoryAndDateFillTheSheet_EditsInsertThenUpdate()
        Dim Party = NewAccount("PARTY", 14, "PARTIES")
        Dim F = CType(Open("Main_Purchase"), Main_Purchase)
        Dialogs.Answer(Sub(d)
                           CType(d, frm_MA_Account_Entry).Parenttxt.SelectedItem = "PARTY LEDGER"
                           d.DialogResult = DialogResult.OK
                       End Sub)
        Ui.Click(F.BTN_TYPE)
        Dim R = Line(F.GV, "Particular", "PARTY")
        ' A Tag of 0 means no month row is stored yet. The first edit inserts one and gives the
        ' Tag an ID. The second edit updates that row, so the count stays at 1.
        Assert.That(R.Tag, Iz.EqualTo(0))
        Ui.Type(F.GV, R.Index, "Debit", "1500")
        ' LDate.Tag holds the sheet's date as text, so the query can compare against it directly.
        Dim Saved = "Select Count(*) From Month_Accounts Where Account=" & Party & " And Type='PARTY LEDGER' And Date='" & F.LDate.Tag & "'"
        Assert.That(General_Class.SingleInteger(Saved & " And Debit=1500", False), Iz.EqualTo(1))
        Assert.That(R.Tag, Iz.Not.EqualTo(0))
        Ui.Type(F.GV, R.Index, "Credit", "200")
        Assert.That(General_Class.SingleInteger(Saved & " And Debit=1500 And Credit=200", False), Iz.EqualTo(1))
        Assert.That(General_Class.SingleInteger(Saved, False), Iz.EqualTo(1))

        Dialogs.Answer(Sub(d)
                           CType(d, DATESEARCH).MCalender.SetDate(#1/2/2020#)
                           d.DialogResult = DialogResult.OK
                       End Sub)
        ' The sheet for another date has no row for the party, so the Tag is back to 0.
        Ui.Click(F.LDate)
        Assert.That(F.LDate.Tag, Iz.EqualTo("2020-01-02"))
        Assert.That(Line(F.GV, "Particular", "PARTY").Tag, Iz.EqualTo(0))
    End Sub

    <Test>
    Public Sub J12_OpeningBalanceAndOpeningStock_EditsSaved()
        Dim Debtor = NewAccount("DEBTOR", 3, "SUNDRY DEBTORS")
        Dim Item = NewProduct("STOCK", 100D, 0)
        Dialogs.Reset()
        ' the type dialog offers SUNDRY CREDITORS first; the user picks SUNDRY DEBTORS
        Dim Offered As String = ""
        Dialogs.Answer(Sub(d)
                           ' The text the dialog offers is recorded before index 0 is chosen,
                           ' which shows that the offered entry and the picked one differ.
                           Offered = DirectCast(d, frmAccount).Parenttxt.Text
                           DirectCast(d, frmAccount).Parenttxt.SelectedIndex = 0
                           d.DialogResult = DialogResult.OK
                       End Sub)
        CyneRen.My.MyProject.Forms.MAINFORM.Show()
        Dim A = CType(CyneRen.My.MyProject.Forms.MAINFORM.Open_Screen("Account_OpeningBalance"), Account_OpeningBalance)
        Assert.That({Offered, A.MPName.Text}, Iz.EqualTo({"SUNDRY CREDITORS", "SUNDRY DEBTORS"}))
        Ui.Type(A.DGV, Line(A.DGV, "Account", "DEBTOR").Index, "Debit", "750")
        ' The opening debit is stored in Debit_OLD.
        Assert.That(General_Class.SingleDecimal("Select Debit_OLD From Master_Account Where ID=" & Debtor), Iz.EqualTo(750D))

        Dim P = CType(Open("Product_Openingstock"), Product_Openingstock)
        Dim R = Line(P.DGV, "Product", "STOCK")
        ' The purchase rate comes from NewProduct: 100 − 10 = 90.
        Assert.That(R.Cells("PurchaseRate").Value, Iz.EqualTo(90D))
        Ui.Type(P.DGV, R.Index, "Openingstock", "12.5")
        ' NetValue is opening stock times the purchase rate: 12.5 × 90 = 1125.
        Assert.That(R.Cells("NetValue").Value, Iz.EqualTo(1125D))
        Assert.That(General_Class.SingleDecimal("Select OpeningStock From Master_Product Where ID=" & Item), Iz.EqualTo(12.5D))
    End Sub

    <Test>
    Public Sub J13_AccountEntry_OpensFromTheRibbonWithItsGridAndLabels()
        Dialogs.Reset()
        CyneRen.My.MyProject.Forms.MAINFORM.Show()
        CyneRen.My.MyProject.Forms.MAINFORM.AC_ACCOUNTSENTRY.PerformClick()
        Dim F = CyneRen.My.MyProject.Forms.MASTER_Accountentry_NEW
        Assert.That(F.Visible And F.GridControl1.Visible, Iz.True)
        Assert.That(F.LAccount.Text, Iz.EqualTo("CASH IN HAND"))
    End Sub

End Class
