''' <summary>
''' Picks an existing bill layout: the graphical layouts of GUI_Page_Settings, or with AccessibleDescription "CUI" (any
''' case) the character layouts of CUI_Page_Settings. OK leaves the pick in NewBillName and BillFor.
''' </summary>
Public Class Searchvoucher

    ''' <summary>The list is read again each time the dialog is shown, so the default instance shows new bills too.</summary>
    Private Sub Searchvoucher_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Dim Table As String = If(CStr(AccessibleDescription & "").ToUpper = "CUI", "CUI_Page_Settings", "GUI_Page_Settings")
        BillList.DataSource = General_Class.Get_Datatable("Select BillFor,BillName From " & Table & " Order By BillFor,BillName")
        BillList.ClearSelection()
        BillFor.Text = "" : NewBillName.Text = ""
    End Sub

    Private Sub BillList_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BillList.SelectionChanged
        If BillList.SelectedRows.Count = 0 Then Exit Sub
        BillFor.Text = BillList.SelectedRows(0).Cells("BillFor").Value.ToString
        NewBillName.Text = BillList.SelectedRows(0).Cells("BillName").Value.ToString
    End Sub

    Private Sub BillList_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles BillList.CellDoubleClick
        If e.RowIndex >= 0 Then OK_Button.PerformClick()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
