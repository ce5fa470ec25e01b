''' <summary>The petrol bunk's shared pieces: the rows of its analysis views and the vehicle service dialogs.</summary>
Partial Public Module General_Class

    ''' <summary>The pump readings that Condition selects (on Pumpreading_Body B), per shift, salesman and nozzle, with a Total row.</summary>
    Public Function Bunk_Readings(ByVal Condition As String, ByVal ParamArray Values() As Object) As DataTable
        ' Sales falls back to Balance times Salesrate, rounded to two places, when the stored
        ' Sales is null: Balance 40 at rate 102.5 gives 4100.00. Condition is joined in as SQL
        ' text, and its @ parameters are bound from Values.
        Return With_Total(Get_Datatable("Select IsNull((Select Name From Shift_Register Where ID=B.Shift),'') As Shift,IsNull((Select Name From Master_Account Where ID=B.Salesman),'') As Salesman,(Select Name From Master_Account Where ID=B.Pumpname) As Pump," &
            "Opening,Closing,Testing,Balance,Salesrate As Rate,IsNull(Sales,Convert(Decimal(18,2),Balance*Salesrate)) As Sales,Status From Pumpreading_Body B Where " & Condition & " Order By B.Shift,B.Salesman,B.Pumpname,B.ID", Values),
            "Testing", "Balance", "Sales")
    End Function

    ''' <summary>The staff collections that Condition selects (on Shiftclose_Header H), per shift and manager, with a Total row.</summary>
    Public Function Bunk_Collection(ByVal Condition As String, ByVal ParamArray Values() As Object) As DataTable
        ' The names passed to With_Total must be the aliases, not the source columns, so Amount is
        ' totalled as Sales. IsNull makes blank amounts show and sum as 0.
        Return With_Total(Get_Datatable("Select IsNull((Select Name From Shift_Register Where ID=H.Shift),'') As Shift,IsNull((Select Name From Master_Account Where ID=H.Manager),'') As Manager,(Select Name From Master_Account Where ID=H.Salesman) As Salesman," &
            "IsNull(Petrol,0) As Petrol,IsNull(Diesel,0) As Diesel,IsNull(Power,0) As Power,IsNull(Amount,0) As Sales,IsNull(OtherSales,0) As OtherSales,IsNull(Cash,0) As Cash,IsNull(Card,0) As Card,IsNull(UPI,0) As UPI," &
            "IsNull(Credit,0) As Credit,IsNull(Expense,0) As Expense,IsNull(Receipt,0) As Receipt,IsNull(Variance,0) As Variance,Status From Shiftclose_Header H Where " & Condition & " Order By H.Shift,H.Manager,H.ID", Values),
            "Petrol", "Diesel", "Power", "Sales", "OtherSales", "Cash", "Card", "UPI", "Credit", "Expense", "Receipt", "Variance")
    End Function

    ''' <summary>
    ''' Appends one row with "Total" in the first column and the sum of each named column. Other
    ''' columns stay null. A table without columns comes back unchanged.
    ''' </summary>
    Private Function With_Total(ByVal Rows As DataTable, ByVal ParamArray Columns() As String) As DataTable
        If Rows.Columns.Count = 0 Then Return Rows
        For Each C As DataColumn In Rows.Columns
            ' Columns filled from a query can be read-only, non-null or length-limited. Loosening
            ' them lets the Total row hold "Total" in the first column and nulls elsewhere.
            C.ReadOnly = False : C.AllowDBNull = True : C.MaxLength = -1
        Next
        Dim Total As DataRow = Rows.NewRow()
        Total(0) = "Total"
        For Each C In Columns
            ' An empty table gets 0 directly, since a Sum over no rows yields DBNull rather than
            ' zero.
            Total(C) = If(Rows.Rows.Count = 0, 0, Rows.Compute("Sum(" & C & ")", ""))
        Next
        Rows.Rows.Add(Total)
        Return Rows
    End Function

    ''' <summary>A new service of a vehicle (Master_Account ID): frmAddService's Save stores it and opens its receipt/payment rows.</summary>
    Public Function Add_Vehicle_Service(ByVal Vehicle As Integer) As frmAddService
        Dim Frm As New frmAddService
        Frm.TVehicle.Text = SingleObject("Select Name From Master_Account Where ID=@Vehicle", "@Vehicle", Vehicle)
        If Frm.ShowDialog() = DialogResult.OK Then
            ' The insert and the ID lookup run as one batch. Blank or non-numeric text boxes
            ' become 0 through Val.
            Dim ID = SingleObject("Insert Into Vehicleservice(Date,Vehicle,Service,Company,Amount,NextDate,ReadFrom,ReadTo,Distance,Place) Values(@Date,@Vehicle,@Service,@Company,@Amount,@NextDate,@ReadFrom,@ReadTo,@Distance,@Place); Select Max(ID) From Vehicleservice Where Vehicle=@Vehicle",
                "@Date", Frm.TDate.Value.Date, "@Vehicle", Vehicle, "@Service", Frm.TService.Text, "@Company", Frm.TCompany.Text, "@Amount", CDec(Val(Frm.TAmount.Text)), "@NextDate", Frm.TNextDate.Value.Date,
                "@ReadFrom", CDec(Val(Frm.TReadFrom.Text)), "@ReadTo", CDec(Val(Frm.TReadTo.Text)), "@Distance", CDec(Val(Frm.TDistance.Text)), "@Place", Frm.TPlace.Text)
            ' The new service's receipt and payment dialog opens straight away, so its rows can be
            ' entered at once.
            If ID IsNot Nothing Then Vehicle_Service(ID)
        End If
        Return Frm
    End Function

    ''' <summary>The receipt/payment rows of a vehicle service (Vehicleservice.ID): Save keeps the grid's rows, Delete removes them.</summary>
    Public Function Vehicle_Service(ByVal TID As Integer) As frmVehicleService
        Dim Frm As New frmVehicleService With {.TID = TID}
        Frm.TVehicle.Text = SingleObject("Select IsNull((Select Name From Master_Account Where ID=S.Vehicle),'') + ' : ' + IsNull(Service,'') From Vehicleservice S Where ID=@TID", "@TID", TID)
        Dim Result = Frm.ShowDialog()
        ' Both OK (Save) and Abort (Delete) clear the stored rows first. OK then writes the grid
        ' back, so a save replaces the rows instead of adding to them. Any other result leaves the
        ' table as it was.
        If Result = DialogResult.OK OrElse Result = DialogResult.Abort Then
            Cmd_Execute("Delete From Vehicleserviceinfo Where Tid=@TID", "@TID", TID)
        End If
        If Result = DialogResult.OK Then
            For Each R As DataGridViewRow In Frm.dgv.Rows
                ' The grid's empty new-row placeholder is skipped. Blank receipt or payment cells
                ' are stored as 0.
                If Not R.IsNewRow Then Cmd_Execute("Insert Into Vehicleserviceinfo(Tid,Particular,Receipt,Payment) Values(@TID,@Particular,@Receipt,@Payment)",
                    "@TID", TID, "@Particular", R.Cells(Frm.Particular.Name).Value, "@Receipt", CDec(Val(R.Cells(Frm.Receipt.Name).Value)), "@Payment", CDec(Val(R.Cells(Frm.Payment.Name).Value)))
            Next
        End If
        ' The closed form is returned so the caller can still read what was entered.
        Return Frm
    End Function

End Module
