Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

''' <summary>
''' Printing under Mono: its libgdiplus places text on a printer page as if the page's units (hundredths of an inch) were
''' points, while lines and shapes take them right, so a bill's text lands outside its boxes. This controller gives each
''' page in points scaled to hundredths of an inch, where text and shapes agree (the fonts come out at 72 % of their
''' size). Under Mono a preview (PrintPreviewControl) also leaves its own controller on the document, so a later
''' Print would render to the preview again: Use puts this controller back on the document after each rendering.
''' On Windows nothing changes.
''' </summary>
Public Class MonoPrintController
    Inherits StandardPrintController

    ''' <summary>The controller of the rendering under way when this one was put on its document (see Use).</summary>
    Private Ending As PrintController

    ''' <summary>
    ''' Before a print (Done False) the plain controller is replaced. After any rendering (Done True, from EndPrint) any
    ''' other is; the one replaced still ends its own rendering, as the document calls its controller's OnEndPrint after
    ''' the EndPrint event.
    ''' </summary>
    Public Shared Sub Use(ByVal Document As PrintDocument, Optional ByVal Done As Boolean = False)
        If Type.GetType("Mono.Runtime") Is Nothing OrElse TypeOf Document.PrintController Is MonoPrintController Then Exit Sub
        If Done Then
            Document.PrintController = New MonoPrintController With {.Ending = Document.PrintController}
        ElseIf TypeOf Document.PrintController Is StandardPrintController Then
            Document.PrintController = New MonoPrintController
        End If
    End Sub

    Public Overrides Sub OnEndPrint(ByVal document As PrintDocument, ByVal e As PrintEventArgs)
        Dim Previous As PrintController = Ending
        Ending = Nothing
        If Previous Is Nothing Then MyBase.OnEndPrint(document, e) Else Previous.OnEndPrint(document, e)
    End Sub

    Public Overrides Function OnStartPage(ByVal document As PrintDocument, ByVal e As PrintPageEventArgs) As Graphics
        Dim G As Graphics = MyBase.OnStartPage(document, e)
        G.PageUnit = GraphicsUnit.Point
        G.Transform = New Matrix(0.72F, 0, 0, 0.72F, 0, 0)
        Return G
    End Function

End Class
