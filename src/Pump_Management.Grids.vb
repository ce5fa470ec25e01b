Partial Public Class Pump_Management
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds Dgv from the date's Pumpreading_body rows, grouped by the Salesman text: the first
    ''' two letters of the salesman's name, a colon, then the pump's parent. Each group gets a
    ''' green, read-only header row followed by its pump rows. Summation finds the groups by that
    ''' green colour. Each pump row keeps its table ID in its Tag. Status shows "CLOSE" for an open
    ''' reading, which is the cell Dgv_CellClick reacts to, and "CLOSED" for a closed one.
    ''' </summary>
    Public Sub LoadPump()
        Try
            Dim dt As New DataTable
            Dgv.Rows.Clear()
            ' Datevalue is placed in the query as text, so it must keep the yyyy-MM-dd form that
            ' the load and date handlers give it.
            dt = General_Class.Get_Datatable("Select ID,HID,Salesman as Salesmans, Convert(nvarchar(20),Starttime) as StartTime,(Select Name from Master_Account where ID=B.Pumpname) as PumpName,(Select Parent from Master_Account where ID=B.Pumpname) as Oil,(Select Name from Master_Account Where ID=B.Salesman) as sm,Left((Select Name from Master_Account Where ID=B.Salesman),2) +':' +(Select Parent from Master_Account where ID=B.Pumpname) as Salesman,Opening,Closing,Testing,Balance,Salesrate,IsNull(Sales,0) as Sales,Card,Credit,Cash,UPI, (Case When Status='CLOSE' THEN 'CLOSED' ELSE 'CLOSE' END) AS Status From Pumpreading_body b Where  date='" & Datevalue & "' Order By Salesman")
            Dim Ritem As Integer = 0
            Dim prev As String = ""
            Dim ccc As Integer = 0
            Dim sumsales As Decimal = 0
            Dim countclosed As Integer = 0
            Dim x As Integer = 0
            Dim sumbalance As Decimal = 0
            Dim ii As Integer = 0
            For i As Integer = 0 To dt.Rows.Count - 1
                ' A new Salesman text starts a group, and the totals gathered so far are first
                ' written to the previous header, ccc. On the first row ccc is 0, which is the new
                ' header itself, so it gets 0 and a passing "PAYMENT" until its own group ends.
                If dt.Rows(i)("Salesman") <> prev Then
                    Dgv.Rows.Add()
                    Dgv.Rows(ccc).Cells(Sales.Name).Value = Val(sumsales)

                    If countclosed = 0 Then
                        Dgv.Rows(ccc).Cells(status.Name).Value = "PAYMENT"
                    Else
                        Dgv.Rows(ccc).Cells(status.Name).Value = ""
                    End If

                    Dgv.Rows(Ritem).Cells(pumpname.Name).Value = dt.Rows(i)("oil")
                    Dgv.Rows(Ritem).Cells(gsno.Name).Value = dt.Rows(i)("sm")
                    ' The status cell Tag of the header keeps the salesman's account ID.
                    Dgv.Rows(Ritem).Cells(status.Name).Tag = dt.Rows(i)("Salesmans")
                    Dgv.Rows(Ritem).DefaultCellStyle.BackColor = Color.Green
                    Dgv.Rows(Ritem).DefaultCellStyle.ForeColor = Color.White
                    Dgv.Rows(Ritem).ReadOnly = True

                    prev = dt.Rows(i)("Salesman")
                    ii = 0
                    ccc = Ritem
                    sumsales = 0
                    countclosed = 0

                    ' The balance total goes to header x, which is tracked apart from ccc. The
                    ' last group's balance is written after the loop.
                    Dgv.Rows(x).Cells(Balance.Name).Value = sumbalance
                    x = Ritem
                    sumbalance = 0
                    Ritem = Ritem + 1

                End If
                Dgv.Rows.Add()
                Dgv.Rows(Ritem).Tag = dt.Rows(i)("ID")
                ii = ii + 1
                ' gsno numbers the pump rows 1, 2, 3 within each group, while header rows show the
                ' salesman's name in that column.
                Dgv.Rows(Ritem).Cells(gsno.Name).Value = ii
                Dgv.Rows(Ritem).Cells(pumpname.Name).Value = dt.Rows(i)("Pumpname")


                Dgv.Rows(Ritem).Cells(starttime.Name).Value = dt.Rows(i)("StartTime")

                Dgv.Rows(Ritem).Cells(Opening.Name).Value = dt.Rows(i)("Opening")
                Dgv.Rows(Ritem).Cells(Closing.Name).Value = dt.Rows(i)("Closing")
                Dgv.Rows(Ritem).Cells(Testing.Name).Value = dt.Rows(i)("Testing")
                Dgv.Rows(Ritem).Cells(Balance.Name).Value = dt.Rows(i)("Balance")
                sumbalance = sumbalance + Val(dt.Rows(i)("Balance"))
                Dgv.Rows(Ritem).Cells(salesRate.Name).Value = dt.Rows(i)("Salesrate")
                Dgv.Rows(Ritem).Cells(Sales.Name).Value = Val(dt.Rows(i)("Sales"))

                Dgv.Rows(Ritem).Cells(status.Name).Value = dt.Rows(i)("Status")

                sumsales = sumsales + Val(Dgv.Rows(Ritem).Cells(Sales.Name).Value)

                If Dgv.Rows(Ritem).Cells(status.Name).Value = "CLOSED" Then

                    Dgv.Rows(Ritem).DefaultCellStyle.BackColor = Color.Red
                    Dgv.Rows(Ritem).DefaultCellStyle.ForeColor = Color.White
                Else
                    Dgv.Rows(Ritem).Cells(status.Name).Style.BackColor = Color.Green
                    Dgv.Rows(Ritem).Cells(status.Name).Style.ForeColor = Color.White
                    ' countclosed, as used here, counts the rows still open. A group whose count
                    ' stays 0 gets "PAYMENT" on its header. Example: one CLOSED pump and one CLOSE
                    ' pump give a count of 1, so the header is blank.
                    countclosed = countclosed + 1

                End If
                Ritem = Ritem + 1
                ' The last group has no later header to trigger its totals, so they are written
                ' when the final row is reached.
                If dt.Rows.Count - 1 = i Then
                    Dgv.Rows(ccc).Cells(Sales.Name).Value = Val(sumsales)

                    If countclosed = 0 Then
                        Dgv.Rows(ccc).Cells(status.Name).Value = "PAYMENT"
                    Else
                        Dgv.Rows(ccc).Cells(status.Name).Value = ""
                    End If

                End If
            Next
            ' With no rows for the date the grid is empty, and this check skips the write to row
            ' x.
            If Dgv.Rows.Count > 0 Then Dgv.Rows(x).Cells(Balance.Name).Value = sumbalance
        Catch ex As Exception
            ' A failure shows its message and leaves the grid filled only as far as it got.
            MessageBox.Show(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Rebuilds TDgv with one row per Tank_Master tank. Book stock comes from stored Tank_Reading
    ''' values and the date's pump readings. SumStock then refreshes the fuel captions.
    ''' </summary>
    Public Sub LoadTank()

        TDgv.Rows.Clear()

        Dim STR As String = " Where  ShiftID='" & ShiftID & "' "
        Dim STR1 As String = " And  ShiftID='" & ShiftID & "'"
        ' Shift 0 means there is no current shift, so readings from every shift of the date are
        ' used.
        If ShiftID = 0 Then
            STR = ""
            STR1 = ""
        End If

        ' The Receipt cells below are typed in; Mono keeps every cell of a read-only column read-only.
        Receipt.ReadOnly = False
        ' The tank is shown as Name/Capacity. StockValue takes the part after the "/" to look up
        ' dip volumes.
        Using dt As DataTable = General_Class.Get_Datatable("select ID,Name +'/'+Capacity as Name,IsNull(OILType,'') as OILType from Tank_Master Order By Description")
            For i As Integer = 0 To dt.Rows.Count - 1
                TDgv.Rows.Add()
                TDgv.Rows(i).Cells(TankName.Name).Tag = dt.Rows(i)(0)
                TDgv.Rows(i).Cells(TankName.Name).Value = dt.Rows(i)(1)
                TDgv.Rows(i).Tag = Val(dt.Rows(i)(0))
                ' Opening stock is the date's stored opening. When that is 0, the previous day's
                ' closing quantity, taken newest ID first and from any shift, is carried forward
                ' instead.
                Dim open As Decimal = Val(General_Class.SingleDecimal("Select IsNull(OpeningStock,0) From Tank_Reading Where TankName='" & Val(dt.Rows(i)(0)) & "' and  date='" & Datevalue & "' " & STR1))
                Dim openold As Decimal = Val(General_Class.SingleDecimal("Select IsNull(ClosingQty,0) From Tank_Reading Where TankName='" & Val(dt.Rows(i)(0)) & "' And Date='" & Format(CDate(Datevalue).AddDays(-1), "MM/dd/yyyy") & "' Order By ID Desc"))
                TDgv.Rows(i).Cells(Openingstock.Name).Value = open
                If open = 0 Then
                    TDgv.Rows(i).Cells(Openingstock.Name).Value = openold
                End If

                ' The upper-cased fuel type in this Tag is what SumStock matches against PETROL,
                ' DIESEL and POWER.
                TDgv.Rows(i).Cells(Openingstock.Name).Tag = dt.Rows(i)("OILType").ToString.ToUpper
                TDgv.Rows(i).Cells(Receipt.Name).ReadOnly = False
                TDgv.Rows(i).Cells(Receipt.Name).Value = General_Class.SingleDecimal("Select Receipt from Tank_Reading Where TankName='" & Val(dt.Rows(i)(0)) & "' and date='" & Datevalue & "' " & STR1)
                TDgv.Rows(i).Cells(TotalStock.Name).Value = Val(TDgv.Rows(i).Cells(Openingstock.Name).Value) + Val(TDgv.Rows(i).Cells(Receipt.Name).Value)
                ' Metered sales are the summed Balance plus Testing of the pumps (accounttype 6)
                ' tied to this tank, each sum rounded to whole units. The pump table names its
                ' shift column Shift, hence the Replace.
                TDgv.Rows(i).Cells(SalesByMETER.Name).Value = General_Class.SingleDecimal("Select Convert(Decimal(15,0),IsNull(Sum(Balance),0)) +Convert(Decimal(15,0),IsNull(Sum(Testing),0)) from Pumpreading_Body where pumpname in ( select ID from Master_Account where accounttype=6 And Tank='" & dt.Rows(i)("ID") & "') and date='" & Datevalue & "' " & STR1.Replace("ShiftID", "Shift"))
                TDgv.Rows(i).Cells(PUMPTest.Name).Value = General_Class.SingleDecimal("Select Convert(Decimal(15,0),isNull(Sum(Testing),0)) from Pumpreading_Body where pumpname in ( select ID from Master_Account where accounttype=6 And Tank='" & dt.Rows(i)("ID") & "') and date='" & Datevalue & "' " & STR1.Replace("ShiftID", "Shift"))
                ' The row Tag is replaced with the date's Tank_Reading ID, while the tank ID stays
                ' in the TankName cell Tag. StoreTank inserts a new reading when this is 0.
                TDgv.Rows(i).Tag = General_Class.SingleInteger("Select ID from Tank_Reading Where TankName='" & Val(dt.Rows(i)(0)) & "' and date='" & Datevalue & "' " & STR1, False)
                ' This Tag holds the highest stored cumulative sales for the date, and the net
                ' sales are added onto it.
                TDgv.Rows(i).Cells(CumulativeSales.Name).Tag = Val(General_Class.SingleDecimal("Select Convert(Decimal(15,2),IsNull(Max(CumulativeSales),0)) From Tank_Reading Where TankName='" & Val(dt.Rows(i)(0)) & "' and date='" & Datevalue & "' " & STR1))
                TDgv.Rows(i).Cells(NETSales.Name).Value = Val(TDgv.Rows(i).Cells(SalesByMETER.Name).Value) - Val(TDgv.Rows(i).Cells(PUMPTest.Name).Value)

                TDgv.Rows(i).Cells(CumulativeSales.Name).Value = Val(TDgv.Rows(i).Cells(NETSales.Name).Value) + Val(TDgv.Rows(i).Cells(CumulativeSales.Name).Tag)



                ' Example: opening 10000 and receipt 5000 give a total of 15000. Balance 2000 and
                ' testing 10 give metered sales of 2010 and net sales of 2000, so closing stock is
                ' 13000.
                TDgv.Rows(i).Cells(ClosingStock.Name).Value = Val(TDgv.Rows(i).Cells(TotalStock.Name).Value) - Val(TDgv.Rows(i).Cells(NETSales.Name).Value)

                TDgv.Rows(i).Cells(ClosingDIP.Name).Value = Val(General_Class.SingleDecimal("Select Convert(Decimal(15,2),ClosingDIP) From Tank_Reading Where TankName='" & Val(dt.Rows(i)(0)) & "' and date='" & Datevalue & "' " & STR1))
                TDgv.Rows(i).Cells(ClosingQuantity.Name).Value = Val(General_Class.SingleDecimal("Select Convert(Decimal(15,2),ClosingQty) From Tank_Reading Where TankName='" & Val(dt.Rows(i)(0)) & "' and date='" & Datevalue & "'  " & STR1))
                ' A stored dip quantity of 12950 against that book stock gives a variation of -50.
                ' With no stored quantity the variation is set to 0, so the whole stock is not
                ' shown as a loss.
                TDgv.Rows(i).Cells(Variation.Name).Value = Val(TDgv.Rows(i).Cells(ClosingQuantity.Name).Value) - Val(TDgv.Rows(i).Cells(ClosingStock.Name).Value)
                If Val(TDgv.Rows(i).Cells(ClosingQuantity.Name).Value) = 0 Then
                    TDgv.Rows(i).Cells(Variation.Name).Value = 0
                End If
            Next
        End Using
        SumStock()
    End Sub
    ''' <summary>
    ''' Only retotals the fuel captions from the current TDgv values.
    ''' </summary>
    Sub LoadTankValues()
        SumStock()
    End Sub
    Public Sub Save(ByVal opt As Integer)

    End Sub
    ''' <summary>
    ''' Same as LoadTankValues: recomputes only the fuel captions.
    ''' </summary>
    Sub Findtotal()
        LoadTankValues()
    End Sub

End Class
