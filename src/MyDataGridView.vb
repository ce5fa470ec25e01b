' A grid that moves on Enter as Tab does, through both the grid-key and dialog-key paths. It also
' gives each newly added row a style object of its own.
Imports System.Windows.Forms

Public Class MyDataGridView
    Inherits DataGridView

    Protected Overrides Function ProcessDataGridViewKey(e As System.Windows.Forms.KeyEventArgs) As Boolean
        ' KeyCode ignores modifiers, so Shift+Enter is also turned into a Tab move here.
        If e.KeyCode = Keys.Enter Then
            Me.ProcessTabKey(e.KeyData)
            Return True
        Else
            Try
                Return MyBase.ProcessDataGridViewKey(e)
            Catch ex As Exception
                Return False
            Finally
            End Try
        End If
    End Function

    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' This is an exact match, so Enter with modifiers takes the base path instead.
        If keyData = Keys.Enter Then
            Me.ProcessTabKey(keyData)
            Return True
        Else
            Return MyBase.ProcessDialogKey(keyData)
        End If
    End Function

    ' Under Mono a row cloned from RowTemplate shares its DefaultCellStyle object: give each new row its own copy.
    Protected Overrides Sub OnRowsAdded(e As DataGridViewRowsAddedEventArgs)
        ' The loop covers the whole added block; for example, RowIndex 5 with RowCount 3 visits
        ' rows 5, 6 and 7.
        For i = e.RowIndex To e.RowIndex + e.RowCount - 1
            ' Rows without a style are skipped, because reading DefaultCellStyle would create one;
            ' the copy constructor gives an independent instance.
            If Rows(i).HasDefaultCellStyle Then Rows(i).DefaultCellStyle = New DataGridViewCellStyle(Rows(i).DefaultCellStyle)
        Next
        ' The base is raised after copying, so RowsAdded handlers already see separate styles.
        MyBase.OnRowsAdded(e)
    End Sub
End Class
