''' <summary>
''' Dialog for building a list of table or view names: the text box autocompletes every table and
''' view name in the database, the list is seeded from a '+'-joined Tag, Enter adds the typed text,
''' the menu deletes the selected entry, and OK closes with an OK result.
''' </summary>
Public Class FIELDLIST
    Dim DT As New DataTable
    Private Sub FIELDLIST_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DT = Get_Datatable("WITH T AS (SELECT TABLE_NAME FROM INFORMATION_SCHEMA .TABLES UNION ALL SELECT TABLE_NAME FROM INFORMATION_SCHEMA .VIEWS) SELECT * FROM T ORDER BY T.TABLE_NAME ")
        FIELDTXT.AutoCompleteCustomSource.Clear()
        For i As Integer = 0 To DT.Rows.Count - 1
            FIELDTXT.AutoCompleteCustomSource.Add(DT.Rows(i)(0))
        Next

        LFIELDLIST.Items.Clear()
        ' A Nothing Tag leaves the list empty; a Tag without '+' is added as a single item.
        If Me.Tag Is Nothing Then
        ElseIf Me.Tag.ToString.Contains("+") Then
            Dim sArr(), s As String
            s = Me.Tag.ToString()
            ' Empty pieces are kept, so "A++B" adds "A", an empty item and "B".
            sArr = s.Split("+")
            For temp As Integer = 0 To sArr.Length - 1
                LFIELDLIST.Items.Add(sArr(temp))
            Next
        Else
            LFIELDLIST.Items.Add(Me.Tag)
        End If

    End Sub
    Private Sub FIELDTXT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FIELDTXT.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Typed text is added as is, with no check for empty text or duplicates.
            LFIELDLIST.Items.Add(FIELDTXT.Text)
        End If
    End Sub

    Private Sub DELETEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DELETEToolStripMenuItem.Click
        Try
            ' With nothing selected SelectedIndex is -1, so RemoveAt throws and the catch leaves
            ' the list unchanged.
            LFIELDLIST.Items.RemoveAt(LFIELDLIST.SelectedIndex)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
