''' <summary>
''' Hosts a daily analysis view and a print preview of it inside the CPanel container, showing one
''' child form at a time. A date picked in a calendar dialog is kept in Datevalue as yyyy-MM-dd and
''' passed to the analysis form, which Loadform reuses by its name "Daily_Analysis" rather than
''' adding a second one. The print and show-data buttons switch between the preview and the analysis
''' form and toggle each other's visibility. Load clears the panel and adds the analysis form; Shown
''' clears the panel again after the first display.
''' </summary>
Public Class MA_Generate
    Public Datevalue As String = ""


    Private Sub TDate_Click(sender As System.Object, e As System.EventArgs) Handles tdate.Click
        Using MCal As New frmMonthCalender
            ' Datevalue is empty until a date is chosen, so this call can throw; the error is
            ' ignored and the calendar opens on its default date.
            Try
                MCal.MCalender.SetDate(Datevalue)
            Catch ex As Exception

            End Try

            If MCal.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' The text box shows day-first, while Datevalue keeps the ISO order that is passed
                ' on to the analysis form.
                tdate.Text = Microsoft.VisualBasic.Format(MCal.MCalender.SelectionStart.Date, "dd/MM/yyyy")
                Datevalue = Microsoft.VisualBasic.Format(MCal.MCalender.SelectionStart.Date, "yyyy-MM-dd")
                BTN_Print.Visible = True
                BTN_Showdata.Visible = False
                Loadform(Datevalue)
            End If
        End Using
    End Sub

    Public Sub Loadform(Optional date_value As String = "")
        Try
            Dim Daily As New MA_Analysis
            Daily.Name = "Daily_Analysis"
            Daily.TopLevel = False
            Dim Mstatus As Integer = 0
            ' Every child is hidden, and only an existing "Daily_Analysis" child is shown again,
            ' so any print preview disappears.
            For i As Integer = 0 To CPanel.Controls.Count - 1
                CPanel.Controls(i).Hide()
                If CPanel.Controls(i).Name = "Daily_Analysis" Then
                    ' Typed as Object so Datevalue and Loaddate are resolved at run time on the
                    ' child form.
                    Dim mfrm As Object = CPanel.Controls(i)

                    If date_value <> "" Then
                        Try
                            ' Assigns the form's own Datevalue field; the parameter only decides
                            ' whether to reload.
                            mfrm.Datevalue = Datevalue
                            mfrm.Loaddate()
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    End If
                    mfrm.Show()
                    CPanel.Controls(i).Show()
                    Mstatus = 1
                End If

            Next
            ' Mstatus stays 0 only when no child named "Daily_Analysis" was found, so the new
            ' instance is added once.
            If Mstatus = 0 Then
                If date_value <> "" Then
                    Try
                        Daily.Datevalue = Datevalue
                    Catch ex As Exception
                    End Try
                End If
                CPanel.Controls.Add(Daily)
                Daily.Show()
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub BTN_Print_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Print.Click
        Try
            BTN_Print.Visible = False
            tdate.Visible = False
            BTN_Showdata.Visible = True
            Dim frm As New PRINT_Preview_Control
            frm.Name = "Print"
            frm.TopLevel = False
            Dim frmname As String = Me.Text.ToLower
            frm.printtype = "BTNPREVIEW"
            frm.DGV = My.Settings.Daily_DGV
            frm.Orientation = "Portrait"
            frm.Button2.Text = My.Settings.Daily_ReportTitle
            frm.Print_BTN_Click(sender, e, "PREVIEW", frm.Button2.Text)
            For i As Integer = 0 To CPanel.Controls.Count - 1
                If CPanel.Controls(i).Name = "Print" Then
                    Dim oldfrm As Control = CPanel.Controls(i)
                    ' Exit For follows the removal because RemoveAt shifts the later indices and
                    ' shortens the loop range.
                    CPanel.Controls.RemoveAt(i)
                    oldfrm.Dispose()
                    Exit For
                End If
            Next
            CPanel.Controls.Add(frm)

            For i As Integer = 0 To CPanel.Controls.Count - 1
                CPanel.Controls(i).Hide()
                If CPanel.Controls(i).Name = "Print" Then
                    CPanel.Controls(i).Show()
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BTN_Showdata_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Showdata.Click

        tdate.Visible = True
        BTN_Showdata.Visible = False
        BTN_Print.Visible = True
        Loadform(Datevalue)
    End Sub

    Private Sub Daily_Generate_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        CPanel.Controls.Clear()
        ' Runs Loadform with an empty Datevalue, so the analysis form is added as Controls(0).
        BTN_Showdata_Click(sender, e)
        BTN_Showdata.Visible = True
        CPanel.Visible = True
        CPanel.Controls(0).Show()
        CPanel.Controls(0).Visible = True
    End Sub

    Private Sub Daily_Generate_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ' Reapplies the shape on each resize, since it depends on the panel's current size.
        Roundshapemod.RoundShape(OPanel, 48)
    End Sub

    Private Sub Daily_Generate_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        CPanel.Controls.Clear()
    End Sub
End Class
