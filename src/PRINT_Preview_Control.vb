Imports System.Drawing.Printing

''' <summary>
''' Shows a report grid (a DataGridView, such as the one an analysis form leaves in My.Settings.Daily_DGV) as
''' printed pages inside its host panel: the company and the title (Button2) on top of every page, then the
''' visible columns' headers and the rows. Print sends the same pages to the default printer.
''' </summary>
Public Class PRINT_Preview_Control
    Public printtype As String = ""
    Public DGV As DataGridView
    Public Orientation As String = "Portrait"
    Dim Title As String = ""
    Dim NextRow As Integer = 0

    ''' <summary>Mode "PREVIEW" shows the pages in the preview; any other mode prints them.</summary>
    Public Sub Print_BTN_Click(ByVal sender As Object, ByVal e As EventArgs, ByVal Mode As String, ByVal ReportTitle As String)
        Title = ReportTitle
        Button1.Visible = (printtype = "BTNPREVIEW")
        Document.DocumentName = ReportTitle
        Document.DefaultPageSettings.Landscape = (Orientation = "Landscape")
        If Mode = "PREVIEW" Then
            Preview.Document = Document
            Preview.InvalidatePreview()
        Else
            Document.Print()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Print_BTN_Click(sender, e, "PRINT", Button2.Text)
    End Sub

    ''' <summary>A print under Mono draws its pages through MonoPrintController, put back on the document after each preview.</summary>
    Private Sub Document_BeginPrint(sender As Object, e As PrintEventArgs) Handles Document.BeginPrint
        NextRow = 0
        MonoPrintController.Use(Document)
    End Sub

    Private Sub Document_EndPrint(sender As Object, e As PrintEventArgs) Handles Document.EndPrint
        MonoPrintController.Use(Document, True)
    End Sub

    Private Sub Document_PrintPage(sender As Object, e As PrintPageEventArgs) Handles Document.PrintPage
        Dim G = e.Graphics, Area = e.MarginBounds
        Dim Y As Single = Area.Top
        Dim Center As New StringFormat With {.Alignment = StringAlignment.Center}
        Using Head As New Font("Arial", 11, FontStyle.Bold), Bold As New Font("Arial", 8, FontStyle.Bold), Body As New Font("Arial", 8)
            G.DrawString(MAINFORM.CompanyName.Caption.ToUpper, Head, Brushes.Black, New RectangleF(Area.Left, Y, Area.Width, Head.Height), Center)
            Y += Head.Height + 2
            G.DrawString(Title, Bold, Brushes.Black, New RectangleF(Area.Left, Y, Area.Width, Bold.Height), Center)
            Y += Bold.Height * 2
            If DGV Is Nothing Then Exit Sub
            Dim Cols = DGV.Columns.Cast(Of DataGridViewColumn).Where(Function(C) C.Visible).OrderBy(Function(C) C.DisplayIndex).ToList()
            Dim Scale As Single = Area.Width / Math.Max(1, Cols.Sum(Function(C) C.Width))
            'Where a value is wider than its column, the table's letters are made smaller until each value fits whole
            Dim Rows = DGV.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow)
            Dim Fit = Cols.Select(Function(C) (C.Width * Scale - 4) / Rows.Select(Function(R) G.MeasureString(Convert.ToString(R.Cells(C.Index).FormattedValue), Body).Width).Concat({1.0F}).Max()).Concat({1}).Min()
            If Fit < 1 Then Fit *= 0.9F 'small letters print a little wider than in proportion
            Dim Line = Sub(Values As IEnumerable(Of String), Size As Font)
                           Dim X As Single = Area.Left
                           Using F As New Font(Size.FontFamily, Size.Size * Fit, Size.Style)
                               For i = 0 To Cols.Count - 1
                                   Dim Align As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
                                   If Cols(i).ValueType IsNot Nothing AndAlso Cols(i).ValueType IsNot GetType(String) Then Align.Alignment = StringAlignment.Far
                                   G.DrawString(Values(i), F, Brushes.Black, New RectangleF(X, Y, Cols(i).Width * Scale - 4, F.Height), Align)
                                   X += Cols(i).Width * Scale
                               Next
                               Y += F.Height + 3
                           End Using
                       End Sub
            Line(Cols.Select(Function(C) C.HeaderText), Bold)
            G.DrawLine(Pens.Black, Area.Left, Y - 2, Area.Right, Y - 2)
            While NextRow < DGV.Rows.Count
                Dim R = DGV.Rows(NextRow)
                NextRow += 1
                If R.IsNewRow Then Continue While
                Line(Cols.Select(Function(C) Convert.ToString(R.Cells(C.Index).FormattedValue)), Body)
                If Y + Body.Height > Area.Bottom AndAlso NextRow < DGV.Rows.Count Then
                    e.HasMorePages = True
                    Exit Sub
                End If
            End While
        End Using
    End Sub

End Class
