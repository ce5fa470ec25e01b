''' <summary>
''' Reconciles one salesman's shift collection. LoadEntry fills the grid with manual entries and
''' shift transactions and adds their amounts into the card, credit, UPI, expense, receipt and
''' other-sales fields. Summation then works out cash from typed note counts, followed by balance
''' and variance, and it reruns whenever a count or total field changes. Adding or deleting an entry
''' reloads with stopload set, so the note counts already typed are not overwritten from the stored
''' header. OK only sets the dialog result.
''' </summary>
Public Class frmShiftCollection
    ''' <summary>
    ''' LoadEntry uses this both as the Shiftamount_Body header filter and as the Shiftclose_Header
    ''' ID; it stays 0 unless assigned before Load.
    ''' </summary>
    Public HID As Integer = 0
    ''' <summary>
    ''' Filters every part of the union query and is passed on to frmShiftamount when adding.
    ''' </summary>
    Public SalesmanID As Integer = 0
    Private Sub TextEdit1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T2000.KeyDown, T500.KeyDown, T200.KeyDown, T100.KeyDown, T50.KeyDown, T20.KeyDown, T10.KeyDown, T5.KeyDown, T2.KeyDown, T1.KeyDown, LUPI.KeyDown, LCREDIT.KeyDown, TCASH.KeyDown, TExpense.KeyDown
        ' Enter acts like Tab, so counts can be keyed one after another.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            SendKeys.Send("{TAB}")

        End If
    End Sub

    Private Sub T2000_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T2000.TextChanged, T500.TextChanged, T200.TextChanged, T100.TextChanged, T50.TextChanged, T20.TextChanged, T10.TextChanged, T5.TextChanged, T2.TextChanged, T1.TextChanged, LCARD.TextChanged, LUPI.TextChanged, LCREDIT.TextChanged, TCASH.TextChanged, TExpense.TextChanged
        Summation()
    End Sub
    Public Sub Summation()
        ' Any exception is swallowed, leaving the later fields at their previous text.
        Try

            ' Val reads a leading number and gives 0 for blank or non-numeric text; for example,
            ' T500 "3" gives V500 1500.
            V2000.Text = 2000 * Val(T2000.Text)
            V500.Text = 500 * Val(T500.Text)
            V200.Text = 200 * Val(T200.Text)
            V100.Text = 100 * Val(T100.Text)
            V50.Text = 50 * Val(T50.Text)
            V20.Text = 20 * Val(T20.Text)
            V10.Text = 10 * Val(T10.Text)
            V5.Text = 5 * Val(T5.Text)
            V2.Text = 2 * Val(T2.Text)
            V1.Text = 1 * Val(T1.Text)
            ' Cash is the sum of the denomination values; for example, 2 of 500 plus 3 of 10 gives
            ' 1030.
            TCASH.Text = Math.Round(Val(V2000.Text) + Val(V500.Text) + Val(V200.Text) + Val(V100.Text) + Val(V50.Text) + Val(V20.Text) + Val(V10.Text) + Val(V5.Text) + Val(V2.Text) + Val(V1.Text), 2)

            ' Balance is card + credit + cash + UPI + expense − receipts; for example, 500 + 200 +
            ' 1030 + 300 + 100 − 50 = 2080.
            LBalance.Text = Math.Round(Val(Val(LCARD.Text) + Val(LCREDIT.Text) + Val(TCASH.Text) + Val(LUPI.Text) + Val(TExpense.Text)), 2) - Val(TRECEIPTS.Text)
            ' Variance subtracts LAMOUNT and other sales from balance; for example, 2080 − 2000 −
            ' 30 = 50.
            LVariance.Text = Math.Round(Val(Val(LBalance.Text) - Val(LAMOUNT.Text) - Val(TOTHERSALES.Text)), 2)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BTNOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNOk.Click
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Public Sub LoadEntry()
        DGV.Rows.Clear()
        ' Totals restart at 0 because the loop below adds into them, and a reload would otherwise
        ' double them.
        LCARD.Text = 0
        LCREDIT.Text = 0
        LUPI.Text = 0
        TExpense.Text = 0
        TRECEIPTS.Text = 0
        TOTHERSALES.Text = 0
        ' The first part of the union returns manual Shiftamount_Body rows with their own IDs. The
        ' others return shift sales typed CARD, UPI or CREDIT from the account, cash debits as
        ' PAYMENT, cash credits as RECEIPT, and sales lines with no line salesman as OTHER SALES,
        ' all with ID 0 and one account ID excluded. Ordering by ID puts these generated rows
        ' first.
        Dim dt As DataTable = General_Class.Get_Datatable("Select Name,Type,Qty,Amount,ID from Shiftamount_Body Where HID='" & HID & "' And Salesman='" & SalesmanID & "' Union all select (Select Name from Master_Account Where ID=Sh.Account ) as Name,(Select Case When AccountType=5 And Parent Like '%card%' Then 'CARD' When AccountType=5 And Parent Like '%upi%' Then 'UPI'  Else 'CREDIT' End    from Master_Account Where ID=Sh.Account ) as Type,Convert(Nvarchar(20),Convert(Decimal(15,2),sb.Quantity)) as Qty,Convert(Decimal(15,2),SB.NetAmount) as Netamount ,0 as ID from Sales_body Sb Left Join Sales_Header sh On Sh.VNo =sb.VNo  where  ShiftID='" & MAINFORM.Shift_ID & "' And Sh.Salesman='" & SalesmanID & "' And ISNULL(sh.Account,0)<>37 Union All Select (Select Name from Master_Account Where ID=Cb.Account ) as Name,'PAYMENT' as Type,'' as Qty,Cb.Debit,0 as ID   from Cash_Body CB Left Join Cash_Header CH On CH.VNo =CB.VNo  Where ShiftID='" & MAINFORM.Shift_ID & "' And CH.Salesman='" & SalesmanID & "' AND cb.Debit <>0 Union All Select (Select Name from Master_Account Where ID=Cb.Account ) as Name,'RECEIPT' as Type,'' as Qty,Cb.Credit ,0 as ID   from Cash_Body CB Left Join Cash_Header CH On CH.VNo =CB.VNo  Where ShiftID='" & MAINFORM.Shift_ID & "' And CH.Salesman='" & SalesmanID & "' AND cb.Credit  <>0 Union All select (Select Name from Master_Product Where ID=SB.Product ) as Name,'OTHER SALES' as Type,Convert(Nvarchar(20),Convert(Decimal(15,2),sb.Quantity)) as Qty,Convert(Decimal(15,2),SB.NetAmount) as Netamount ,0 as ID from Sales_body Sb Left Join Sales_Header sh On Sh.VNo =sb.VNo  where  ShiftID='" & MAINFORM.Shift_ID & "' And IsNull(SB.Salesman,0)=0  And SH.Salesman='" & SalesmanID & "' Order By ID ")
        For i As Integer = 0 To dt.Rows.Count - 1
            DGV.Rows.Add()
            ' The Tag keeps the Shiftamount_Body ID that the delete click uses.
            DGV.Rows(i).Tag = Val(dt.Rows(i)("ID"))
            DGV.Rows(i).Cells(TName.Name).Value = dt.Rows(i)(0)
            DGV.Rows(i).Cells(TType.Name).Value = dt.Rows(i)(1)
            DGV.Rows(i).Cells(TQty.Name).Value = dt.Rows(i)(2)
            DGV.Rows(i).Cells(TAmount.Name).Value = dt.Rows(i)(3)
            ' Only manual entries get the Del marker; the other rows come from transactions.
            If Val(dt.Rows(i)("ID")) <> 0 Then
                DGV.Rows(i).Cells(TDelete.Name).Value = "Del"
            End If

            ' Rows are bucketed by Type, so a type not listed here shows in the grid but adds to
            ' no total; EXPENSE and PAYMENT both feed TExpense.
            If DGV.Rows(i).Cells(TType.Name).Value = "CARD" Then LCARD.Text = Val(LCARD.Text) + Val(dt.Rows(i)(3))
            If DGV.Rows(i).Cells(TType.Name).Value = "CREDIT" Then LCREDIT.Text = Val(LCREDIT.Text) + Val(dt.Rows(i)(3))
            If DGV.Rows(i).Cells(TType.Name).Value = "UPI" Then LUPI.Text = Val(LUPI.Text) + Val(dt.Rows(i)(3))
            If DGV.Rows(i).Cells(TType.Name).Value = "EXPENSE" Or DGV.Rows(i).Cells(TType.Name).Value = "PAYMENT" Then TExpense.Text = Val(TExpense.Text) + Val(dt.Rows(i)(3))
            If DGV.Rows(i).Cells(TType.Name).Value = "RECEIPT" Then TRECEIPTS.Text = Val(TRECEIPTS.Text) + Val(dt.Rows(i)(3))
            If DGV.Rows(i).Cells(TType.Name).Value = "OTHER SALES" Then TOTHERSALES.Text = Val(TOTHERSALES.Text) + Val(dt.Rows(i)(3))
        Next
        ' Only a normal load restores saved note counts; reloads after add or delete skip this.
        If stopload = False Then
            Try

                dt = General_Class.Get_Datatable("select IsNull(V2000,0) as V2000,IsNull(V500,0) as V500,IsNull(V200,0) as V200,IsNull(V100,0) as V100,IsNull(V50,0) as V50,IsNull(V20,0) as V20,IsNull(V10,0) as V10,IsNull(V5,0) as V5,IsNull(V2,0) as V2,IsNull(V1,0) as V1, Variance  from Shiftclose_Header Where ID='" & HID & "'")
                ' With no header row, the counts keep their current text.
                If dt.Rows.Count <> 0 Then
                    T2000.Text = Val(dt.Rows(0)("V2000"))
                    T500.Text = Val(dt.Rows(0)("V500"))
                    T200.Text = Val(dt.Rows(0)("V200"))
                    T100.Text = Val(dt.Rows(0)("V100"))
                    T50.Text = Val(dt.Rows(0)("V50"))
                    T20.Text = Val(dt.Rows(0)("V20"))
                    T10.Text = Val(dt.Rows(0)("V10"))
                    T5.Text = Val(dt.Rows(0)("V5"))
                    T2.Text = Val(dt.Rows(0)("V2"))
                    T1.Text = Val(dt.Rows(0)("V1"))
                End If
            Catch ex As Exception

            End Try
        End If

        ' Runs after the totals are rebuilt so that cash, balance and variance match them even if
        ' no count changed.
        Summation()
    End Sub

    Private Sub BTNAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNAdd.Click
        Dim frm As New frmShiftamount
        frm.HID = HID
        frm.SalesmanID = SalesmanID
        ' Reloads only when the entry dialog returns OK.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            stopload = True
            LoadEntry()
            stopload = False
        End If
    End Sub
    ''' <summary>
    ''' True only while an add or delete reload runs.
    ''' </summary>
    Dim stopload As Boolean = False

    Private Sub frmShiftCollection_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first load also reads the stored note counts.
        LoadEntry()
    End Sub

    Private Sub DGV_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick
        ' Header clicks have RowIndex −1 and are ignored.
        If e.RowIndex >= 0 AndAlso DGV.Columns.Item(e.ColumnIndex).Name = TDelete.Name Then
            ' The delete reloads with stopload True, so typed note counts are kept, as in the add
            ' reload.
            If General_Class.Cmd_Execute("Delete from Shiftamount_Body Where ID='" & Val(DGV.Rows(e.RowIndex).Tag) & "'") = True Then
                stopload = True
                LoadEntry()
                stopload = False
            End If
        End If
    End Sub
End Class
