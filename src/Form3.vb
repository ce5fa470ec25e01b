' Loads account lists from Master_Account into a header lookup and into a lookup editor for the
' grid's Account column, then seeds the entry grid with a single Account/Debit/Credit row. Grid
' events then shape editing: entering an Account cell opens its dropdown, the lookup ignores
' Space, and Delete removes the selected rows.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Public Class Form3
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LookUpEdit1.Focus()
        ' Assigned before the first Get_Datatable call below.
        My.Settings.ConnectionString = "Data Source=dbserver.example\SQLINSTANCE;Initial Catalog=AGSPUNK2021_1;Integrated Security=True;"
        LookUpEdit1.Properties.DataSource = General_Class.Get_Datatable("Select ID, Name as Account from Master_Account Where AccountType In (27,1,5,22,23,24)")
        LookUpEdit1.Properties.DisplayMember = "Account"
        LookUpEdit1.Properties.ValueMember = "ID"
        LookUpEdit1.EditValue = "Select Account"

        Dim Ledger_Dt As DataTable = General_Class.Get_Datatable("Select ID,Name as Account from Master_Account Where AccountType In (1,3,4,5,9,10)")

        AGrid.DataSource = Ledger_Dt
        GridView1.OptionsBehavior.AllowAddRows = True

        AGrid.ValueMember = "ID"
        AGrid.DisplayMember = "Account"
        AGrid.NullText = ""

        ' Binds the lookup to the Account column, so each cell stores an ID but shows the account
        ' name.
        Account.ColumnEdit = AGrid

        ' A one-row table, so the grid starts with a blank account and zero Debit and Credit.
        Ledger_Dt = General_Class.Get_Datatable("Select '' as Account,0 as Debit,0 as Credit ")
        GridControl1.DataSource = Ledger_Dt
        AGrid.AutoComplete = True
        ' Typing never pops the list open by itself; the editing handler below opens it instead.
        AGrid.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
    End Sub

    Private Sub GridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        ' Whichever cell changed, this writes 9 into row handle 1, column index 1.
        GridView1.SetRowCellValue(1, 1, 9)
    End Sub

    Private Sub grid_lookupedit(sender As Object, e As EventArgs)


    End Sub

    Private Sub GridView1_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit

    End Sub

    Private Sub serviceCodeGridLookUpEdit_KeyDown(sender As Object, e As KeyEventArgs) Handles AGrid.KeyDown
        If e.KeyCode = Keys.Space Then
            ' Both flags are set, so the Space key never reaches the lookup editor.
            e.SuppressKeyPress = True
            e.Handled = True
        End If
    End Sub

    Private Sub GridView1_CustomRowCellEditForEditing(sender As Object, e As CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEditForEditing
        If e.Column.Name = Account.Name Then
            Try
                ' Sends Alt+Down, which opens the lookup list; any exception is swallowed.
                SendKeys.Send("%{DOWN}")

            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then

            GridView1.DeleteSelectedRows()

        End If
    End Sub
End Class
