' Stand-in for DevExpress WinForms (DevExpress.XtraPrinting): a printable link of a grid, previewed and printed
' through Windows Forms printing (System.Drawing.Printing). A page shows the link's page header, the grid's
' print header text, the column captions, the rows (with group captions and group totals), the footer totals
' on the last page, and the link's page footer.
Imports System.Drawing.Printing
Imports System.Linq
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraPrinting

    Public Enum BrickAlignment
        None
        Near
        Center
        Far
    End Enum

    Public Class XtraPageSettingsBase
        Public Property Landscape As Boolean
    End Class

    Public Class PrintingSystemBase
        Inherits Component
        Public ReadOnly Property PageSettings As New XtraPageSettingsBase
    End Class

    Public Class PrintingSystem
        Inherits PrintingSystemBase
    End Class

    ''' <summary>The left, centre and right texts of a page header or footer (Content(0), (1), (2)).</summary>
    Public Class PageArea
        Public ReadOnly Property Content As New Specialized.StringCollection
        Public Property Font As Font
        Public Property LineAlignment As BrickAlignment
    End Class

    Public Class PageHeaderArea
        Inherits PageArea
    End Class

    Public Class PageFooterArea
        Inherits PageArea
    End Class

    Public Class PageHeaderFooter
        Public ReadOnly Property Header As New PageHeaderArea
        Public ReadOnly Property Footer As New PageFooterArea
    End Class

    ''' <summary>Prints its Component (a GridControl): ShowPreview/ShowPreviewDialog open a print preview, Print prints.</summary>
    Public Class PrintableComponentLink
        Inherits Component

        Public Sub New()
            Me.New(New PrintingSystem())
        End Sub

        Public Sub New(printingSystem As PrintingSystemBase)
            Me.PrintingSystem = printingSystem
        End Sub

        Public Property PrintingSystem As PrintingSystemBase
        Public Property Component As Object
        Public Property PaperKind As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.Letter
        Public Property Margins As New Margins(100, 100, 100, 100)
        Public Property PageHeaderFooter As New PageHeaderFooter

        ''' <summary>The document that CreateDocument made.</summary>
        Public ReadOnly Property PrintDocument As PrintDocument

        Public Property Landscape As Boolean
            Get
                Return PrintingSystem.PageSettings.Landscape
            End Get
            Set(value As Boolean)
                PrintingSystem.PageSettings.Landscape = value
            End Set
        End Property

        Private ReadOnly Property Grid As GridControl
            Get
                Return TryCast(Component, GridControl)
            End Get
        End Property

        Public Sub CreateDocument()
            ' This builds only a PrintDocument, and its pages are laid out while it prints or
            ' previews, whereas DevExpress builds the document's pages in the PrintingSystem when
            ' CreateDocument is called.
            _PrintDocument = New GridPrintDocument(Me)
        End Sub

        Public Sub ShowPreview()
            Preview().Show()
        End Sub

        Public Sub ShowPreviewDialog()
            Using dialog = Preview()
                dialog.ShowDialog()
            End Using
        End Sub

        Public Sub Print()
            CreateDocument()
            PrintDocument.Print()
        End Sub

        Private Function Preview() As PrintPreviewDialog
            CreateDocument()
            Dim dialog As New PrintPreviewDialog With {.Document = PrintDocument, .Width = 1000, .Height = 750, .StartPosition = FormStartPosition.CenterScreen}
            'Mono's Print button (the first of its tool bar) does nothing: here it prints the document.
            For Each bar In dialog.Controls.OfType(Of ToolBar)()
                AddHandler bar.ButtonClick, Sub(s, e)
                                                If bar.Buttons.IndexOf(e.Button) <> 0 Then Return
                                                PrintDocument.PrintController = New StandardPrintController 'the preview leaves its own on the document
                                                PrintDocument.Print()
                                            End Sub
            Next
            Return dialog
        End Function

        ' The file exports write the grid's rows as plain text (see GridControl).
        Public Sub ExportToPdf(filePath As String)
            ' When Component is not a GridControl, each export in this stub writes no file and
            ' raises no error, whereas DevExpress exports whatever printable component the link
            ' holds.
            Grid?.ExportToPdf(filePath)
        End Sub

        Public Sub ExportToXls(filePath As String)
            Grid?.ExportToXls(filePath)
        End Sub

        Public Sub ExportToXlsx(filePath As String)
            Grid?.ExportToXlsx(filePath)
        End Sub

        Public Sub ExportToText(filePath As String)
            Grid?.ExportToText(filePath)
        End Sub

        Public Sub ExportToCsv(filePath As String)
            Grid?.ExportToCsv(filePath)
        End Sub
    End Class

    ''' <summary>Draws a grid view page by page.</summary>
    Friend Class GridPrintDocument
        Inherits PrintDocument

        Private ReadOnly _link As PrintableComponentLink
        Private _view As GridView
        Private _lines As List(Of PrintLine)
        Private _next, _page, _pages As Integer

        Public Sub New(link As PrintableComponentLink)
            _link = link
            DefaultPageSettings.Landscape = link.Landscape
            DefaultPageSettings.Margins = link.Margins
            Dim size As PaperSize = Nothing
            Try 'the printer's sizes, when a printer is installed
                size = PrinterSettings.PaperSizes?.Cast(Of PaperSize)().FirstOrDefault(Function(p) p.Kind = link.PaperKind)
            Catch ex As InvalidPrinterException
            End Try
            If size Is Nothing AndAlso link.PaperKind = PaperKind.A4 Then size = New PaperSize("A4", 827, 1169)
            If size IsNot Nothing Then DefaultPageSettings.PaperSize = size
        End Sub

        Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
            MyBase.OnBeginPrint(e)
            _view = TryCast(TryCast(_link.Component, GridControl)?.MainView, GridView)
            _lines = If(_view?.PrintLines(), New List(Of PrintLine))
            _next = 0
            _page = 0
        End Sub

        'Mono's preview draws every page on an upright sheet: a landscape page is given the sheet turned instead.
        Protected Overrides Sub OnQueryPageSettings(e As QueryPageSettingsEventArgs)
            MyBase.OnQueryPageSettings(e)
            If Not e.PageSettings.Landscape OrElse Not PrintController.IsPreview OrElse Type.GetType("Mono.Runtime") Is Nothing Then Return
            Dim paper = e.PageSettings.PaperSize
            e.PageSettings.PaperSize = New PaperSize(paper.PaperName, paper.Height, paper.Width)
            e.PageSettings.Landscape = False
        End Sub

        Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            Dim g = e.Graphics
            'Mono's libgdiplus puts text on a printer page as if its hundredths of an inch were points: the page is drawn
            'in points scaled to hundredths of an inch, where text and lines agree (the text comes out at 72 % of its size).
            If Not PrintController.IsPreview AndAlso Type.GetType("Mono.Runtime") IsNot Nothing Then
                g.PageUnit = GraphicsUnit.Point
                g.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
            End If
            Dim area = e.MarginBounds
            Dim rowFont = If(_view?.Appearance.Row.Font, Control.DefaultFont)
            Dim boldFont As New Font(rowFont, FontStyle.Bold)
            Dim captionFont = If(_view?.Appearance.HeaderPanel.Font, boldFont)
            Dim totalFont = If(_view?.Appearance.FooterPanel.Font, boldFont)
            Dim lineHeight = CInt(Math.Ceiling(rowFont.GetHeight(g))) + 4
            Dim captionHeight = CInt(Math.Ceiling(captionFont.GetHeight(g))) + 6
            Dim header = _link.PageHeaderFooter.Header
            Dim footer = _link.PageHeaderFooter.Footer
            Dim headerHeight = AreaHeight(g, header, area.Width)
            Dim footerHeight = AreaHeight(g, footer, area.Width)
            Dim viewHeader = If(_view?.OptionsPrint.RtfPageHeader, "")
            Dim viewHeaderHeight = If(viewHeader = "", 0, CInt(Math.Ceiling(g.MeasureString(viewHeader, rowFont, area.Width).Height)) + 4)
            Dim perPage = Math.Max(1, (area.Height - headerHeight - footerHeight - viewHeaderHeight - captionHeight) \ lineHeight)
            If _page = 0 Then _pages = Math.Max(1, CInt(Math.Ceiling(_lines.Count / perPage)))
            _page += 1

            Dim y = area.Top
            DrawArea(g, header, New Rectangle(area.X, y, area.Width, headerHeight))
            y += headerHeight
            ' RtfPageHeader is measured and drawn as plain text, so any RTF markup in it prints as
            ' written, whereas DevExpress renders it as rich text.
            If viewHeader <> "" Then g.DrawString(viewHeader, rowFont, Brushes.Black, New RectangleF(area.X, y, area.Width, viewHeaderHeight))
            y += viewHeaderHeight

            'Column widths follow the columns' widths, scaled to the page.
            Dim shown = If(_view?.ShownColumns(), New List(Of XtraGrid.Columns.GridColumn))
            Dim total = Math.Max(1, shown.Sum(Function(c) c.Width))
            Dim cells As New List(Of Rectangle)
            Dim x = area.X
            For Each column In shown
                Dim w = CInt(area.Width * column.Width / total)
                cells.Add(New Rectangle(x, 0, w, 0))
                x += w
            Next
            For i = 0 To shown.Count - 1
                Dim box As New Rectangle(cells(i).X, y, cells(i).Width, captionHeight)
                g.FillRectangle(Brushes.Gainsboro, box)
                g.DrawRectangle(Pens.Gray, box)
                DrawCell(g, shown(i).GetCaption(), captionFont, box, StringAlignment.Center)
            Next
            y += captionHeight

            For Each line In _lines.Skip(_next).Take(perPage)
                If line.Kind = "Group" Then
                    g.DrawString(line.Texts(0), boldFont, Brushes.Black, New RectangleF(area.X + 2, y + 2, area.Width, lineHeight))
                Else
                    If line.Kind <> "Row" Then g.DrawLine(Pens.Gray, area.X, y, area.Right, y)
                    For i = 0 To Math.Min(shown.Count, line.Texts.Length) - 1
                        Dim text = line.Texts(i)
                        Dim align = If(line.Kind <> "Row" OrElse IsNumeric(text), StringAlignment.Far, StringAlignment.Near)
                        DrawCell(g, text, If(line.Kind = "Row", rowFont, totalFont), New Rectangle(cells(i).X, y, cells(i).Width, lineHeight), align)
                    Next
                End If
                y += lineHeight
            Next
            _next += perPage

            DrawArea(g, footer, New Rectangle(area.X, area.Bottom - footerHeight, area.Width, footerHeight))
            e.HasMorePages = _next < _lines.Count
        End Sub

        Private Shared Sub DrawCell(g As Graphics, text As String, font As Font, box As Rectangle, align As StringAlignment)
            Dim format As New StringFormat With {.Alignment = align, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
            g.DrawString(text, font, Brushes.Black, New RectangleF(box.X + 2, box.Y, box.Width - 4, box.Height), format)
        End Sub

        ''' <summary>The area's texts with the page tokens filled in.</summary>
        Private Function Texts(area As PageArea) As String()
            ' Only these five tokens are filled in, and any other bracketed token that DevExpress
            ' fills in, such as [User Name], is printed as written.
            Return area.Content.Cast(Of String)().Take(3).Select(Function(t) If(t, "").Replace("[Page # of Pages #]", "Page " & _page & " of " & _pages).
                Replace("[Page #]", CStr(_page)).Replace("[Pages #]", CStr(_pages)).
                Replace("[Date Printed]", Date.Today.ToShortDateString()).Replace("[Time Printed]", Date.Now.ToShortTimeString())).ToArray()
        End Function

        Private Function AreaHeight(g As Graphics, area As PageArea, width As Integer) As Integer
            Dim font = If(area.Font, Control.DefaultFont)
            Dim texts = area.Content.Cast(Of String)().Where(Function(t) Not String.IsNullOrEmpty(t)).ToList()
            If texts.Count = 0 Then Return 0
            Return CInt(Math.Ceiling(texts.Max(Function(t) g.MeasureString(t, font, width).Height))) + 6
        End Function

        Private Sub DrawArea(g As Graphics, area As PageArea, box As Rectangle)
            If box.Height = 0 Then Return
            Dim font = If(area.Font, Control.DefaultFont)
            Dim vertical = If(area.LineAlignment = BrickAlignment.Far, StringAlignment.Far, If(area.LineAlignment = BrickAlignment.Center, StringAlignment.Center, StringAlignment.Near))
            Dim slots = {StringAlignment.Near, StringAlignment.Center, StringAlignment.Far}
            Dim parts = Texts(area)
            For i = 0 To parts.Length - 1
                Dim format As New StringFormat With {.Alignment = slots(i), .LineAlignment = vertical}
                g.DrawString(parts(i), font, Brushes.Black, New RectangleF(box.X, box.Y, box.Width, box.Height), format)
            Next
        End Sub
    End Class

End Namespace
