''' <summary>
''' A tile's drill-down from frmHome: runs the opener's Query, which returns CName, Contact, VNo, Balance and
''' NetAmount (in any order and letter case), and lists its rows in that order with the NetAmount total.
''' </summary>
Public Class TELVIRIX_Short_Report
    Public Query As String = ""

    Private Sub TELVIRIX_Short_Report_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim DT As DataTable = Get_Datatable(Query)
        Dim Names() As String = {"CName", "Contact", "VNo", "Balance", "NetAmount"}
        For i = 0 To Names.Length - 1
            If DT.Columns.Contains(Names(i)) Then
                DT.Columns(Names(i)).ColumnName = Names(i)
                DT.Columns(Names(i)).SetOrdinal(i)
            End If
        Next
        Grid.DataSource = DT
        If DT.Columns.Contains("NetAmount") Then TotalLabel.Text = "Total  " & Format(Val(DT.Compute("Sum(NetAmount)", "").ToString), "0.00")
    End Sub

End Class
