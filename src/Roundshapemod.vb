Imports System.Drawing.Drawing2D

''' <summary>Rounds the corners of a control (the report hosts round their outer panel on every resize).</summary>
Module Roundshapemod

    Public Sub RoundShape(ByVal Ctrl As Control, ByVal Radius As Integer)
        If Ctrl Is Nothing OrElse Ctrl.Width <= Radius OrElse Ctrl.Height <= Radius Then Exit Sub
        Dim Path As New GraphicsPath
        Path.AddArc(0, 0, Radius, Radius, 180, 90)
        Path.AddArc(Ctrl.Width - Radius, 0, Radius, Radius, 270, 90)
        Path.AddArc(Ctrl.Width - Radius, Ctrl.Height - Radius, Radius, Radius, 0, 90)
        Path.AddArc(0, Ctrl.Height - Radius, Radius, Radius, 90, 90)
        Path.CloseFigure()
        Ctrl.Region = New Region(Path)
    End Sub

End Module
