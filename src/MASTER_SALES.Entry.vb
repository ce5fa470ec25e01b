Partial Public Class MASTER_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>The line and column that the lookup grid CGRID was last filled for; a pick from CGRID goes there.</summary>
    Private LookupRow As Integer = -1
    Private LookupColumn As String = ""

#Region "Open, new, show"

    ''' <summary>The opener sets TABLE, SalesType_Text, SalesType_Tag and Tag first.</summary>
    Private Sub Master_Sales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Template()
        NewSales_Click(sender, e, True)
    End Sub

    ''' <summary>Starts a new voucher: header and lines cleared, today's date, the open shift, the next number.</summary>
    Public Sub NewSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal Flag As Boolean)
        Mode = "NEW" : Me.AccessibleDescription = ""
        HeaderClear() : Footerclear()
        TTowardsvno.Text = "" : TMessage.Text = "" : CGRID.DataSource = Nothing : LookupRow = -1
        DateValue = Today
        TDate.Text = Format(DateValue, "dddd, dd MMMM yyyy") : TDate.AccessibleDescription = Format(DateValue, "dd/MM/yyyy") : TDate.Tag = Format(DateValue, "MM/dd/yyyy")
        Dim Shift As DataTable = Get_Datatable("Select Shift,Manager,(Select Name From Master_Account Where ID=S.Manager) As ManagerName From Shift_Register S Where ID=@ID", "@ID", Val(MAINFORM.Shift_ID))
        LShift.Tag = 0 : LShift.Text = "" : LManager.Tag = 0 : LManager.Text = ""
        If Shift.Rows.Count > 0 Then
            LShift.Tag = Val(MAINFORM.Shift_ID) : LShift.Text = Shift.Rows(0)("Shift").ToString
            LManager.Tag = Val(Shift.Rows(0)("Manager").ToString) : LManager.Text = Shift.Rows(0)("ManagerName").ToString
        End If
        TInvoice.Text = InvoiceID(SalesType_Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", 0, TDate.AccessibleDescription)
        Totals()
        ENABLE("NEW")
    End Sub

    ''' <summary>Shows the voucher whose number is in AccessibleDescription (set by the search).</summary>
    Public Sub Goto_Edit(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TInvoice.Text = Me.AccessibleDescription
        ViewDataInfo()
    End Sub

    Public Sub ViewDataInfo()
        ViewData = False
        TInvoice.Text = TInvoice.Text.ToUpper
        VIEWRowAdd(TABLE, TInvoice.Text, "")
        If ViewData = False Then
            ENABLE("VIEW")
        Else
            NewSales_Click(Nothing, Nothing, True)
        End If
    End Sub

    ''' <summary>
    ''' NEW and CANCEL: a voucher being entered; VIEW: a saved voucher shown, nothing editable; EDIT: the shown
    ''' voucher opened for changes. Delete and reprint serve a saved voucher only.
    ''' </summary>
    Public Sub ENABLE(ByVal EMode As String)
        If EMode = "EDIT" And Mode = "NEW" Then Exit Sub
        If EMode <> "CANCEL" Then Mode = EMode
        Dim Saved As Boolean = (Mode = "VIEW" Or Mode = "EDIT")
        BTNDELETE.Visible = Saved : BTNReprint.Visible = Saved
        BTNSave.Visible = (Mode <> "VIEW") : BTNPrint.Visible = (Mode <> "VIEW")
        HPnl.Enabled = (Mode <> "VIEW")
        If Mode = "VIEW" Then PGrid.Focus() 'the header is closed, so the keys (Ctrl+E ...) go through the lines
        LStatus.Text = Mode
    End Sub

    ''' <summary>Loads a saved voucher into the header and lines; ViewData tells the caller it was not found.</summary>
    Public Sub VIEWRowAdd(ByVal VTable As String, ByVal VNo As String, ByVal Extra As String)
        Dim H As DataTable = Get_Datatable("Select H.*,(Select Name From Master_Account Where ID=H.Account) As AccountName,(Select Name From Master_Account Where ID=H.Doctor) As VehicleName,(Select Name From Master_Account Where ID=H.Salesman) As SalesmanName From " & VTable & "_Header H Where VNo=@VNo", "@VNo", VNo)
        If H.Rows.Count = 0 Then ViewData = True : MsgBox(VNo & " not found") : Exit Sub
        With H.Rows(0)
            TAccount.Text = .Item("AccountName").ToString : TAccount.Tag = Val(.Item("Account").ToString)
            TVehicle.Text = .Item("VehicleName").ToString : TVehicle.Tag = Val(.Item("Doctor").ToString)
            TTowardsvno.Text = .Item("TowardsVNo").ToString : TMessage.Text = .Item("Message").ToString
            DateValue = .Item("Date")
            TDate.Text = Format(DateValue, "dddd, dd MMMM yyyy") : TDate.AccessibleDescription = Format(DateValue, "dd/MM/yyyy") : TDate.Tag = Format(DateValue, "MM/dd/yyyy")
            LShift.Tag = Val(.Item("ShiftID").ToString) : LManager.Tag = Val(.Item("ShiftManager").ToString)
            LSalesman.Tag = Val(.Item("Salesman").ToString) : LSalesman.Text = .Item("SalesmanName").ToString
        End With
        PGrid.Rows.Clear()
        For Each B As DataRow In Get_Datatable("Select * From " & VTable & "_Body Where VNo=@VNo Order By ID", "@VNo", VNo).Rows
            Dim Row As DataGridViewRow = PGrid.Rows(PGrid.Rows.Add())
            For Each C In {"Product", "TAX", "Salesman", "UNIT"}
                Dim Pick As DataTable = Line_Lookup(C, "ID", B(C).ToString)
                If Pick.Rows.Count > 0 Then Row.Cells(C).Value = Pick.Rows(0)("Name").ToString : Row.Cells(C).Tag = Pick.Rows(0)("ID")
            Next
            Row.Cells("Salestype").Value = B("Salestype").ToString : Row.Cells("Quantity").Value = B("Quantity")
            Row.Cells("SalesRate").Value = B("SalesRate") : Row.Cells("MRPRate").Value = B("MRPRate")
            Row.Cells("DiscountRate").Value = B("DiscountRate") : Row.Cells("Discount").Value = B("DiscountAmount")
            Line_Amounts(Row, "SalesRate")
        Next
        Totals()
    End Sub

    ''' <summary>Puts the saved column layout (GridAdjustment rows of this voucher type) on the lines; none saved keeps the designer's.</summary>
    Public Sub Template()
        Dim Layout As DataTable = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName=@GridName Order By Display_At", "@GridName", SalesType_Text)
        For I = 0 To If(Layout.Rows.Count = 0, -1, PGrid.ColumnCount - 1)
            PGrid.Columns(I).Visible = False
        Next
        For Each R As DataRow In Layout.Rows
            If Not PGrid.Columns.Contains(R(0).ToString) Then Continue For
            With PGrid.Columns(R(0).ToString)
                .Width = Val(R(1).ToString) : .Visible = (R(2).ToString = "True") : .HeaderText = R(3).ToString
                ' .NET's filling grid turns the Width set into the column's fill weight; Mono's shares the width out equally again.
                If Type.GetType("Mono.Runtime") IsNot Nothing Then .FillWeight = .Width
                .DisplayIndex = Math.Min(Val(R(4).ToString), PGrid.ColumnCount - 1) : .SortMode = DataGridViewColumnSortMode.NotSortable
            End With
        Next
        SALESMAN_WISE_INVOICE = Val(MAINFORM.GENERAL_OPTIONS_1("SALESMAN_WISE_INVOICE"))
    End Sub

    Private Sub Set_accFOCUS(ByVal Name As String, ByVal Header As Boolean)
        Dim Found() As Control = Me.Controls.Find(Name, True)
        If Found.Length > 0 Then Found(0).Focus()
        HeaderIn = Header
    End Sub

#End Region

#Region "Save, print, delete"

    Private Sub BTNSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSave.Click, BTNPrint.Click
        If Check_Relationship() = False Then Exit Sub
        If TInvoice.Text = "" Then MsgBox("Invalid VNo") : Exit Sub
        If SaveHeader() = False Then Exit Sub
        If sender.Name.ToString.Substring(3).ToUpper = "PRINT" Then Set_PrintInfo(SalesType_Text, TInvoice.Text, False)
        Send_sms(SalesType_Text, Action, TInvoice.Text)
        Footerclear()
        NewSales_Click(sender, e, True)
    End Sub

    ''' <summary>Before a save: not a shown voucher, a customer chosen, and lines each with a product; the totals made again.</summary>
    Function Check_Relationship() As Boolean
        Totals()
        If Mode = "VIEW" Then MsgBox("Press Ctrl+E to edit this voucher") : Return False
        If Val(TAccount.Tag) = 0 Then MsgBox("Select the customer") : TAccount.Focus() : Return False
        If PGrid.RowCount < 2 Then MsgBox("Enter the products") : Return False
        For i = 0 To PGrid.RowCount - 2
            If Val(PGrid.Rows(i).Cells("Product").Tag) = 0 Then MsgBox("Line " & i + 1 & ": select the product") : Return False
        Next
        Return True
    End Function

    ''' <summary>Row i's IDs as SaveHeader writes them: product and tax as numbers, salesman and unit as a number or NULL, the quantity in base units (Quantity.Tag).</summary>
    Sub AssignInfo(ByVal i As Integer)
        With PGrid.Rows(i)
            .Cells("Product").Tag = Val(.Cells("Product").Tag)
            .Cells("Tax").Tag = Val(.Cells("Tax").Tag)
            .Cells("Salesman").Tag = If(Val(.Cells("Salesman").Tag) = 0, "NULL", Val(.Cells("Salesman").Tag).ToString)
            .Cells("UNIT").Tag = If(Val(.Cells("UNIT").Tag) = 0, "NULL", Val(.Cells("UNIT").Tag).ToString)
            Dim UnitQty As Decimal = SingleDecimal("Select Qty From Master_Unit Where ID=" & Val(.Cells("UNIT").Tag))
            .Cells("Quantity").Tag = Val(.Cells("Quantity").Value) * If(UnitQty = 0, 1, UnitQty)
        End With
    End Sub

    Private Sub DELETEStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNDELETE.Click
        If BTNDELETE.Visible = False Then Exit Sub
        If PASSWORDFORM.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        If SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & SqlText(PASSWORDFORM.TextBox1.Text) & "'", False) <> 0 Then
            If MsgBox("Confirm To Delete This " & TInvoice.Text & " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Cmd_Execute("Delete From Netcharges_Body Where VNo='" & SqlText(TInvoice.Text) & "'")
                Cmd_Execute("Delete From " & TABLE & "_Body Where VNo='" & SqlText(TInvoice.Text) & "'")
                Cmd_Execute("Delete From " & TABLE & "_Header Where VNo='" & SqlText(TInvoice.Text) & "'")
                MsgBox("Deleted Successfully")
                Action = "delete"
                Send_sms(SalesType_Text, Action, TInvoice.Text)
                NewSales_Click(sender, e, True)
            End If
        Else
            MsgBox("Wrong Password! Can't Delete It")
            NewSales_Click(sender, e, True)
        End If
    End Sub

    Private Sub CancelStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNCancel.Click
        ENABLE("CANCEL")
        NewSales_Click(sender, e, True)
    End Sub

    ''' <summary>Picks a voucher of the bill date and prints it again.</summary>
    Private Sub RePrintToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNReprint.Click
        If BTNReprint.Visible = False Then Exit Sub
        Using Search As New frmSEARCHDIALOG
            Search.Table_Name = TABLE & "_HEADER" : Search.Tag = "INVOICE"
            Search.AccessibleDescription = " AND DATE='" & SqlText(TDate.Tag) & "'"
            If Search.ShowDialog = Windows.Forms.DialogResult.OK Then Set_PrintInfo(SalesType_Text, Search.SEARCHTXT.Text, True)
        End Using
    End Sub

    Private Sub SaveTemplate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNSaveTemplate.Click
        Dim Executed As Boolean = False
        For I As Integer = 0 To PGrid.ColumnCount - 1
            If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & PGrid.Columns(I).Name & "' And GridName='" & SqlText(SalesType_Text) & "'", False) = 0 Then
                Executed = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('" & SqlText(SalesType_Text) & "','" & PGrid.Columns(I).Name & "','" & PGrid.Columns(I).Width & "','" & SqlText(PGrid.Columns(I).HeaderText) & "','" & PGrid.Columns(I).Visible & "','" & PGrid.Columns(I).DisplayIndex & "')")
            Else
                Executed = Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(I).Width & "' Where Field='" & PGrid.Columns(I).Name & "' And GridName='" & SqlText(SalesType_Text) & "'")
            End If
        Next
        If Executed = True Then MsgBox("Template Saved") Else MsgBox("Try Again! Failed")
    End Sub

    Private Sub MASTER_SALES_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        FRMCLOSED = True
    End Sub

