' Picks a date, shows a Daily_Analysis child form for that date inside CPanel, and swaps it with a
' print preview on request. Picking a date stores it in Datevalue as yyyy-MM-dd and calls
' Loadform. Loadform reuses an existing "Daily_Analysis" child, found by name, or adds a new one.
' Print and Show data toggle the buttons and switch which CPanel child is visible, with Datevalue
' as the shared state between them.
Imports DevExpress.XtraEditors
Public Class Daily_Generate
    Public Datevalue As String = ""
#Region "Transaction Date"
    Private Sub TDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tdate.Click
        Using frm As New frmMonthCalender
            Try
                ' Datevalue starts empty, so CDate fails on the first pick; the exception is
                ' swallowed and the calendar opens on its default date.
                frm.MCalender.SetDate(CDate(Datevalue))
            Catch ex As Exception

            End Try
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                tdate.Text = Format(frm.MCalender.SelectionStart.Date, "dd/MM/yyyy")
                ' The box shows dd/MM/yyyy, while Datevalue keeps yyyy-MM-dd, and that is the form
                ' Loadform hands to the analysis form.
                Datevalue = Format(frm.MCalender.SelectionStart.Date, "yyyy-MM-dd")
                BTN_Print.Visible = True
                BTN_Showdata.Visible = False
                Loadform(Datevalue)
            End If

        End Using
    End Sub
#End Region
#Region "Loadform"
    Public Sub Loadform(Optional ByVal date_value As String = "")
        Try
            Dim Children As New Daily_Analysis()
            Children.Name = "Daily_Analysis"
            Children.TopLevel = False
            Dim formvis As Integer = 0

            ' Every child, including any print preview, is hidden first; only the one named
            ' "Daily_Analysis" is shown again.
            For i As Integer = 0 To CPanel.Controls.Count() - 1
                Dim obj As Object
                CPanel.Controls(i).Hide()
                If CPanel.Controls(i).Name = "Daily_Analysis" Then
                    obj = CPanel.Controls(i)
                    If date_value <> "" Then
                        Try
                            ' Late-bound through Object; it assigns the field Datevalue, which
                            ' equals date_value in both callers of Loadform.
                            obj.Datevalue = Datevalue
                            obj.Loaddate()
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    End If
                    obj.Show()
                    CPanel.Controls(i).Show()
                    formvis = 1
                End If
            Next
            ' A new child is added only when no existing one matched, so repeated date picks reuse
            ' a single Daily_Analysis.
            If formvis = 0 Then
                If date_value <> "" Then
                    Try
                        Children.Datevalue = Datevalue
                    Catch ex As Exception

                    End Try

                End If

                CPanel.Controls.Add(Children)
                Children.Show()
            End If


        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "Print"
    Private Sub BTN_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Print.Click
        Try
            BTN_Print.Visible = False
            tdate.Visible = False
            BTN_Showdata.Visible = True
            Dim Children As New PRINT_Preview_Control()

            Children.Name = "Print"
            Children.TopLevel = False
            Dim frm As String
            frm = Text.ToLower
            Children.printtype = "BTNPREVIEW"
            Children.DGV = My.Settings.Daily_DGV
            Children.Orientation = "Portrait"
            Children.Button2.Text = My.Settings.Daily_ReportTitle
            Children.Print_BTN_Click(sender, e, "PREVIEW", Children.Button2.Text)
            ' The previous preview is removed and disposed before the new one is added, so at most
            ' one control named "Print" exists.
            For i As Integer = 0 To CPanel.Controls.Count() - 1
                If CPanel.Controls(i).Name = "Print" Then
                    Dim oldPreview As Control = CPanel.Controls(i)
                    CPanel.Controls.RemoveAt(i)
                    oldPreview.Dispose()
                    Exit For
                End If
            Next
            CPanel.Controls.Add(Children)


            ' Hiding all but "Print" puts the preview in front of the analysis form.
            For i As Integer = 0 To CPanel.Controls.Count() - 1
                CPanel.Controls(i).Hide()
                If CPanel.Controls(i).Name = "Print" Then
                    CPanel.Controls(i).Show()
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region
#Region "Show data"
    Private Sub BTN_Showdata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Showdata.Click
        ' This reverses the toggles made by Print, and reloading with the last picked date hides
        ' the preview again.
        tdate.Visible = True
        BTN_Showdata.Visible = False
        BTN_Print.Visible = True
        Loadform(Datevalue)
    End Sub
#End Region
    Private Sub Daily_Generate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Daily_Generate_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Re-applies the rounded shape to OPanel on every resize, since its size changes with the
        ' form.
        Roundshapemod.RoundShape(OPanel, 48)
    End Sub

    Private Sub Daily_Generate_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' With the panel emptied when the form is shown, the first Loadform always adds a fresh
        ' Daily_Analysis.
        CPanel.Controls.Clear()
    End Sub
End Class
