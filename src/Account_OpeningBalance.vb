Imports System.Linq
Imports System.Data.SqlClient

Public Class Account_OpeningBalance
    Dim GridSearch As Boolean = False
    Dim QUERY As String = ""
    Dim Qry As String = ""
    Dim S_txt_count As Integer = 0


    Dim ID As Integer = 0
    Dim Ac_Type As String = ""
    Dim A_Type As String = ""


    ''' <summary>
    ''' Fills the grid from the table and assumes its rows are sorted by Parent. Each time Parent
    ''' changes, a bold, read-only heading row is added first. The counter j tracks the grid row
    ''' separately from i because heading rows shift it. For example, parents A, A, B give five grid
    ''' rows: heading A, two accounts, heading B, one account.
    ''' </summary>
    Sub GridSettings(ByVal dt As DataTable)
        Me.DGV.Rows.Clear()

        Dim j As Integer = 0
        Dim G_Parent As String = ""
        For i = 0 To dt.Rows.Count - 1

            If dt.Rows(i).Item("Parent").ToString <> G_Parent Then
                Me.DGV.Rows.Add()
                Me.DGV.Rows(j).Cells(Account.Name).Value = dt.Rows(i)("Parent")
                Me.DGV.Rows(j).DefaultCellStyle.BackColor = Color.LightGreen
                Me.DGV.Rows(j).DefaultCellStyle.ForeColor = Color.DarkBlue
                Try
                    Me.DGV.Rows(j).DefaultCellStyle.Font = New Font(Me.DGV.DefaultCellStyle.Font, FontStyle.Bold)
                Catch ex As Exception

                End Try
                Me.DGV.Rows(j).ReadOnly = True

                G_Parent = dt.Rows(i)("Parent").ToString
                j = j + 1
            End If


            Me.DGV.Rows.Add()
            ' The row Tag holds the account ID, which DGV_CellEndEdit reads back. Heading rows get
            ' no Tag.
            Me.DGV.Rows(j).Tag = Val(dt.Rows(i)("ID"))
            Me.DGV.Rows(j).Cells(Account.Name).Value = dt.Rows(i)("Name")
            Me.DGV.Rows(j).Cells(Account.Name).Tag = dt.Rows(i)("Parent")
            Me.DGV.Rows(j).Cells(Phone.Name).Value = dt.Rows(i)("Phone")
            Me.DGV.Rows(j).Cells(City.Name).Value = dt.Rows(i)("City")
            Me.DGV.Rows(j).Cells(Debit.Name).Value = dt.Rows(i)("Debit_OLD")
            Me.DGV.Rows(j).Cells(Credit.Name).Value = dt.Rows(i)("Credit_OLD")
            j = j + 1
        Next
    End Sub

    ''' <summary>
    ''' After any cell edit, writes both balances of the current row to Master_Account for the ID in
    ''' the row Tag, then reloads them. Val turns an empty or non-numeric cell into 0. Heading rows
    ''' are read-only, so their edits never reach here. Any error appears in a message box.
    ''' </summary>
    Private Sub DGV_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        Try
            Dim CR As Decimal = 0
            Dim DB As Decimal = 0
            Dim SAID As Integer = Me.DGV.Rows(e.RowIndex).Tag
            CR = Val(Me.DGV.Rows(Me.DGV.CurrentRow.Index).Cells(Debit.Name).Value)
            DB = Val(Me.DGV.Rows(Me.DGV.CurrentRow.Index).Cells(Credit.Name).Value)
            ' The Debit cell's value goes to Debit_OLD and the Credit cell's value goes to
            ' Credit_OLD.
            General_Class.Cmd_Execute("Update Master_Account Set Debit_OLD= " & CR & ",Credit_OLD= " & DB & " Where ID='" & SAID & "'")

            ' Reading back through Decimal(15,2) makes the grid show the stored, two-decimal value
            ' instead of the typed text.
            Me.DGV.Rows(Me.DGV.CurrentRow.Index).Cells(Credit.Name).Value = General_Class.SingleDecimal("Select Convert(Decimal(15,2),Credit_OLD) from Master_Account  Where ID='" & SAID & "'")
            Me.DGV.Rows(Me.DGV.CurrentRow.Index).Cells(Debit.Name).Value = General_Class.SingleDecimal("Select Convert(Decimal(15,2),Debit_OLD) from Master_Account  Where ID='" & SAID & "'")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub MASTER_PRODUCT_II_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        DGV.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Asks for an account type in a dialog. The first time it preselects SUNDRY CREDITORS; later
    ''' it preselects the last choice. Cancelling or picking a name not listed below exits before
    ''' the query is rebuilt, so the grid keeps its rows.
    ''' </summary>
    Private Sub ME_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        Using p As New frmAccount
        p.Parenttxt.Items.Insert(0, "SUNDRY DEBTORS")
        p.Parenttxt.Items.Insert(1, "SUNDRY CREDITORS")


        p.P1.Visible = False
        p.P2.Visible = False
        p.Tag = ""


        If Ac_Type = "" Then
            p.Parenttxt.SelectedIndex = 1
        Else
            p.Parenttxt.SelectedIndex = p.Parenttxt.Items.IndexOf(Ac_Type)
        End If

        If p.ShowDialog = Windows.Forms.DialogResult.OK Then

            Me.MPName.Text = p.Parenttxt.Text
            Ac_Type = Me.MPName.Text

            ' Maps the chosen type name to the AccountType code used in the query. The code is
            ' stored as text.
            If Ac_Type = "CASH" Then
                A_Type = 1
            ElseIf Ac_Type = "BANK" Then
                A_Type = 5
            ElseIf Ac_Type = "SUNDRY DEBTORS" Then
                A_Type = 3

            ElseIf Ac_Type = "SUNDRY CREDITORS" Then
                A_Type = 4
            ElseIf Ac_Type = "ASSET" Then
                A_Type = 17
            ElseIf Ac_Type = "LIABILITIES" Then
                A_Type = 12
            ElseIf Ac_Type = "CAPITAL ACCOUNT" Then
                A_Type = 19
            ElseIf Ac_Type = "EXPENSES" Then
                A_Type = 10
            ElseIf Ac_Type = "INCOME" Then
                A_Type = 9
            Else
                Exit Sub
            End If

        Else
            Exit Sub
        End If

        End Using

        ' Lists only non-group accounts of the chosen type. Ordering by Parent is what lets
        ' GridSettings group them, and missing balances show as 0.
        QUERY = " Select  ID,Name,ShortName,Parent,Phone1 as Phone,City,ISNull(Credit_OLD,0) as Credit_OLD ,ISNull(Debit_OLD,0) as Debit_OLD from Master_Account m Where IsGroup=0 And AccountType='" & A_Type & "' Order By Parent,Name "

        Me.BTN_Account.Text = Ac_Type
        Me.BTN_Account.Tag = A_Type

        Call Loaddata()
    End Sub
    Sub Loaddata()
        ' QUERY as built in ME_Load holds no #Values# marker, so this Replace leaves it unchanged.
        Qry = QUERY.Replace("#Values#", "")
        Call GridSettings(General_Class.Get_Datatable(Qry))
    End Sub

    ''' <summary>
    ''' Runs the type selection again, so the grid can be reloaded for another account type.
    ''' </summary>
    Private Sub BTN_Account_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Account.Click
        Call ME_Load(sender, e)
    End Sub
End Class