#End Region

#Region "Lines"

    ''' <summary>The footer totals that SaveHeader stores: quantity, taxable value, tax, net amount and the rounded invoice value.</summary>
    Sub Totals()
        Dim T() As Decimal = Line_Totals(PGrid)
        LQuantity.Text = T(0) : LTaxable.Text = Format(T(1), "0.00") : LTax.Text = Format(T(2), "0.00")
        LNetamount.Text = Format(T(3), "0.00") : LInvoicevalue.Text = Format(Math.Round(T(3), 0), "0.00")
    End Sub

    Private Sub PGrid_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles PGrid.CellBeginEdit
        Dim C As String = PGrid.Columns(e.ColumnIndex).Name
        e.Cancel = (Mode = "VIEW") Or C = "Gross" Or C = "TAXAmount" Or C = "NetAmount" Or C = "Inclrate" Or C = "BALANCE"
    End Sub

    ''' <summary>On a product, tax, salesman or unit cell the lookup grid CGRID lists what its text matches.</summary>
    Private Sub PGrid_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles PGrid.CellEnter
        HeaderIn = False
        Dim C As String = PGrid.Columns(e.ColumnIndex).Name
        If C <> "Product" And C <> "TAX" And C <> "Salesman" And C <> "UNIT" Then Exit Sub
        LookupRow = e.RowIndex : LookupColumn = C
        CGRID.DataSource = Line_Lookup(C, "Like", Convert.ToString(PGrid.Rows(e.RowIndex).Cells(C).Value))
        If CGRID.Columns.Contains("ID") Then CGRID.Columns("ID").Visible = False
    End Sub

    ''' <summary>
    ''' A product, tax, salesman or unit typed into a line is taken when its name is exact or only one matches;
    ''' otherwise CGRID lists the matches to pick from. Then the line and the totals are computed.
    ''' </summary>
    Private Sub PGrid_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        ' Mono puts the first value of a new line in only after this event, so a new line is read once it is over.
        If PGrid.Rows(e.RowIndex).IsNewRow Then BeginInvoke(New Action(Sub() Line_Edited(e.RowIndex, e.ColumnIndex))) Else Line_Edited(e.RowIndex, e.ColumnIndex)
    End Sub

    Private Sub Line_Edited(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer)
        If RowIndex >= PGrid.RowCount OrElse PGrid.Rows(RowIndex).IsNewRow Then Exit Sub
        Dim C As String = PGrid.Columns(ColumnIndex).Name, Row As DataGridViewRow = PGrid.Rows(RowIndex)
        If C = "Product" Or C = "TAX" Or C = "Salesman" Or C = "UNIT" Then
            Dim Text As String = Convert.ToString(Row.Cells(C).Value)
            Row.Cells(C).Tag = 0
            If Text = "" Then Exit Sub
            Dim Found As DataTable = Line_Lookup(C, "=", Text)
            If Found.Rows.Count = 0 Then Found = Line_Lookup(C, "Like", Text)
            If Found.Rows.Count = 1 Then
                Line_Pick(Row, C, Found.Rows(0), "SalesRate")
            Else
                CGRID.DataSource = Found : LookupRow = RowIndex : LookupColumn = C
                If CGRID.Columns.Contains("ID") Then CGRID.Columns("ID").Visible = False
            End If
        End If
        Line_Amounts(Row, "SalesRate")
        Totals()
    End Sub

    ''' <summary>F4 goes down into the lookup grid to pick (as F4 opens a drop-down list).</summary>
    Private Sub PGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles PGrid.KeyDown
        If e.KeyCode = Keys.F4 AndAlso CGRID.Rows.Count > 0 Then CGRID.Focus() : e.Handled = True
    End Sub

    ''' <summary>The pick from CGRID (double click or Enter) is copied into the line it was listed for.</summary>
    Private Sub CGRID_Pick(ByVal sender As Object, ByVal e As EventArgs) Handles CGRID.CellDoubleClick, CGRID.KeyDown
        If TypeOf e Is KeyEventArgs AndAlso CType(e, KeyEventArgs).KeyCode <> Keys.Enter Then Exit Sub
        If CGRID.CurrentRow Is Nothing OrElse LookupRow < 0 OrElse LookupRow >= PGrid.RowCount OrElse Mode = "VIEW" Then Exit Sub
        Dim Pick As DataTable = Line_Lookup(LookupColumn, "ID", CGRID.CurrentRow.Cells("ID").Value.ToString)
        If Pick.Rows.Count = 0 Then Exit Sub
        If PGrid.Rows(LookupRow).IsNewRow Then PGrid.Rows.Add()
        Line_Pick(PGrid.Rows(LookupRow), LookupColumn, Pick.Rows(0), "SalesRate")
        Totals()
        PGrid.Focus()
    End Sub

    Private Sub CMSDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMSDelete.Click
        Try
            PGrid.Rows.RemoveAt(PGrid.CurrentRow.Index)
        Catch ex As Exception
        End Try
        Totals()
    End Sub

