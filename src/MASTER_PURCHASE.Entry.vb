Partial Public Class MASTER_PURCHASE
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>The line and column that the lookup grid CGRID was last filled for; a pick from CGRID goes there.</summary>
    Dim LookupRow As Integer = -1
    Dim LookupColumn As String = ""

#Region "Open, new, show"

    ''' <summary>
    ''' The opener sets TABLE, SalesType_Text, SalesType_Tag and Tag first. The designer has no shift labels
    ''' on this form, so they are made here to hold the open shift.
    ''' </summary>
    Private Sub Master_Sales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If LShift Is Nothing Then LShift = New DevExpress.XtraEditors.LabelControl : LManager = New DevExpress.XtraEditors.LabelControl
        Template()
        NewSales_Click(sender, e, True)
    End Sub

    ''' <summary>Starts a new voucher: header and lines cleared, today's date, the open shift, the next number.</summary>
    Public Sub NewSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal Flag As Boolean)
        Mode = "NEW" : Me.AccessibleDescription = ""
        HeaderClear() : Footerclear()
        TVNo.Text = "" : TTowardsvno.Text = "" : TMessage.Text = "" : CGRID.DataSource = Nothing : LookupRow = -1
        DateValue = Today
        TDate.Text = Format(DateValue, "dddd, dd MMMM yyyy") : TDate.AccessibleDescription = Format(DateValue, "dd/MM/yyyy") : TDate.Tag = Format(DateValue, "MM/dd/yyyy")
        LShift.Tag = MAINFORM.Shift_ID
        LManager.Tag = SingleInteger("Select Manager From Shift_Register Where ID=" & Val(MAINFORM.Shift_ID), False)
        TInvoice.Text = InvoiceID(SalesType_Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", 0, TDate.AccessibleDescription)
        Totals()
        ENABLE("NEW")
    End Sub

    ''' <summary>Shows the voucher whose number is in AccessibleDescription (set by the search).</summary>
    Public Sub Goto_Edit(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TInvoice.Text = Me.AccessibleDescription
        ViewDataInfo()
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
        Dim H As DataTable = Get_Datatable("Select H.*,(Select Name From Master_Account Where ID=H.Account) As AccountName From " & VTable & "_Header H Where VNo=@VNo", "@VNo", VNo)
        If H.Rows.Count = 0 Then ViewData = True : MsgBox(VNo & " not found") : Exit Sub
        With H.Rows(0)
            TAccount.Text = .Item("AccountName").ToString : TAccount.Tag = Val(.Item("Account").ToString)
            TVNo.Text = .Item("RefVNo").ToString : TTowardsvno.Text = .Item("TowardsVNo").ToString : TMessage.Text = .Item("Message").ToString
            DateValue = .Item("Date")
            TDate.Text = Format(DateValue, "dddd, dd MMMM yyyy") : TDate.AccessibleDescription = Format(DateValue, "dd/MM/yyyy") : TDate.Tag = Format(DateValue, "MM/dd/yyyy")
            LShift.Tag = Val(.Item("ShiftID").ToString) : LManager.Tag = Val(.Item("ShiftManager").ToString)
        End With
        PGrid.Rows.Clear()
        For Each B As DataRow In Get_Datatable("Select * From " & VTable & "_Body Where VNo=@VNo Order By ID", "@VNo", VNo).Rows
            Dim Row As DataGridViewRow = PGrid.Rows(PGrid.Rows.Add())
            For Each C In {"Product", "TAX", "Salesman"}
                Dim Pick As DataTable = Line_Lookup(C, "ID", B(C).ToString)
                If Pick.Rows.Count > 0 Then Row.Cells(C).Value = Pick.Rows(0)("Name").ToString : Row.Cells(C).Tag = Pick.Rows(0)("ID")
            Next
            Row.Cells("Quantity").Value = B("Quantity") : Row.Cells("Purchaserate").Value = B("SalesRate") : Row.Cells("MRPRate").Value = B("MRPRate")
            Line_Amounts(Row, "Purchaserate")
        Next
        Totals()
    End Sub

#End Region

#Region "Lines"

    ''' <summary>The footer totals that SaveHeader stores: quantity, taxable value, tax, net amount and the rounded invoice value.</summary>
    Sub Totals()
        Dim T() As Decimal = Line_Totals(PGrid)
        LQuantity.Text = T(0) : LTaxable.Text = Format(T(1), "0.00") : LTax.Text = Format(T(2), "0.00")
        LNetamount.Text = Format(T(3), "0.00") : LInvoicevalue.Text = Format(Math.Round(T(3), 0), "0.00")
    End Sub

    ''' <summary>Row i's product, tax and salesman IDs as SaveHeader writes them: numbers, the salesman NULL when none.</summary>
    Sub AssignInfo(ByVal i As Integer)
        With PGrid.Rows(i)
            .Cells("Product").Tag = Val(.Cells("Product").Tag)
            .Cells("Tax").Tag = Val(.Cells("Tax").Tag)
            .Cells("Salesman").Tag = If(Val(.Cells("Salesman").Tag) = 0, "NULL", Val(.Cells("Salesman").Tag).ToString)
        End With
    End Sub

    ''' <summary>Before a save: not a shown voucher, an account chosen, and lines each with a product; the totals made again.</summary>
    Function Check_Relationship() As Boolean
        Totals()
        If Mode = "VIEW" Then MsgBox("Press Ctrl+E to edit this voucher") : Return False
        If Val(TAccount.Tag) = 0 Then MsgBox("Select the supplier") : TAccount.Focus() : Return False
        If PGrid.RowCount < 2 Then MsgBox("Enter the products") : Return False
        For i = 0 To PGrid.RowCount - 2
            If Val(PGrid.Rows(i).Cells("Product").Tag) = 0 Then MsgBox("Line " & i + 1 & ": select the product") : Return False
        Next
        Return True
    End Function

    Private Sub PGrid_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles PGrid.CellBeginEdit
        Dim C As String = PGrid.Columns(e.ColumnIndex).Name
        e.Cancel = (Mode = "VIEW") Or C = "Gross" Or C = "TAXAmount" Or C = "NetAmount" Or C = "Inclrate" Or C = "BALANCE"
    End Sub

    ''' <summary>
    ''' A product, tax or salesman typed into a line is taken when its name is exact or only one matches;
    ''' otherwise CGRID lists the matches to pick from. Then the line and the totals are computed.
    ''' </summary>
    Private Sub PGrid_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        ' Mono puts the first value of a new line in only after this event, so a new line is read once it is over.
        If PGrid.Rows(e.RowIndex).IsNewRow Then BeginInvoke(New Action(Sub() Line_Edited(e.RowIndex, e.ColumnIndex))) Else Line_Edited(e.RowIndex, e.ColumnIndex)
    End Sub

    Private Sub Line_Edited(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer)
        If RowIndex >= PGrid.RowCount OrElse PGrid.Rows(RowIndex).IsNewRow Then Exit Sub
        Dim C As String = PGrid.Columns(ColumnIndex).Name, Row As DataGridViewRow = PGrid.Rows(RowIndex)
        If C = "Product" Or C = "TAX" Or C = "Salesman" Then
            Dim Text As String = Convert.ToString(Row.Cells(C).Value)
            Row.Cells(C).Tag = 0
            If Text = "" Then Exit Sub
            Dim Found As DataTable = Line_Lookup(C, "=", Text)
            If Found.Rows.Count = 0 Then Found = Line_Lookup(C, "Like", Text)
            If Found.Rows.Count = 1 Then
                Line_Pick(Row, C, Found.Rows(0), "Purchaserate")
            Else
                ' Listed once the next cell is entered, whose CellEnter clears CGRID.
                BeginInvoke(New Action(Sub()
                                           CGRID.DataSource = Found : LookupRow = RowIndex : LookupColumn = C
                                           If CGRID.Columns.Contains("ID") Then CGRID.Columns("ID").Visible = False
                                       End Sub))
            End If
        End If
        Line_Amounts(Row, "Purchaserate")
        Totals()
    End Sub

    Private Sub PGrid_Lookup_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles PGrid.CellEnter
        Dim C As String = PGrid.Columns(e.ColumnIndex).Name
        If C = "Product" Or C = "TAX" Or C = "Salesman" Then LookupRow = e.RowIndex : LookupColumn = C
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
        Line_Pick(PGrid.Rows(LookupRow), LookupColumn, Pick.Rows(0), "Purchaserate")
        Totals()
        PGrid.Focus()
    End Sub

#End Region

#Region "Header"

    Private Sub BTNNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNNew.Click
        NewSales_Click(sender, e, True)
    End Sub

    Private Sub MASTER_PURCHASE_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        FRMCLOSED = True
    End Sub

    ''' <summary>While a header editor has the focus it takes Enter itself (the form's Enter-as-Tab stays off).</summary>
    Private Sub Header_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TAccount.Enter, TVNo.Enter, TTowardsvno.Enter
        HeaderIn = True
    End Sub

    Private Sub Header_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TAccount.Leave, TVNo.Leave, TTowardsvno.Leave
        HeaderIn = False
        If sender Is TAccount AndAlso Val(TAccount.Tag) = 0 AndAlso TAccount.Text <> "" Then Account_Pick(TAccount, "ACCOUNT", False)
    End Sub

    ''' <summary>Set when Enter on the supplier opens the search dialog once the key is up (its release would take the dialog's first row).</summary>
    Dim PickOnKeyUp As Boolean = False

    ''' <summary>Enter moves on: bill number to supplier (picked from the accounts), to vehicle, to the lines.</summary>
    Private Sub Header_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TAccount.KeyDown, TVNo.KeyDown, TTowardsvno.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        e.SuppressKeyPress = True
        If sender Is TVNo Then
            TAccount.Focus()
        ElseIf sender Is TAccount Then
            PickOnKeyUp = (Val(TAccount.Tag) = 0 AndAlso Not Account_Pick(TAccount, "ACCOUNT", False))
            If PickOnKeyUp Then Exit Sub
            TTowardsvno.Focus()
        Else
            PGrid.Focus() : PGrid.CurrentCell = PGrid.Rows(PGrid.RowCount - 1).Cells("Product")
        End If
    End Sub

    ''' <summary>Enter released on a supplier that no account name matches: picked in the search dialog, then Enter moves on.</summary>
    Private Sub TAccount_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TAccount.KeyUp
        If e.KeyCode <> Keys.Enter OrElse Not PickOnKeyUp Then Exit Sub
        PickOnKeyUp = False
        If Account_Pick(TAccount, "ACCOUNT", True) Then TTowardsvno.Focus()
    End Sub

    ''' <summary>Typing changes the supplier, so the account picked before no longer holds.</summary>
    Private Sub TAccount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TAccount.TextChanged
        TAccount.Tag = "0"
    End Sub

#End Region

End Class
