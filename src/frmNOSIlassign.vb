' Lists eligible account names in a checklist with every entry checked by default, and returns OK
' when the button is pressed; focus starts on the salesman field.
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraEditors
Public Class frmNOSIlassign
    Public HID As Integer = 0
    Public SalesmanID As Integer = 0
    Private Sub frmShiftregister_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TSalesman.Focus()
        LOADNOSIL()
    End Sub
    Sub LOADNOSIL()
        CNOSIL.Items.Clear()
        Dim dt As DataTable
        ' Only non-group type-6 accounts whose ID is not the Pumpname of an open Pumpreading_body
        ' row are listed, sorted by parent then name.
        dt = Get_Datatable("SELECT Name FROM Master_Account WHERE AccountType=6 And ID Not In (Select Pumpname from Pumpreading_body Where Status='OPEN') and IsGroup=0 Order By Parent,Name ")
        For i As Integer = 0 To dt.Rows.Count - 1
            Me.CNOSIL.Items.Add(dt.Rows(i).Item(0))
        Next

        For i As Integer = 0 To Me.CNOSIL.Items.Count - 1  ' Setting CKeckBox as default checked 
            Me.CNOSIL.Items(i).CheckState = CheckState.Checked
        Next

    End Sub

    Private Sub frmShiftamount_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TSalesman.Focus()
    End Sub

    Private Sub BTNOK_Click(sender As Object, e As EventArgs) Handles BTNOK.Click


        ' Setting DialogResult closes a modally shown form and hands OK back to its caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

End Class
