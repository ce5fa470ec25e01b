' Manages pump readings for the shift whose Shift_Register status is OPEN. The load handler finds
' that shift and fills the shift, manager and date captions. It enables only one of the open or
' close buttons, then fills the pump grid and attendance. BTNAddNosil_Click inserts one OPEN
' Pumpreading_body row for each item checked for a salesman with an OPEN Shiftclose_Header, then
' reloads the grid. LShift.Tag (the open shift's ID, 0 when there is none) and Manage_r are set at
' load and read when rows are inserted.
Partial Public Class Shitclosing
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BTNAddNosil_Click(sender As System.Object, e As System.EventArgs) Handles BTNAddNosil.Click
        ' With no open shift the tag stays 0 from the load handler, so no readings can be added.
        If Val(LShift.Tag) = 0 Then Exit Sub
        Dim frmSearch As New CyneRen.frmSEARCHDIALOG
        frmSearch.Tag = "STAFF"
        ' This SQL fragment admits only staff whose ID is the Salesman of an OPEN
        ' Shiftclose_Header, and the search dialog receives it through AccessibleDescription.
        frmSearch.AccessibleDescription = " And ID  In (Select Salesman from Shiftclose_Header Where Status='OPEN') "
        If frmSearch.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim frm As New frmNOSIlassign
            frm.TSalesman.Text = frmSearch.SEARCHTXT.Text
            frm.TSalesman.Tag = frmSearch.SEARCHTXT.Tag
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim HID, Nosil As Integer
                For J As Integer = 0 To frm.CNOSIL.CheckedItems.Count - 1
                    ' The header ID comes from the picked salesman's OPEN Shiftclose_Header, found
                    ' through the ID kept in the search text's Tag.
                    HID = General_Class.SingleInteger("Select ID from Shiftclose_Header Where Salesman='" & Val(frmSearch.SEARCHTXT.Tag) & "' And Status='OPEN'", False)
                    ' The checked item's text is matched to Master_Account by Name, with single
                    ' quotes doubled so the literal stays intact.
                    Nosil = General_Class.SingleInteger("Select ID from Master_Account where  Name='" & Replace(CStr(frm.CNOSIL.CheckedItems(J)), "'", "''") & "'", False)
                    Dim salesrate As Decimal = 0
                    ' The rate depends on the item's lowercase prefix. For example, "Diesel 2"
                    ' takes the diesel product's highest salesrate. Items starting with power,
                    ' speed or xtra share the highest rate among all products with those prefixes,
                    ' and any other item keeps 0.
                    If frm.CNOSIL.CheckedItems(J).ToLower.StartsWith("diesel") Then
                        salesrate = General_Class.SingleDecimal("Select Convert(Decimal(15,2),Max(salesrate)) from Master_product where name='diesel' AND IsGroup=0")
                    ElseIf frm.CNOSIL.CheckedItems(J).ToLower.StartsWith("petrol") Then
                        salesrate = General_Class.SingleDecimal("select Convert(Decimal(15,2),Max(salesrate)) from Master_product where name='petrol' AND IsGroup=0 ")
                    ElseIf frm.CNOSIL.CheckedItems(J).ToLower.StartsWith("oil") Then
                        salesrate = General_Class.SingleDecimal("select Convert(Decimal(15,2),Max(salesrate)) from Master_product where name='oil' AND IsGroup=0 ")
                    ElseIf frm.CNOSIL.CheckedItems(J).ToLower.StartsWith("power") _
                    Or frm.CNOSIL.CheckedItems(J).ToLower.StartsWith("speed") _
                            Or frm.CNOSIL.CheckedItems(J).ToLower.StartsWith("xtra") Then
                        salesrate = General_Class.SingleDecimal("select Convert(Decimal(15,2),Max(salesrate)) from Master_product where (name like 'power%' or name like 'xtra%'  or name like 'speed%') AND IsGroup=0")
                    End If
                    ' Opening is the highest Closing ever recorded for the same pump, or 0 when
                    ' the pump has no rows. The other readings and amounts start at 0 with status
                    ' OPEN. StartTime takes date and time from MCalender, while Date takes only
                    ' its date part.
                    General_Class.Cmd_Execute("Insert Into Pumpreading_body (HID,StartTime,Date,Pumpname,Salesman,Opening,Closing,Testing,Balance,Salesrate,Card,Credit,Cash,UPI,Status,Manager,Shift)" _
                                          & "Values('" & HID & "','" & Format(frm.MCalender.Value, "yyyy-MM-dd HH:mm:ss") & "','" & Format(frm.MCalender.Value, "yyyy-MM-dd") & "','" & Val(Nosil) & "','" & Val(frm.TSalesman.Tag) & "'," _
                                           & "IsNull((Select MAX(Closing) from Pumpreading_body Where Pumpname='" & Nosil & "'),0),'0','0','0','" & salesrate & "','0','0','0','0','OPEN','" & Manage_r & "','" & Val(LShift.Tag) & "')")
                Next
                LoadPump()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid as one green heading row per salesman, followed by that salesman's
    ''' readings. The heading's Sales cell holds the group's total.
    ''' </summary>
    Sub LoadPump()
        Try
            Dim dt As New DataTable

            dgv.Rows.Clear()
            ' Ordering by salesman name keeps each salesman's rows together, which the grouping
            ' loop relies on. A stored CLOSE shows as CLOSED, and any other status shows as CLOSE.
            dt = General_Class.Get_Datatable("Select ID,HID,Salesman as Salesmans, Convert(nvarchar(20),Starttime) as StartTime,(Select Name from Master_Account where ID=B.Pumpname) as PumpName,(Select Name from Master_Account Where ID=B.Salesman) as Salesman,Opening,Closing,Testing,Balance,Salesrate,IsNull(Sales,0) as Sales,Card,Credit,Cash,UPI, (Case When Status='CLOSE' THEN 'CLOSED' ELSE 'CLOSE' END) AS Status From Pumpreading_body b Where HID In (Select ID from Shiftclose_Header where Status='OPEN') AND (Status='OPEN' OR Status='CLOSE') And Shift='" & Val(MAINFORM.Shift_ID) & "' Order By Salesman")
            ' HeadID is the next grid row index and SumID is the current group's heading row.
            ' TotalS sums sales, and ClosedCount counts readings not yet CLOSED.
            Dim HeadID As Integer = 0
            Dim PrevHead As String = ""
            Dim SumID As Integer = 0
            Dim TotalS As Decimal = 0
            Dim ClosedCount As Integer = 0
            For Items As Integer = 0 To dt.Rows.Count - 1
                If dt.Rows(Items)("Salesman") <> PrevHead Then
                    dgv.Rows.Add()
                    ' This closes off the previous group. For example, if salesman A's readings
                    ' sit in rows 1–2, row 0 receives their summed sales when B's heading is added
                    ' at row 3. On the first item SumID is 0, the new row itself, and it is
                    ' overwritten later.
                    dgv.Rows(SumID).Cells(Sales.Name).Value = Val(TotalS)
                    ' PAYMENT appears only when every reading in the group is CLOSED; otherwise
                    ' the cell is blank.
                    If ClosedCount = 0 Then
                        dgv.Rows(SumID).Cells(Status.Name).Value = "PAYMENT"
                    Else
                        dgv.Rows(SumID).Cells(Status.Name).Value = ""
                    End If

                    ' The heading row shows the salesman's name, keeps the header ID in the
                    ' Pumpname tag and keeps the salesman ID in the Status tag.
                    dgv.Rows(HeadID).Cells(Pumpname.Name).Value = dt.Rows(Items)("Salesman")
                    dgv.Rows(HeadID).Cells(Pumpname.Name).Tag = dt.Rows(Items)("HID")
                    dgv.Rows(HeadID).Cells(Status.Name).Tag = dt.Rows(Items)("Salesmans")
                    dgv.Rows(HeadID).DefaultCellStyle.BackColor = Color.Green
                    dgv.Rows(HeadID).DefaultCellStyle.ForeColor = Color.White
                    PrevHead = dt.Rows(Items)("Salesman")
                    SumID = HeadID
                    TotalS = 0
                    ClosedCount = 0
                    HeadID = HeadID + 1
                End If

                dgv.Rows.Add()
                dgv.Rows(HeadID).Tag = dt.Rows(Items)("ID")
                ' The serial number runs across the whole table and does not restart per salesman.
                dgv.Rows(HeadID).Cells(GSNo.Name).Value = Items + 1
                dgv.Rows(HeadID).Cells(Pumpname.Name).Value = dt.Rows(Items)("Pumpname")
                dgv.Rows(HeadID).Cells(StartTime.Name).Value = dt.Rows(Items)("StartTime")
                dgv.Rows(HeadID).Cells(Opening.Name).Value = dt.Rows(Items)("Opening")
                dgv.Rows(HeadID).Cells(Closing.Name).Value = dt.Rows(Items)("Closing")
                dgv.Rows(HeadID).Cells(Testing.Name).Value = dt.Rows(Items)("Testing")
                dgv.Rows(HeadID).Cells(Balance.Name).Value = dt.Rows(Items)("Balance")
                dgv.Rows(HeadID).Cells(SalesRate.Name).Value = dt.Rows(Items)("Salesrate")
                dgv.Rows(HeadID).Cells(Sales.Name).Value = Val(dt.Rows(Items)("Sales"))
                dgv.Rows(HeadID).Cells(Status.Name).Value = dt.Rows(Items)("Status")
                TotalS = TotalS + Val(dgv.Rows(HeadID).Cells(Sales.Name).Value)
                ' Closed readings turn red and cannot be edited. All other readings count toward
                ' the group's open total.
                If dgv.Rows(HeadID).Cells(Status.Name).Value = "CLOSED" Then
                    dgv.Rows(HeadID).Cells(Status.Name).ReadOnly = True
                    dgv.Rows(HeadID).DefaultCellStyle.BackColor = Color.Red
                    dgv.Rows(HeadID).DefaultCellStyle.ForeColor = Color.White
                Else
                    dgv.Rows(HeadID).Cells(Status.Name).Style.BackColor = Color.Green
                    dgv.Rows(HeadID).Cells(Status.Name).Style.ForeColor = Color.White
                    ClosedCount = ClosedCount + 1
                End If
                HeadID = HeadID + 1
                ' The last group has no following heading to finish it, so its total and status
                ' are written here. An empty table adds no rows at all.
                If dt.Rows.Count - 1 = Items Then
                    dgv.Rows(SumID).Cells(Sales.Name).Value = Val(TotalS)
                    If ClosedCount = 0 Then
                        dgv.Rows(SumID).Cells(Status.Name).Value = "PAYMENT"
                    Else
                        dgv.Rows(SumID).Cells(Status.Name).Value = ""
                    End If
                End If
            Next

        Catch ex As Exception
            ' A failure shows the message and leaves whatever rows were already added.
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub Rep_Panel_ADD()
        REPS_Panel.Visible = True
        Dim R_P1 As New frmShift_Daily_Generate()
        R_P1.Datevalue = Datevalue
        R_P1.tdate.Text = tdate.Caption
        ' A Form must stop being top-level before it can be hosted inside a panel.
        R_P1.TopLevel = False
        R_P1.Loadform(Datevalue)
        Me.REPS_Panel.Dock = DockStyle.Fill
        ' The controls are copied into an array first, because disposing them while enumerating
        ' the live collection would change that collection. This lets each earlier report form be
        ' disposed once the panel is cleared.
        Dim oldControls(Me.REPS_Panel.Controls.Count - 1) As Control
        Me.REPS_Panel.Controls.CopyTo(oldControls, 0)
        Me.REPS_Panel.Controls.Clear()
        For Each oldControl As Control In oldControls
            oldControl.Dispose()
        Next
        Me.REPS_Panel.Controls.Add(R_P1)
        R_P1.Show()
    End Sub
    Private Sub Shitclosing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.REPS_Panel.Visible = False
        Mdgv.Columns(mpower.Name).HeaderText = MAINFORM.Powername
        LShift.Caption = ""
        ' The captions and tag are reset so that, when no shift is open, the screen shows NO SHIFT
        ' and tag 0.
        LShift.Tag = 0
        LCurrentShift.Caption = "NO SHIFT"
        LManager.Caption = ""
        tdate.Caption = ""
        Manage_r = 0
        ATTENDANCE_TAB.Selected = True
        LShift.Tag = General_Class.SingleInteger("Select id from Shift_Register where status='OPEN'", False)
        If Val(LShift.Tag) <> 0 Then
            LShift.Caption = General_Class.SingleString("Select Name from Shift_Register where status='OPEN'")
            Manage_r = General_Class.SingleInteger("Select Manager from Shift_Register where status='OPEN'", False)
            LCurrentShift.Caption = General_Class.SingleString("Select shift from Shift_Register where status='OPEN'")
            LManager.Caption = General_Class.SingleString("Select Name from Master_Account where id='" & Manage_r & "'")
        End If

        ' Exactly one of the shift-open and shift-close buttons is enabled, depending on whether
        ' an open shift was found.
        If LShift.Tag = 0 Then
            BTNShiftopen.Enabled = True
            BTNSHIFTCLOSE.Enabled = False
        Else
            BTNShiftopen.Enabled = False
            BTNSHIFTCLOSE.Enabled = True
        End If
        If Val(LShift.Tag) <> 0 Then

            Dim Shiftdate As DataTable = General_Class.Get_Datatable("Select Date from Shift_Register where status='OPEN'")
            If Shiftdate.Rows.Count <> 0 Then
                ' The caption uses the display format, and the Tag keeps yyyy-MM-dd for Datevalue
                ' below.
                tdate.Caption = Format(Shiftdate.Rows(0).Item(0), "dd/MM/yyyy")
                tdate.Tag = Format(Shiftdate.Rows(0).Item(0), "yyyy-MM-dd")
            End If
        End If
        ' The shift's date (else today) starts the shift report and the month picker.
        Datevalue = If(Val(LShift.Tag) <> 0, tdate.Tag, Format(Now.Date, "yyyy-MM-dd"))

        ' These pickers start at today, whatever the shift's date.
        LRDate.Text = Format(Now.Date, "dd/MM/yyyy") : LRDate.Tag = Format(Now.Date, "yyyy-MM-dd")
        CPDate.Text = Format(Now.Date, "dd/MM/yyyy") : CPDate.Tag = Format(Now.Date, "yyyy-MM-dd")
        LMonth.Text = Format(Now.Date, "MMMM-yyyy") : LMonth.Tag = Format(Now.Date, "MMMM-yyyy")
        ' The pump grid filters by MAINFORM.Shift_ID rather than LShift.Tag.
        LoadPump()
        LoadAttendance()
    End Sub
End Class
