Imports System.Reflection
Imports CyneRen

''' <summary>
''' J23-J28, the petrol bunk's day: shifts, shift closing, pump management, the pump reading sheet, the shift reports and
''' the vehicle service, driven through the screens as the main window opens them. Each test makes its own accounts,
''' nozzles and tanks (unique names) and removes every row it made, its shift included.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class BunkTests

    ''' <summary>
    ''' The main window, fetched from the project's form collection; every screen under test is
    ''' opened through its Open_Screen. Tests read and set its Shift_ID as the current shift.
    ''' </summary>
    Private Main As MAINFORM
    ''' <summary>
    ''' The text of every message box answered through Reply, in the order the boxes appeared. It is
    ''' cleared in each SetUp, so an assertion compares one test's whole sequence.
    ''' </summary>
    Private ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' The run prefix: "BK", the creation time as MMddHHmm, then four upper-case hex characters.
    ''' Every name a test creates contains it, so Clean finds all the rows with one LIKE pattern.
    ''' </summary>
    Private Uniq As String
    ''' <summary>
    ''' Dates on which a test wrote Pumpreading_Body or Bunk_Stock rows that hang on no account of
    ''' this run. TearDown deletes every such row of those dates.
    ''' </summary>
    Private Days As List(Of Date)
    ''' <summary>
    ''' IDs of the rows SetUp makes for each test: two staff accounts, two nozzle accounts and the
    ''' tank both nozzles point to.
    ''' </summary>
    Private Manager, Salesman, Petrol, Diesel, Tank As Integer

    <SetUp>
    Public Sub Make()
        ' Clears any dialog answer left over from an earlier test, so it cannot fire on this
        ' test's first dialog.
        Dialogs.Reset() : Messages.Clear()
        ' The screens open inside the main window, so it is shown before any test opens one.
        Main = CyneRen.My.MyProject.Forms.MAINFORM
        Main.Show()
        ' The rows of a run that was stopped before its TearDown (named BK + the time made) go after 30 minutes
        For Each R As DataRow In Table("Select Name From Master_Account Where Name Like 'BK% MANAGER'").Rows
            ' Receives the creation time parsed from a leftover run prefix.
            Dim Made As Date
            ' The first word of a leftover manager name is that run's whole prefix, guid part
            ' included. Clean then matches only that run's rows.
            Dim Stale = CStr(R(0)).Split(" "c)(0)
            ' Characters 2 to 9 are the MMddHHmm stamp; Math.Min keeps Substring in range for a
            ' shorter name, whose parse then fails. Rows made at 14:30 are removed from 15:01 on,
            ' but kept at 14:50 while their run may still be going. A name that does not parse is
            ' removed at once.
            If Not Date.TryParseExact(Stale.Substring(2, Math.Min(8, Stale.Length - 2)), "MMddHHmm", Nothing, Globalization.DateTimeStyles.None, Made) OrElse Math.Abs((Date.Now - Made).TotalMinutes) > 30 Then Clean(Stale)
        Next
        ' Two runs started in the same minute still differ in the four guid characters.
        Uniq = "BK" & Date.Now.ToString("MMddHHmm") & Guid.NewGuid().ToString("N").Substring(0, 4).ToUpper ' upper case: a printed "ff" comes back from the PDF as one ligature
        ' Each test starts with its own empty list, so TearDown deletes only the dates of the test
        ' that just ran.
        Days = New List(Of Date)
        ' The manager and the salesman are staff accounts told apart by Profession. The attendance
        ' and search dialogs find them by these exact names.
        Manager = Account(Uniq & " MANAGER", "staff", "Manager")
        Salesman = Account(Uniq & " SALESMAN", "staff", "Salesman")
        ' The tank's Capacity is the prefix plus "KL", the same string that keys its
        ' Tank_Measurement rows in J25 and in Clean. Max(ID) picks this insert's row because the
        ' name is unique to the run.
        Tank = Insert("Insert Into Tank_Master(Name,Capacity,OILType,Description) Values(@N,@C,'PETROL',@N); Select Max(ID) From Tank_Master Where Name=@N", "@N", Uniq, "@C", Uniq & "KL")
        ' Nozzles are NOSIL accounts of type 6, each with its product as Parent, both on the test
        ' tank. Their names end with the prefix, which is how AssignNozzles picks exactly these
        ' two. They start with the product name, which the printout patterns in J24 match.
        Petrol = Account("PETROL " & Uniq, "NOSIL", "", 6, "PETROL", Tank)
        Diesel = Account("DIESEL " & Uniq, "NOSIL", "", 6, "DIESEL", Tank)
        ' Adds product rows named 'petrol' and 'diesel' with ShortName set to the prefix, so Clean
        ' can remove them. Rate takes the highest rate over all rows of a name, so the expected
        ' rate can also come from rows the test did not make.
        Exec("Insert Into Master_Product(Name,ShortName,Parent,IsGroup,Salesrate) Values('petrol',@U,'petrol',0,100.5),('diesel',@U,'diesel',0,90.25)", "@U", Uniq)
    End Sub

    <TearDown>
    Public Sub Remove()
        ' Assigning Nothing to a default form instance disposes it. The next test then opens new
        ' screens instead of ones still showing this test's shift and rows.
        With CyneRen.My.MyProject.Forms
            .Shitclosing = Nothing : .Pump_Management = Nothing : .Pumpreading = Nothing : .frmShiftModify = Nothing : .frmShift_Daily_Management_Generate = Nothing
        End With
        ' J25 changes this option in memory only; reading it back from General_Settings restores
        ' it for later tests.
        Main.GENERAL_OPTIONS_1("DAILY_REPORT") = Scalar("Select Value1 From General_Settings Where Description='DAILY_REPORT'")
        ' Removes this run's accounts, shifts, products and tank before the by-date deletes.
        Clean(Uniq)
        ' Dates chosen in J25 and J26 lie hundreds of days or decades back, so deleting every row
        ' of those dates is unlikely to touch live data.
        For Each D In Days
            Exec("Delete From Pumpreading_Body Where Date=@D", "@D", D)
            Exec("Delete From Bunk_Stock Where Date=@D", "@D", D)
        Next
        ' Tests set Shift_ID directly or leave a shift open. Re-reading the open shift from the
        ' database makes the main window agree with Shift_Register again.
        Main.Shift_ID = General_Class.SingleInteger("Select ID From Shift_Register Where Status='OPEN'", False)
    End Sub

    ''' <summary>Removes every row a test named U made: its accounts and what hangs on them, its shifts, products and tank.</summary>
    Private Sub Clean(ByVal U As String)
        ' Matches any account whose name contains the prefix, such as "BK... MANAGER" and "PETROL
        ' BK...". Each account's dependent rows are deleted before the account itself.
        For Each R As DataRow In Table("Select ID From Master_Account Where Name Like @U", "@U", "%" & U & "%").Rows
            ' Order matters: Vehicleserviceinfo rows are found through Vehicleservice, so they go
            ' before it, and Master_Account goes last.
            For Each Statement As String In {"Delete From Pumpreading_body Where Pumpname=@ID Or Salesman=@ID", "Delete From Shiftamount_Body Where Salesman=@ID", "Delete From Shiftclose_Header Where Salesman=@ID",
                             "Delete From Shift_Register Where Manager=@ID", "Delete From Vehicleserviceinfo Where Tid In (Select ID From Vehicleservice Where Vehicle=@ID)", "Delete From Vehicleservice Where Vehicle=@ID", "Delete From Master_Account Where ID=@ID"}
                Exec(Statement, "@ID", R(0))
            Next
        Next
        ' Shifts named prefix + status (ShiftRow) or the bare prefix (J27) go by name. Tank
        ' readings are found by the tank's ID, so they go before Tank_Master, and the measurements
        ' are keyed by the "KL" string.
        For Each Statement As String In {"Delete From Shift_Register Where Name Like @U + '%'", "Delete From Master_Product Where ShortName=@U", "Delete From Tank_Reading Where TankName In (Select ID From Tank_Master Where Name=@U)",
                         "Delete From Tank_Master Where Name=@U", "Delete From Tank_Measurement Where tankname=@U + 'KL'"}
            Exec(Statement, "@U", U)
        Next
    End Sub

    ' ---- J23 ----
    <Test>
    Public Sub J23_ShiftRegisterOpensTheShiftAndShiftModifyClosesAndReopensIt()
        ' OpenShift saves a shift through the register screen and returns its ID.
        Dim ID = OpenShift()
        ' Saving the register makes the new shift the main window's current shift.
        Assert.That(Main.Shift_ID, Iz.EqualTo(ID))
        Assert.That(Scalar("Select Status From Shift_Register Where ID=@ID", "@ID", ID), Iz.EqualTo("OPEN"))
        Dim M = DirectCast(Main.Open_Screen("frmShiftModify"), frmShiftModify)
        ' Each Status click, confirmed Yes, flips the shift: OPEN to CLOSED here, back to OPEN on
        ' the next call. Shift_ID follows it, 0 while closed and the ID while open.
        ModifyStatus(M, ID, True)
        Assert.That(Scalar("Select Status From Shift_Register Where ID=@ID", "@ID", ID), Iz.EqualTo("CLOSED"))
        Assert.That(Main.Shift_ID, Iz.EqualTo(0))
        ModifyStatus(M, ID, True)
        Assert.That(Scalar("Select Status From Shift_Register Where ID=@ID", "@ID", ID), Iz.EqualTo("OPEN"))
        Assert.That(Main.Shift_ID, Iz.EqualTo(ID))
        ' The third flip leaves the shift closed with no current shift, so no open shift outlives
        ' the test.
        ModifyStatus(M, ID, True)
        Assert.That(Main.Shift_ID, Iz.EqualTo(0))
    End Sub

    ' ---- J24 ----
    <Test>
    Public Sub J24_ShiftClosing_AttendanceNozzlesReadingsPaymentStaffCloseAndShiftReport()
        Dim Shift = OpenShift()
        ' The main window's closing item opens the default Shitclosing instance, read on the next
        ' line.
        Main.SI_PUMB_CLOSING.PerformClick()
        Dim S = CyneRen.My.MyProject.Forms.Shitclosing
        ' LShift's Tag carries the ID of the shift the screen is working on.
        Assert.That(Val(S.LShift.Tag), Iz.EqualTo(Shift))
        ' Attendance; two helpers on duty with no manager
        Exec("Insert Into Shiftclose_Header(Salesman,Shift,Status,Amount) Values(@S,@Sh,'OPEN',500),(@S,@Sh,'OPEN',300)", "@S", Account(Uniq & " HELPER", "staff", "Salesman"), "@Sh", Shift)
        ' The attendance dialog gets the run's salesman checked and a start time of 08:00 today.
        Dialogs.Answer(Sub(f)
                           Dim A = DirectCast(f, frmSTAFFAttendance)
                           A.CSTAFF.SetItemChecked(A.CSTAFF.Items.IndexOf(Uniq & " SALESMAN"), True)
                           A.MCalender.Value = Date.Today.AddHours(8)
                           A.BTNOK.PerformClick()
                       End Sub)
        S.BTNAttendance.PerformClick()
        ' Attendance opens a header for the salesman in this shift carrying the manager, found
        ' here by all three.
        Dim HID As Integer = Scalar("Select ID From Shiftclose_Header Where Salesman=@S And Status='OPEN' And Shift=@Sh And Manager=@M", "@S", Salesman, "@Sh", Shift, "@M", Manager)
        Assert.That(HID, Iz.GreaterThan(0))
        ' the helpers come first, under a header row of their own that carries their total
        Assert.That(S.ADgv.Rows(0).Cells("AStarttime").Value, Iz.EqualTo("Manager:"))
        ' Row 0 is that header row; its ASales must equal the sum of rows 1 and 2: 500 + 300 =
        ' 800.
        Assert.That({Val(S.ADgv.Rows(0).Cells("ASales").Value), Val(S.ADgv.Rows(1).Cells("ASales").Value) + Val(S.ADgv.Rows(2).Cells("ASales").Value)}, Iz.EqualTo({800, 800}))
        ' Two nozzles
        S.Shift_Entry_Register.PerformClick()
        ' Assigns the run's two nozzles to the salesman; this adds one OPEN reading per nozzle
        ' under the salesman's header.
        AssignNozzles(Sub() S.BTNAddNosil.PerformClick())
        Dim PR As Integer = Scalar("Select ID From Pumpreading_body Where HID=@H And Pumpname=@P And Status='OPEN' And Shift=@Sh", "@H", HID, "@P", Petrol, "@Sh", Shift)
        Dim DR As Integer = Scalar("Select ID From Pumpreading_body Where HID=@H And Pumpname=@P And Status='OPEN'", "@H", HID, "@P", Diesel)
        ' A new reading takes its rate from the product.
        Assert.That(CDec(Scalar("Select Salesrate From Pumpreading_body Where ID=@ID", "@ID", PR)), Iz.EqualTo(Rate("petrol")))
        ' Readings
        EditRow(S.dgv, PR, "Opening", 1000) : EditRow(S.dgv, PR, "Closing", 1100.5) : EditRow(S.dgv, PR, "Testing", 2)
        EditRow(S.dgv, DR, "Opening", 500) : EditRow(S.dgv, DR, "Closing", 560)
        ' Each reading's sales is rounded to 2 places on its own, so the expected total adds two
        ' rounded amounts.
        Dim Sales = Math.Round(98.5D * Rate("petrol"), 2) + Math.Round(60D * Rate("diesel"), 2)
        Assert.That(CDec(Scalar("Select Balance From Pumpreading_body Where ID=@ID", "@ID", PR)), Iz.EqualTo(98.5D))
        Assert.That(CDec(Scalar("Select Sum(Sales) From Pumpreading_body Where HID=@H", "@H", HID)), Iz.EqualTo(Sales))
        ' Close both readings, then the salesman's PAYMENT through the collection dialog, cash over 10 short
        For Each R In {PR, DR}
            AnswerDate(Date.Today.AddHours(14))
            ClickRow(S.dgv, RowOf(S.dgv, R), "Status")
        Next
        Assert.That(Scalar("Select Count(*) From Pumpreading_body Where HID=@H And Status='CLOSE'", "@H", HID), Iz.EqualTo(2))
        ' The salesman's own row in the reading grid is the one whose Pumpname Tag is the header
        ' ID. Once every nozzle is closed, its Status offers PAYMENT.
        Dim Head = S.dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) Val(r.Cells("Pumpname").Tag) = HID)
        Assert.That(Head.Cells("Status").Value, Iz.EqualTo("PAYMENT"))
        ' Cash is the sales less 10, rounded down, so the shortfall is at least 10 and under 11.
        ' For sales of 14312.43, cash is 14302 and the variance is −10.43.
        Dim Shown As String = "", Cash = Math.Floor(Sales - 10)
        ' The payment click asks for a time first, then opens the collection dialog; the answers
        ' are set up in that order.
        AnswerDate(Date.Today.AddHours(14))
        Dialogs.Answer(Sub(f)
                           Dim C = DirectCast(f, frmShiftCollection)
                           ' Cash is entered as hundreds plus ones: 14302 becomes 143
                           ' hundred-notes and 2 ones.
                           C.T100.Text = CStr(Math.Floor(Cash / 100)) : C.T1.Text = CStr(Cash Mod 100)
                           ' The variance is read as the dialog shows it, before OK closes it.
                           Shown = C.LVariance.Text
                           C.BTNOk.PerformClick()
                       End Sub)
        ClickRow(S.dgv, Head.Index, "Status")
        Assert.That(CDec(Shown), Iz.EqualTo(Cash - Sales))
        Dim H = Table("Select Petrol,Diesel,Amount,Cash,Variance,Status From Shiftclose_Header Where ID=@H", "@H", HID).Rows(0)
        ' The header keeps litres per product, the amount due, the cash and cash minus amount.
        Assert.That({CDec(H("Petrol")), CDec(H("Diesel")), CDec(H("Amount")), CDec(H("Cash")), CDec(H("Variance"))}, Iz.EqualTo({98.5D, 60D, Sales, Cash, Cash - Sales}))
        ' Settling payment leaves the staff row open; closing it is a separate step.
        Assert.That(H("Status"), Iz.EqualTo("OPEN"))
        ' Staff close: the collection does not open again
        S.ATTENDANCE_TAB.PerformClick()
        ' Counts the dialogs seen so far. The close below must add exactly one, the time prompt,
        ' which shows the collection did not reopen.
        Dim Seen = Dialogs.Seen.Count
        AnswerDate(Date.Today.AddHours(15))
        ' The attendance grid closes a staff row on a mouse click of its AStatus cell.
        MouseClickRow(S.ADgv, RowOf(S.ADgv, HID), "AStatus")
        Assert.That(Scalar("Select Status From Shiftclose_Header Where ID=@H", "@H", HID), Iz.EqualTo("CLOSED"))
        Assert.That(Dialogs.Seen.Count, Iz.EqualTo(Seen + 1))
        ' The shift daily report of the shift's date
        S.BackstageViewTabItem1.PerformClick()
        ' The daily report is hosted in REPS_Panel and starts on the shift's date in yyyy-MM-dd
        ' form.
        Dim Report = S.REPS_Panel.Controls.OfType(Of frmShift_Daily_Generate).Single()
        Assert.That(Report.Datevalue, Iz.EqualTo(Format(Date.Today, "yyyy-MM-dd")))
        Report.BTN_Showdata.PerformClick()
        Dim Grid = Report.CPanel.Controls.OfType(Of frmShift_Daily_Analysis).Single().DGV
        ' One grid row per reading of the salesman, two here, whose sales add up to the computed
        ' total.
        Dim Mine = Grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Convert.ToString(r.Cells("Salesman").Value) = Uniq & " SALESMAN").ToList()
        Assert.That(Mine.Count, Iz.EqualTo(2))
        Assert.That(Mine.Sum(Function(r) CDec(r.Cells("Sales").Value)), Iz.EqualTo(Sales))
        Report.BTN_Print.PerformClick()
        ' The printout text is taken while the preview's print button is clicked; the prefix is
        ' passed to Printed.
        Dim Printout = Printed(Uniq, Sub() Report.CPanel.Controls.OfType(Of PRINT_Preview_Control).Single().Button1.PerformClick())
        ' Each nozzle's line must show its own sales with two decimals, followed by CLOSE.
        Assert.That(Printout, Does.Match("PETROL .* " & Format(Math.Round(98.5D * Rate("petrol"), 2), "0.00") & " CLOSE").And.Match("DIESEL .* " & Format(Math.Round(60D * Rate("diesel"), 2), "0.00") & " CLOSE"))
        ' The Total line must carry the last grid row's Sales exactly as the grid formats it.
        Assert.That(Printout, Does.Match("Total .* " & Grid.Rows(Grid.RowCount - 1).Cells("Sales").FormattedValue & "\s"))
    End Sub

    ' ---- J25 ----
    <Test>
    Public Sub J25_PumpManagement_ReadingsOfTheDateTankStockSavedAndDailyReport()
        ' A date 400 to 3399 days back, far from live rows, recorded so its rows are deleted by
        ' date.
        Dim D = Date.Today.AddDays(-400 - New Random().Next(3000)) : Days.Add(D)
        ' A shift ID far above usual ones. It never gets a Shift_Register row; it only tags the
        ' reading and the tank row.
        Dim Shift = 900000000 + New Random().Next(1000000)
        ' A closed reading: 1250 − 1000 = 250 by meter, 245 after 5 testing, at a rate of 100
        ' makes 24500.
        Exec("Insert Into Pumpreading_body(Date,StartTime,Pumpname,Salesman,Opening,Closing,Testing,Balance,Salesrate,Sales,Status,Shift) Values(@D,@D,@P,@S,1000,1250,5,245,100,24500,'CLOSE',@Sh)", "@D", D, "@P", Petrol, "@S", Salesman, "@Sh", Shift)
        ' Yesterday's closing quantity, saved in another shift, is today's opening stock
        Exec("Insert Into Tank_Reading(TankName,Date,ShiftID,OpeningStock,Receipt,CumulativeSales,ClosingDIP,ClosingQty) Values(@T,@D,@Sh,0,0,0,0,5000)", "@T", Tank, "@D", D.AddDays(-1), "@Sh", Shift - 1)
        ' A dip chart with two points, 40 → 4000 and 41 → 4100; any other dip has no row.
        Exec("Insert Into Tank_Measurement(tankname,dip,Volume) Values(@L,40,4000),(@L,41,4100)", "@L", Uniq & "KL")
        ' Pump management saves the current shift into Tank_Reading.ShiftID, checked below.
        Main.Shift_ID = Shift
        Dim P = DirectCast(Main.Open_Screen("Pump_Management"), Pump_Management)
        ' The date button opens a month calendar, answered with the chosen date.
        Dialogs.Answer(Sub(f)
                           DirectCast(f, frmMonthCalender).MCalender.SetDate(D)
                           f.DialogResult = DialogResult.OK
                       End Sub)
        P.tdate.PerformClick()
        ' The caption shows the date day first.
        Assert.That(P.tdate.Caption, Iz.EqualTo(Format(D, "dd/MM/yyyy")))
        Assert.That(RowOf(P.Dgv, Scalar("Select ID From Pumpreading_body Where Pumpname=@P And Date=@D", "@P", Petrol, "@D", D)), Iz.GreaterThanOrEqualTo(0))
        Dim T = P.TDgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) Val(r.Cells("TankName").Tag) = Tank).Index
        ' Opening 5000 is the previous day's ClosingQty. Meter sales 250 and net sales 245 come
        ' from the reading inserted above.
        Assert.That(Val(P.TDgv.Rows(T).Cells("Openingstock").Value), Iz.EqualTo(5000))
        Assert.That(Val(P.TDgv.Rows(T).Cells("SalesByMETER").Value), Iz.EqualTo(250))
        Assert.That(Val(P.TDgv.Rows(T).Cells("NETSales").Value), Iz.EqualTo(245))
        ' Setting a cell value does not run the grid's end-edit handling, so it is raised by
        ' reflection, as after a user's edit.
        P.TDgv.Rows(T).Cells("Receipt").Value = 300 : Raise(P.TDgv, "OnCellEndEdit", New DataGridViewCellEventArgs(P.TDgv.Columns("Receipt").Index, T))
        P.TDgv.Rows(T).Cells("ClosingDIP").Value = 50 : Raise(P.TDgv, "OnCellEndEdit", New DataGridViewCellEventArgs(P.TDgv.Columns("ClosingDIP").Index, T))
        ' A dip outside the chart gives a closing quantity of 0 rather than an error.
        Assert.That(P.TDgv.Rows(T).Cells("ClosingQuantity").Value, Iz.EqualTo(0), "no measurement at dip 50")
        P.TDgv.Rows(T).Cells("ClosingDIP").Value = 40.35 : Raise(P.TDgv, "OnCellEndEdit", New DataGridViewCellEventArgs(P.TDgv.Columns("ClosingDIP").Index, T))
        Assert.That(Val(P.TDgv.Rows(T).Cells("ClosingQuantity").Value), Iz.EqualTo(4070), "dip 40.35: 4000 + 100 * 3.5 * 0.2")
        P.TDgv.Rows(T).Cells("ClosingDIP").Value = 41 : Raise(P.TDgv, "OnCellEndEdit", New DataGridViewCellEventArgs(P.TDgv.Columns("ClosingDIP").Index, T))
        ' After three dip edits, the date must still have a single Tank_Reading row, so each edit
        ' updates the row rather than adding one.
        Dim Saved = Table("Select OpeningStock,Receipt,ClosingDIP,ClosingQty,ShiftID From Tank_Reading Where TankName=@T And Date=@D", "@T", Tank, "@D", D)
        Assert.That(Saved.Rows.Count, Iz.EqualTo(1))
        Assert.That({CDec(Saved.Rows(0)(0)), CDec(Saved.Rows(0)(1)), CDec(Saved.Rows(0)(2)), CDec(Saved.Rows(0)(3)), CDec(Saved.Rows(0)(4))}, Iz.EqualTo({5000D, 300D, 41D, 4100D, CDec(Shift)}))
        ' Book closing 5000 + 300 - 245 = 5055, measured 4100
        Assert.That(Val(P.TDgv.Rows(T).Cells("ClosingStock").Value), Iz.EqualTo(5055))
        ' Variation is measured minus book: 4100 − 5055 = −955.
        Assert.That(Val(P.TDgv.Rows(T).Cells("Variation").Value), Iz.EqualTo(-955))
        ' The daily report by pump
        Main.GENERAL_OPTIONS_1("DAILY_REPORT") = "Pump_Read_Analysis"
        P.Daily_Report.PerformClick()
        Dim Report = P.REP_Panel.Controls.OfType(Of Pump_Management_Generate).Single()
        Report.BTN_Showdata.PerformClick()
        Dim Grid = Report.CPanel.Controls.OfType(Of Pump_Read_Analysis).Single().DGV
        Assert.That(Grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) Convert.ToString(r.Cells("Pump").Value) = "PETROL " & Uniq), Iz.EqualTo(1))
        ' The report publishes its grid through the settings' Daily_DGV, which the print path
        ' reads.
        Assert.That(CyneRen.My.MySettings.Default.Daily_DGV, Iz.SameAs(Grid))
    End Sub

    ' ---- J26 ----
    <Test>
    Public Sub J26_PumpReadingSheet_DayFirstCulture_SavesTheDayAndOpensItsDailyReport()
        Dim R As New Random
        ' A day from 13 to 28 can never be read as a month and exists in every month, so a
        ' day/month swap under en-GB would show. Both days go into Days for deletion.
        Dim D As New Date(1980 + R.Next(30), R.Next(1, 13), R.Next(13, 29)) : Days.Add(D) : Days.Add(D.AddDays(-1))
        ' The previous day's closing of 700 is what the sheet must offer as the opening.
        Exec("Insert Into Pumpreading_Body(Date,Pumpname,Opening,Closing,Testing,Balance,Salesrate) Values(@D,@P,650,700,0,50,100)", "@D", D.AddDays(-1), "@P", Petrol)
        Dim Culture = Threading.Thread.CurrentThread.CurrentCulture
        ' The culture is switched to en-GB (day first) for the screen's date handling and restored
        ' in Finally.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            Dim PR = DirectCast(Main.Open_Screen("Pumpreading"), Pumpreading)
            Dialogs.Answer(Sub(f)
                               DirectCast(f, frmMonthCalender).MCalender.SetDate(D)
                               f.DialogResult = DialogResult.OK
                           End Sub)
            PR.tdate.PerformClick()
            ' The petrol row is found by the nozzle ID in its GPumpname Tag.
            Dim Row = PR.dgv.Rows.Cast(Of DataGridViewRow).Single(Function(x) Val(x.Cells("GPumpname").Tag) = Petrol).Index
            Assert.That(Val(PR.dgv.Rows(Row).Cells("GOpening").Value), Iz.EqualTo(700))
            PR.dgv.Rows(Row).Cells("GClosing").Value = 760
            Raise(PR.dgv, "OnCellEndEdit", New DataGridViewCellEventArgs(PR.dgv.Columns("GClosing").Index, Row))
            ' 760 − 700 = 60.
            Assert.That(Val(PR.dgv.Rows(Row).Cells("GBalance").Value), Iz.EqualTo(60))
            Dialogs.Answer(Sub(f)
                               ' Types 5000 into the first text box among the dialog's controls
                               ' and their direct children, then presses its accept button.
                               f.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(c.Controls.Cast(Of Control))).OfType(Of TextBox).First().Text = "5000"
                               f.AcceptButton.PerformClick()
                           End Sub)
            ' Clicking the petrol stock field opens the input dialog answered above.
            Raise(PR.PetrolTxt, "OnClick", EventArgs.Empty)
            ' Answers the save confirmation, keeping its text.
            Reply()
            PR.BTN_Save.PerformClick()
            Assert.That(Messages, Iz.EqualTo({"Stored Successfully"}))
            Dim Saved = Table("Select Opening,Closing,Balance From Pumpreading_Body Where Date=@D And Pumpname=@P", "@D", D, "@P", Petrol)
            Assert.That({CDec(Saved.Rows(0)(0)), CDec(Saved.Rows(0)(1)), CDec(Saved.Rows(0)(2))}, Iz.EqualTo({700D, 760D, 60D}))
            ' Exactly one Bunk_Stock row for the day, holding the typed petrol stock.
            Assert.That(Table("Select Petrol From Bunk_Stock Where Date=@D", "@D", D).Rows.Cast(Of DataRow).Select(Function(x) CDec(x(0))), Iz.EqualTo({5000D}))
            PR.BTN_Dailyreport.PerformClick()
            ' Held as Object so Datevalue is read late-bound; the type is checked by name.
            Dim Report As Object = PR.REP_Panel.Controls(0)
            Assert.That(Report.GetType().Name, Iz.EqualTo("Daily_Generate"))
            ' The report date is yyyy-MM-dd whatever the thread culture is.
            Assert.That(Report.Datevalue, Iz.EqualTo(D.ToString("yyyy-MM-dd")))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Culture
        End Try
    End Sub

    ' ---- J27 ----
    <Test>
    Public Sub J27_ShiftDailyManagementReport_ShowsTheCurrentShiftsCollection()
        ' A closed shift named exactly the prefix. The management report takes the shift's name as
        ' its Datevalue.
        Dim Shift = Insert("Insert Into Shift_Register(Name,Date,Shift,Manager,Status) Values(@N,@D,'DAY',@M,'CLOSED'); Select Max(ID) From Shift_Register Where Name=@N", "@N", Uniq, "@D", Date.Today, "@M", Manager)
        ' Two closed staff rows. One is 13706.10 paid as 10000 cash plus 3706.10 card, with no
        ' variance; the other is 10250 against 10100 cash, a variance of −150.
        Exec("Insert Into Shiftclose_Header(StartTime,Salesman,Manager,Shift,Status,Petrol,Amount,Cash,Card,Variance) Values(@T,@S,@M,@Sh,'CLOSED',20,13706.10,10000,3706.10,0),(@T,@S2,@M,@Sh,'CLOSED',0,10250,10100,0,-150)",
             "@T", Date.Now, "@S", Salesman, "@S2", Account(Uniq & " SALESMAN2", "staff", "Salesman"), "@M", Manager, "@Sh", Shift)
        ' The report reads the current shift from Shift_ID.
        Main.Shift_ID = Shift
        Dim G = DirectCast(Main.Open_Screen("frmShift_Daily_Management_Generate"), frmShift_Daily_Management_Generate)
        Assert.That(G.Datevalue, Iz.EqualTo(Uniq))
        G.BTN_Showdata.PerformClick()
        Dim Grid = G.CPanel.Controls.OfType(Of frmShift_Daily_Manager_Analysis).Single().DGV
        ' Two staff rows plus the Total row.
        Assert.That(Grid.Rows.Count, Iz.EqualTo(3))
        Assert.That({Grid.Rows(0).Cells("Salesman").Value, Grid.Rows(0).Cells("Manager").Value, Grid.Rows(2).Cells("Shift").Value}, Iz.EqualTo({Uniq & " SALESMAN", Uniq & " MANAGER", "Total"}))
        ' The total variance is 0 + (−150).
        Assert.That(CDec(Grid.Rows(2).Cells("Variance").Value), Iz.EqualTo(-150D))
        G.BTN_Print.PerformClick()
        Assert.That(CyneRen.My.MySettings.Default.Daily_DGV, Iz.SameAs(Grid))
        ' The print title is "SHIFT " followed by the shift name.
        Assert.That(CyneRen.My.MySettings.Default.Daily_ReportTitle, Iz.EqualTo("SHIFT " & Uniq))
        Assert.That(G.CPanel.Controls.Cast(Of Control).Any(Function(c) c.Name = "Print"))
        ' The portrait page prints each figure whole
        Dim Printout = Printed(Uniq, Sub() G.CPanel.Controls.OfType(Of PRINT_Preview_Control).Single().Button1.PerformClick())
        ' Totals: 13706.10 + 10250 = 23956.10 amount, 10000 + 10100 = 20100.00 cash, 3706.10 card,
        ' −150.00 variance.
        Assert.That(Printout, Does.Match(" 13706\.10 +0 +10000\.00 +3706\.10 ").And.Match("Total .* 23956\.10 .* 20100\.00 +3706\.10 .* -150\.00\s"))
    End Sub

    ' ---- J28 ----
    <Test>
    Public Sub J28_VehicleService_AddServiceWithDistanceThenItsReceiptsAndPayments()
        ' A vehicle is an account under the "vehicle" root.
        Dim Vehicle = Account(Uniq & " TN01", "vehicle", "")
        Dim Distance As String = ""
        ' The distance is read from the dialog before OK: 12450 − 12000 = 450.
        Dialogs.Answer(Sub(f)
                           Dim A = DirectCast(f, frmAddService)
                           A.TService.Text = "Oil change" : A.TAmount.Text = "1500" : A.TReadFrom.Text = "12000" : A.TReadTo.Text = "12450"
                           Distance = A.TDistance.Text
                           A.SimpleButton1.PerformClick()
                       End Sub)
        ' After the service is saved, the receipts and payments dialog opens. It gets an advance
        ' received of 1000 and labour paid of 500.
        Dialogs.Answer(Sub(f)
                           Dim V = DirectCast(f, frmVehicleService)
                           V.dgv.Rows.Add("Advance", 1000, 0) : V.dgv.Rows.Add("Labour", 0, 500)
                           V.SimpleButton1.PerformClick()
                       End Sub)
        ' The vehicle account ID is passed as the screen's argument.
        Main.Open_Screen("frmAddService", CStr(Vehicle))
        Assert.That(Distance, Iz.EqualTo("450"))
        ' The saved service is found by its vehicle, distance and amount.
        Dim TID As Integer = Scalar("Select ID From Vehicleservice Where Vehicle=@V And Distance=450 And Amount=1500", "@V", Vehicle)
        Assert.That(Scalar("Select Count(*) From Vehicleserviceinfo Where Tid=@T", "@T", TID), Iz.EqualTo(2))
        Dim Balance As String = ""
        ' Reopening the service by its ID shows the totals; the answer reads them and then presses
        ' tabort.
        Dialogs.Answer(Sub(f)
                           Dim V = DirectCast(f, frmVehicleService)
                           Balance = V.TVehicle.Text & "|" & V.LReceipt.Text & "|" & V.LPayment.Text & "|" & V.LBalance.Text
                           V.tabort.PerformClick()
                       End Sub)
        Main.Open_Screen("frmVehicleService", CStr(TID))
        ' The title joins vehicle and service with " : "; the balance is 1000 − 500 = 500.
        Assert.That(Balance, Iz.EqualTo(Uniq & " TN01 : Oil change|1000|500|500"))
        ' Pressing tabort here leaves the service with no detail rows.
        Assert.That(Scalar("Select Count(*) From Vehicleserviceinfo Where Tid=@T", "@T", TID), Iz.EqualTo(0))
    End Sub

    ' ---- The rules the jobs rest on ----
    <Test>
    Public Sub Readings_BalanceAndSalesPerReading_AndTheCloseRules()
        ' Readings, a header and a shift are inserted directly, and Shift_ID is set by hand, so no
        ' register screen is involved.
        Dim Shift = ShiftRow("OPEN")
        Dim HID = Header(Shift, "OPEN")
        Dim PR = Reading(HID, Petrol, Shift, "OPEN")
        Main.Shift_ID = Shift
        Dim S = DirectCast(Main.Open_Screen("Shitclosing"), Shitclosing)
        ' Balance is 1300 − 1200 − 3 = 97, and sales are 97 × 95.5 = 9263.5.
        EditRow(S.dgv, PR, "Opening", 1200) : EditRow(S.dgv, PR, "Closing", 1300) : EditRow(S.dgv, PR, "SalesRate", 95.5) : EditRow(S.dgv, PR, "Testing", 3)
        Assert.That(Table("Select Balance,Sales From Pumpreading_body Where ID=@ID", "@ID", PR).Rows(0).ItemArray.Select(Function(v) CDec(v)), Iz.EqualTo({97D, 9263.5D}))
        ' A closing of 0 clears both balance and sales rather than making them negative.
        EditRow(S.dgv, PR, "Closing", 0)
        Assert.That(Table("Select Balance,Sales From Pumpreading_body Where ID=@ID", "@ID", PR).Rows(0).ItemArray.Select(Function(v) CDec(v)), Iz.EqualTo({0D, 0D}))
        ' A reading closes only when complete: closing below opening is refused
        EditRow(S.dgv, PR, "Closing", 1100)
        ' Closing 1100 is below the opening 1200, so closing the reading is refused with "Invalid
        ' Entry".
        Reply()
        ClickRow(S.dgv, RowOf(S.dgv, PR), "Status")
        ' The staff cannot close with an open nozzle, nor unpaid
        Reply()
        ' The reading is still open, so the staff row cannot close.
        MouseClickRow(S.ADgv, RowOf(S.ADgv, HID), "AStatus")
        ' The reading is closed directly, so the next refusal can only be the unpaid collection.
        Exec("Update Pumpreading_body Set Status='CLOSE' Where ID=@ID", "@ID", PR)
        Reply()
        MouseClickRow(S.ADgv, RowOf(S.ADgv, HID), "AStatus")
        ' The three refusals come in the order they were provoked.
        Assert.That(Messages, Iz.EqualTo({"Invalid Entry", "Please Close NOSIL", "Please settle Payment of user"}))
        Assert.That(Scalar("Select Status From Shiftclose_Header Where ID=@H", "@H", HID), Iz.EqualTo("OPEN"))
    End Sub

    <Test>
    Public Sub Collection_TotalsFromEntriesAndNotes_AndTheVariance()
        ' A staff header under a closed shift, used only to key the collection's saved entries.
        Dim HID = Header(ShiftRow("CLOSED"), "OPEN")
        ' The collection form is built directly with its header and salesman; LAMOUNT is the
        ' amount due, 3900.
        Dim C As New frmShiftCollection With {.HID = HID, .SalesmanID = Salesman}
        C.LAMOUNT.Text = "3900"
        Dim Shown As New List(Of String)
        C.Show()
        ' Each entry is added through the amount dialog: name, type and amount.
        For Each E In {"CARD|500", "UPI|300", "CREDIT|200", "EXPENSE|100"}
            Dialogs.Answer(Sub(a)
                               Dim Amount = DirectCast(a, frmShiftamount)
                               Amount.TName.Text = Uniq : Amount.Ttype.Text = E.Split("|"c)(0) : Amount.TAmount.Text = E.Split("|"c)(1)
                               Amount.SimpleButton1.PerformClick()
                           End Sub)
            C.BTNAdd.PerformClick()
        Next
        ' Note counts: five 500s, one 200 and one 50.
        C.T500.Text = "5" : C.T200.Text = "1" : C.T50.Text = "1"
        Shown.AddRange({C.LCARD.Text, C.LUPI.Text, C.LCREDIT.Text, C.TExpense.Text, C.TCASH.Text, C.LBalance.Text, C.LVariance.Text})
        ' A click on the expense row's TDelete cell removes that entry.
        Raise(C.DGV, "OnCellClick", New DataGridViewCellEventArgs(C.DGV.Columns("TDelete").Index, C.DGV.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("TType").Value) = "EXPENSE").Index))
        Shown.AddRange({C.TExpense.Text, C.LVariance.Text})
        C.Dispose()
        ' Cash 2500+200+50 = 2750; balance 500+300+200+2750+100 = 3850; variance 3850-3900 = -50
        ' A delete keeps the typed note counts: 3850-100-3900 = -150
        Assert.That(Shown.Select(Function(t) Val(t)), Iz.EqualTo({500, 300, 200, 100, 2750, 3850, -50, 0, -150}))
        ' Entries are stored as they are added and the deleted one is removed, leaving three rows.
        Assert.That(Scalar("Select Count(*) From Shiftamount_Body Where HID=@H", "@H", HID), Iz.EqualTo(3))
    End Sub

    <Test>
    Public Sub Shift_CloseAndReopenRules()
        ' Rows named prefix + "OPEN" and prefix + "CLOSED"; the status messages begin with the
        ' shift name.
        Dim Open = ShiftRow("OPEN"), Closed = ShiftRow("CLOSED")
        Dim HID = Header(Open, "OPEN")
        Dim PR = Reading(HID, Petrol, Open, "OPEN")
        Dim M = DirectCast(Main.Open_Screen("frmShiftModify"), frmShiftModify)
        ' Plain OK answers the refusal box; ModifyStatus without Confirm expects a message, not a
        ' question.
        Reply()
        ' The shift still has an open reading, then an open staff row; each refusal names what is
        ' left open.
        ModifyStatus(M, Open, False)
        Exec("Update Pumpreading_body Set Status='CLOSE' Where ID=@ID", "@ID", PR)
        Reply()
        ModifyStatus(M, Open, False)
        Exec("Update Shiftclose_Header Set Status='CLOSED' Where ID=@ID", "@ID", HID)
        Reply()
        ' Reopening a shift while another is open is refused.
        ModifyStatus(M, Closed, False)
        ' Only the text before the first comma of each message is compared.
        Assert.That(Messages.Select(Function(x) x.Split(","c)(0)), Iz.EqualTo({Uniq & "OPEN Pump Nosil Readings not closed ", Uniq & "OPEN shiftattendance not closed ", "Please Close All Shift"}))
        Assert.That(Scalar("Select Status From Shift_Register Where ID=@ID", "@ID", Closed), Iz.EqualTo("CLOSED"))
        ' With its reading and staff row closed, the open shift closes once the question is
        ' answered Yes.
        ModifyStatus(M, Open, True)
        Assert.That(Scalar("Select Status From Shift_Register Where ID=@ID", "@ID", Open), Iz.EqualTo("CLOSED"))
    End Sub

    <Test>
    Public Sub PumpManagement_NosilCloseAllResetOpenAndRemoveOpen()
        Dim Shift = ShiftRow("OPEN")
        Dim HID = Header(Shift, "OPEN")
        Main.Shift_ID = Shift
        Dim P = DirectCast(Main.Open_Screen("Pump_Management"), Pump_Management)
        ' Selects the meter register view before nozzles are assigned.
        P.Pump_METER_Register.PerformClick()
        AssignNozzles(Sub() P.BTNAddNosil.PerformClick())
        ' The new reading carries the header, shift, manager and the product's rate.
        Dim PR As Integer = Scalar("Select ID From Pumpreading_body Where HID=@H And Pumpname=@P And Shift=@Sh And Manager=@M And Salesrate=@R", "@H", HID, "@P", Petrol, "@Sh", Shift, "@M", Manager, "@R", Rate("petrol"))
        Assert.That(RowOf(P.Dgv, PR), Iz.GreaterThanOrEqualTo(0))
        Assert.That(Scalar("Select Salesrate From Pumpreading_body Where HID=@H And Pumpname=@P", "@H", HID, "@P", Diesel), Iz.EqualTo(Rate("diesel")))
        ' Only the petrol reading gets a complete reading; diesel stays at 0 to 0.
        Exec("Update Pumpreading_body Set Opening=100,Closing=150 Where ID=@ID", "@ID", PR)
        AnswerDate(Date.Today.AddHours(9))
        ' Close All closes the complete petrol reading and leaves diesel open. Ordering by
        ' Pumpname puts petrol first because its account was made first, with a lower ID.
        P.BTNCloseall.PerformClick()
        Assert.That(Table("Select Pumpname,Status From Pumpreading_body Where HID=@H Order By Pumpname", "@H", HID).Rows.Cast(Of DataRow).Select(Function(r) r(0) & r(1)), Iz.EqualTo({Petrol & "CLOSE", Diesel & "OPEN"}))
        ' Reset Open asks first; Yes reopens the closed reading.
        Reply(DialogResult.Yes)
        P.BTNResetopen.PerformClick()
        Assert.That(Scalar("Select Status From Pumpreading_body Where ID=@ID", "@ID", PR), Iz.EqualTo("OPEN"))
        Reply(DialogResult.Yes)
        ' Removing open entries deletes both readings, since both are open now.
        P.BTN_REMOVE_OPEN_ENTRIES.PerformClick()
        Assert.That(Scalar("Select Count(*) From Pumpreading_body Where HID=@H", "@H", HID), Iz.EqualTo(0))
    End Sub

    ' ---- Helpers ----
    Private Function OpenShift() As Integer
        ' Assume makes the test inconclusive, not failed, when the database already has an open
        ' shift or at least two shifts today.
        Assume.That(Scalar("Select Count(*) From Shift_Register Where Status='OPEN'"), Iz.EqualTo(0), "another shift is open")
        Assume.That(Scalar("Select Count(Distinct Shift) From Shift_Register Where Date=@D", "@D", Date.Today), Iz.LessThan(2), "today's shifts are taken")
        Dialogs.Answer(Sub(f)
                           Dim R = DirectCast(f, frmShiftregister)
                           ' The register gets the first entry of its shift list and the run's
                           ' manager.
                           R.tshift.SelectedIndex = 0
                           R.tmanager.Text = Uniq & " MANAGER"
                           R.SimpleButton1.PerformClick()
                       End Sub)
        Dim Frm = Main.Open_Screen("frmShiftregister")
        ' The saved shift is found by the register form's Text, used as the shift name.
        Dim ID = CInt(Scalar("Select ID From Shift_Register Where Name=@N And Status='OPEN'", "@N", Frm.Text))
        Return ID
    End Function

    Private Function ShiftRow(ByVal Status As String) As Integer
        ' Only an OPEN row needs the check; a CLOSED row can sit beside a live open shift.
        If Status = "OPEN" Then Assume.That(Scalar("Select Count(*) From Shift_Register Where Status='OPEN'"), Iz.EqualTo(0), "another shift is open")
        ' The name is the prefix followed by the status, which Clean and the shift-rule messages
        ' depend on.
        Dim ID = Insert("Insert Into Shift_Register(Name,Date,Shift,Manager,Status) Values(@N,@D,'DAY',@M,@S); Select Max(ID) From Shift_Register Where Name=@N", "@N", Uniq & Status, "@D", Date.Today, "@M", Manager, "@S", Status)
        Return ID
    End Function

    Private Function Header(ByVal Shift As Integer, ByVal Status As String) As Integer
        ' Max(ID) for the salesman picks the row just inserted, since the salesman is unique to
        ' the run.
        Return Insert("Insert Into Shiftclose_Header(StartTime,Salesman,Manager,Shift,Status) Values(@T,@S,@M,@Sh,@St); Select Max(ID) From Shiftclose_Header Where Salesman=@S", "@T", Date.Now, "@S", Salesman, "@M", Manager, "@Sh", Shift, "@St", Status)
    End Function

    Private Function Reading(ByVal HID As Integer, ByVal Pump As Integer, ByVal Shift As Integer, ByVal Status As String) As Integer
        ' A reading of today with all figures 0 and a rate of 100, under the given header, shift
        ' and status.
        Return Insert("Insert Into Pumpreading_body(HID,StartTime,Date,Pumpname,Salesman,Opening,Closing,Testing,Balance,Salesrate,Status,Manager,Shift) Values(@H,@T,@D,@P,@S,0,0,0,0,100,@St,@M,@Sh); Select Max(ID) From Pumpreading_body Where HID=@H",
                      "@H", HID, "@T", Date.Now, "@D", Date.Today, "@P", Pump, "@S", Salesman, "@St", Status, "@M", Manager, "@Sh", Shift)
    End Function

    ''' <summary>Answers the staff search with the salesman and the nozzle list with this test's two nozzles.</summary>
    Private Sub AssignNozzles(ByVal Click As Action)
        ' The staff search is answered with the salesman's name, and its ID in the text box's Tag.
        Dialogs.Answer(Sub(f)
                           Dim Search = DirectCast(f, frmSEARCHDIALOG)
                           Search.SEARCHTXT.Text = Uniq & " SALESMAN" : Search.SEARCHTXT.Tag = Salesman
                           f.DialogResult = DialogResult.OK
                       End Sub)
        Dialogs.Answer(Sub(f)
                           Dim N = DirectCast(f, frmNOSIlassign)
                           For i = 0 To N.CNOSIL.Items.Count - 1
                               ' Checks exactly the items whose value ends with the prefix,
                               ' SetUp's two nozzles, and unchecks all others.
                               N.CNOSIL.SetItemChecked(i, CStr(N.CNOSIL.Items(i).Value).EndsWith(Uniq))
                           Next
                           N.MCalender.Value = Date.Today.AddHours(8)
                           N.BTNOK.PerformClick()
                       End Sub)
        ' Both answers are set up before the click that opens the dialogs.
        Click()
    End Sub

    ''' <summary>Answers the next message box, keeping its text in Messages.</summary>
    Private Sub Reply(Optional ByVal Result As DialogResult = DialogResult.OK)
        Dialogs.Answer(Sub(f)
                           ' The message form's private msgbox_text field holds the text. When a
                           ' form has no such field, Dialogs.AllText is used instead.
                           Dim Text = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                           Messages.Add(If(Text Is Nothing, Dialogs.AllText(f), CStr(Text.GetValue(f))))
                           f.DialogResult = Result
                       End Sub)
    End Sub

    Private Sub AnswerDate(ByVal Value As Date)
        Dialogs.Answer(Sub(f)
                           ' Answers the next time prompt with the given date and time.
                           DirectCast(f, frmDatesearch).MCalender.Value = Value
                           f.DialogResult = DialogResult.OK
                       End Sub)
    End Sub

    Private Sub ModifyStatus(ByVal M As frmShiftModify, ByVal ID As Integer, ByVal Confirm As Boolean)
        ' A status change asks for confirmation first, so the Yes answer must be set up before the
        ' click.
        If Confirm Then Reply(DialogResult.Yes)
        ' The click goes to the Status cell of the row whose Tag is the shift ID.
        Raise(M.Dgv, "OnCellClick", New DataGridViewCellEventArgs(M.Dgv.Columns("Status").Index, RowOf(M.Dgv, ID)))
    End Sub

    Private Function Rate(ByVal Product As String) As Decimal
        ' The highest rate among non-group products of that name, matching what the screens put on
        ' new readings.
        Return CDec(Scalar("Select Max(Salesrate) From Master_Product Where Name=@N And IsGroup=0", "@N", Product))
    End Function

    Private Function Account(ByVal Name As String, ByVal Root As String, ByVal Profession As String, Optional ByVal Type As Integer = 0, Optional ByVal Parent As String = "", Optional ByVal TankID As Integer = 0) As Integer
        ' The ID is the highest existing ID plus one, set in the insert itself. The account is
        ' then read back by its unique name.
        Dim ID = Insert("Insert Into Master_Account(ID,Name,ROOT,Profession,AccountType,Parent,Tank,IsGroup) Select IsNull(Max(ID),0)+1,@N,@R,@P,@T,@Pa,@Tk,0 From Master_Account; Select ID From Master_Account Where Name=@N",
                        "@N", Name, "@R", Root, "@P", Profession, "@T", Type, "@Pa", Parent, "@Tk", TankID)
        Return ID
    End Function

    ''' <summary>The grid row whose Tag is the given row ID (-1 when none).</summary>
    Private Function RowOf(ByVal G As DataGridView, ByVal ID As Object) As Integer
        ' Tags compare by Val, so "12" and 12 match. An ID of 0 matches nothing, because every
        ' untagged row also gives Val 0.
        Dim Row = G.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) Val(r.Tag) = Val(ID) AndAlso Val(ID) <> 0)
        Return If(Row Is Nothing, -1, Row.Index)
    End Function

    ''' <summary>Types a value into a cell and leaves it, as the user does.</summary>
    Private Sub EditRow(ByVal G As DataGridView, ByVal ID As Integer, ByVal Column As String, ByVal Value As Object)
        ' A missing row gives −1 and then an out-of-range error at the next line.
        Dim Row = RowOf(G, ID)
        G.Rows(Row).Cells(Column).Value = Value
        Raise(G, "OnCellEndEdit", New DataGridViewCellEventArgs(G.Columns(Column).Index, Row))
    End Sub

    Private Sub ClickRow(ByVal G As DataGridView, ByVal Row As Integer, ByVal Column As String)
        Raise(G, "OnCellClick", New DataGridViewCellEventArgs(G.Columns(Column).Index, Row))
    End Sub

    Private Sub MouseClickRow(ByVal G As DataGridView, ByVal Row As Integer, ByVal Column As String)
        ' A single left click at (1, 1) inside the cell.
        Raise(G, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(G.Columns(Column).Index, Row, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
    End Sub

    Private Sub Raise(ByVal Target As Object, ByVal Method As String, ByVal Args As EventArgs)
        ' The protected On... method is found by the exact type of the args. Invoking it raises
        ' the event on the control, so the screen's own handlers run.
        Target.GetType().GetMethod(Method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {Args.GetType()}, Nothing).Invoke(Target, {Args})
    End Sub

    Private Function Insert(ByVal Sql As String, ByVal ParamArray Values() As Object) As Integer
        ' Each SQL batch inserts and then selects the ID; the first column of that result is
        ' converted to Integer.
        Return CInt(General_Class.SingleObject(Sql, Values))
    End Function

    Private Function Scalar(ByVal Sql As String, ByVal ParamArray Values() As Object) As Object
        Return General_Class.SingleObject(Sql, Values)
    End Function

    Private Function Table(ByVal Sql As String, ByVal ParamArray Values() As Object) As DataTable
        Return General_Class.Get_Datatable(Sql, Values)
    End Function

    Private Sub Exec(ByVal Sql As String, ByVal ParamArray Values() As Object)
        General_Class.Cmd_Execute(Sql, Values)
    End Sub

End Class
