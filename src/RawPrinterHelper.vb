Imports System.Drawing.Printing

''' <summary>
''' Prints a character bill's text on a printer by name. The text goes through System.Drawing.Printing line by line in a
''' fixed-width font, so the columns stay as the text page lays them out; it works on Windows and under Mono alike.
''' Lines that do not fit a page continue on the next one.
''' </summary>
Public Class RawPrinterHelper

    Public Shared Function SendStringToPrinter(ByVal szPrinterName As String, ByVal szString As String) As Boolean
        Dim Lines As String() = If(szString, "").Replace(vbCrLf, vbLf).TrimEnd(vbLf).Split(vbLf)
        Dim NextLine As Integer = 0
        Using Doc As New PrintDocument, TextFont As New Font(FontFamily.GenericMonospace, 10)
            If szPrinterName <> "" Then Doc.PrinterSettings.PrinterName = szPrinterName
            Doc.DocumentName = "Bill"
            MonoPrintController.Use(Doc)
            AddHandler Doc.PrintPage,
                Sub(sender As Object, e As PrintPageEventArgs)
                    Dim Top As Single = e.MarginBounds.Top
                    Dim LineHeight As Single = TextFont.GetHeight(100.0F)
                    Do While NextLine < Lines.Length AndAlso (Top + LineHeight <= e.MarginBounds.Bottom OrElse Top = e.MarginBounds.Top)
                        e.Graphics.DrawString(Lines(NextLine), TextFont, Brushes.Black, e.MarginBounds.Left, Top, StringFormat.GenericTypographic)
                        Top += LineHeight
                        NextLine += 1
                    Loop
                    e.HasMorePages = NextLine < Lines.Length
                End Sub
            Doc.Print()
        End Using
        Return True
    End Function

End Class
