''' <summary>The members the sales and purchase vouchers call: voucher numbers, the voucher SMS and the info lookups.</summary>
Partial Public Module General_Class

    ''' <summary>
    ''' The next voucher number of a type in its header table: the type's first two letters and one more than
    ''' the highest number of that prefix (SA1, SA2 ... for Sales). The user, account and date do not split
    ''' the series. With MANUAL_VOUCHER = 1 a sales voucher takes the number typed on it: "" (the number on the
    ''' screen stands) unless Manual is "a", which asks for the automatic number.
    ''' </summary>
    Public Function InvoiceID(ByVal VType As String, ByVal Table As String, ByVal UserID As Integer, ByVal Prefix As String, ByVal AccountID As Integer, ByVal Manual As String) As String
        If Manual <> "a" AndAlso Table.ToUpper = "SALES_HEADER" AndAlso Val(MAINFORM.GENERAL_OPTIONS_1("MANUAL_VOUCHER")) = 1 Then Return ""
        If Prefix = "" Then Prefix = Left(VType, 2).ToUpper
        Return Get_NextVNumber(Table, "VNo", Prefix, "")
    End Function

    ''' <summary>
    ''' When the SMS option is on, sends the voucher's message (type, number, what was done, value) to its
    ''' party's phone through the SMS gateway. The type names its header table (Sales, Purchase).
    ''' </summary>
    Public Sub Send_sms(ByVal VType As String, ByVal Action As String, ByVal VNo As String)
        If Val(MAINFORM.GENERAL_OPTIONS_1("SMS")) <> 1 Then Exit Sub
        Dim Phone As String = "", Value As String = ""
        Dim Dt = Get_Datatable("Select H.InvoiceValue,A.Phone1 From " & VType & "_Header H Left Join Master_Account A On A.ID=H.Account Where H.VNo=@VNo", "@VNo", VNo)
        If Dt.Rows.Count > 0 Then Value = Format(Val(Dt.Rows(0)("InvoiceValue").ToString), "0.00") : Phone = Dt.Rows(0)("Phone1").ToString
        Sms.Gateway.Send(Phone, MAINFORM.CompanyName.Caption & ": " & VType & " " & VNo & " " & Action & " " & Value)
    End Sub

    ''' <summary>Shows the master row behind a voucher line: EditProduct the product, EditBatch the batch, in the search dialog.</summary>
    Public Sub Goto_Info(ByVal Kind As String, ByVal Value As Object, ByVal UserID As Integer)
        Using Info As New frmSEARCHDIALOG With {.Tag = If(Kind = "EditBatch", "BATCH", "PRODUCT"), .SearchValue = Convert.ToString(Value)}
            Info.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Resolves a voucher header editor to its account: the account of exactly that name, else (Dialog) the search
    ''' dialog of Kind on the typed text. ACCOUNT takes the account types listed in the editor's AccessibleName,
    ''' VEHICLE the vehicle accounts. Sets the editor's Text and its Tag (the ID); True when one was found.
    ''' </summary>
    Public Function Account_Pick(ByVal Edit As DevExpress.XtraEditors.TextEdit, ByVal Kind As String, ByVal Dialog As Boolean) As Boolean
        Dim Filter As String = If(Kind = "VEHICLE", "Root='vehicle'", "IsGroup=0 And AccountType In (" & Edit.Properties.AccessibleName & ")")
        Dim ID As Integer = Val(SingleObject("Select Min(ID) From Master_Account Where Name=@Name And " & Filter, "@Name", Edit.Text))
        If ID <> 0 Then Edit.Tag = ID : Return True
        If Not Dialog Then Return False
        Using Search As New frmSEARCHDIALOG With {.Tag = Kind, .SearchValue = Edit.Text}
            Search.AccessibleDescription = If(Kind = "VEHICLE", " And (Name Like '%#VALUES#%')", " And " & Filter)
            If Search.ShowDialog <> DialogResult.OK OrElse Val(Search.SEARCHTXT.Tag) = 0 Then Return False
            Edit.Text = Search.SEARCHTXT.Text : Edit.Tag = Val(Search.SEARCHTXT.Tag)
        End Using
        Return True
    End Function

    ''' <summary>
    ''' The rows a voucher line's lookup column can take (PRODUCT, TAX, SALESMAN, UNIT): Mode "=" the one named (a
    ''' product also by short name or bar code), "Like" those whose name holds Text, "ID" the row of that ID.
    ''' </summary>
    Public Function Line_Lookup(ByVal Column As String, ByVal Mode As String, ByVal Text As String) As DataTable
        Dim Sql As String, Named As String = "Name=@T"
        Select Case Column.ToUpper
            Case "PRODUCT"
                Sql = "Select ID,Name,Salesrate,Purchaserate,MRP,Tax,(Select Name From Master_Account Where ID=P.Tax) As TaxName From Master_Product P Where IsGroup=0"
                Named = "(Name=@T Or ShortName=@T Or BarCode=@T)"
            Case "TAX" : Sql = "Select ID,Name,TaxRate From Master_Account Where AccountType=50 And IsGroup=0"
            Case "SALESMAN" : Sql = "Select ID,Name From Master_Account Where AccountType=6 And IsGroup=0"
            Case "UNIT" : Sql = "Select ID,Name,Qty From Master_Unit Where ID>0"
            Case Else : Return New DataTable
        End Select
        If Mode = "ID" Then Return Get_Datatable(Sql & " And ID=@ID", "@ID", CInt(Val(Text)))
        If Mode = "=" Then Return Get_Datatable(Sql & " And " & Named, "@T", Text)
        Return Get_Datatable(Sql & " And Name Like @T Order By Name", "@T", "%" & Text & "%")
    End Function

    ''' <summary>
    ''' Puts a lookup row into a voucher line: the name into the cell and its ID into the cell's Tag; a product also
    ''' brings its rate (into RateColumn), MRP and tax account, and quantity 1 when none is given. Then the
    ''' line's amounts are computed again.
    ''' </summary>
    Public Sub Line_Pick(ByVal Row As DataGridViewRow, ByVal Column As String, ByVal Pick As DataRow, ByVal RateColumn As String)
        Row.Cells(Column).Value = Pick("Name").ToString : Row.Cells(Column).Tag = Pick("ID")
        If Column.ToUpper = "PRODUCT" Then
            Row.Cells(RateColumn).Value = Format(Val(Pick(If(RateColumn = "Purchaserate", "Purchaserate", "Salesrate")).ToString), "0.00")
            Row.Cells("MRPRate").Value = Format(Val(Pick("MRP").ToString), "0.00")
            Row.Cells("TAX").Value = Pick("TaxName").ToString : Row.Cells("TAX").Tag = Val(Pick("Tax").ToString)
            If Val(Row.Cells("Quantity").Value) = 0 Then Row.Cells("Quantity").Value = "1"
        End If
        Line_Amounts(Row, RateColumn)
    End Sub

    ''' <summary>
    ''' A voucher line's amounts: Gross = Quantity x rate; Discount = Gross x DiscountRate % (or the amount typed,
    ''' where the grid has a Discount column); TAXAmount = (Gross - Discount) x the tax account's TaxRate %;
    ''' NetAmount = Gross - Discount + TAXAmount; Inclrate = NetAmount / Quantity. Amounts to 2 places.
    ''' </summary>
    Public Sub Line_Amounts(ByVal Row As DataGridViewRow, ByVal RateColumn As String)
        Dim Qty As Decimal = Val(Row.Cells("Quantity").Value), Disc As Decimal = 0
        Dim Gross As Decimal = Math.Round(Qty * CDec(Val(Row.Cells(RateColumn).Value)), 2)
        If Row.DataGridView.Columns.Contains("Discount") Then
            If Val(Row.Cells("DiscountRate").Value) <> 0 Then Row.Cells("Discount").Value = Format(Math.Round(Gross * CDec(Val(Row.Cells("DiscountRate").Value)) / 100, 2), "0.00")
            Disc = Val(Row.Cells("Discount").Value)
        End If
        Dim Tax As Decimal = Math.Round((Gross - Disc) * SingleDecimal("Select TaxRate From Master_Account Where ID=" & Val(Row.Cells("TAX").Tag)) / 100, 2)
        Row.Cells("Gross").Value = Format(Gross, "0.00")
        Row.Cells("TAXAmount").Value = Format(Tax, "0.00")
        Row.Cells("NetAmount").Value = Format(Gross - Disc + Tax, "0.00")
        Row.Cells("Inclrate").Value = Format(If(Qty = 0, 0, Math.Round((Gross - Disc + Tax) / Qty, 2)), "0.00")
    End Sub

    ''' <summary>The totals of a voucher's lines: quantity, taxable value (NetAmount - TAXAmount), tax and net amount.</summary>
    Public Function Line_Totals(ByVal Grid As DataGridView) As Decimal()
        Dim T(3) As Decimal
        For Each Row As DataGridViewRow In Grid.Rows
            If Row.IsNewRow Then Continue For
            T(0) += Val(Row.Cells("Quantity").Value) : T(2) += Val(Row.Cells("TAXAmount").Value)
            T(3) += Val(Row.Cells("NetAmount").Value) : T(1) = T(3) - T(2)
        Next
        Return T
    End Function

End Module
