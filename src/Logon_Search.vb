''' <summary>
''' Picks a company (Tag "Company", Master_Company) or a user (Tag "Username", Master_User) by name; AccessibleName
''' "All" offers "ALL" first. Typing filters the list, Up/Down move, Enter or a double click returns the pick in
''' SEARCHTXT.Text with OK, Escape cancels.
''' </summary>
Public Class Logon_Search
    Dim Names As New List(Of String)

    Private Sub Logon_Search_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Select " & Tag
        If AccessibleName = "All" Then Names.Add("ALL")
        Dim Table As String = If(Tag = "Username", "Master_User", "Master_Company")
        Names.AddRange(General_Class.Get_Datatable("Select Name From " & Table & " Order By Name").Rows.Cast(Of DataRow).Select(Function(R) R(0).ToString))
        Filter()
    End Sub

    Private Sub Filter()
        LIST.DataSource = Names.Where(Function(N) N.IndexOf(SEARCHTXT.Text, StringComparison.OrdinalIgnoreCase) >= 0).ToList()
    End Sub

    Private Sub SEARCHTXT_TextChanged(sender As Object, e As EventArgs) Handles SEARCHTXT.TextChanged
        If SEARCHTXT.Focused Then Filter()
    End Sub

    Private Sub Logon_Search_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Down AndAlso LIST.SelectedIndex < LIST.Items.Count - 1 Then
            LIST.SelectedIndex += 1 : e.Handled = True
        ElseIf e.KeyCode = Keys.Up AndAlso LIST.SelectedIndex > 0 Then
            LIST.SelectedIndex -= 1 : e.Handled = True
        ElseIf e.KeyCode = Keys.Enter Then
            Pick()
        ElseIf e.KeyCode = Keys.Escape Then
            DialogResult = DialogResult.Cancel
        End If
    End Sub

    Private Sub LIST_DoubleClick(sender As Object, e As EventArgs) Handles LIST.DoubleClick
        Pick()
    End Sub

    Private Sub Pick()
        If LIST.SelectedItem Is Nothing Then Exit Sub
        SEARCHTXT.Text = LIST.SelectedItem
        DialogResult = DialogResult.OK
    End Sub

End Class
