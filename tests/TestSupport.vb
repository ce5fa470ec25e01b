''' <summary>
''' Answers the modal dialogs that the program opens while a test runs (message boxes, input dialogs): each
''' one is recorded in Seen and handed to the next queued answer, or closed with OK when none is queued.
''' </summary>
Public Module Dialogs

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private WithEvents Watch As New Timer With {.Interval = 50}

    ''' <summary>Queues what to do with the next modal dialog: fill it and close it.</summary>
    Public Sub Answer(ByVal Handler As Action(Of Form))
        Answers.Enqueue(Handler)
        Watch.Start()
    End Sub

    Public Sub Reset()
        Seen.Clear()
        Answers.Clear()
        Watch.Start()
    End Sub

    ''' <summary>The text of a form and of every control on it.</summary>
    Public Function AllText(ByVal Ctrl As Control) As String
        Return Ctrl.Text & " " & String.Join(" ", Ctrl.Controls.Cast(Of Control).Select(Function(C) AllText(C)))
    End Function

    Private Sub Watch_Tick(sender As Object, e As EventArgs) Handles Watch.Tick
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible).ToList()
            Seen.Add(AllText(F))
            If Answers.Count > 0 Then
                Answers.Dequeue()(F)
            Else
                F.DialogResult = DialogResult.OK
            End If
            If F.Visible Then F.Close()
        Next
    End Sub

End Module