#End Region

#Region "Header"

    ''' <summary>While a header editor has the focus it takes Enter itself (the form's Enter-as-Tab stays off).</summary>
    Private Sub Header_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TAccount.Enter, TVehicle.Enter, TTowardsvno.Enter
        HeaderIn = True
    End Sub

    Private Sub Header_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TAccount.Leave, TVehicle.Leave, TTowardsvno.Leave, TInvoice.Leave
        HeaderIn = False
        If sender Is TAccount AndAlso Val(TAccount.Tag) = 0 AndAlso TAccount.Text <> "" Then Account_Pick(TAccount, "ACCOUNT", False)
        If sender Is TVehicle AndAlso Val(TVehicle.Tag) = 0 AndAlso TVehicle.Text <> "" Then Account_Pick(TVehicle, "VEHICLE", False)
    End Sub

    ''' <summary>The customer or vehicle box whose Enter opens the search dialog once the key is up (its release would take the dialog's first row).</summary>
    Private PickOnKeyUp As Object = Nothing

    ''' <summary>Enter moves on: customer and vehicle (each picked from the accounts), narration, the lines.</summary>
    Private Sub Header_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TAccount.KeyDown, TVehicle.KeyDown, TTowardsvno.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        e.SuppressKeyPress = True
        If sender Is TAccount Then
            If Val(TAccount.Tag) = 0 AndAlso Not Account_Pick(TAccount, "ACCOUNT", False) Then PickOnKeyUp = TAccount : Exit Sub
            TVehicle.Focus()
        ElseIf sender Is TVehicle Then
            If Val(TVehicle.Tag) = 0 AndAlso TVehicle.Text <> "" AndAlso Not Account_Pick(TVehicle, "VEHICLE", False) Then PickOnKeyUp = TVehicle : Exit Sub
            TTowardsvno.Focus()
        Else
            PGrid.Focus() : PGrid.CurrentCell = PGrid.Rows(PGrid.RowCount - 1).Cells("Product")
        End If
    End Sub

    ''' <summary>Enter released on a customer or vehicle that no account name matches: picked in the search dialog, then Enter moves on.</summary>
    Private Sub Header_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TAccount.KeyUp, TVehicle.KeyUp
        If e.KeyCode <> Keys.Enter OrElse sender IsNot PickOnKeyUp Then Exit Sub
        PickOnKeyUp = Nothing
        If Account_Pick(sender, If(sender Is TAccount, "ACCOUNT", "VEHICLE"), True) Then Header_KeyDown(sender, New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>Typing changes the customer or vehicle, so the account picked before no longer holds.</summary>
    Private Sub Header_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TAccount.TextChanged, TVehicle.TextChanged
        sender.Tag = "0"
    End Sub

    ''' <summary>Space on the date opens the calendar (as F3 and a click do); on the number, the manual number.</summary>
    Private Sub Label_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TDate.KeyDown, TInvoice.KeyDown
        If e.KeyCode <> Keys.Space Then Exit Sub
        If sender Is TDate Then TDate_Click(sender, e) Else TInvoice_Click(sender, e)
    End Sub

#End Region

End Class
