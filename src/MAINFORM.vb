' The main ribbon window: on load it fills the status bar with company, user, machine, server and
' database details, caches every General_Settings row, reads the open shift and the installed
' printers, and regroups ribbon items into one group. Ribbon clicks and command-line arguments all
' go through Open_Screen. For most names, Open_Screen takes the form's default instance from
' My.Forms, sets it up for that screen, and embeds it docked-fill in MainPanel. The shift register
' and the two vehicle-service screens instead return a form that is not placed in the panel.
' Shift_ID changes on load and again when a shift register dialog returns OK.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTabbedMdi

Partial Public Class MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Settings cache: General_Settings Description -> Value1..Value4
    Public GENERAL_OPTIONS_1 As New Hashtable, GENERAL_OPTIONS_2 As New Hashtable, GENERAL_OPTIONS_3 As New Hashtable, GENERAL_OPTIONS_4 As New Hashtable
    ''' <summary>
    ''' The ID of the open Shift_Register row, read at load and replaced after the shift register
    ''' dialog closes with OK.
    ''' </summary>
    Public Shift_ID As Integer
    Public SalesFNO As String, Current_Grid_Form As String
    ''' <summary>
    ''' Address and City come from company row ID 1 at load and stay Nothing when that row is
    ''' missing.
    ''' </summary>
    Public Address As String, City As String, Powername As String = "POWER"
    ''' <summary>
    ''' Names of the printers installed on this machine, added at load.
    ''' </summary>
    Public PrinterArrayList As New ArrayList
    Public PreviewTABOBject As PrintPreviewDialog
    Public Preview_TAB_BILLLID As String

    Private Sub ribbonControl_Click(sender As Object, e As EventArgs) Handles ribbonControl.Click

    End Sub

    Private Sub HM_OCCUPIED_ROOMS_ItemClick(sender As Object, e As ItemClickEventArgs) Handles HM_OCCUPIED_ROOMS.ItemClick

    End Sub

    Private Sub RM_GODOWN_STOCK_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RM_GODOWN_STOCK.ItemClick

    End Sub

    Private Sub RS_BILL_RECEIPT_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RS_BILL_RECEIPT.ItemClick

    End Sub

    Private Sub ST_NEW_ADMISSION_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ST_NEW_ADMISSION.ItemClick

    End Sub

    Private Sub TT_TABLECLASSIFY_ItemClick(sender As Object, e As ItemClickEventArgs) Handles TT_TABLECLASSIFY.ItemClick

    End Sub

    Private Sub SF_SALARY_REPORT_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SF_SALARY_REPORT.ItemClick

    End Sub

    Private Sub BarButtonItem10_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SC_HIGHERSTUDY_TC.ItemClick

    End Sub

    Private Sub BM_BOOKS_ENQUIRY_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BM_BOOKS_ENQUIRY.ItemClick

    End Sub

    Private Sub AE_ACCOUNTS_ENTRY_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AE_ACCOUNTS_ENTRY.ItemClick

    End Sub

    Private Sub BarButtonItem20_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem20.ItemClick

    End Sub

    ''' <summary>Fills the status bar and the settings cache from the database, and opens the screen named on the command line.</summary>
    Private Sub MAINFORM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only company ID 1 is read, and Tag 1 marks it on the caption.
        Dim Company As DataTable = General_Class.Get_Datatable("Select Name,Address,City From Master_Company Where ID=1")
        If Company.Rows.Count > 0 Then
            CompanyName.Caption = Company.Rows(0)("Name").ToString : CompanyName.Tag = 1
            Address = Company.Rows(0)("Address").ToString : City = Company.Rows(0)("City").ToString
        End If
        ' The user shown is the row with the lowest ID, and its ID is kept in Username.Tag.
        Dim User As DataTable = General_Class.Get_Datatable("Select ID,Name,UserType From Master_User Order By ID")
        If User.Rows.Count > 0 Then
            Username.Caption = User.Rows(0)("Name").ToString : Username.Tag = User.Rows(0)("ID")
            Usertype.Caption = User.Rows(0)("UserType").ToString
        End If
        Systemname.Caption = Environment.MachineName
        ' A failed connection does not stop the load: its message takes the server caption's place
        ' and the database caption stays unset.
        Try
            Using Con = General_Class.Get_Connection()
                SERVERNAME.Caption = Con.DataSource : Databasename.Caption = Con.Database
            End Using
        Catch ex As Exception
            SERVERNAME.Caption = ex.Message
        End Try
        ' Each row writes the same Description key into all four tables, holding the raw column
        ' values (DBNull stays DBNull); a repeated Description keeps the last row read. Example: a
        ' row ("X", 1, 0, "A", Null) gives GENERAL_OPTIONS_1("X") = 1 and GENERAL_OPTIONS_4("X") =
        ' DBNull.
        For Each R As DataRow In General_Class.Get_Datatable("Select Description,Value1,Value2,Value3,Value4 From General_Settings").Rows
            GENERAL_OPTIONS_1(R(0).ToString) = R(1) : GENERAL_OPTIONS_2(R(0).ToString) = R(2)
            GENERAL_OPTIONS_3(R(0).ToString) = R(3) : GENERAL_OPTIONS_4(R(0).ToString) = R(4)
        Next
        Shift_ID = General_Class.SingleInteger("Select ID From Shift_Register Where Status='OPEN'", False)
        For Each P As String In Printing.PrinterSettings.InstalledPrinters
            PrinterArrayList.Add(P)
        Next
        'The bunk's commands stand in a group that no ribbon page holds: show it on the first page
        RBN_BACKUP.Groups.Insert(0, CellsRibbonPageGroup3)
        CellsRibbonPageGroup3.ItemLinks.Add(PI_PURCHASEINVOICE)
        CellsRibbonPageGroup3.ItemLinks.Add(BarButtonItem31)
        CellsRibbonPageGroup3.ItemLinks.Add(PR_OPENING_STOCK)
        'The reports, defined on their items, stand in no group: show them in the bunk's group
        Report_Definitions()
        CellsRibbonPageGroup3.ItemLinks.Add(AC_ACCOUNTLEDGER)
        CellsRibbonPageGroup3.ItemLinks.Add(AC_GROUP_LEDGER)
        CellsRibbonPageGroup3.ItemLinks.Add(PR_STOCK_LEDGER)
        CellsRibbonPageGroup3.ItemLinks.Add(Punkdashboard)
        CellsRibbonPageGroup3.ItemLinks.Add(Dashboard)
        CellsRibbonPageGroup3.ItemLinks.Add(BarButtonItem3)
        Bill_Items()
        'The home tiles stand in the main panel, under any screen opened later
        Open_Screen("frmHome")
        Dim Args = My.Application.CommandLineArgs
        ' The first argument must name a type in the CyneRen namespace of this assembly, matched
        ' ignoring case, and the rest go on as Args. Example: "frmLedger CASH" opens frmLedger
        ' with RefName "CASH"; an unknown first name opens nothing beyond the home screen.
        If Args.Count > 0 AndAlso GetType(MAINFORM).Assembly.GetType("CyneRen." & Args(0), False, True) IsNot Nothing Then Open_Screen(Args(0), Args.Skip(1).ToArray())
    End Sub

    ''' <summary>Opens a screen (its default instance) by form name inside the main window, set up as the screen expects from its opener.</summary>
    Public Function Open_Screen(ByVal FormName As String, ByVal ParamArray Args() As String) As Form
        'A report viewer is made afresh for each report: its Load runs the report it is given
        If FormName.ToUpper Like "MASTER_REPORT*" Then CallByName(My.Forms, FormName, CallType.Set, New Object() {Nothing})
        ' These three names skip the default-instance path and the panel entirely, and their form
        ' is returned as it comes back.
        Select Case FormName.ToUpper
            Case "FRMSHIFTREGISTER"
                'A dialog: the shift it opens becomes the current shift
                Dim Register As New frmShiftregister
                ' The new current shift is the highest open ID under the name the dialog leaves in
                ' its Text. Example: Text "MORNING" with open rows 4 and 7 of that name sets
                ' Shift_ID to 7.
                If Register.ShowDialog() = DialogResult.OK Then Shift_ID = Val(General_Class.SingleObject("Select Max(ID) From Shift_Register Where Name=@Name And Status='OPEN'", "@Name", Register.Text))
                Return Register
            Case "FRMADDSERVICE" 'a new service of the vehicle (Master_Account ID) named next
                ' With no argument, FirstOrDefault gives Nothing and Val gives 0.
                Return General_Class.Add_Vehicle_Service(Val(Args.FirstOrDefault()))
            Case "FRMVEHICLESERVICE" 'the receipt/payment rows of the vehicle service (Vehicleservice ID) named next
                Return General_Class.Vehicle_Service(Val(Args.FirstOrDefault()))
        End Select
        ' Late-bound default instance: the same form comes back on each call until it is disposed
        ' or set to Nothing, as is done above for report viewers. A name with no such form raises
        ' an error here.
        Dim Frm As Form = CallByName(My.Forms, FormName, CallType.Get)
        Select Case FormName.ToUpper
            ' Tag 1 marks sales and 2 purchase, and SalesType_Tag holds the ID of the matching
            ' ledger account.
            Case "MASTER_SALES"
                With DirectCast(Frm, MASTER_SALES)
                    .TABLE = "Sales" : .SalesType_Text = "Sales" : .Tag = 1
                    .SalesType_Tag = General_Class.SingleInteger("Select ID From Master_Account Where Name='SALES ACCOUNT'", False)
                End With
            Case "MASTER_PURCHASE"
                With DirectCast(Frm, MASTER_PURCHASE)
                    .TABLE = "Purchase" : .SalesType_Text = "Purchase" : .Tag = 2
                    .SalesType_Tag = General_Class.SingleInteger("Select ID From Master_Account Where Name='PURCHASE ACCOUNT'", False)
                End With
            Case "MASTER_REPORT", "MASTER_REPORT2"
                ' The argument is the ribbon item's name, which chooses the report; with none, the
                ' account ledger is used.
                Set_Report(Frm, If(Args.Length > 0, Args(0), AC_ACCOUNTLEDGER.Name))
            Case "FRMLEDGER"
                ' Without an argument, the ledger name is whatever General_Class.Report_Lookup
                ' returns for an ACCOUNT lookup.
                CType(Frm, frmLedger).RefName = If(Args.Length > 0, Args(0), General_Class.Report_Lookup({"", "ACCOUNT", ""}))
        End Select
        Frm.IsMdiContainer = False 'a form drawn as an MDI container (Dashboard) stands in the panel as a plain form
        ' A Form must stop being top-level before it can be added to a control collection; adding
        ' a top-level form raises an ArgumentException.
        Frm.TopLevel = False
        Frm.Dock = DockStyle.Fill
        MainPanel.Controls.Add(Frm)
        Frm.Show()
        ' Bringing the form to the front puts it above earlier screens, which stay in the panel
        ' beneath it; a screen already there is only raised again.
        Frm.BringToFront()
        Return Frm
    End Function

    ''' <summary>The sales and purchase screens: the vouchers, opening balances and stock, the account entry.</summary>
    Private Sub Sales_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SI_SALES_INVOICE.ItemClick, PI_PURCHASEINVOICE.ItemClick, BarButtonItem31.ItemClick, PR_OPENING_STOCK.ItemClick, AC_ACCOUNTSENTRY.ItemClick
        ' The cases match the designer names of the items as strings, so renaming an item stops
        ' its screen from opening.
        Select Case e.Item.Name
            Case "SI_SALES_INVOICE" : Open_Screen("MASTER_SALES")
            Case "PI_PURCHASEINVOICE" : Open_Screen("MASTER_PURCHASE")
            Case "BarButtonItem31" : Open_Screen("Account_OpeningBalance")
            Case "PR_OPENING_STOCK" : Open_Screen("Product_Openingstock")
            Case "AC_ACCOUNTSENTRY" : Open_Screen("MASTER_Accountentry_NEW")
        End Select
    End Sub

    Private Sub Report_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AC_ACCOUNTLEDGER.ItemClick, AC_GROUP_LEDGER.ItemClick, PR_STOCK_LEDGER.ItemClick
        ' The clicked item's name is passed on as the report key for Set_Report.
        Open_Screen("MASTER_REPORT", e.Item.Name)
    End Sub

    Private Sub Punkdashboard_ItemClick(sender As Object, e As ItemClickEventArgs) Handles Punkdashboard.ItemClick
        ' frmHome was opened at load, so this brings the same instance back to the front.
        Open_Screen("frmHome")
    End Sub

    Private Sub Dashboard_ItemClick(sender As Object, e As ItemClickEventArgs) Handles Dashboard.ItemClick
        Open_Screen("Dashboard")
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Open_Screen("GENERALOPTION")
    End Sub

    ''' <summary>
    ''' Both items open the same closing screen.
    ''' </summary>
    Private Sub SI_PUMB_CLOSING_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SI_PUMB_CLOSING.ItemClick, BarButtonItem1.ItemClick
        Open_Screen("Shitclosing")
    End Sub

    Private Sub MainPanel_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles MainPanel.Paint

    End Sub
End Class
