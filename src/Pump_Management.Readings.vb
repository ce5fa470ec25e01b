' Handles the pump and tank reading screen: it recalculates meter balances and sales in Dgv, rolls
' them up into green group header rows, and closes readings in Pumpreading_body. Grid edits flow
' through the CellEndEdit handlers, which recompute a row and write it back; a closed pump row
' triggers a tank reload and a StoreTank pass. Datevalue holds the working date as yyyy-MM-dd for
' queries while tdate shows dd/MM/yyyy, and load and date change both set these before calling
' LoadPump and LoadTank. StockValue derives book stock from tank figures and compares it with a
' volume looked up for the closing dip, and SumStock totals the results by product.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraBars.Ribbon
Imports System.ComponentModel
Partial Public Class Pump_Management
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Recomputes row i's balance (closing minus opening minus testing) and sales (rate times
    ''' balance), zeroing both while closing is 0, then rebuilds every group total. Example: opening
    ''' 1000, closing 1250, testing 5 and rate 100 give balance 245 and sales 24500. Any exception
    ''' ends the pass silently, which can leave totals partly updated.
    ''' </summary>
    Public Sub Summation(Optional ByVal i As Integer = 0)
        Dim cin As Integer
        Dim cout As Integer
        Dim r As Integer

        Dim tcashier As Decimal
        Dim cin1 As Decimal
        Try
            If Val(Dgv.Rows(i).Cells(Closing.Name).Value) = 0 Then
                Dgv.Rows(i).Cells(Balance.Name).Value = 0
                Dgv.Rows(i).Cells(Sales.Name).Value = 0
            Else
                Dgv.Rows(i).Cells(Balance.Name).Value = Math.Round(Val(Dgv.Rows(i).Cells(Closing.Name).Value) - Val(Dgv.Rows(i).Cells(Opening.Name).Value) - Val(Dgv.Rows(i).Cells(Testing.Name).Value), 2)
                Dgv.Rows(i).Cells(Sales.Name).Value = Math.Round(Val(Dgv.Rows(i).Cells(salesRate.Name).Value) * Val(Dgv.Rows(i).Cells(Balance.Name).Value), 2)
            End If
            cin = 0
            tcashier = 0
            cin1 = 0
            cout = 0
            ' Rows whose default back colour is green act as group headers, and the non-green rows
            ' below one add their Sales and Balance into it. cin starts at 0, so row 0 is taken as
            ' the first header; the first green row writes a placeholder onto itself that its own
            ' group flush later overwrites.
            For r = 0 To Dgv.Rows.Count - 1
                If Dgv.Rows(r).DefaultCellStyle.BackColor = Color.Green Then
                    Dgv.Rows(cin).Cells(Sales.Name).Value = Val(tcashier)
                    Dgv.Rows(cin).Cells(Balance.Name).Value = Val(cin1)
                    tcashier = 0
                    ' cout counts the group's rows not yet CLOSED; a header shows PAYMENT only
                    ' when all its rows are closed, otherwise an empty status.
                    If cout = 0 Then
                        Dgv.Rows(cin).Cells(status.Name).Value = "PAYMENT"
                    Else
                        Dgv.Rows(cin).Cells(status.Name).Value = ""
                    End If
                    cin = r
                    cout = 0
                    cin1 = 0
                Else
                    tcashier += Val(Dgv.Rows(r).Cells(Sales.Name).Value)
                    cin1 += Val(Dgv.Rows(r).Cells(Balance.Name).Value)
                    ' CLOSED rows are locked and painted red. Other rows colour only their status
                    ' cell, which leaves the row default colour alone, so they are never read as
                    ' headers.
                    If Dgv.Rows(r).Cells(status.Name).Value = "CLOSED" Then
                        Dgv.Rows(r).Cells(status.Name).ReadOnly = True
                        Dgv.Rows(r).DefaultCellStyle.BackColor = Color.Red
                        Dgv.Rows(r).DefaultCellStyle.ForeColor = Color.White
                    Else
                        Dgv.Rows(r).Cells(status.Name).Style.BackColor = Color.Green
                        Dgv.Rows(r).Cells(status.Name).Style.ForeColor = Color.White
                        cout += 1
                    End If
                    ' The last row has no following header to flush its group, so the running
                    ' totals are written here. Example: a header at row 0 with rows of sales 100
                    ' (CLOSED) and 50 (open) ends with sales 150 and a blank status.
                    If Dgv.Rows.Count - 1 = r Then
                        Dgv.Rows(cin).Cells(Sales.Name).Value = Val(tcashier)
                        Dgv.Rows(cin).Cells(Balance.Name).Value = Val(cin1)
                        If cout = 0 Then
                            Dgv.Rows(cin).Cells(status.Name).Value = "PAYMENT"
                        Else
                            Dgv.Rows(cin).Cells(status.Name).Value = ""
                        End If
                    End If
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv.CellClick
        Try
            ' Acts only on a click on a status cell showing CLOSE. The row needs non-zero opening,
            ' closing and rate, and closing not below opening, before it can be closed.
            If Dgv.Columns(e.ColumnIndex).Name = status.Name And Dgv.Rows(e.RowIndex).Cells(status.Name).Value = "CLOSE" Then
                If Val(Dgv.Rows(e.RowIndex).Cells(Opening.Name).Value) = 0 Or Val(Dgv.Rows(e.RowIndex).Cells(Closing.Name).Value) = 0 Or Val(Dgv.Rows(e.RowIndex).Cells(Opening.Name).Value) > Val(Dgv.Rows(e.RowIndex).Cells(Closing.Name).Value) Or Val(Dgv.Rows(e.RowIndex).Cells(salesRate.Name).Value) = 0 Then
                    MsgBox("Invalid Entry") : Exit Sub
                End If
                ' The row Tag carries the Pumpreading_body ID.
                Dim id As Integer = Val(Dgv.Rows(e.RowIndex).Tag)
                Dim a As New frmDatesearch
                Try
                    a.MCalender.Value = Date.Today
                Catch ex As Exception
                End Try
                If a.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The Status OPEN condition leaves an already closed record unchanged.
                    ' LoadPump then rebuilds the grid from the database.
                    General_Class.Cmd_Execute("Update Pumpreading_body Set TimeofClose='" & Format(a.MCalender.Value, "yyyy-MM-dd HH:mm:ss") & "',Status='" & "CLOSE" & "' Where Status='" & "OPEN" & "' And ID='" & id & "'")
                    LoadPump()
                    a.MCalender.Value = Date.Today
                End If
                a.Dispose()

            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cdgv_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv.CellEndEdit
        TankReadingsUpdate(e.ColumnIndex, e.RowIndex)
    End Sub
    ''' <summary>
    ''' Summation runs before the UPDATE so the Balance and Sales written with the edited cell
    ''' reflect the new value. The grid column's Name is used as the database column name, so the
    ''' two must match, and single quotes in the value are doubled. Errors are swallowed without
    ''' notice.
    ''' </summary>
    Public Sub TankReadingsUpdate(ByVal c As Integer, ByVal r As Integer)
        Dim id, i As Integer
        Dim columnName As String
        Dim Value As String
        Try
            columnName = Dgv.Columns(c).Name
            Value = Dgv.Rows(r).Cells(c).Value
            id = Val(Dgv.Rows(r).Tag)
            Summation(r)
            General_Class.Cmd_Execute("Update Pumpreading_body Set " & columnName & "='" & Replace(Value, "'", "''") & "',Balance='" & Val(Dgv.Rows(r).Cells(Balance.Name).Value) & "' ,Sales='" & Val(Dgv.Rows(r).Cells(Sales.Name).Value) & "' Where  ID='" & id & "'")
            ' For a closed row, tank figures are reloaded and every tank row is stored again, so
            ' tank stock follows the pump change.
            If Dgv.Rows(r).Cells(status.Name).Value = "CLOSED" Then
                LoadTank()
                For i = 0 To TDgv.RowCount - 1
                    StoreTank(i)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tdate.ItemClick
        ' Non-admin users cannot change the date while this general option is 1.
        If Not MAINFORM.Usertype.Caption = "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1.Item("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then : Exit Sub : End If
        End If
        Dim f As New frmMonthCalender
        Try
            Try
                f.MCalender.SetDate(Datevalue)
            Catch ex As Exception

            End Try
            If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Both date forms must change together before the reloads below, which read
                ' Datevalue.
                tdate.Caption = Format(f.MCalender.SelectionStart.Date, "dd/MM/yyyy")
                Datevalue = Format(f.MCalender.SelectionStart.Date, "yyyy-MM-dd")
                Shiftinfo()
                LoadPump()
                LoadTank()
                If Daily_Report.Selected = True Then
                    Rep_Panel_ADD()
                End If
            End If
        Finally
            If Not f Is Nothing Then
                f.Dispose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Ctrl+S saves through Save(0).
    ''' </summary>
    Private Sub Pumpreading_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown = True And e.KeyCode = Keys.S Then
            Save(0)
        End If
    End Sub

    ''' <summary>
    ''' When the main form has no shift (ID 0), the shift captions are left as they were. Otherwise
    ''' it looks up the shift name, stores its manager ID in Manage_r, and shows the manager's name.
    ''' </summary>
    Public Sub Shiftinfo()

        ShiftID = MAINFORM.Shift_ID
        LShift.Tag = ShiftID
        If Val(LShift.Tag) = 0 Then : Exit Sub : End If
        LShift.Caption = General_Class.SingleString("Select Name from Shift_Register where ID='" & ShiftID & "'")
        Manage_r = General_Class.SingleInteger("Select Manager from Shift_Register where  ID='" & ShiftID & "'", False)
        LShiftManager.Caption = General_Class.SingleString("Select Name from Master_Account where id='" & Manage_r & "'")

    End Sub
    Private Sub Pumpreading_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If any reading is still OPEN, the working date comes from the open reading the query
        ' returns, so an unfinished day is resumed; otherwise today is used. The refresh button
        ' reruns this whole handler.
        If Not General_Class.SingleInteger("select COUNT(*) from pumpreading_body where status='OPEN'", False) = 0 Then
            Try
                Dim d As Date = General_Class.SingleDATE("select Date from pumpreading_body where status='OPEN'")
                Datevalue = Format(d, "yyyy-MM-dd")
                tdate.Caption = Format(d, "dd/MM/yyyy")
            Catch ex As Exception

            End Try
        Else
            Try
                Datevalue = Format(Date.Today, "yyyy-MM-dd")
                tdate.Caption = Format(Date.Today, "dd/MM/yyyy")
            Catch ex As Exception

            End Try

        End If
        PR_Panel.Visible = True
        REP_Panel.Visible = False
        PR_Panel.Dock = DockStyle.Fill
        LoadPump()
        LoadTank()
        If Daily_Report.Selected = True Then
            Rep_Panel_ADD()
        End If
        Dgv.DefaultCellStyle.ForeColor = Color.Black
        TDgv.DefaultCellStyle.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Builds a fresh report form for the current date and hosts it inside REP_Panel. TopLevel
    ''' False is required before a form can be added as a child control.
    ''' </summary>
    Public Sub Rep_Panel_ADD()
        REP_Panel.Visible = True
        Dim panl As New Pump_Management_Generate
        panl.Datevalue = Datevalue
        panl.tdate.Text = tdate.Caption
        panl.TopLevel = False
        panl.Loadform(Datevalue)
        REP_Panel.Dock = DockStyle.Fill
        ' Disposing a child removes it from its parent's Controls collection, so this loop ends
        ' once the earlier report forms are gone.
        While REP_Panel.Controls.Count > 0
            REP_Panel.Controls(0).Dispose()
        End While
        REP_Panel.Controls.Clear()
        REP_Panel.Controls.Add(panl)
        panl.Show()
    End Sub
    Private Sub BackstageViewTabItem2_ItemPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles Sales_Comparision_Table.ItemPressed, Daily_Report.ItemPressed, BTNRefresh.ItemClick
        If e.Item.Caption = Sales_Comparision_Table.Caption Then
        ElseIf e.Item.Caption = Daily_Report.Caption Then
            ' dr stops a press from rebuilding the report each time; later rebuilds come from load
            ' and date change while it is selected.
            If dr = 0 Then
                Rep_Panel_ADD()
                dr = 1
            End If
        ElseIf e.Item.Caption = BTNRefresh.Caption Then
            Pumpreading_Load(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Total stock is opening plus receipt, and net sales is meter sales minus pump test.
    ''' Cumulative adds net sales to a prior total kept in the cell Tag, and closing stock is total
    ''' minus net sales. Example: opening 5000, receipt 2000, meter 1500 and test 10 give total
    ''' 7000, net 1490 and closing 5510.
    ''' </summary>
    Public Sub StockValue(ByVal i As Integer)
        TDgv.Rows(i).Cells(TotalStock.Name).Value = Val(TDgv.Rows(i).Cells(Openingstock.Name).Value) + Val(TDgv.Rows(i).Cells(Receipt.Name).Value)
        TDgv.Rows(i).Cells(NETSales.Name).Value = Val(TDgv.Rows(i).Cells(SalesByMETER.Name).Value) - Val(TDgv.Rows(i).Cells(PUMPTest.Name).Value)
        TDgv.Rows(i).Cells(CumulativeSales.Name).Value = Val(TDgv.Rows(i).Cells(NETSales.Name).Value) + Val(TDgv.Rows(i).Cells(CumulativeSales.Name).Tag)
        TDgv.Rows(i).Cells(ClosingStock.Name).Value = Val(TDgv.Rows(i).Cells(TotalStock.Name).Value) - Val(TDgv.Rows(i).Cells(NETSales.Name).Value)
        Dim uz As Decimal
        Try
            uz = Val(TDgv.Rows(i).Cells(ClosingDIP.Name).Value)
            Dim btm As Integer = Convert.ToInt32(Math.Floor(uz))
            Dim top As Integer = Convert.ToInt32(Math.Ceiling(uz))
            Dim tankLabel As String
            ' The lookup key is the text after the first slash in the tank name. A name without a
            ' slash throws, and the catch leaves closing quantity and variation as they were.
            tankLabel = TDgv.Rows(i).Cells(TankName.Name).Value.ToString.Split("/")(1)
            Dim btmA, topA As Decimal
            btmA = General_Class.SingleDecimal("Select Volume from Tank_Measurement Where dip='" & btm & "' and tankname='" & Replace(tankLabel, "'", "''") & "'")
            topA = General_Class.SingleDecimal("Select Volume from Tank_Measurement Where dip='" & top & "'  and tankname='" & Replace(tankLabel, "'", "''") & "'")
            Dim po As String
            ' The dip's fraction in tenths; a whole-number dip gives 0, leaving the floor volume.
            po = 0 : Try : po = (uz - btm) * 10 : Catch ex As Exception : End Try
            ' Interpolates between the table volumes for the whole dips either side. The fraction
            ' in tenths is scaled by 0.2. Example: dip 45.3, volume 9000 at 45 and 9100 at 46,
            ' gives 9000 + 100 * 3 * 0.2 = 9060; dip 45.35 gives 9070.
            Dim xUz As Decimal = Convert.ToDouble(btmA) + (Decimal.Subtract(topA, btmA) * po * 0.2)
            TDgv.Rows(i).Cells(ClosingQuantity.Name).Value = Math.Round(xUz, 0)
            ' Variation is measured quantity minus book closing stock, so 5600 against 5510 gives
            ' 90. It is forced to 0 when the measured quantity is 0.
            TDgv.Rows(i).Cells(Variation.Name).Value = Val(TDgv.Rows(i).Cells(ClosingQuantity.Name).Value) - Val(TDgv.Rows(i).Cells(ClosingStock.Name).Value)
            If Val(TDgv.Rows(i).Cells(ClosingQuantity.Name).Value) = 0 Then
                TDgv.Rows(i).Cells(Variation.Name).Value = 0
            End If
        Catch ex As Exception
        End Try
        ' Runs even after a failed dip lookup, so the product totals stay current.
        SumStock()
    End Sub
    ''' <summary>
    ''' Totals closing stock by the product held in each row's Openingstock cell Tag. Rows tagged
    ''' other than PETROL, DIESEL or POWER are left out.
    ''' </summary>
    Public Sub SumStock()
        Dim pet, dis, pow As Decimal
        pet = 0 : dis = 0
        pow = 0
        For j As Integer = 0 To TDgv.Rows.Count - 1
            If TDgv.Rows(j).Cells(Openingstock.Name).Tag = "PETROL" Then
                pet += Val(TDgv.Rows(j).Cells(ClosingStock.Name).Value)
            End If
            If TDgv.Rows(j).Cells(Openingstock.Name).Tag = "DIESEL" Then
                dis += Val(TDgv.Rows(j).Cells(ClosingStock.Name).Value)
            End If
            If TDgv.Rows(j).Cells(Openingstock.Name).Tag = "POWER" Then
                pow += Val(TDgv.Rows(j).Cells(ClosingStock.Name).Value)
            End If
        Next
        POWER.Caption = "POWER:" & pow
        Petrol.Caption = "PETROL:" & pet
        DIESEL.Caption = "DIESEL:" & dis
    End Sub
    ''' <summary>
    ''' An edit anywhere in a tank row stores that row through StoreTank.
    ''' </summary>
    Private Sub TDgv_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TDgv.CellEndEdit
        Dim i As Integer = e.RowIndex
        StoreTank(i)
    End Sub
End Class
