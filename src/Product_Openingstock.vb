' Lists every non-group product from Master_Product in the DGV grid, grouped under highlighted
' parent header rows, and saves each edited opening quantity and cost straight back to the
' database. On load, Loaddata runs QUERY and passes the resulting table to GridSettings, which
' builds the rows. Each product row keeps its product ID in the row Tag. DGV_CellEndEdit later
' reads that Tag to know which record to update.
Imports System.Data.Odbc
Imports DevExpress.XtraEditors.Repository
Public Class Product_Openingstock

    Dim GridSearch As Boolean = False
    ''' <summary>
    ''' Order_ID puts parents containing Petrol first (0), then Diesel (1), then all others (2).
    ''' Purchaserate falls back to Purchaserate only when OpeningCost is null or zero, so a saved
    ''' opening cost is what shows on the next load.
    ''' </summary>
    Dim QUERY As String = "Select  ID,(Case When Parent Like '%Petrol%' Then 0 When Parent Like '%Diesel%' then 1 else 2 end ) as Order_ID,Name,ShortName,Parent,BarCode,(Select Name from master_account where m.tax=id) as Tax,Convert(Decimal(15,2),Salesrate) as Salesrate,Convert(Decimal(15,2),Case When IsNull(OpeningCost,0) =0 Then Purchaserate Else OpeningCost End) as Purchaserate,Convert(Decimal(15,2),MRP) as MRP,IsNull(OpeningStock,0) as Qty from Master_Product m Where IsGroup=0 Order By Order_ID,Parent,Name"
    Dim Qry As String = ""
    Dim S_txt_count As Integer = 0
    Dim ID As Integer = 0

    Public Sub GridSettings(ByVal dt As DataTable)
        ' Clearing first keeps a reload from appending duplicate rows.
        Me.DGV.Rows.Clear()
        Dim p_txt As Integer = 0
        Dim p_row As String = ""

        For i As Integer = 0 To dt.Rows.Count - 1
            ' A header row is added each time Parent changes, so grouping relies on the query's
            ' sort by Order_ID, Parent. Header rows get no row Tag.
            If dt.Rows(i)("Parent").ToString <> p_row Then
                Me.DGV.Rows.Add()
                Me.DGV.Rows(p_txt).Cells(Product.Name).Value = dt.Rows(i)("Parent")
                Me.DGV.Rows(p_txt).Cells(TxtDate.Name).Value = "Edit Nosil"
                Me.DGV.Rows(p_txt).DefaultCellStyle.BackColor = Color.LightGreen
                Me.DGV.Rows(p_txt).DefaultCellStyle.ForeColor = Color.DarkBlue
                Try
                    Me.DGV.Rows(p_txt).DefaultCellStyle.Font = New Font(Me.DGV.DefaultCellStyle.Font, FontStyle.Bold)
                Catch ex As Exception
                End Try
                Me.DGV.Rows(p_txt).Cells(Product.Name).Tag = dt.Rows(i)("Parent")
                p_row = dt.Rows(i)("Parent").ToString

                p_txt = p_txt + 1
            End If

            Me.DGV.Rows.Add()
            ' The product ID stored here is what DGV_CellEndEdit uses as the update key.
            Me.DGV.Rows(p_txt).Tag = Val(dt.Rows(i)("ID"))
            Me.DGV.Rows(p_txt).Cells(Product.Name).Value = dt.Rows(i)("Name")
            Me.DGV.Rows(p_txt).Cells(Product.Name).Tag = dt.Rows(i)("Parent")
            Me.DGV.Rows(p_txt).Cells(Tax.Name).Value = dt.Rows(i)("Tax")
            Me.DGV.Rows(p_txt).Cells(Openingstock.Name).Value = dt.Rows(i)("Qty")
            Me.DGV.Rows(p_txt).Cells(PurchaseRate.Name).Value = dt.Rows(i)("PurchaseRate")
            ' Example: Qty 10 and rate 12.50 give a NetValue of 125.00.
            Me.DGV.Rows(p_txt).Cells(NetValue.Name).Value = Math.Round(Val(dt.Rows(i)("Qty")) * Val(dt.Rows(i)("PurchaseRate").ToString), 2)

            p_txt = p_txt + 1
        Next
    End Sub

    Private Sub DGV_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        Try
            Dim OP As Decimal = 0
            Dim ID As Integer = 0
            Dim Cost As Decimal = 0
            OP = 0
            ID = Me.DGV.Rows(e.RowIndex).Tag

            ' Val turns blank or non-numeric text into 0, so such a cell is saved as 0.
            OP = Val(Me.DGV.Rows(Me.DGV.CurrentRow.Index).Cells(Openingstock.Name).Value)
            Cost = Val(Me.DGV.Rows(Me.DGV.CurrentRow.Index).Cells(PurchaseRate.Name).Value)
            Me.DGV.Rows(e.RowIndex).Cells(NetValue.Name).Value = Math.Round(OP * Cost, 2)
            ' Both quantity and cost are written on every edit, whichever cell changed.
            General_Class.Cmd_Execute("Update Master_Product Set Openingstock= " & OP & ",OpeningCost= " & Cost & " Where ID='" & ID & "'")

        Catch ex As Exception
            ' On failure the grid keeps the edited values even though the database was not
            ' updated.
            MessageBox.Show(ex.Message, "Opening Stock not saved", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub MASTER_PRODUCT_II_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.DGV.DataSource = Nothing
    End Sub

    Private Sub MASTER_PRODUCT_II_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Data loads only when the form is not in search mode and a query is set.
        If GridSearch = False Then
            If QUERY <> "" Then
                Loaddata()
            End If
        End If
    End Sub
    Public Sub Loaddata()
        Qry = QUERY.Replace("#Values#", "")
        GridSettings(General_Class.Get_Datatable(Qry))
    End Sub

    Private Sub DGV_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellContentClick

    End Sub
End Class
