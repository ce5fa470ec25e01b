' Dialog for entering an account: OK and Cancel close it with DialogResult OK or Abort, and
' loading fills the parent list with group accounts of the type numbered in Tag.
Imports DevExpress.XtraEditors

Public Class frmAccount
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub
    Public Sub Loaddata()
        Try
            ' Val turns a missing or non-numeric Tag into 0, which skips the query and keeps any
            ' existing items.
            If Val(Tag) <> 0 Then
                Parenttxt.Items.Clear()
                Dim dt As DataTable = General_Class.Get_Datatable("Select Name from Master_Account Where IsGroup=1 and accounttype='" & Val(Tag) & "'")
                For i = 0 To dt.Rows.Count - 1
                    Parenttxt.Items.Add(dt.Rows(i).Item(0))
                    ' Each match overwrites the text, so the last group name containing "sundry"
                    ' ends up preselected.
                    If dt.Rows(i).Item(0).ToString.ToLower.Contains("sundry") Then Parenttxt.Text = dt.Rows(i).Item(0)
                Next
            End If
            If Parenttxt.AccessibleName <> "" Then
                ' A preset AccessibleName takes priority; IndexOf gives -1 when that name isn't
                ' listed, which clears the selection.
                Parenttxt.SelectedIndex = Parenttxt.Items.IndexOf(Parenttxt.AccessibleName)
            ElseIf Parenttxt.SelectedIndex < 0 Then
                ' On an empty list this throws, and the Catch shows the message.
                Parenttxt.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub frmAddRoom_Load(sender As Object, e As EventArgs) Handles Me.Load
        Loaddata()
    End Sub
    Private Sub accountDebit_KeyDown(sender As Object, e As KeyEventArgs) Handles Nametxt.KeyDown, Shortnametxt.KeyDown, Parenttxt.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                SendKeys.Send("{TAB}")
            Catch ex As Exception
            End Try
        End If
    End Sub
End Class
