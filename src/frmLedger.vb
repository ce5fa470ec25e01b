' Shows the ledger of the account named in RefName for a date range in a DevExpress grid, and
' prints it with a company header. Loading the form sets the range from 1 January to today and
' calls LoadData; Button1 reloads with the picked dates, while TQuick only fills the pickers.
' LoadData fills placeholders in a SQL query, binds the result to GRID, then calls GridAdjust.
' GridAdjust applies the saved column layout, rewrites Balance as a running balance and stores the
' final figure in ConFormat, which Print_Setup uses as the page header. Orientation is stored in
' GridAdjustment under the form title plus "_Orientation" and shown in a menu caption that
' printing reads.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks

Public Class frmLedger
    Dim ConStr As String = ""
    Public RefName As String = "", Types As String = ""
    ''' <summary>
    ''' Fromdate and Todate are the range strings put into the SQL. ConFormat holds the "BALANCE:"
    ''' text made by GridAdjust and used by Print_Setup.
    ''' </summary>
    Dim Fromdate As String = "", Todate As String = "", ConFormat As String = ""
    Private Sub Ledger_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The ledger starts on 1 January of the current year.
        Fromdate = Now.Year & "-01-01"
        ' Month and day are not zero-padded here, so month 3, day 5 gives "-3-5", unlike the
        ' yyyy-MM-dd strings set by Button1.
        Todate = Now.Year & "-" & Now.Month & "-" & Now.Day
        tfromdate.Value = Now.Year & "-01-01"
        ttodate.Value = Now.Year & "-" & Now.Month & "-" & Now.Day
        LoadData()
    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Try
            ' Any error leaves the previous range and grid in place, since the catch is empty.
            Fromdate = Format(tfromdate.Value, "yyyy-MM-dd")
            Todate = Format(ttodate.Value, "yyyy-MM-dd")
            LoadData()
        Catch ex As Exception
        End Try
    End Sub
    Sub LoadSettings()
        Try
            ' Reads the same key that the orientation menu handler writes. On failure the caption
            ' stays unchanged.
            OrientationToolStripMenuItem.Text = "Orientation:" & SingleString("Select Field From GridAdjustment Where  GridName='" & Me.Text & "_Orientation'")
        Catch ex As Exception : End Try
    End Sub
    Sub LoadData()
        Try
            Dim c_table As DataTable
            Call LoadSettings()
            Reportname.Text = RefName

            ' The outer select fixes column positions 0 to 9: VNo, _Date, Description, VehicleNo,
            ' Product, Qty, Rate, Debit, Credit, Balance. GridAdjust relies on 7, 8 and 9 being
            ' Debit, Credit and Balance. Date style 3 gives dd/mm/yy text.
            ConStr = " SELECT VNo AS VNo, CONVERT(NVARCHAR(256),Date,3) AS _Date,Description,VehicleNo,Product,Qty,Rate,Convert(Decimal (15,2), IsNull(Debit,0))  AS Debit, Convert(Decimal (15,2), IsNull(Credit,0)) AS Credit, Convert(nvarchar(20),VPA.BALANCE) AS Balance from ("
            ' Always yields one opening row with BreakID '0'. Its Balance is the debit minus
            ' credit of all ledger rows dated before Fromdate, or 0 if there are none.
            ConStr += " Select '0' As BreakID,VNo,Date,Particular,Account,'' as VehicleNo,'OPENING BALANCE : RS.' as Description,'' as Product,Null as Qty,Null as Rate, Contra,0 as Debit,0 AS Credit ,Amount As Balance From ( Select '0' as VNo,Null As Date,27 As Particular,Null As Account,Null As Contra,IsNull((Select IsNull(SUM(Debit),0)-IsNull(SUM(Credit),0) From P_Accountproductledger Where Date <'#Fromdate#' And (Account=(select id from master_account where name='#Customer#')  or name='#Customer#')),0) As Amount) T"
            ConStr += " union all"
            ' Each in-range row's Balance is only that row's debit minus credit; the running total
            ' is built later in GridAdjust. Rows with zero debit and zero credit are dropped.
            ' Sorting by BreakID puts the opening row first.
            ConStr += " Select '1', VNo,Date,'' as Particular,Account,(select Name from Master_account Where Al.Vehicle=id) as VehicleNo,Mode as Description ,(Select Name from Master_Product Where ID=Al.Product) as Product,Convert(Decimal(15,3),Quantity) as Qty,Convert(Decimal(15,2),Rate) as Salesrate,Null as Contra, (case when IsNull(Debit,0)<>0.00 then Convert(Decimal(15,2),IsNull(debit,0)) end),(case when IsNull(Credit,0)<>0.00 then Convert(Decimal(15,2),IsNull(Credit,0)) end),Convert(Decimal(15,2),IsNull(Debit,0)-IsNull(Credit,0) )As Balance from P_Accountproductledger al Where Date Between '#Fromdate#' And '#Todate#' and (Account=(select id from master_account where name='#Customer#') or name='#Customer#')  And (Credit<>0 or Debit<>0) ) VPA ORDER BY BreakID,Date,DBO.RemoveChar(VNo)"


            ' Only the customer name has its single quotes doubled; the dates go in as they are.
            ConStr = ConStr.Replace("#Fromdate#", Fromdate).Replace("#Todate#", Todate).Replace("#Customer#", Replace(RefName, "'", "''"))

            Dim NumTOT As String = "5,6,7,8,9"
            Dim Num As String = "5,7,8"
            Dim G_Sort, G_Filter As String
            G_Sort = "Sort1"
            G_Filter = "Filter1"
            Me.GRID.AccessibleDescription = "Portrait"


            c_table = New DataTable
            c_table = Get_Datatable(ConStr)
            Me.GRID.DataSource = c_table
            ' NumTOT and Num land in swapped parameters. GridAdjust's Num gets "5,6,7,8,9" for
            ' alignment, and its NumTOT gets "5,7,8" (Qty, Debit, Credit) for sums.
            Call GridAdjust(NumTOT, Num, G_Sort, G_Filter)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Must run after the grid is bound, since it works on DGV columns and rows by index.
    ''' </summary>
    Sub GridAdjust(ByVal Num As String, ByVal NumTOT As String, ByVal G_Sort As String, ByVal G_Filter As String)
        Try
            Dim Splitting() As String
            Dim SplittingTOT() As String
            Dim Table As DataTable
            Dim Gridcount() As String
            Dim PQ As Integer

            ' Layout rows are applied by position after sorting on Display_At: row i sets column
            ' i, whatever its Field says.
            Table = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" & Me.Text & "'" & " Order By Display_At")

            Me.DGV.Appearance.HeaderPanel.Font = Me.Reportname.Font
            Me.DGV.Appearance.Row.Font = New DataGridView().Font
            Me.DGV.Appearance.FooterPanel.Font = Me.Reportname.Font
            For i = 0 To Table.Rows.Count - 1
                Try
                    ' Each column has its own catch, so a layout with more rows than grid columns
                    ' stops at nothing.
                    Me.DGV.Columns(i).Width = Val(Table.Rows(i).Item(1))
                    Me.DGV.Columns(i).Visible = Table.Rows(i).Item(2)
                Catch ex As Exception
                End Try
            Next

            ''Grid Header Renameing
            If Me.DGV.RowCount <> 0 Then
                Try
                    ' When Description is hidden, the opening label moves into Product. If there
                    ' is no Description column, the catch does the same.
                    If Me.DGV.Columns("Description").Visible = False Then ' "Opening Balance"
                        Me.DGV.SetRowCellValue(0, "Product", "OPENING BALANCE")
                    End If
                Catch ex As Exception
                    Me.DGV.SetRowCellValue(0, "Product", "OPENING BALANCE")
                End Try
            End If

            ''Number Formating
            Gridcount = Num.Split(",")
            For i = 0 To Gridcount.Length - 1
                Try
                    ' Empty entries, for example from a trailing comma, skip to the label AA.
                    If Gridcount(i) = "" Then GoTo AA
                    PQ = Val(Gridcount(i))
                    Me.DGV.Columns(PQ).ImageAlignment = StringAlignment.Far
                Catch ex As Exception
                End Try
AA:
            Next

            Gridcount = NumTOT.Split(",")
            For i = 0 To Gridcount.Length - 1
                Try
                    If Gridcount(i) = "" Then GoTo BB
                    PQ = Val(Gridcount(i))
                    ' Adds a currency sum footer to each listed column. A bad index is ignored.
                    Me.DGV.Columns(PQ).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                    Me.DGV.Columns(PQ).SummaryItem.DisplayFormat = "{0:c2}"
                Catch ex As Exception

                End Try
BB:
            Next
            Dim Met As String = ""
            Dim Tdebit, Tcredit, balance As Decimal
            ' Running balance example: an opening of 1000, then a row of 500 debit, then a row of
            ' 200 credit, becomes 1000.Dr, 1500.Dr, 1300.Dr. A total of zero or less gets ".Cr".
            For i = 0 To Me.DGV.RowCount - 1
                Tdebit = Tdebit + Val(Me.DGV.GetRowCellValue(i, Me.DGV.Columns(7)))
                Tcredit = Tcredit + Val(Me.DGV.GetRowCellValue(i, Me.DGV.Columns(8)))
                balance = balance + Val(Me.DGV.GetRowCellValue(i, Me.DGV.Columns(9)))
                If balance > 0 Then
                    Met = ".Dr"
                Else
                    Met = ".Cr"
                End If
                ' Overwrites the cell with the rounded absolute value plus its suffix. This works
                ' because the SQL returns Balance as text.
                Me.DGV.SetRowCellValue(i, Me.DGV.Columns(9), Math.Round(Math.Abs(balance), 2) & Met)
            Next
            ' With several rows, the header shows the signed total, for example "BALANCE:-250".
            If Me.DGV.RowCount > 1 Then
                ConFormat = "BALANCE:" & balance
            End If
            If Me.DGV.RowCount = 1 Then
                ' With one row, the cell already holds text like "250.Cr". Val reads only the
                ' leading number, giving "BALANCE:250".
                ConFormat = "BALANCE:" & Val(Me.DGV.GetRowCellValue(0, Me.DGV.Columns(9)))
            End If
            ' Focuses the last row so the closing balance is in view.
            Me.DGV.MoveLast()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BTN_Print_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Print.Click
        Call Print_Setup()
    End Sub

    Sub Print_Setup()

        Me.DGV.OptionsPrint.RtfPageHeader = ConFormat
        Me.DGV.OptionsPrint.RtfPageFooter = ""

        Dim Nullline As String = String.Empty
        Dim Printing As PrintingSystem
        Dim Footer As String = "[Page # of Pages #]"
        Dim PH As PageHeaderFooter
        Dim emp As String = String.Empty
        Printing = New PrintingSystem()
        Dim compositelink As PrintableComponentLink
        ' Prints the grid control on A4 with left and right margins of 2.
        compositelink = New PrintableComponentLink(Printing)
        compositelink.PaperKind = Drawing.Printing.PaperKind.A4
        compositelink.Component = Me.DGV.GridControl
        compositelink.Margins.Left = 2
        compositelink.Margins.Right = 2
        Dim pagesize As New Drawing.SizeF(827, 1100)
        ''Header Setup
        PH = compositelink.PageHeaderFooter
        PH.Header.Content.Clear()
        ' The three entries fill the left, centre and right header sections. Only the centre is
        ' filled, with company details and the report title and range.
        PH.Header.Content.AddRange(New String() {emp, MAINFORM.CompanyName.Caption.ToUpper & vbCrLf & vbCrLf & MAINFORM.Address & vbCrLf & vbCrLf & MAINFORM.City & vbCrLf & vbCrLf & Reportname.Text & " Ledger from " & tfromdate.Text & " To " & ttodate.Text, Nullline})
        PH.Header.Font = Reportname.Font
        PH.Footer.Content.AddRange(New String() {emp, Footer, Nullline})
        PH.Footer.LineAlignment = BrickAlignment.Near

        ''Landscape
        Try
            ' The caption comes from LoadSettings or the orientation menu. Any caption without
            ' "Landscape" prints portrait.
            If OrientationToolStripMenuItem.Text.Contains("Landscape") Then
                compositelink.Landscape = True
            Else
                compositelink.Landscape = False
            End If
        Catch ex As Exception
        End Try

        Try
        Catch ex As Exception
        End Try

        ' Opens a preview only; printing is left to the preview window.
        compositelink.ShowPreview()
    End Sub

    Private Sub Rep_GridAdjust_Click(sender As System.Object, e As System.EventArgs) Handles Rep_GridAdjust.Click
        Dim Tag_Base As New Rep_Gridadjust

        Tag_Base.GridName.Text = Me.Text
        Tag_Base.Rep_Type = "Rep_Grid"
        Tag_Base.Tag = "grid"
        ' The dialog's load and show handlers run before it is displayed. The dialog result is not
        ' acted on.
        Tag_Base.USER_RIGHTS_Load(sender, e)
        Tag_Base.BTN_SHOW_Click(sender, e)
        If Tag_Base.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If

    End Sub

    Private Sub Rep_GridUpdate_Click(sender As System.Object, e As System.EventArgs) Handles Rep_GridUpdate.Click
        ' Passes the grid together with the form title, which is the key used for the
        ' GridAdjustment rows.
        Grid_Template_Update_Dev(Me.DGV, Me.Text)
    End Sub

    Private Sub LandscapeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LandscapeToolStripMenuItem.Click, PortraitToolStripMenuItem.Click
        Dim NewGrid As Boolean = False
        Dim O_type As String = "Portrait"
        Dim AA As String
        ' Both menu items share this handler; the clicked item's text picks the value.
        If sender.Text.ToString.Contains("Landscape") Then
            O_type = "Landscape"
        End If
        AA = SingleString("Select Field From GridAdjustment Where  GridName='" & Me.Text & "_Orientation'")
        ' An empty result means no orientation row exists yet, so one is inserted; otherwise it is
        ' updated. The caption changes only when the command reports success.
        If AA = "" Then
            NewGrid = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width)Values('" & Me.Text & "_Orientation','" & O_type & "',0)")
        Else
            NewGrid = Cmd_Execute("Update GridAdjustment Set Field='" & O_type & "' Where  GridName='" & Me.Text & "_Orientation'")
        End If
        If NewGrid Then
            OrientationToolStripMenuItem.Text = "Orientation:" & O_type
        End If
    End Sub

    Private Sub TQuick_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TQuick.SelectedIndexChanged
        ' The leading digit of the chosen item selects the range.
        Dim CODE As Integer = Val(TQuick.Text.Substring(0, 1))
        If CODE = 1 Then 'Today
            Me.tfromdate.Value = Date.Today
            Me.ttodate.Value = Date.Today
        ElseIf CODE = 2 Then 'This Week
            Dim EndOfWeek As Integer = DayOfWeek.Saturday
            Dim EndWeek As Integer = EndOfWeek - CInt(Date.Today.DayOfWeek)
            Dim StartWeek As Integer = CInt(Date.Today.DayOfWeek)
            ' Sunday to Saturday. For a Wednesday, DayOfWeek is 3, so the range runs from today
            ' minus 3 to today plus 3.
            Me.tfromdate.Value = Date.Today.AddDays(-(StartWeek))
            Me.ttodate.Value = Date.Today.AddDays(EndWeek)
        ElseIf CODE = 3 Then 'This month
            Dim days As Integer = 0, DayM As Integer = 0, NowM As Integer = 0
            NowM = Date.DaysInMonth(Now.Year, Now.Month)
            DayM = Date.Today.Day - 1
            days = NowM - DayM
            ' For day 10 of a 30-day month, DayM is 9 and days is 21. The range runs from today
            ' minus 9 (day 1) to today plus 20 (day 30).
            tfromdate.Value = Date.Today.AddDays(-(DayM))
            ttodate.Value = Date.Today.AddDays(days - 1)
        ElseIf CODE = 4 Then 'Last Day
            Me.tfromdate.Value = Date.Today.AddDays(-1)
            Me.ttodate.Value = Date.Today.AddDays(-1)
        ElseIf CODE = 5 Then 'LastWeek
            Dim EndOfWeek As Integer = 7
            Dim EndWeek As Integer = CInt(Date.Today.DayOfWeek) + 1
            Dim StartWeek As Integer = EndWeek + 7
            ' For a Wednesday, EndWeek is 4 and StartWeek is 11, so the range runs from today
            ' minus 10 to today minus 4. That is the previous Sunday to Saturday.
            Me.tfromdate.Value = Date.Today.AddDays(-(StartWeek) + 1)
            Me.ttodate.Value = Date.Today.AddDays(-(EndWeek))
        ElseIf CODE = 6 Then 'Last Month
            Try
                Dim StartM As Integer = 0
                Dim days As Integer = 0, DayM As Integer = 0, NowM As Integer = 0
                If Now.Month = 1 Then
                    StartM = 12
                Else
                    StartM = Now.Month - 1
                End If

                ' For day 15 after a 31-day month, DayM is 16 and NowM is 47. The range runs from
                ' today minus 45 (day 1) to today minus 15 (day 31).
                days = Date.DaysInMonth(Now.Year, StartM)
                DayM = Date.Today.Day + 1
                NowM = days + DayM
                tfromdate.Value = Date.Today.AddDays(-(NowM) + 2)
                ttodate.Value = Date.Today.AddDays(-(DayM - 1))
            Catch ex As Exception
            End Try
        ElseIf CODE = 7 Then 'Financial Year
            Try
                Dim DtT As DataTable
                ' Uses the first Master_Company row. The table is disposed in Finally, and any
                ' error leaves the pickers unchanged.
                DtT = Get_Datatable("Select Startdate,Enddate From Master_Company")
                Try

                    Me.tfromdate.Value = DtT.Rows(0).Item(0)
                    Me.ttodate.Value = DtT.Rows(0).Item(1)
                Finally

                    If Not DtT Is Nothing Then
                        DtT.Dispose()
                    End If
                End Try
            Catch ex As Exception
            End Try

        End If

    End Sub


End Class
