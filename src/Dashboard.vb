''' <summary>
''' On load, fills the grid with every Master_Product row plus an Amount column (Quantity times
''' Salesrate), then sizes the columns and groups the rows by Groupname with all groups expanded.
''' </summary>
Public Class Dashboard

    Private Sub Dashboard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DT As New DataTable
        DT = Get_Datatable("select Name,Parent as Groupname,Quantity,Salesrate,Quantity*Salesrate as Amount  from Master_Product ")
        GridControl1.DataSource = DT
        Try
            ' Each width is a fraction of column 0's VisibleWidth as read on that line, since
            ' column 0 is resized first.
            GridView1.Columns(0).Width = GridView1.Columns(0).VisibleWidth * 0.75
            GridView1.Columns(1).Width = GridView1.Columns(0).VisibleWidth * 0.5
            GridView1.Columns(2).Width = GridView1.Columns(0).VisibleWidth * 0.25
            GridView1.Columns(3).Width = GridView1.Columns(0).VisibleWidth * 0.25
            GridView1.Columns(4).Width = GridView1.Columns(0).VisibleWidth * 0.5
            ' Column 1 is Groupname; any failure here, such as fewer columns, is swallowed and
            ' leaves the grid ungrouped.
            GridView1.Columns(1).Group()
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        GridView1.AddNewRow()
    End Sub
End Class
