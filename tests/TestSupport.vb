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

    ''' <summary>The dialogs whose answer is under way (it may open another dialog, answered in its turn).</summary>
    Private ReadOnly Answering As New HashSet(Of Form)

    ''' <summary>Each new dialog is answered after the tick, as a timer does not tick again while its Tick runs.</summary>
    Private Sub Watch_Tick(sender As Object, e As EventArgs) Handles Watch.Tick
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible AndAlso Not Answering.Contains(x)).ToList()
            Seen.Add(AllText(F))
            Dim Handler As Action(Of Form) = If(Answers.Count > 0, Answers.Dequeue(), Sub(x) x.DialogResult = DialogResult.OK)
            Answering.Add(F)
            F.BeginInvoke(Sub()
                              Try
                                  Handler(F)
                                  If F.Visible Then F.Close()
                              Finally
                                  Answering.Remove(F)
                              End Try
                          End Sub)
        Next
    End Sub

End Module

''' <summary>The PDFs of the printer stand-in ("PDF", in ~/PDF) read back as text.</summary>
Public Module Printouts

    ''' <summary>The text (pdftotext -layout) of the first PDF written after Act starts that holds Key (other jobs may print too).</summary>
    Public Function Printed(ByVal Key As String, ByVal Act As Action) As String
        Dim Dir = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim Before = IO.Directory.GetFiles(Dir).ToList()
        Act()
        Dim Limit = Now.AddSeconds(60)
        Do While Now < Limit
            For Each F In IO.Directory.GetFiles(Dir).Except(Before).ToList()
                Threading.Thread.Sleep(1000)
                Dim P = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & F & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim Text = P.StandardOutput.ReadToEnd()
                If Text.Contains(Key) Then Return Text
                Before.Add(F)
            Next
            Threading.Thread.Sleep(300) : Application.DoEvents()
        Loop
        Return "no PDF printed"
    End Function

End Module
