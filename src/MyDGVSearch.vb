' A grid that handles Enter as Tab does, moving to the next cell rather than the next row. Enter
' is caught both in the grid's own key handling and in the dialog-key path.
Imports System.Windows.Forms
Public Class MyDGVSearch
    Inherits DataGridView

    Protected Overrides Function ProcessDataGridViewKey(e As System.Windows.Forms.KeyEventArgs) As Boolean
        Dim xFrm As Form
        If e.KeyCode = Keys.Enter Then
            Me.ProcessTabKey(e.KeyData)
            Return True
        Else
            xFrm = FindForm()

            Try
                ' Any exception from base handling is swallowed, and the key is reported as
                ' unhandled.
                Return MyBase.ProcessDataGridViewKey(e)
            Catch ex As Exception
                Return False
            Finally
            End Try
        End If
    End Function

    ''' <summary>
    ''' The dialog-key path also receives Enter from a cell's editing control.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' This is an exact comparison, so Enter with a modifier falls through to the base
        ' handling, unlike the KeyCode test above.
        If keyData = Keys.Enter Then
            Me.ProcessTabKey(keyData)
            Return True
        Else
            Return MyBase.ProcessDialogKey(keyData)
        End If
    End Function

    Private Sub MyDGVSearch_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles Me.CellBeginEdit

    End Sub
End Class
