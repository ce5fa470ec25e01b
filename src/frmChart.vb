''' <summary>frmHome's chart tile: the sales (Sales_Header.NetAmount) of each of the last 30 days, drawn as bars.</summary>
Public Class frmChart
    ''' <summary>
    ''' Parallel lists filled by Load: index i holds the day and its sales total, oldest first, so
    ''' both lists have the same count (30 after one load).
    ''' </summary>
    Friend Days As New List(Of Date), Amounts As New List(Of Decimal)

    Private Sub frmChart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' "Today" comes from the database server's clock, not the PC's, so the window lines up
        ' with the dates stored in Sales_Header.
        Dim Today As Date = General_Class.SingleDATE("Select CONVERT(date,getdate())")
        ' Date>@From leaves out the 30th day back, so the rows cover Today-29 through Today, the
        ' same days the loop below walks.
        Dim DT As DataTable = Get_Datatable("Select Date,SUM(NetAmount) from Sales_Header Where Date>@From And Date<=@To Group By Date", "@From", Today.AddDays(-30), "@To", Today)
        For i = 29 To 0 Step -1
            Dim D As Date = Today.AddDays(-i)
            Days.Add(D)
            ' A day with no row sums to 0, and a NULL total also counts as 0, so every day gets a
            ' bar slot.
            Amounts.Add(DT.Rows.Cast(Of DataRow).Where(Function(R) CDate(R(0)) = D).Sum(Function(R) CDec(If(IsDBNull(R(1)), 0D, R(1)))))
        Next
        ChartPanel.Invalidate()
    End Sub

    Private Sub ChartPanel_Paint(sender As Object, e As PaintEventArgs) Handles ChartPanel.Paint
        ' Paint can arrive before Load has filled the lists.
        If Days.Count = 0 Then Exit Sub
        Dim G As Graphics = e.Graphics, Area As Rectangle = ChartPanel.ClientRectangle
        Area.Inflate(-40, -30)
        ' Max is at least 1, so an all-zero month still divides safely. W is each day's slot: for
        ' example, 600 px of area / 30 days = 20 px.
        Dim Max As Decimal = Math.Max(Amounts.Max(), 1D), W As Single = Area.Width / Days.Count
        Using Bar As New SolidBrush(Color.SteelBlue), Small As New Font("Tahoma", 7)
            G.DrawString("Sales of the last 30 days", Font, Brushes.Black, Area.Left, 6)
            G.DrawLine(Pens.Black, Area.Left, Area.Bottom, Area.Right, Area.Bottom)
            For i = 0 To Days.Count - 1
                ' The day with the highest total fills the area's height less 14 px, which leaves
                ' room for its value label above the bar.
                Dim H As Single = CSng(Amounts(i) / Max) * (Area.Height - 14)
                Dim X As Single = Area.Left + i * W
                G.FillRectangle(Bar, X + 2, Area.Bottom - H, W - 4, H)
                If Amounts(i) <> 0 Then G.DrawString(Format(Amounts(i), "0"), Small, Brushes.Black, X, Area.Bottom - H - 12)
                G.DrawString(Format(Days(i), "dd"), Small, Brushes.Black, X + 2, Area.Bottom + 2)
            Next
        End Using
    End Sub

End Class
