Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

''' <summary>
''' Printing under Mono: its libgdiplus places text on a printer page as if the page's units (hundredths of an inch) were
''' points, while lines and shapes take them right, so a bill's text lands outside its boxes. This controller gives each
''' page in points scaled to hundredths of an inch, where text and shapes agree (the fonts come out at 72 % of their
''' size). Use sets it on a document about to print on a printer under Mono; on Windows nothing changes.
''' </summary>
Public Class MonoPrintController
    Inherits StandardPrintController

    Public Shared Sub Use(ByVal Document As PrintDocument)
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso TypeOf Document.PrintController Is StandardPrintController Then Document.PrintController = New MonoPrintController
    End Sub

    Public Overrides Function OnStartPage(ByVal document As PrintDocument, ByVal e As PrintPageEventArgs) As Graphics
        Dim G As Graphics = MyBase.OnStartPage(document, e)
        G.PageUnit = GraphicsUnit.Point
        G.Transform = New Matrix(0.72F, 0, 0, 0.72F, 0, 0)
        Return G
    End Function

End Class
