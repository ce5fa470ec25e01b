' Edits, for one chosen day, the Month_Accounts entries of one account type at a time in the GV
' grid, saving each edit straight away. Choosing a type with BTN_TYPE, choosing a date with LDate,
' or pressing Refresh calls LoadData. LoadData fills the grid with the saved rows for that type
' and date, plus blank rows for matching Master_Account accounts, and sets the column headers and
' total labels. Each row's Tag holds its Month_Accounts ID, or 0 when it has not been saved yet,
' and the Particular cell's Tag holds the account ID. GV_CellEndEdit uses these to insert or
' update the row and then calls Calcu to redo the totals. Every query depends on LDate.Tag holding
' the date as yyyy-MM-dd and on the Ac_Type type name.
Imports System.IO.File
Imports MySql.Data.Types
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports DevExpress
Imports DevExpress.XtraGrid
Imports DevExpress.DataAccess.Excel
Imports DevExpress.DataAccess.Sql
Imports DevExpress.Utils.Base
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Public Class Main_Purchase
    Public Salestype_Tag As Integer = 0
    Public Salestype_Text As String = ""
    ''' <summary>
    ''' Selected working date: set to today on load and replaced whenever a date is picked in the
    ''' calendar dialog.
    ''' </summary>
    Dim DateValue As Date
    ''' <summary>
    ''' Type name chosen through BTN_TYPE; Calcu and GV_CellEndEdit read this field, while
    ''' LoadData's parameter of the same name hides it inside that method.
    ''' </summary>
    Dim Ac_Type As String = ""
    ''' <summary>
    ''' SQL text built by LoadData; if the type matches no branch, the previous query is kept and
    ''' run again (empty on the first call).
    ''' </summary>
    Dim Qry As String = ""

    Private Sub PanelControl17_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Shows today's date as dd/MM/yyyy for reading and stores it in Tag as yyyy-MM-dd for the SQL
    ''' date literals; no rows are loaded until a type is chosen.
    ''' </summary>
    Private Sub Master_Order_Jwellary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LDate.Text = Format(Today.Date, "dd/MM/yyyy")
        LDate.Tag = Format(Today.Date, "yyyy-MM-dd")
        DateValue = Today.Date
    End Sub
    Private Sub PGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GV.CellClick

        If GV.Columns(e.ColumnIndex).Name = Editbutton.Name Then
            Try

            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the DATESEARCH calendar on the current date; on OK it stores the new date in every
    ''' LDate property the form uses and reloads the grid for the current type.
    ''' </summary>
    Private Sub LDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LDate.Click
        Try
            Dim R As New DATESEARCH
            Try
                ' Tag holds the yyyy-MM-dd string, which is converted to a Date at run time; if
                ' that fails, the empty Catch lets the dialog open on its default date.
                Dim C1 = sender.Tag
                R.MCalender.SetDate(C1)
            Catch ex As Exception

            End Try
            If R.ShowDialog = Windows.Forms.DialogResult.OK Then
                LDate.Tag = Format(R.MCalender.SelectionStart.Date, "yyyy-MM-dd")
                LDate.Text = Format(R.MCalender.SelectionStart.Date, "dd/MM/yyyy")
                LDate.AccessibleName = Format(R.MCalender.SelectionStart.Date, "yy/MMM")
                ' Records today's date, not the picked one; Today.Date has no time part, so the
                ' time shown is always midnight.
                LDate.AccessibleDescription = Format(Today.Date, "yyyy-MM-dd hh:mm ttt")
                DateValue = R.MCalender.SelectionStart.Date
                LoadData(LAccount.Text)
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Reloads the grid for the type shown in LAccount, throwing away anything not yet saved from
    ''' the grid's current state.
    ''' </summary>
    Private Sub BTNEstimate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNRefresh.Click
        LoadData(LAccount.Text)
    End Sub

    ''' <summary>
    ''' The account picker's Parenttxt text becomes the type name; it is also stored in the Ac_Type
    ''' field so that later edits and totals use the same type.
    ''' </summary>
    Private Sub BTN_TYPE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_TYPE.Click
        Dim A As New frm_MA_Account_Entry()
        If A.ShowDialog = Windows.Forms.DialogResult.OK Then
            LAccount.Text = A.Parenttxt.Text
            Ac_Type = LAccount.Text
            LoadData(Ac_Type)
        End If
    End Sub
    ''' <summary>
    ''' Each branch unions two sets: saved Month_Accounts rows for this type and date, with the name
    ''' looked up from Master_Account, and Master_Account accounts of the listed AccountType codes
    ''' that have no saved row yet, given ID 0, Debit 0 and a default Credit.
    ''' </summary>
    Sub LoadData(ByVal Ac_Type As String)
        If Ac_Type = "OIL STOCK" Then
            ' OIL STOCK covers account types 11, 12 and 13, with PurchaseRate as the default Rate;
            ' rows are sorted by AccountType so each group stays together.
            Qry = "Select ID,Account,Name,Debit,Credit from (Select ID,Account,(Select Name from Master_Account Where H.Account=id) as Name,IsNull(Debit,0) as Debit,IsNull(Credit,0) as Credit,(Select aCCOUNTTYPE from Master_Account Where H.Account=id) as Accounttype from Month_Accounts H  Where Type='OIL STOCK' And Date= '" & LDate.Tag & "' " & " Union All Select 0 as ID,ID as Account,Name,0 as Debit,IsNull(PurchaseRate,0) as Credit,AccountType from Master_Account H Where Accounttype In (11,12,13) And ID Not in (Select IsNull(Account,0) from Month_Accounts Where Type='OIL STOCK' And Date= '" & LDate.Tag & "') )T Order By AccountType"

            ' Only one total is shown here: LCredit, labelled Total, holds the sum of Stock times
            ' Rate, so the debit total labels are hidden.
            LD1.Visible = False : LDebit.Visible = False
            Debit.Visible = True : Debit.HeaderText = "Stock"
            LC1.Visible = True : LC1.Text = "Total"
            Credit.Visible = True : LCredit.Visible = True : Credit.HeaderText = "Rate"

        ElseIf Ac_Type = "OIL SALES" Then
            ' Same as OIL STOCK except that an unsaved row's default Credit comes from the
            ' account's Margin.
            Qry = "Select ID,Account,Name,Debit,Credit from (Select ID,Account,(Select Name from Master_Account Where H.Account=id) as Name,IsNull(Debit,0) as Debit,IsNull(Credit,0) as Credit,(Select aCCOUNTTYPE from Master_Account Where H.Account=id) as Accounttype from Month_Accounts H  Where Type='OIL SALES' And Date= '" & LDate.Tag & "' " & " Union All Select 0 as ID,ID as Account,Name,0 as Debit,IsNull(Margin,0) as Credit,AccountType from Master_Account H Where Accounttype In (11,12,13) And ID Not in (Select IsNull(Account,0) from Month_Accounts Where Type='OIL SALES' And Date= '" & LDate.Tag & "') )T Order By AccountType"

            LD1.Visible = False : LDebit.Visible = False
            Debit.Visible = True : Debit.HeaderText = "Sales"
            LC1.Visible = True : LC1.Text = "Total"
            Credit.Visible = True : LCredit.Visible = True : Credit.HeaderText = "Margin"
        ElseIf Ac_Type = "OIL PURCHASE" Then
            ' Only types 11 and 13. This type is not in the multiply list below, so Total is the
            ' plain sum of Rate values while the hidden LDebit sums Qty.
            Qry = "Select ID,Account,Name,Debit,Credit from (Select ID,Account,(Select Name from Master_Account Where H.Account=id) as Name,IsNull(Debit,0) as Debit,IsNull(Credit,0) as Credit,(Select aCCOUNTTYPE from Master_Account Where H.Account=id) as Accounttype from Month_Accounts H  Where Type='OIL PURCHASE' And Date= '" & LDate.Tag & "' " & " Union All Select 0 as ID,ID as Account,Name,0 as Debit,IsNull(PurchaseRate,0) as Credit,AccountType from Master_Account H Where Accounttype In (11,13) And ID Not in (Select IsNull(Account,0) from Month_Accounts Where Type='OIL PURCHASE' And Date= '" & LDate.Tag & "') )T Order By AccountType"
            LD1.Visible = False : LDebit.Visible = False
            Debit.Visible = True : Debit.HeaderText = "Qty"
            LC1.Visible = True : LC1.Text = "Total"
            Credit.Visible = True : LCredit.Visible = True : Credit.HeaderText = "Rate"
        ElseIf Ac_Type = "PARTY LEDGER" Then
            ' Party accounts (type 14) start at zero on both sides and are sorted by name; both
            ' debit and credit totals are shown.
            Qry = "Select ID,Account,Name,Debit,Credit from (Select ID,Account,(Select Name from Master_Account Where H.Account=id) as Name,IsNull(Debit,0) as Debit,IsNull(Credit,0) as Credit from Month_Accounts H Where Type='PARTY LEDGER' And Date= '" & LDate.Tag & "' " & " Union All Select 0 as ID,ID as Account,Name,0 as Debit,0 as Credit from Master_Account H Where Accounttype=14 And ID Not in (Select IsNull(Account,0) from Month_Accounts Where Type='PARTY LEDGER' And Date= '" & LDate.Tag & "') )T order by Name"
            LC1.Visible = True : LC1.Text = "Credit"
            LCredit.Visible = True : Credit.HeaderText = "Credit" : Credit.Visible = True
            LD1.Visible = True : LD1.Text = "Debit"
            LDebit.Visible = True : Debit.Visible = True : Debit.HeaderText = "Debit"
        ElseIf Ac_Type = "DEALER MARGIN" Then
            ' Same layout as PARTY LEDGER, for accounts of type 17.
            Qry = "Select ID,Account,Name,Debit,Credit from (Select ID,Account,(Select Name from Master_Account Where H.Account=id) as Name,IsNull(Debit,0) as Debit,IsNull(Credit,0) as Credit from Month_Accounts H Where Type='DEALER MARGIN' And Date= '" & LDate.Tag & "' " & " Union All Select 0 as ID,ID as Account,Name,0 as Debit,0 as Credit from Master_Account H Where Accounttype=17 And ID Not in (Select IsNull(Account,0) from Month_Accounts Where Type='DEALER MARGIN' And Date= '" & LDate.Tag & "') )T order by Name"
            LC1.Visible = True : LC1.Text = "Credit"
            LCredit.Visible = True : Credit.HeaderText = "Credit" : Credit.Visible = True
            LD1.Visible = True : LD1.Text = "Debit"
            LDebit.Visible = True : Debit.Visible = True : Debit.HeaderText = "Debit"
        ElseIf Ac_Type = "EXPENSES" Then
            ' Same layout as PARTY LEDGER, for accounts of type 15.
            Qry = "Select ID,Account,Name,Debit,Credit from (Select ID,Account,(Select Name from Master_Account Where H.Account=id) as Name,IsNull(Debit,0) as Debit,IsNull(Credit,0) as Credit from Month_Accounts H Where Type='EXPENSES' And Date= '" & LDate.Tag & "' " & " Union All Select 0 as ID,ID as Account,Name,0 as Debit,0 as Credit from Master_Account H Where Accounttype=15 And ID Not in (Select IsNull(Account,0) from Month_Accounts Where Type='EXPENSES' And Date= '" & LDate.Tag & "') )T order by name "
            LC1.Visible = True : LC1.Text = "Credit"
            LCredit.Visible = True : Credit.HeaderText = "Credit" : Credit.Visible = True
            LD1.Visible = True : LD1.Text = "Debit"
            LDebit.Visible = True : Debit.Visible = True : Debit.HeaderText = "Debit"
        ElseIf Ac_Type = "SALARY AC" Then
            ' Same layout as PARTY LEDGER, for accounts of type 16.
            Qry = "Select ID,Account,Name,Debit,Credit from (Select ID,Account,(Select Name from Master_Account Where H.Account=id) as Name,IsNull(Debit,0) as Debit,IsNull(Credit,0) as Credit from Month_Accounts H Where Type='SALARY AC' And Date= '" & LDate.Tag & "' " & " Union All Select 0 as ID,ID as Account,Name,0 as Debit,0 as Credit from Master_Account H Where Accounttype=16 And ID Not in (Select IsNull(Account,0) from Month_Accounts Where Type='SALARY AC' And Date= '" & LDate.Tag & "') )T order by name"
            LC1.Visible = True : LC1.Text = "Credit"
            LCredit.Visible = True : Credit.HeaderText = "Credit" : Credit.Visible = True
            LD1.Visible = True : LD1.Text = "Debit"
            LDebit.Visible = True : Debit.Visible = True : Debit.HeaderText = "Debit"
        ElseIf Ac_Type = "OIL RATE DIFFERENCE" Then
            ' Only type 11, with zero defaults. This type is in the multiply list, so LCredit
            ' shows the sum of Debit times Credit even though its label reads Credit.
            Qry = "Select ID,Account,Name,Debit,Credit from (Select ID,Account,(Select Name from Master_Account Where H.Account=id) as Name,IsNull(Debit,0) as Debit,IsNull(Credit,0) as Credit,(Select aCCOUNTTYPE from Master_Account Where H.Account=id) as Accounttype from Month_Accounts H  Where Type='OIL RATE DIFFERENCE' And Date= '" & LDate.Tag & "' " & " Union All Select 0 as ID,ID as Account,Name,0 as Debit,0 as Credit,AccountType from Master_Account H Where Accounttype In (11) And ID Not in (Select IsNull(Account,0) from Month_Accounts Where Type='OIL RATE DIFFERENCE' And Date= '" & LDate.Tag & "') )T Order By AccountType"
            LC1.Visible = True : LC1.Text = "Credit"
            LCredit.Visible = True : Credit.HeaderText = "Credit" : Credit.Visible = True
            LD1.Visible = True : LD1.Text = "Debit"
            LDebit.Visible = True : Debit.Visible = True : Debit.HeaderText = "Debit"
        ElseIf Ac_Type = "OIL SALESRATE" Then
            ' Only the Credit column is used, shown as SALESRATE; Debit is hidden, but its value
            ' is still saved on every edit.
            Qry = "Select ID,Account,Name,Debit,Credit from (Select ID,Account,(Select Name from Master_Account Where H.Account=id) as Name,IsNull(Debit,0) as Debit,IsNull(Credit,0) as Credit,(Select aCCOUNTTYPE from Master_Account Where H.Account=id) as Accounttype from Month_Accounts H  Where Type='OIL SALESRATE' And Date= '" & LDate.Tag & "' " & " Union All Select 0 as ID,ID as Account,Name,0 as Debit,0 as Credit,AccountType from Master_Account H Where Accounttype In (11,13) And ID Not in (Select IsNull(Account,0) from Month_Accounts Where Type='OIL SALESRATE' And Date= '" & LDate.Tag & "') )T Order By AccountType"
            LC1.Visible = True : LC1.Text = "SALESRATE"
            LCredit.Visible = True : Credit.HeaderText = "SALESRATE" : Credit.Visible = True
            LD1.Visible = False : LD1.Text = "Debit"
            LDebit.Visible = False : Debit.Visible = False : Debit.HeaderText = "Debit"
        End If
        Dim Dt As New DataTable
        Dt = General_Class.Get_Datatable(Qry)
        ' The grid and both totals are cleared before refilling, so rows and sums from the
        ' previous type or date do not carry over.
        GV.Rows.Clear()
        LCredit.Text = 0 : LDebit.Text = 0
        ' For example, OIL STOCK rows of (10, 5) and (4, 2.5) bring LCredit to 50 and then to 60;
        ' for PARTY LEDGER, credits of 100 and 30 give 130, with debits summed separately into
        ' LDebit.
        For i = 0 To Dt.Rows.Count - 1
            GV.Rows.Add()
            GV.Rows(i).Cells(Particular.Name).Value = Dt.Rows(i).Item("Name")
            ' Master_Account ID, written as the Account column when an unsaved row is first
            ' inserted.
            GV.Rows(i).Cells(Particular.Name).Tag = Dt.Rows(i).Item("Account")
            ' Month_Accounts ID, or 0 for an unsaved row; GV_CellEndEdit uses it to choose between
            ' insert and update.
            GV.Rows(i).Tag = Dt.Rows(i).Item("ID")
            GV.Rows(i).Cells(Debit.Name).Value = Dt.Rows(i).Item("Debit")
            GV.Rows(i).Cells(Credit.Name).Value = Dt.Rows(i).Item("Credit")
            If Ac_Type = "OIL STOCK" Or Ac_Type = "OIL SALES" Or Ac_Type = "OIL RATE DIFFERENCE" Then
                LCredit.Text = Val(LCredit.Text) + (Val(GV.Rows(i).Cells(Debit.Name).Value) * Val(GV.Rows(i).Cells(Credit.Name).Value))
            Else
                LCredit.Text = Val(LCredit.Text) + Val(GV.Rows(i).Cells(Credit.Name).Value)
                LDebit.Text = Val(LDebit.Text) + Val(GV.Rows(i).Cells(Debit.Name).Value)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Works out the totals again from the grid cells with the same rules as LoadData, but reads
    ''' the Ac_Type field; Val turns empty or non-numeric cells into 0.
    ''' </summary>
    Sub Calcu()
        LCredit.Text = 0 : LDebit.Text = 0
        For i = 0 To GV.Rows.Count - 1

            If Ac_Type = "OIL STOCK" Or Ac_Type = "OIL SALES" Or Ac_Type = "OIL RATE DIFFERENCE" Then
                LCredit.Text = Val(LCredit.Text) + (Val(GV.Rows(i).Cells(Debit.Name).Value) * Val(GV.Rows(i).Cells(Credit.Name).Value))
            Else
                LCredit.Text = Val(LCredit.Text) + Val(GV.Rows(i).Cells(Credit.Name).Value)
                LDebit.Text = Val(LDebit.Text) + Val(GV.Rows(i).Cells(Debit.Name).Value)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Saves the edited row at once, writing both Debit and Credit whichever cell changed.
    ''' </summary>
    Private Sub GV_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GV.CellEndEdit
        If Val(GV.Rows(e.RowIndex).Tag) = 0 Then
            ' The type name has its quotes doubled so it can sit inside a SQL string literal; the
            ' numbers pass through Val first.
            If General_Class.Cmd_Execute("Insert Into Month_Accounts(Account,Debit,Credit,Date,Type)Values('" & GV.Rows(e.RowIndex).Cells(Particular.Name).Tag & "','" & Val(GV.Rows(e.RowIndex).Cells(Debit.Name).Value) & "','" & Val(GV.Rows(e.RowIndex).Cells(Credit.Name).Value) & "','" & LDate.Tag & "','" & Strings.Replace(Ac_Type, "'", "''") & "')") = True Then
                ' The new ID is found by matching every inserted value; the Tag then makes later
                ' edits of this row update instead of insert. If the insert fails, the Tag stays 0
                ' and the next edit tries another insert.
                GV.Rows(e.RowIndex).Tag = General_Class.SingleInteger("Select ID from Month_Accounts Where TYPE='" & Strings.Replace(Ac_Type, "'", "''") & "' AND aCCOUNT='" & GV.Rows(e.RowIndex).Cells(Particular.Name).Tag & "'aND DEBIT='" & Val(GV.Rows(e.RowIndex).Cells(Debit.Name).Value) & "' AND CREDIT='" & Val(GV.Rows(e.RowIndex).Cells(Credit.Name).Value) & "' AND DATE='" & LDate.Tag & "'", False)
            End If
        Else
            ' Only Debit and Credit change; Account, Date and Type keep the values the row was
            ' inserted with.
            If General_Class.Cmd_Execute("Update Month_Accounts Set " &
                                       "Debit='" & Val(GV.Rows(e.RowIndex).Cells(Debit.Name).Value) & "',Credit='" & Val(GV.Rows(e.RowIndex).Cells(Credit.Name).Value) & "'" &
                                        " Where ID='" & Val(GV.Rows(e.RowIndex).Tag) & "' ") = True Then

            End If
        End If
        ' Totals come from the grid, not the database, so they follow the edited values even when
        ' the save fails.
        Calcu()
    End Sub
End Class
