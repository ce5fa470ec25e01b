''' <summary>
''' Hosts child forms inside CPanel and switches between a daily analysis view and a print preview.
''' Clicking the date box reads the current shift's date from Shift_Register into Datevalue, and
''' Show data passes that date to the analysis form through Loadform. Print builds a new preview in
''' place of any older one. The two buttons swap visibility so that the two actions alternate.
''' CPanel is emptied when the form is first shown.
''' </summary>
Public Class frmShift_Daily_Generate
    Public Datevalue As String = ""
    Private Sub TDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tdate.Click
        Try
            ' Datevalue holds yyyy-MM-dd and the shift ID has its quotes doubled. If no row
            ' matches, Rows(0) throws, and the empty catch leaves both the field and the text
            ' unchanged.
            Datevalue = Format(General_Class.Get_Datatable("Select Date from Shift_Register Where ID='" & Replace(CStr(MAINFORM.Shift_ID), "'", "''") & "'").Rows(0).Item(0), "yyyy-MM-dd")
            tdate.Text = Format(CDate(Datevalue), "dd/MM/yyyy")

        Catch ex As Exception

        End Try
    End Sub
    Public Sub Loadform(Optional ByVal date_value As String = "")
        Try
            Dim F_NAME_FORM As New frmShift_Daily_Analysis
            F_NAME_FORM.Name = "Daily_Analysis"
            F_NAME_FORM.TopLevel = False
            ' Formload is set to 1 when an existing Daily_Analysis child is found. Otherwise a new
            ' one is added. date_value is only tested for emptiness, and the Datevalue field is
            ' what gets passed.
            Dim Formload As Integer = 0
            Dim Name_form As Object
            ' Every child is hidden, including any print preview, and only the analysis form is
            ' shown again.
            For Scan As Integer = 0 To CPanel.Controls.Count - 1
                CPanel.Controls(Scan).Hide()
                If CPanel.Controls(Scan).Name = "Daily_Analysis" Then
                    Name_form = CPanel.Controls(Scan)
                    If date_value <> "" Then
                        Try
                            ' Name_form is typed Object, so these members are resolved at run
                            ' time. A failure is swallowed and the form is still shown.
                            Name_form.Datevalue = Datevalue
                            Name_form.Loaddate()
                        Catch ex As Exception
                        End Try
                    End If
                    Name_form.Show()
                    CPanel.Controls(Scan).Show()
                    Formload = 1
                End If
            Next
            If Formload = 0 Then
                If date_value <> "" Then
                    Try
                        ' A newly created form only receives the date. Loaddate is not called
                        ' here.
                        F_NAME_FORM.Datevalue = Datevalue
                    Catch ex As Exception
                    End Try
                End If
                CPanel.Controls.Add(F_NAME_FORM)
                F_NAME_FORM.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BTN_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Print.Click
        Try
            BTN_Print.Visible = False
            tdate.Visible = False
            BTN_Showdata.Visible = True
            Dim F_NAME_FORM As New PRINT_Preview_Control
            F_NAME_FORM.Name = "Print"
            F_NAME_FORM.TopLevel = False
            Dim mtext As String = Me.Text.ToLower

            F_NAME_FORM.printtype = "BTNPREVIEW"
            F_NAME_FORM.DGV = My.Settings.Daily_DGV
            F_NAME_FORM.Orientation = "Portrait"
            F_NAME_FORM.Button2.Text = My.Settings.Daily_ReportTitle
            F_NAME_FORM.Print_BTN_Click(sender, e, "PREVIEW", F_NAME_FORM.Button2.Text)
            For Scan As Integer = 0 To CPanel.Controls.Count - 1
                If CPanel.Controls(Scan).Name = "Print" Then
                    Dim Old_Preview As Control = CPanel.Controls(Scan)
                    ' Exit For is needed because removing the child shifts the later indexes.
                    ' Disposing the old preview keeps previews from piling up.
                    CPanel.Controls.RemoveAt(Scan)
                    Old_Preview.Dispose()
                    Exit For
                End If
            Next

            CPanel.Controls.Add(F_NAME_FORM)
            ' Every child is hidden except the new preview.
            For Scan As Integer = 0 To CPanel.Controls.Count - 1
                CPanel.Controls(Scan).Hide()
                If CPanel.Controls(Scan).Name = "Print" Then
                    CPanel.Controls(Scan).Show()
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub BTN_Showdata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Showdata.Click
        tdate.Visible = True
        BTN_Showdata.Visible = False
        BTN_Print.Visible = True
        Loadform(Datevalue)
    End Sub
    Private Sub Daily_Generate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Private Sub Daily_Generate_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Roundshapemod.RoundShape(OPanel, 48)
    End Sub

  
    Private Sub Daily_Generate_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Starting from an empty panel makes the first Show data or Print add fresh child forms.
        CPanel.Controls.Clear()
    End Sub
End Class
