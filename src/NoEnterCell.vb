Imports System.Windows.Forms
Imports System.Windows.Forms.DataGridViewCell
Public Class NoEnterCell
    Inherits DataGridViewTextBoxCell

    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Int32, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)

        ' EditType makes the grid create a NoEnterEditingControl for this cell; Mono's text box cell
        ' puts its own editing control in place instead, so the cast gives Nothing there.
        Dim ctl As NoEnterEditingControl = TryCast(DataGridView.EditingControl, NoEnterEditingControl)
        Try
            ' A Nothing Value throws here; the catch leaves whatever text the base call already
            ' set.
            ctl.Text = Me.Value.ToString
        Catch ex As Exception

        End Try

    End Sub

    Public Overrides ReadOnly Property EditType() As Type
        Get
            Return GetType(NoEnterEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType() As Type
        Get
            Return GetType(String)
        End Get
    End Property

    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            ' New rows start with an empty string rather than Nothing.
            Return ""
        End Get
    End Property
End Class
