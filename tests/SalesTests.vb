Imports System.Reflection
Imports CyneRen

''' <summary>Rows of the sales area's tests: accounts, products and vouchers named with one run's key, removed at the end.</summary>
Public Module SalesData
    Public ReadOnly Key As String = "ZT" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper

    Public Function NewAccount(ByVal Name As String, ByVal AType As Integer, ByVal Parent As String, Optional ByVal More As String = "") As Integer
        Dim ID = General_Class.SingleInteger("Select Max(ID) From Master_Account", False) + 1
        General_Class.Cmd_Execute("Insert Into Master_Account(ID,Name,AccountType,IsGroup,Parent,Phone1,TaxRate,Root) Values(@ID,@N,@T,0,@P,'98765',5,@R)", "@ID", ID, "@N", Key & Name, "@T", AType, "@P", Parent, "@R", More)
        Return ID
    End Function

    Public Function NewProduct(ByVal Name As String, ByVal Rate As Decimal, ByVal Tax As Integer) As Integer
        General_Class.Cmd_Execute("Insert Into Master_Product(Name,ShortName,Parent,IsGroup,Salesrate,Purchaserate,MRP,Tax) Values(@N,@N,@P,0,@R,@R-10,@R+10,@T)", "@N", Key & Name, "@P", Key & "GROUP", "@R", Rate, "@T", Tax)
        Return General_Class.SingleInteger("Select ID From Master_Product Where Name='" & Key & Name & "'", False)
    End Function

    Public Sub Clean()
        For Each T In {"Sales", "Purchase"}
            General_Class.Cmd_Execute("Delete From " & T & "_Body Where VNo In (Select VNo From " & T & "_Header Where Account In (Select ID From Master_Account Where Name Like @K))", "@K", Key & "%")
            General_Class.Cmd_Execute("Delete From " & T & "_Header Where Account In (Select ID From Master_Account Where Name Like @K)", "@K", Key & "%")
        Next
        General_Class.Cmd_Execute("Delete From Month_Accounts Where Account In (Select ID From Master_Account Where Name Like @K)", "@K", Key & "%")
        General_Class.Cmd_Execute("Delete From Master_Account Where Name Like @K", "@K", Key & "%")
        General_Class.Cmd_Execute("Delete From Master_Product Where Name Like @K", "@K", Key & "%")
        General_Class.Cmd_Execute("Delete From Master_Unit Where Name Like @K", "@K", Key & "%")
        General_Class.Cmd_Execute("Delete From USER_RIGHTS Where USERTYPE Like @K", "@K", Key & "%")
    End Sub

    ''' <summary>Opens a screen as the main window does (the main window shown first).</summary>
    Public Function Open(ByVal FormName As String) As Form
        Dialogs.Reset()
        CyneRen.My.MyProject.Forms.MAINFORM.Show()
        Application.DoEvents()
        Return CyneRen.My.MyProject.Forms.MAINFORM.Open_Screen(FormName)
    End Function
End Module

