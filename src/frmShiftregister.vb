''' <summary>
''' On load, drops shifts already registered for the chosen date and lists accounts whose profession
''' contains "manager"; the button resolves the manager's account ID, then inserts an OPEN
''' Shift_Register row named from date and shift, returning OK on success.
''' </summary>
Public Class frmShiftregister
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        If tshift.Properties.Items.Count = 0 Then Exit Sub
        If tshift.Properties.Items.Count = 0 Then Exit Sub
        tmanager.Tag = General_Class.SingleInteger("Select ID from Master_Account Where Name='" & tmanager.Text.Replace("'", "''") & "'", False)
        ' Val gives 0 when the lookup finds no numeric ID, so an unknown manager name ends the
        ' click silently.
        If Val(tmanager.Tag) = 0 Then
            Exit Sub
        End If
        If tmanager.Text.Replace(" ", "") = "" Then Exit Sub
        If tshift.Text.Replace(" ", "") = "" Then Exit Sub
        ' For 5 March 2024 and shift Morning this gives "05-03-24-Morning", used as caption and
        ' stored Name.
        Me.Text = Format(tdate.Value, "dd-MM-yy") & "-" & tshift.Text
        If General_Class.Cmd_Execute("Insert Into Shift_Register(Name,Date,Shift,Manager,Status)Values('" & Me.Text.Replace("'", "''") & "','" & Format(Me.tdate.Value, "yyyy-MM-dd") & "','" & tshift.Text.Replace("'", "''") & "','" & tmanager.Tag & "','" & "OPEN" & "')") Then
            Me.DialogResult = DialogResult.OK
            Exit Sub
        End If

    End Sub

    Private Sub frmShiftregister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '=========for shift===================
        Dim dim_table As DataTable = General_Class.Get_Datatable("Select Shift from Shift_Register Where Date='" & Format(Me.tdate.Value, "yyyy-MM-dd") & "'")


        Try

            For rs As Integer = 0 To dim_table.Rows.Count - 1
                ' Shifts already registered for that date are removed; the Try swallows errors
                ' such as selecting index 0 in an emptied list.
                Me.tshift.Properties.Items.Remove(dim_table.Rows(rs).Item(0))
                Me.tshift.SelectedIndex = 0
            Next
        Catch ex As Exception

        End Try
        '========================================
        'for manager=======================
        dim_table = General_Class.Get_Datatable("SELECT Name FROM Master_Account WHERE Profession Like '%manager%'")
        Me.tmanager.Properties.Items.Clear()
        For rs As Integer = 0 To dim_table.Rows.Count - 1
            Me.tmanager.Properties.Items.Add(dim_table.Rows(rs).Item(0))

        Next
    End Sub
End Class
