''' <summary>
''' A lookup dialog that searches one database table, picked by the form's Tag, and lists the
''' matches in a grid (most kinds stop at 50 rows). It returns the chosen row's first two cells
''' through SEARCHTXT.Tag and SEARCHTXT.Text, with DialogResult OK. On load, LOADQUERY builds a
''' SELECT template in which the #VALUES# placeholder stands for the search text, runs it once, and
''' keeps it in QUERY; each later edit of the search box reruns that template. Arrow keys and clicks
''' copy the current row into the search box, raising GridSearch so the copy does not start a new
''' query. Callers set Tag, Table_Name, AccessibleDescription, AccessibleName, NameDATA and
''' SearchValue before the form loads.
''' </summary>
Public Class frmSEARCHDIALOG
    ''' <summary>
    ''' QUERY holds LOADQUERY's template with #VALUES# still in it, and QRY holds the filled-in copy
    ''' run on each text change. While QUERY is empty (before load, or when no Tag matched), typing
    ''' runs nothing.
    ''' </summary>
    Dim STRURL As String = "", QUERY As String = "", QRY As String = ""
    ''' <summary>
    ''' Raised while handlers write a grid row into SEARCHTXT, so SEARCHTXT_TextChanged skips the
    ''' requery that would otherwise re-filter the grid down to the picked name.
    ''' </summary>
    Private GridSearch As Boolean = False
    ''' <summary>
    ''' For the INVOICE kind this is the table searched and also decides between supplier and
    ''' customer name matching; for the order kinds it is the value compared against the Type
    ''' column.
    ''' </summary>
    Public Table_Name As String = ""
    ''' <summary>
    ''' Flips between 0 and 1 on each key event, because SEARCHTXT_KeyDown handles both KeyDown and
    ''' KeyUp. For a plain press and release, the KeyDown does the work and the KeyUp is skipped.
    ''' </summary>
    Private S_txt_count As Integer = 0
    Public NameDATA As String = ""
    Public SearchValue As String = ""
    Public Const WM_LBLKeyDown = &HA1
    Public Const HTCaption = 2
    ''' <summary>
    ''' Picks a select list (RetKey), table (tbl) and condition for Me.Tag, then runs the result.
    ''' Tag must not be Nothing, because the order-kind test calls Tag.ToString. Example: Tag
    ''' "ACCOUNT", an empty AccessibleDescription and the text ab give SELECT  TOP(50) ID,NAME ,CITY
    ''' FROM  Master_Account  WHERE (Name Like '%ab%')  ORDER BY Name. The select list is
    ''' upper-cased; the condition is not.
    ''' </summary>
    Public Sub LOADQUERY()
        Dim WHERECONDITION As String = "", tbl As String = "", RetKey As String = ""
        ' Cleared first, so a Tag that matches no block leaves live search off instead of reusing
        ' an earlier template.
        QUERY = ""
        If Me.Tag = "UNIT" Then
            RetKey = " Top(50) ID,Name,Qty,Description"
            tbl = " Master_Unit "
            ' AccessibleDescription is pasted between the search clause and ORDER BY, so the
            ' caller must pass a fragment that is valid SQL in that spot, such as a leading And
            ' clause, or an empty string.
            WHERECONDITION = "(Name Like '%#VALUES#%') " & Me.AccessibleDescription & " ORDER BY Name"
        End If
        If Me.Tag = "NOSIL" Then
            RetKey = " Top(50) ID,Name"
            tbl = " Master_Account "
            WHERECONDITION = "AccountType=6 And (Name Like '%#VALUES#%') and isgroup=0  " & Me.AccessibleDescription & "  ORDER BY Name"
        End If
        If Me.Tag = "STAFF" Then
            RetKey = " Top(50) ID,Name"
            tbl = " Master_Account M "
            WHERECONDITION = "ROOT='staff' And (Name Like '%#VALUES#%') and isgroup=0  " & Me.AccessibleDescription & "  ORDER BY Name"
        End If
        If Me.Tag = "Labproduct_Header" Then
            ' The ID is the constant 0. Patient name, full name, phone and city come from
            ' correlated subqueries on master_account keyed by lh.patient.
            RetKey = " Top(50)0 as ID, vno,Date,(Select Name from master_account where lh.patient=id) as Patient,(Select fullname from master_account where lh.patient=id) as fullname,(Select phone1 from master_account where lh.patient=id) as cell,(Select city from master_account where lh.patient=id) as city,age "
            tbl = " Labproduct_Header lh "
            ' Matches the voucher number, the date written as dd/mm/yyyy (style 103), or any of
            ' the patient's name, full name, city or phone.
            WHERECONDITION = "((vno Like '%#VALUES#%') or (Convert(Varchar(20),Date,103) Like '%#VALUES#%') or (Select Name from master_account where lh.patient=id) Like '%#VALUES#%' or (Select fullName from master_account where lh.patient=id)  Like '%#VALUES#%' or (Select city from master_account where lh.patient=id)  Like '%#VALUES#%' or (Select phone1 from master_account where lh.patient=id)  Like '%#VALUES#%')  " & Me.AccessibleDescription & "  ORDER BY dbo.removechar(vno)"
        End If
        If Me.Tag = "Labreport_Header" Then
            RetKey = " Top(50)0 as ID, vno,Date,(Select Name from master_account where lh.patient=id) as Patient,(Select fullname from master_account where lh.patient=id) as fullname,(Select phone1 from master_account where lh.patient=id) as cell,(Select city from master_account where lh.patient=id) as city,age "
            tbl = " Labreport_Header lh "
            WHERECONDITION = "(vno Like '%#VALUES#%') or (Convert(Varchar(20),Date,103) Like '%#VALUES#%') or (Select Name from master_account where lh.patient=id) Like '%#VALUES#%' or (Select fullName from master_account where lh.patient=id)  Like '%#VALUES#%' or (Select city from master_account where lh.patient=id)  Like '%#VALUES#%' or (Select phone1 from master_account where lh.patient=id)  Like '%#VALUES#%'  ORDER BY dbo.removechar(vno)"
        End If
        If Me.Tag = "TAX" Then
            RetKey = " Top(50) ID,NAME,taxRATE,DESCRIPTION"
            tbl = " Master_Account "
            WHERECONDITION = "(Name Like '%#VALUES#%') And AccountType=50 ORDER BY Name"
        End If

        If Me.Tag = "STYLE" Then
            RetKey = " Top(50) ID,NAME,DESCRIPTION1"
            tbl = " MASTER_STYLE "
            WHERECONDITION = "(Name Like '%#VALUES#%') ORDER BY Name"
        End If
        If Me.Tag = "SIZE" Then
            RetKey = " Top(50) ID,NAME,DESCRIPTION1"
            tbl = " MASTER_SIZE "
            WHERECONDITION = "(Name Like '%#VALUES#%') ORDER BY Name"
        End If
        If Me.Tag = "PATTERN" Then
            RetKey = " Top(50) ID,NAME,DESCRIPTION1"
            tbl = " MASTER_PATTERN "
            WHERECONDITION = "(Name Like '%#VALUES#%') ORDER BY Name"
        End If
        If Me.Tag = "COLOR" Then
            RetKey = " Top(50) ID,NAME,DESCRIPTION1"
            tbl = " MASTER_COLOR "
            WHERECONDITION = "(Name Like '%#VALUES#%') ORDER BY Name"
        End If
        If Me.Tag = "MANUFACTURER" Then
            RetKey = " Top(50) ID,NAME,DESCRIPTION1"
            tbl = " MASTER_MANUFACTURER "
            WHERECONDITION = "(Name Like '%#VALUES#%') ORDER BY Name"
        End If

        If Me.Tag = "BULKPRODUCT" Then
            RetKey = " Top(50) ID,Name ,Parent ,Description"
            tbl = " Master_Product "
            WHERECONDITION = "(Name Like '%#VALUES#%') And ISGroup=1 ORDER BY Name"
        End If
        If Me.Tag = "GPRODUCT" Then
            RetKey = " Top(50) ID,Name ,Shortname as short,Parent ,BatchPrefix as Prefix,Description,Quantity as Balance"
            tbl = " Master_Product "
            WHERECONDITION = "(Name Like '%#VALUES#%') and Isgroup=0 ORDER BY Name"
        End If
        If Me.Tag = "ACCOUNTFULL" Then
            RetKey = " Top(50) ID,Name ,Fullname,Address1,City,Phone1 as Phone"
            tbl = " Master_Account "
            WHERECONDITION = "((Name Like '%#VALUES#%') or (Fullname Like '%#VALUES#%') or (City Like '%#VALUES#%') or (Phone1 Like '%#VALUES#%')) " & Me.AccessibleDescription & " ORDER BY Name"
        End If
        If Me.Tag = "PETROLBUNK" Then
            RetKey = " Top(50) ID,Name ,Parent ,Shortname,Description"
            tbl = " Master_Account "
            WHERECONDITION = "(Name Like '%#VALUES#%') " & Me.AccessibleDescription & "  AND ISGROUP=0 ORDER BY Name"
        End If
        If Me.Tag = "USERRIGHTS" Then
            ' DISTINCT with a constant ID lists each user type once.
            RetKey = " DISTINCT 0 AS ID,[USERTYPE]"
            tbl = " USER_RIGHTS "
            WHERECONDITION = "(USERTYPE Like '%#VALUES#%') " & Me.AccessibleDescription & " ORDER BY USERTYPE"
        End If
        If Me.Tag = "BATCH" Then
            RetKey = " Top(50) ID,Batchno,(Select Name from master_product where id=mb.product) as name ,(Select Shortname from master_product where id=mb.product) as Shortname ,Package,Quantity as Balance"
            tbl = " Master_Batchlist mb "
            WHERECONDITION = "( ((Select BatchPrefix from master_product where id=mb.product) Like '%#VALUES#%') or (BatchNo Like '%#VALUES#%') or((Select Name from master_product where id=mb.product) Like '%#VALUES#%') or ((Select shortname from master_product where id=mb.product) Like '%#VALUES#%')or (Package Like '%#VALUES#%'))  ORDER BY dbo.removechar(Batchno)"
        End If
        If Me.Tag = "POINTSCUSTOMER" Then
            RetKey = " Top(50) ID,Name As PointID ,FullName as Name,Phone1 as Mobile,Address1 as Address,City ,Description"
            tbl = " Master_Account "
            WHERECONDITION = "Name='#VALUES#' OR ((Name Like '%#VALUES#%') or (Phone1 Like '%#VALUES#%') or (FullName Like '%#VALUES#%')) AND PARTYTYPE='POINTSCUSTOMER' And ISGroup=0 ORDER BY Name"
        End If
        If Me.Tag = "REFERRER" Then
            RetKey = " Top(50) ID,Name ,Parent ,Description"
            tbl = " Master_Account "
            WHERECONDITION = "(Name Like '%#VALUES#%') AND PARTYTYPE='REFERRER' And ISGroup=0 ORDER BY Name"
        End If
        If Me.Tag = "CASHBILL_CLEAR" Then
            RetKey = " Top(50) 0 as ID, VNo,(Select Name From Master_Account Where ID=TH.Account) As Name , Convert(Varchar(20),Date,103) As Date,SUM(Netamount) AS Netamount"
            tbl = " Cashbill_Clear th"
            ' Sums Netamount per voucher, date and account, keeps only vouchers starting with BI,
            ' and orders them by the bigint value of dbo.removechar(VNo).
            WHERECONDITION = "((VNo Like '%#VALUES#%') Or (Convert(Varchar(20),Date,103) Like '%#VALUES#%') Or (Account In(Select ID From Master_Account Where  Name Like '%#VALUES#%' ))  ) and vno like 'BI%'  Group By VNO,Date,Account ORDER BY  convert(bigint,DBO.REMOVECHAR(VNo))"

        End If
        If Me.Tag = "CASH_HEADER" Then
            Dim CND2 As String = ""
            ' With the Uservisevno_sales option at 1, only vouchers whose Username equals the
            ' logged-in user's numeric Tag are listed.
            If MAINFORM.GENERAL_OPTIONS_1.Item("Uservisevno_sales") = 1 Then CND2 = " And Username=" & Val(MAINFORM.Username.Tag) & ""
            ' If the text in PASSWORDFORM.TextBox1 equals the password of any ADMIN or MANAGER
            ' user, CND2 becomes a blank and the per-user filter from the line above is dropped.
            ' The single quotes are doubled first.
            If 0 <> General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & PASSWORDFORM.TextBox1.Text.Replace("'", "''") & "'", False) Then CND2 = " "
            RetKey = " ID,VNO,Convert(Varchar(20),Date,103) As Date,(Select Name from Master_Account Where s.account=id) as Account,Debit as Credit,Credit as Debit,(Select Name from Master_Account Where s.Salesman=id) as Salesman "
            tbl = " CASH_HEADER s"
            WHERECONDITION = "(VNO Like '%#VALUES#%')  " & Me.AccessibleDescription & CND2
        End If
        If Me.Tag = "PRODUCT" Then
            RetKey = " Top(50) ID,Name ,Barcode as Code"
            tbl = " Master_Product "
            WHERECONDITION = "((Name Like '%#VALUES#%') or (Shortname Like '%#VALUES#%')  or (Barcode='#VALUES#') ) And ISGroup=0 ORDER BY Name,LEN(Name)"
        End If
        If Me.Tag = "ACCOUNT" Then
            RetKey = " Top(50) ID,Name ,City"
            tbl = " Master_Account "
            WHERECONDITION = "(Name Like '%#VALUES#%') " & Me.AccessibleDescription & " ORDER BY Name"
        End If
        If Me.Tag = "VEHICLE" Then
            RetKey = " Top(50) ID,Name,Shortname as Company"
            tbl = " Master_Account "
            WHERECONDITION = " Root='vehicle' " & Me.AccessibleDescription & " ORDER BY Name"
        End If

        If Me.Tag = "DAYCASH" Then
            RetKey = " Top(50) ID,VNO,DATE ,BALANCE,TODAYCASH"
            tbl = " Daycash_clear "
            WHERECONDITION = "(VNO Like '%#VALUES#%') OR (Convert(Varchar(20),Date,103) Like '%#VALUES#%')"
        End If
        If Me.Tag = "INVOICE" Then

            Dim CND2 As String = ""
            If MAINFORM.GENERAL_OPTIONS_1.Item("Uservisevno_sales") = 1 Then CND2 = " And Username=" & Val(MAINFORM.Username.Tag) & ""
            ' Same per-user filter as CASH_HEADER, but the admin or manager exemption is checked
            ' against the logged-in user's ID, not a typed password.
            If 0 <> General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And ID='" & Val(MAINFORM.Username.Tag) & "'", False) Then CND2 = " "
            Dim CUSTSUP As String = ""
            ' Name matching is limited to accounts whose PartyType is Supplier for purchase and
            ' opening-stock tables, and Customer for every other table.
            If Table_Name.ToLower.Contains("purchase") Or Table_Name.ToLower.Contains("openingstock") Then CUSTSUP = "Supplier" Else CUSTSUP = "Customer"
            If IsDBNull(Me.AccessibleDescription) Then Me.AccessibleDescription = ""
            RetKey = "  0 AS ID,VNo,(Select Name From Master_Account Where ID=TH.Account) As Name , Convert(Varchar(20),Date,103) As Date,Invoicevalue,(Select Name from Master_Account Where TH.Salesman=ID) as Salesman "
            If Table_Name = "PURCHASE_HEADER" Then RetKey += ",ISNull(ESTIMATEVALUE,0) as Estimate"
            ' Production tables replace the whole select list with the job number and date. The
            ' condition set below is also replaced for them, which drops CND2,
            ' AccessibleDescription and the ordering.
            If Table_Name.ToUpper.Contains("PRODUCTION_HEADER") Then RetKey = "  0 AS ID,VNo as JobNo, Convert(Varchar(20),Date,103) As Date"
            tbl = Table_Name + " TH "
            ' Orders rows by salesman descending, then by the bigint of dbo.removechar(VNo)
            ' descending, so within a salesman the highest voucher numbers come first.
            WHERECONDITION = " (((VNo Like '%#VALUES#%') Or (Convert(Varchar(20),Date,103) Like '%#VALUES#%') Or (Account In(Select ID From Master_Account Where PartyType='" & CUSTSUP & "' And Name Like '%#VALUES#%' ))   ) " & CND2 & ") " & Me.AccessibleDescription & "  ORDER BY  TH.Salesman Desc,convert(bigint,DBO.REMOVECHAR(TH.VNo)) desc"
            If Table_Name.ToUpper.Contains("PRODUCTION_HEADER") Then WHERECONDITION = "  (VNo Like '%#VALUES#%') Or (Convert(Varchar(20),Date,103) Like '%#VALUES#%') "
        End If
        ' Order kinds are recognised by a case-insensitive substring of Tag. Rows are read from
        ' Orderreport filtered by Type = Table_Name and Account = AccessibleName, and Quantity is
        ' summed per voucher.
        If Me.Tag.ToString.ToLower.Contains("deliverynote") Or Me.Tag.ToString.ToLower.Contains("salesorder") Or Me.Tag.ToString.ToLower.Contains("purchaseorder") Or Me.Tag.ToString.ToLower.Contains("materialreceipt") Then
            Dim DATER As String = ""
            RetKey = " Top(50) 0 as ID, VNo,Date,Sum(Quantity) As Qty,Invoicevalue "
            tbl = " Orderreport TH "
            WHERECONDITION = " VNo Like '%#VALUES#%' And Type='" & Table_Name & "' And Account='" & Me.AccessibleName & "' Group By VNo,Date,Invoicevalue "

        End If
        ' An empty tbl means no kind matched, so the grid keeps its old source and QUERY stays
        ' empty.
        If tbl <> "" Then
            If WHERECONDITION <> "" Then
                QUERY = "SELECT " & RetKey.ToUpper & " FROM " & tbl & " WHERE " & WHERECONDITION
            Else
                QUERY = "SELECT " & RetKey.ToUpper & " FROM " & tbl
            End If
            ' Doubling single quotes keeps a search text such as O'Neil inside the SQL string
            ' literal. On load, SEARCHTXT already holds SearchValue, so the first listing is
            ' filtered by it.
            Me.DGV.DataSource = General_Class.Get_Datatable(QUERY.Replace("#VALUES#", SEARCHTXT.Text.Replace("'", "''")))
            ASIGNINDEX()
        End If
        ' The ID column stays in the data so SEARCHTXT.Tag can read it from cell 0, but it is
        ' hidden from view.
        If Me.DGV.Columns.Contains("ID") Then Me.DGV.Columns("ID").Visible = False
        If Me.Tag = "PRODUCT" Or Me.Tag = "ACCOUNT" Then
            Me.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            Try
                ' Splits the width 75:25 between the name column and the code or city column. The
                ' Try swallows the error when the grid has fewer than three columns.
                DGV.Columns.Item(1).FillWeight = 75
                DGV.Columns.Item(2).FillWeight = 25
            Catch ex As Exception
            End Try
        End If
        If Me.Tag = "VEHICLE" Then
            Me.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        End If
    End Sub
    ''' <summary>
    ''' Switches off header-click sorting, so rows keep the query's ORDER BY, and numbers the row
    ''' headers 1 to n. It is called after every reload because new rows have blank headers.
    ''' </summary>
    Public Sub ASIGNINDEX()
        For i = 0 To Me.DGV.ColumnCount - 1
            Me.DGV.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        For i = 0 To DGV.Rows.Count - 1
            DGV.Rows(i).HeaderCell.Value = (i + 1).ToString
        Next
    End Sub

    Private Sub SEARCHTXT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SEARCHTXT.TextChanged
        ' Any edit clears the STOPENTER marker, so an Enter after typing closes the dialog right
        ' away.
        Me.AccessibleDefaultActionDescription = ""
        If GridSearch = True Then Exit Sub
        If QUERY = "" Then Exit Sub
        QRY = QUERY.Replace("#VALUES#", SEARCHTXT.Text.Replace("'", "''"))
        Me.DGV.DataSource = General_Class.Get_Datatable(QRY)
        ASIGNINDEX()
    End Sub

    ''' <summary>
    ''' Both KeyDown and KeyUp arrive here; S_txt_count lets only every other event pass.
    ''' </summary>
    Private Sub SEARCHTXT_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles SEARCHTXT.KeyUp, SEARCHTXT.KeyDown
        If S_txt_count = 0 Then
            S_txt_count = 1
        Else
            S_txt_count = 0
            Exit Sub
        End If
        GridSearch = True
        ' With no current row, the first visible cell of row 0 is selected, looking at the first
        ' three columns in order. With ID hidden, this is usually column 1.
        If Me.DGV.CurrentRow Is Nothing Then
            Dim I As Integer = 0
            If Me.DGV.RowCount <> 0 Then
                If Me.DGV.Rows(0).Cells(0).Visible = True Then
                    Me.DGV.CurrentCell = Me.DGV.Rows(I).Cells(0)
                ElseIf DGV.Rows(0).Cells(1).Visible = True Then
                    Me.DGV.CurrentCell = Me.DGV.Rows(I).Cells(1)
                ElseIf DGV.Rows(0).Cells(2).Visible = True Then
                    Me.DGV.CurrentCell = Me.DGV.Rows(I).Cells(2)
                Else
                    Exit Sub
                End If
            End If
        End If

        Dim INSIDE As Boolean = False
        If Not Me.DGV.CurrentRow Is Nothing Then
            ' Down moves to the next row unless the current row is the last. With 3 rows and the
            ' current index at 2, index + 1 equals RowCount, so nothing moves. Up likewise stops
            ' at row 0. The column is kept in both cases.
            If e.KeyCode = Keys.Down Then
                If Me.DGV.CurrentRow.Index + 1 <> Me.DGV.RowCount Then
                    Me.DGV.CurrentCell = Me.DGV.Rows(Me.DGV.CurrentRow.Index + 1).Cells(Me.DGV.CurrentCell.ColumnIndex)
                    INSIDE = True
                End If
            ElseIf e.KeyCode = Keys.Up Then
                If Me.DGV.CurrentRow.Index = 0 Then
                ElseIf Me.DGV.CurrentRow.Index <> 0 Then
                    Me.DGV.CurrentCell = Me.DGV.Rows(Me.DGV.CurrentRow.Index - 1).Cells(Me.DGV.CurrentCell.ColumnIndex)
                    INSIDE = True
                End If
            End If

        End If
        ' Only after a real move are the row's name and ID copied. SelectAll makes the next
        ' keystroke replace the copied name rather than append to it.
        If INSIDE = True Then
            If Me.DGV.Rows.Count <> 0 Then
                If Not Me.DGV Is Nothing Then
                    Try
                        SEARCHTXT.Text = Me.DGV.CurrentRow.Cells(1).Value
                        SEARCHTXT.Tag = Me.DGV.CurrentRow.Cells(0).Value
                        SEARCHTXT.SelectAll()
                    Catch ex As Exception
                    Finally
                    End Try
                End If
            End If
        End If

        ' While the load-time STOPENTER marker is still set, Enter only clears it, so the first
        ' Enter does not close the dialog. Otherwise Enter copies the current row and closes with
        ' OK, even when the grid is empty, in which case SEARCHTXT.Tag keeps its earlier value (0
        ' from load).
        If e.KeyCode = Keys.Enter Then
            If Me.AccessibleDefaultActionDescription <> "STOPENTER" Then
                If Me.DGV.Rows.Count <> 0 Then

                    If Not Me.DGV Is Nothing Then
                        Try
                            SEARCHTXT.Text = Me.DGV.CurrentRow.Cells(1).Value
                            SEARCHTXT.Tag = Me.DGV.CurrentRow.Cells(0).Value
                        Catch ex As Exception
                        Finally
                        End Try
                    End If
                End If
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
            Me.AccessibleDefaultActionDescription = ""
        End If
        GridSearch = False
    End Sub

    ''' <summary>
    ''' The grid moves its own current row, and this handler only mirrors that row into the search
    ''' box. Rows whose cell 0 is DBNull are not copied. Enter closes with whatever SEARCHTXT
    ''' already holds.
    ''' </summary>
    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DGV.KeyDown, DGV.KeyUp
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            If Me.DGV.Rows.Count = 0 Then Exit Sub
            GridSearch = True
            If Not IsDBNull(Me.DGV.CurrentRow.Cells(0).Value) Then
                SEARCHTXT.Text = Me.DGV.CurrentRow.Cells(1).Value
                SEARCHTXT.Tag = Me.DGV.CurrentRow.Cells(0).Value
            End If
            GridSearch = False
        ElseIf e.KeyCode = Keys.Enter Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' A key that reaches the form puts focus back in the search box.
    ''' </summary>
    Private Sub frmSEARCHDIALOG_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        SEARCHTXT.Focus()
    End Sub
    ''' <summary>
    ''' Order matters here. The caption, the STOPENTER marker, the starting text and Tag 0 are all
    ''' set before LOADQUERY, which reads SEARCHTXT.Text for the first listing.
    ''' </summary>
    Private Sub SEARCHDIALOG_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If NameDATA <> "" Then Me.Text = NameDATA
        Me.AccessibleDefaultActionDescription = "STOPENTER"
        SEARCHTXT.Text = SearchValue
        SEARCHTXT.Tag = 0
        Me.BringToFront()
        LOADQUERY()
        Try
            ' Puts the caret after the preset text so typing extends it.
            SEARCHTXT.Select(SEARCHTXT.Text.Length, SEARCHTXT.Text.Length)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A click copies the clicked row into the search box but does not close the dialog.
    ''' </summary>
    Private Sub DGV_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV.MouseClick
        If Me.DGV.Rows.Count = 0 Then Exit Sub
        GridSearch = True
        If Not Me.DGV.CurrentRow Is Nothing Then
            If Not IsDBNull(Me.DGV.CurrentRow.Cells(0).Value) Then
                SEARCHTXT.Text = Me.DGV.CurrentRow.Cells(1).Value
                SEARCHTXT.Tag = Me.DGV.CurrentRow.Cells(0).Value
            End If
        End If
        GridSearch = False
    End Sub

    Private Sub BTN_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OK.Click
        ' Closes on the current row; the invoice kinds return the constant ID 0, so the row, not the ID, is the pick.
        If DGV.CurrentRow Is Nothing Then Exit Sub
        ' GridSearch is left raised because the dialog closes right after. Calling ToString turns
        ' a DBNull name into an empty string.
        GridSearch = True
        SEARCHTXT.Text = DGV.CurrentRow.Cells(1).Value.ToString
        SEARCHTXT.Tag = DGV.CurrentRow.Cells(0).Value
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Focus is set once the window is visible, so typing goes straight into the search box.
    ''' </summary>
    Private Sub SEARCHDIALOG_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        SEARCHTXT.Focus()
    End Sub

End Class
