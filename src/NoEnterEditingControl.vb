Imports System.Windows.Forms
''' <summary>
''' The text editing control of NoEnterCell. It leaves Enter to the grid, so MyDataGridView moves to
''' the next cell as Tab does instead of the editor keeping the key.
''' </summary>
Public Class NoEnterEditingControl
    Inherits DataGridViewTextBoxEditingControl

    Public Overrides Function EditingControlWantsInputKey(ByVal keyData As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean
        If (keyData And Keys.KeyCode) = Keys.Enter Then Return False
        Return MyBase.EditingControlWantsInputKey(keyData, dataGridViewWantsInputKey)
    End Function
End Class
