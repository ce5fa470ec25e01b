' Records staff attendance against a shift and shows the records in two grids grouped by manager.
' The attendance button inserts one OPEN Shiftclose_Header row for each staff member ticked in a
' dialog, then calls LoadAttendance to rebuild ADgv for the shift whose ID is in LShift.Tag.
' LoadAttendance and LoadClosedAttendance both walk a query result sorted by manager. Each time
' the manager name changes they add a green header row, and once the group ends they fill that
' header with the running totals of the rows beneath it. LoadClosedAttendance does this for CPDGV,
' listing closed records of closed shifts on the date held in CPDate.Tag.
Partial Public Class Shitclosing
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BTNAttendance_Click(sender As System.Object, e As System.EventArgs) Handles BTNAttendance.Click
        ' Both a current shift on MAINFORM and a shift ID in LShift.Tag are required. Val turns an
        ' empty or non-numeric value into 0, so if either is missing the click does nothing.
        If Val(MAINFORM.Shift_ID) = 0 Then Exit Sub
        If Val(LShift.Tag) = 0 Then Exit Sub

        Dim Shift_ID As Integer

        Dim sql As String

        ' Nothing is written unless the dialog returns OK, so cancelling leaves the table and the
        ' grid untouched.
        Dim Atten As New frmSTAFFAttendance()
        If Atten.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Dim i As Integer
            For i = 0 To Atten.CSTAFF.CheckedItems.Count - 1

                ' Despite its name, Shift_ID receives the Master_Account ID of the ticked staff
                ' name. The lookup is by exact name, with single quotes doubled so the name fits
                ' inside the SQL literal.
                Shift_ID = SingleInteger("Select ID from Master_Account where  Name='" & Replace(CStr(Atten.CSTAFF.CheckedItems(i)), "'", "''") & "'", False)
                ' Each ticked person gets one row: status OPEN, the dialog's calendar date and
                ' time as start, the Manage_r value in scope here as manager, and the shift from
                ' LShift.Tag. That Manage_r is not the local of the same name declared inside
                ' LoadAttendance. Nothing checks for an existing row, so ticking the same person
                ' again adds a second one.
                sql = "Insert Into Shiftclose_Header (StartTime,Salesman,Status,Manager,Shift)Values('" & Format(Atten.MCalender.Value, "yyyy-MM-dd HH:mm:ss") & "','" & Val(Shift_ID) & "','" & "OPEN" & "','" & Manage_r & "','" & Val(LShift.Tag) & "')"
                Cmd_Execute(sql)

            Next i
            ' The grid is rebuilt once, after all inserts, so a single reload shows every new row.
            LoadAttendance()
        End If
    End Sub
    Sub LoadAttendance()
        Try
            Dim sno As Decimal
            Dim Amount As Decimal
            Dim cash As Decimal
            Dim Credit As Decimal
            Dim Othersales As Decimal
            Dim UPI As Decimal
            Dim Card As Decimal
            Dim vari As Decimal
            Dim Expense As Decimal
            Dim Receipt As Decimal
            Dim i As Integer
            Dim dt As New DataTable

            ' Rows are addressed by the counter sno starting at 0. That index matches the grid
            ' only if the grid starts empty.
            ADgv.Rows.Clear()

            ' Status becomes the label shown in the grid: an OPEN record shows 'CLOSE' and any
            ' other status shows 'CLOSED'. A missing manager becomes '', so the grouping
            ' comparison never meets a null manager. Missing money columns become 0.
            dt = Get_Datatable("Select ID,Salesman,Convert(nvarchar(20),Starttime) as StartTime,Convert(nvarchar(20),TimeofClose) as CloseTime,(Select Name from Master_Account Where ID=B.Salesman) as Name,IsNull((Select Name from Master_Account Where ID=B.Manager),'') as Manager,(Select Profession from Master_Account Where ID=B.Salesman) as Profession, (Case When Status='OPEN' THEN 'CLOSE' ELSE 'CLOSED' END) AS Status,IsNull(Amount,0) as Sales,IsNull(Othersales,0) as Othersales,IsNull(Cash,0) as Cash,IsNull(Credit,0) as Credit,IsNull(UPI,0) as UPI,IsNull(Card,0) as Card,IsNull(Variance,0) as Vari,IsNull(Expense,0) as Expense,IsNull(Receipt,0) as Receipt  from Shiftclose_Header b Where Shift='" & Replace(CStr(LShift.Tag), "'", "''") & "' Order By Manager")
            sno = 0
            Amount = 0
            cash = 0
            Card = 0
            Credit = 0
            UPI = 0
            vari = 0
            Expense = 0
            Othersales = 0
            Receipt = 0
            ' r_no holds the grid index of the current group's header row. The running totals
            ' above belong to that group until the manager changes.
            Dim r_no As Integer = 0
            Dim Manage_r As String = ""


            For i = 0 To dt.Rows.Count - 1
                ' Grouping relies on the query's Order By Manager: each change of manager name
                ' starts a new green header row, so unsorted rows would split a manager into
                ' several groups. The first row always starts a group, so rows with no manager,
                ' which sort first as '', also get a header row.
                If i = 0 OrElse dt.Rows(i)("Manager") <> Manage_r Then
                    ' The header is added at index sno, while the totals just collected go into
                    ' the previous header at r_no. On the first row both are 0 and the totals are
                    ' still zero, so row 0 simply receives zeros.
                    ADgv.Rows.Add()
                    ADgv.Rows(sno).Cells(AStarttime.Name).Value = "Manager:"
                    ADgv.Rows(sno).Cells(ASalesman.Name).Value = dt.Rows(i)("Manager")
                    ADgv.Rows(r_no).Cells(ASales.Name).Value = Val(Amount)
                    ADgv.Rows(r_no).Cells(AOthersales.Name).Value = Val(Othersales)
                    ADgv.Rows(r_no).Cells(ACard.Name).Value = Val(Card)
                    ADgv.Rows(r_no).Cells(ACash.Name).Value = Val(cash)
                    ADgv.Rows(r_no).Cells(AUPI.Name).Value = Val(UPI)
                    ADgv.Rows(r_no).Cells(ACredit.Name).Value = Val(Credit)
                    ADgv.Rows(r_no).Cells(AVar.Name).Value = Val(vari)
                    ADgv.Rows(r_no).Cells(AExpenses.Name).Value = Val(Expense)
                    ADgv.Rows(r_no).Cells(AReceipt.Name).Value = Val(Receipt)
                    ' The header Total is sales plus other sales, the same rule as the detail-row
                    ' Total.
                    ADgv.Rows(r_no).Cells(ATotal.Name).Value = Val(Othersales + Amount)
                    ADgv.Rows(sno).DefaultCellStyle.BackColor = Color.Green
                    ADgv.Rows(sno).DefaultCellStyle.ForeColor = Color.White
                    Manage_r = dt.Rows(i)("Manager")
                    ' From here on r_no points at this new header, so the coming rows' totals land
                    ' under the right manager.
                    r_no = sno
                    Amount = 0
                    Card = 0
                    cash = 0
                    UPI = 0
                    Credit = 0
                    vari = 0
                    Expense = 0
                    Othersales = 0
                    Receipt = 0

                    ' sno moves past the header so the group's first detail row sits directly
                    ' beneath it.
                    sno = sno + 1
                End If

                ADgv.Rows.Add()
                ' The row Tag keeps the Shiftclose_Header ID and the salesman cell Tag keeps the
                ' account ID, separate from the displayed name.
                ADgv.Rows(sno).Tag = dt.Rows(i)("id")
                ' The serial number is i + 1, the position in the query result, so it keeps
                ' counting across groups. With two groups of two, detail rows show 1, 2, 3, 4 at
                ' grid indexes 1, 2, 4, 5.
                ADgv.Rows(sno).Cells(ASNo.Name).Value = i + 1
                ADgv.Rows(sno).Cells(ASalesman.Name).Value = dt.Rows(i)("Name")
                ADgv.Rows(sno).Cells(ASalesman.Name).Tag = dt.Rows(i)("Salesman")

                ADgv.Rows(sno).Cells(AProfession.Name).Value = dt.Rows(i)("Profession")
                ADgv.Rows(sno).Cells(AStarttime.Name).Value = dt.Rows(i)("StartTime")

                ADgv.Rows(sno).Cells(ACloseTime.Name).Value = dt.Rows(i)("CloseTime")
                ADgv.Rows(sno).Cells(ASales.Name).Value = Val(dt.Rows(i)("Sales"))
                Amount = Amount + (Val(Val(dt.Rows(i)("Sales"))))


                ADgv.Rows(sno).Cells(ACard.Name).Value = Val(dt.Rows(i)("Card"))
                Card = Card + (Val(Val(dt.Rows(i)("Card"))))

                ADgv.Rows(sno).Cells(ACredit.Name).Value = Val(dt.Rows(i)("Credit"))
                Credit = Credit + (Val(Val(dt.Rows(i)("Credit"))))

                ADgv.Rows(sno).Cells(ACash.Name).Value = (Val(dt.Rows(i)("Cash")))
                cash = cash + (Val(Val(dt.Rows(i)("Cash"))))

                ADgv.Rows(sno).Cells(AUPI.Name).Value = (Val(dt.Rows(i)("UPI")))
                UPI = UPI + (Val(Val(dt.Rows(i)("upi"))))

                ADgv.Rows(sno).Cells(ASClose.Name).Value = (dt.Rows(i)("Manager"))

                ADgv.Rows(sno).Cells(AVar.Name).Value = (Val(dt.Rows(i)("Vari")))
                vari = Val(vari + Val(dt.Rows(i)("Vari")))

                ADgv.Rows(sno).Cells(AExpenses.Name).Value = (Val(dt.Rows(i)("Expense")))
                Expense = Val(Expense + Val(dt.Rows(i)("Expense")))

                ADgv.Rows(sno).Cells(AReceipt.Name).Value = (Val(dt.Rows(i)("Receipt")))
                Receipt = Val(Receipt + Val(dt.Rows(i)("Receipt")))


                ADgv.Rows(sno).Cells(AOthersales.Name).Value = (Val(dt.Rows(i)("Othersales")))
                Othersales = Val(Othersales + Val(dt.Rows(i)("Othersales")))

                ' The per-row Total is Sales plus Othersales; for example 100 and 20 give 120.
                ADgv.Rows(sno).Cells(ATotal.Name).Value = (Val(Val(dt.Rows(i)("Sales"))) + Val(Val(dt.Rows(i)("OtherSales"))))

                ADgv.Rows(sno).Cells(AStatus.Name).Value = (dt.Rows(i)("Status"))

                ' The last group has no later manager change to flush its totals, so they are
                ' written into its header here. Example: sales of 100 and 50 under manager A, then
                ' 30 under B. Header A at row 0 receives 150 when B's header is added at row 3,
                ' and header B receives 30 here on the last row.
                If i = dt.Rows.Count - 1 Then

                    ADgv.Rows(r_no).Cells(ASales.Name).Value = Val(Amount)

                    ADgv.Rows(r_no).Cells(ACard.Name).Value = Val(Card)
                    ADgv.Rows(r_no).Cells(ACash.Name).Value = Val(cash)
                    ADgv.Rows(r_no).Cells(AUPI.Name).Value = Val(UPI)
                    ADgv.Rows(r_no).Cells(ACredit.Name).Value = Val(Credit)
                    ADgv.Rows(r_no).Cells(AVar.Name).Value = Val(vari)
                    ADgv.Rows(r_no).Cells(AExpenses.Name).Value = Val(Expense)

                    ADgv.Rows(r_no).Cells(AReceipt.Name).Value = Val(Receipt)
                    ADgv.Rows(r_no).Cells(AOthersales.Name).Value = Val(Othersales)
                    ADgv.Rows(r_no).Cells(ATotal.Name).Value = Val(Othersales + Amount)

                End If
                ' The counter advances once per detail row, on top of the increment after each
                ' header, which keeps sno equal to the grid's row count.
                sno = sno + 1
            Next

        Catch ex As Exception
            ' Any failure, whether in the query or a cell write, is shown as a message and leaves
            ' the grid filled only up to that point.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds CPDGV with closed records of every closed shift on the date in CPDate.Tag. Grouping
    ''' works as in LoadAttendance, but there are no other-sales or stored receipt columns.
    ''' </summary>
    Sub LoadClosedAttendance()
        Try
            Dim sno As Decimal
            Dim Amount As Decimal
            Dim cash As Decimal
            Dim Credit As Decimal

            Dim UPI As Decimal
            Dim Card As Decimal
            Dim vari As Decimal
            Dim Expense As Decimal

            Dim i As Integer
            Dim dt As New DataTable
            CPDGV.Rows.Clear()

            ' Only records with Status CLOSED are fetched, so the Case always yields 'CLOSED'
            ' here. Each row also carries its shift's name from Shift_Register.
            dt = Get_Datatable("Select ID,Salesman,(Select Name from Shift_REgister where b.Shift=ID) as Shift,Convert(nvarchar(20),Starttime) as StartTime,Convert(nvarchar(20),TimeofClose) as CloseTime,(Select Name from Master_Account Where ID=B.Salesman) as Name,IsNull((Select Name from Master_Account Where ID=B.Manager),'') as Manager,(Select Profession from Master_Account Where ID=B.Salesman) as Profession, (Case When Status='OPEN' THEN 'CLOSE' ELSE 'CLOSED' END) AS Status,IsNull(Amount,0) as Sales,IsNull(Cash,0) as Cash,IsNull(Credit,0) as Credit,IsNull(UPI,0) as UPI,IsNull(Card,0) as Card,IsNull(Variance,0) as Vari,IsNull(Expense,0) as Expense  from Shiftclose_Header b Where Status='CLOSED' AND  Shift In (Select Id from Shift_Register where Date='" & Replace(CStr(CPDate.Tag), "'", "''") & "' And Status='CLOSED') Order By Manager")
            sno = 0
            Amount = 0
            cash = 0
            Card = 0
            Credit = 0
            UPI = 0
            vari = 0
            Expense = 0
            Dim r_no As Integer = 0
            Dim Manage_r As String = ""


            For i = 0 To dt.Rows.Count - 1
                ' A header row is added only when the manager name differs from the last one seen,
                ' which starts as the empty string. There is no separate first-row test here.
                If dt.Rows(i)("Manager") <> Manage_r Then
                    CPDGV.Rows.Add()
                    CPDGV.Rows(sno).Cells(CPStarttime.Name).Value = "Manager:"
                    CPDGV.Rows(sno).Cells(CPSalesman.Name).Value = dt.Rows(i)("Manager")
                    ' The header shows, in the profession column, the shift name of its group's
                    ' first record. Sorting is by manager only, so a manager's records from
                    ' several shifts share one header naming just that first shift.
                    CPDGV.Rows(sno).Cells(CPProfession.Name).Value = dt.Rows(i)("Shift")
                    CPDGV.Rows(r_no).Cells(CPSales.Name).Value = Val(Amount)
                    CPDGV.Rows(r_no).Cells(CPCard.Name).Value = Val(Card)
                    CPDGV.Rows(r_no).Cells(CPCash.Name).Value = Val(cash)
                    CPDGV.Rows(r_no).Cells(CPUPI.Name).Value = Val(UPI)
                    CPDGV.Rows(r_no).Cells(CPCredit.Name).Value = Val(Credit)
                    CPDGV.Rows(r_no).Cells(CPExpense.Name).Value = Val(Expense)
                    CPDGV.Rows(r_no).Cells(CPVar.Name).Value = Val(vari)
                    ' The header receipt is the group's card, cash, UPI, credit and expense totals
                    ' added together; for example 10, 20, 5, 15 and 3 give 53.
                    CPDGV.Rows(r_no).Cells(CPReceipt.Name).Value = Val(Card + cash + UPI + Credit + Expense)
                    CPDGV.Rows(sno).DefaultCellStyle.BackColor = Color.Green
                    CPDGV.Rows(sno).DefaultCellStyle.ForeColor = Color.White
                    Manage_r = dt.Rows(i)("Manager")
                    ' r_no now marks this header, so the final flush and the next manager change
                    ' write into it.
                    r_no = sno
                    Amount = 0
                    Card = 0
                    cash = 0
                    UPI = 0
                    Credit = 0
                    vari = 0
                    Expense = 0

                    sno = sno + 1
                End If

                CPDGV.Rows.Add()
                CPDGV.Rows(sno).Tag = dt.Rows(i)("id")
                CPDGV.Rows(sno).Cells(CPsno.Name).Value = i + 1
                CPDGV.Rows(sno).Cells(CPSalesman.Name).Value = dt.Rows(i)("Name")
                CPDGV.Rows(sno).Cells(CPSalesman.Name).Tag = dt.Rows(i)("Salesman")

                CPDGV.Rows(sno).Cells(CPProfession.Name).Value = dt.Rows(i)("Profession")
                CPDGV.Rows(sno).Cells(CPStarttime.Name).Value = dt.Rows(i)("StartTime")

                CPDGV.Rows(sno).Cells(CPClosetime.Name).Value = dt.Rows(i)("CloseTime")
                CPDGV.Rows(sno).Cells(CPSales.Name).Value = Val(dt.Rows(i)("Sales"))
                Amount = Amount + (Val(Val(dt.Rows(i)("Sales"))))


                CPDGV.Rows(sno).Cells(CPCard.Name).Value = Val(dt.Rows(i)("Card"))
                Card = Card + (Val(Val(dt.Rows(i)("Card"))))

                CPDGV.Rows(sno).Cells(CPCredit.Name).Value = Val(dt.Rows(i)("Credit"))
                Credit = Credit + (Val(Val(dt.Rows(i)("Credit"))))

                CPDGV.Rows(sno).Cells(CPCash.Name).Value = (Val(dt.Rows(i)("Cash")))
                cash = cash + (Val(Val(dt.Rows(i)("Cash"))))

                CPDGV.Rows(sno).Cells(CPUPI.Name).Value = (Val(dt.Rows(i)("UPI")))
                UPI = UPI + (Val(Val(dt.Rows(i)("upi"))))

                CPDGV.Rows(sno).Cells(CPSClose.Name).Value = (dt.Rows(i)("Manager"))

                CPDGV.Rows(sno).Cells(CPExpense.Name).Value = (Val(dt.Rows(i)("Expense")))
                Expense = Val(Expense + Val(dt.Rows(i)("Expense")))


                CPDGV.Rows(sno).Cells(CPVar.Name).Value = (Val(dt.Rows(i)("Vari")))
                vari = Val(vari + Val(dt.Rows(i)("Vari")))

                ' Each detail receipt is the sum of that row's card, credit, cash and UPI amounts;
                ' for example 10 + 15 + 20 + 5 = 50.
                CPDGV.Rows(sno).Cells(CPReceipt.Name).Value = (Val(dt.Rows(i)("Card"))) + (Val(dt.Rows(i)("Credit"))) + (Val(dt.Rows(i)("Cash")) + (Val(dt.Rows(i)("UPI"))))


                CPDGV.Rows(sno).Cells(CPStatus.Name).Value = (dt.Rows(i)("Status"))

                ' Flushes the final group's totals into its header, since no later manager change
                ' will do it.
                If i = dt.Rows.Count - 1 Then
                    CPDGV.Rows(r_no).Cells(CPSales.Name).Value = Val(Amount)

                    CPDGV.Rows(r_no).Cells(CPCard.Name).Value = Val(Card)
                    CPDGV.Rows(r_no).Cells(CPCash.Name).Value = Val(cash)
                    CPDGV.Rows(r_no).Cells(CPUPI.Name).Value = Val(UPI)
                    CPDGV.Rows(r_no).Cells(CPCredit.Name).Value = Val(Credit)
                    CPDGV.Rows(r_no).Cells(CPVar.Name).Value = Val(vari)
                    CPDGV.Rows(r_no).Cells(CPExpense.Name).Value = Val(Expense)

                    CPDGV.Rows(r_no).Cells(CPReceipt.Name).Value = Val(Card + cash + UPI + Credit + Expense)


                End If
                ' The counter moves once per detail row so that sno stays equal to the number of
                ' grid rows added.
                sno = sno + 1
            Next


        Catch ex As Exception
            ' Errors are reported in a message box, and the grid keeps only the rows added before
            ' the failure.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
