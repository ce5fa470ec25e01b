' A column whose cells are NoEnterCell: the constructor sets that template, and the CellTemplate
' setter rejects other types.
Imports System.Windows.Forms
Public Class NoEnterColumn
    Inherits DataGridViewColumn

    Public Sub New()
        MyBase.New(New NoEnterCell())
    End Sub

    Public Overrides Property CellTemplate() As System.Windows.Forms.DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get
        Set(ByVal value As System.Windows.Forms.DataGridViewCell)
            ' The check passes for Nothing, or when value's runtime type is NoEnterCell or one of
            ' its base types.
            If value IsNot Nothing AndAlso Not value.[GetType]().IsAssignableFrom(GetType(NoEnterCell)) Then
                Throw New System.InvalidCastException("Must be a NoEnterCell")
            End If
            MyBase.CellTemplate = value
        End Set
    End Property
End Class
