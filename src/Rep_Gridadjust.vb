''' <summary>
''' Grid layout editor: lists the GridAdjustment rows of GridName (column, caption, width, shown, order)
''' and saves the edited rows; OK tells the caller to apply the layout again.
''' </summary>
Public Class Rep_Gridadjust
    Public Rep_Type As String = ""

    Public Sub USER_RIGHTS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Grid Adjust - " & GridName.Text
        If DGV.DataSource Is Nothing Then BTN_SHOW_Click(sender, e)
    End Sub

    Public Sub BTN_SHOW_Click(sender As Object, e As EventArgs) Handles BTN_SHOW.Click
        DGV.DataSource = General_Class.Get_Datatable("Select ID,Field,LabelName,Width,ISNull(Visiblity,'True') As Visiblity,Display_at From GridAdjustment Where GridName=@GridName Order By Display_at", "@GridName", GridName.Text)
        DGV.Columns("ID").Visible = False
        DGV.Columns("Field").ReadOnly = True
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        DGV.EndEdit()
        For Each R As DataGridViewRow In DGV.Rows
            If Not General_Class.Cmd_Execute("Update GridAdjustment Set LabelName=@LabelName,Width=@Width,Visiblity=@Visiblity,Display_at=@Display_at Where ID=@ID", "@LabelName", R.Cells("LabelName").Value.ToString, "@Width", CInt(Val(R.Cells("Width").Value)), "@Visiblity", R.Cells("Visiblity").Value.ToString, "@Display_at", CInt(Val(R.Cells("Display_at").Value)), "@ID", R.Cells("ID").Value) Then Exit Sub
        Next
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