''' <summary>Clicks, keys, grid edits and private members, as the user's actions reach them.</summary>
Public Module Ui
    Public Sub Raise(C As Control, Method As String, Args As EventArgs)
        C.GetType().GetMethod(Method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {Args.GetType()}, Nothing).Invoke(C, {Args})
    End Sub

    Public Sub Click(C As Control)
        Raise(C, "OnClick", EventArgs.Empty)
    End Sub

    Public Sub Enter(C As Control)
        Raise(C, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>Types Text into a grid cell and leaves it, as the user does.</summary>
    Public Sub Type(G As DataGridView, Row As Integer, Column As String, Text As String)
        G.CurrentCell = G.Rows(Row).Cells(Column)
        G.BeginEdit(True)
        G.EditingControl.Text = Text
        G.EndEdit()
        Application.DoEvents()
    End Sub

    ''' <summary>Answers the search dialog: types Text and takes the first row with OK.</summary>
    Public Function Search(Text As String) As Action(Of Form)
        Return Sub(d)
                   Dim S = CType(d, frmSEARCHDIALOG)
                   S.SEARCHTXT.Text = Text
                   Click(S.BTN_OK)
               End Sub
    End Function

    Public Function Password(Text As String) As Action(Of Form)
        Return Sub(d)
                   CType(d, PASSWORDFORM).TextBox1.Text = Text
                   d.DialogResult = DialogResult.OK
               End Sub
    End Function

    Public Function Member(Obj As Object, Name As String) As Object
        Dim F = Obj.GetType().GetField(Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        If F IsNot Nothing Then Return F.GetValue(Obj)
        Return Obj.GetType().GetProperty(Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Obj)
    End Function

    Public Function Label(Obj As Object, Name As String) As String
        Return CType(Member(Obj, Name), Control).Text
    End Function
End Module

''' <summary>J08, J09: sales and purchase vouchers, as the main window opens them.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class VoucherTests

    Private Customer, Supplier, Tax, P1, P2 As Integer

    <OneTimeSetUp>
    Public Sub Rows()
        Tax = NewAccount("GST5", 50, "TAXES")
        Customer = NewAccount("CUSTOMER", 3, "SUNDRY DEBTORS")
        Supplier = NewAccount("SUPPLIER", 4, "SUNDRY CREDITORS")
        P1 = NewProduct("PETROL", 100D, Tax)
        P2 = NewProduct("OIL", 50.25D, Tax)
    End Sub

    <OneTimeTearDown>
    Public Sub Cleanup()
        SalesData.Clean()
    End Sub

    <TearDown>
    Public Sub CloseScreens()
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is MASTER_SALES Or TypeOf x Is MASTER_PURCHASE).ToList()
            F.Close()
        Next
    End Sub

    Private Function OpenSales() As MASTER_SALES
        CyneRen.My.MyProject.Forms.MAINFORM.Show()
        Dialogs.Reset()
        CyneRen.My.MyProject.Forms.MAINFORM.SI_SALES_INVOICE.PerformClick()
        Return CyneRen.My.MyProject.Forms.MASTER_SALES
    End Function

    <Test>
    Public Sub J08_SalesVoucher_SavedFoundChangedAndDeleted()
        Dim F = OpenSales()
        Dim VNo = F.TInvoice.Text
        Assert.That(VNo, Does.StartWith("SA"))
        F.TAccount.Text = Key & "CUSTOMER"
        Ui.Enter(F.TAccount)
        Assert.That(F.TAccount.Tag, Iz.EqualTo(Customer))
        Ui.Type(F.PGrid, 0, "Product", Key & "PETROL")
        Ui.Type(F.PGrid, 0, "Quantity", "2")
        Ui.Type(F.PGrid, 0, "DiscountRate", "10")
        Ui.Type(F.PGrid, 1, "Product", Key & "OIL")
        Assert.That(F.PGrid.Rows(0).Cells("NetAmount").Value, Iz.EqualTo("189.00"))
        Ui.Click(F.BTNSave)
        Assert.That(General_Class.SingleString("Select Account From Sales_Header Where VNo='" & VNo & "'"), Iz.EqualTo(Customer.ToString))
        Assert.That(General_Class.SingleInteger("Select Count(*) From Sales_Body Where VNo='" & VNo & "'", False), Iz.EqualTo(2))
        Assert.That(F.TInvoice.Text, Iz.Not.EqualTo(VNo))

        Dialogs.Answer(Search(VNo))
        Ui.Click(F.BTNSearch)
        Assert.That(F.TInvoice.Text, Iz.EqualTo(VNo))
        Assert.That(F.PGrid.Rows(1).Cells("Product").Value, Iz.EqualTo(Key & "OIL"))
        Assert.That(Label(F, "LNetamount"), Iz.EqualTo("241.76"))
        F.ENABLE("EDIT")
        Ui.Type(F.PGrid, 1, "Quantity", "3")
        Ui.Click(F.BTNSave)
        Assert.That(General_Class.SingleDecimal("Select Quantity From Sales_Body Where VNo='" & VNo & "' And Product=" & P2), Iz.EqualTo(3D))

        Dialogs.Answer(Search(VNo))
        Ui.Click(F.BTNSearch)
        Dialogs.Answer(Password("admin"))
        Dialogs.Answer(Sub(d) d.DialogResult = DialogResult.Yes)
        Ui.Click(F.BTNDELETE)
        Assert.That(General_Class.SingleInteger("Select Count(*) From Sales_Header Where VNo='" & VNo & "'", False), Iz.EqualTo(0))
        Assert.That(General_Class.SingleInteger("Select Count(*) From Sales_Body Where VNo='" & VNo & "'", False), Iz.EqualTo(0))
    End Sub

End Class
