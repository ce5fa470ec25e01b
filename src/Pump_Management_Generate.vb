' Hosts a daily pump report inside the panel CPanel and lets the user switch between that report
' and a print preview of it. The report view type is chosen from MAINFORM's DAILY_REPORT option.
' Every report view is named "Daily_Analysis" and the preview is named "Print", so each child is
' found again by its name instead of being kept in a field. Datevalue holds the chosen date in the
' yyyy-MM-dd form and is shared by the calendar, the report loader and the Show data button.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet.API.Native
Public Class Pump_Management_Generate
    ''' <summary>
    ''' Starts empty, so CDate in TDate_Click throws and the calendar keeps its own default date
    ''' until a date has been picked.
    ''' </summary>
    Public Datevalue As String = ""
    'month calander
    Private Sub TDate_Click(sender As Object, e As EventArgs) Handles tdate.Click

        Using frm As New frmMonthCalender
            Try
                frm.MCalender.SetDate(CDate(Datevalue))
            Catch ex As Exception
            End Try
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                tdate.Text = Format(frm.MCalender.SelectionStart.Date, "dd/MM/yyyy")
                Datevalue = Format(frm.MCalender.SelectionStart.Date, "yyyy-MM-dd")

                BTN_Print.Visible = True
                BTN_Showdata.Visible = False
                Loadform(Datevalue)
            End If
        End Using
        ' Runs whether or not the dialog returned OK, so the report view is shown again even after
        ' a cancel.
        BTN_Print.Visible = True
        BTN_Showdata.Visible = False
        Loadform(Datevalue)

    End Sub

    Sub Loadform(Optional date_value As String = "")
        Try
            Dim Obj As Object

            ' Any unrecognised option value falls back to Pump_Manager_Analysis.
            If MAINFORM.GENERAL_OPTIONS_1("DAILY_REPORT") = "Pump_Read_Analysis" Then
                Obj = New Pump_Read_Analysis
            ElseIf MAINFORM.GENERAL_OPTIONS_1("DAILY_REPORT") = "Pump_Manager_Analysis" Then
                Obj = New Pump_Manager_Analysis
            ElseIf MAINFORM.GENERAL_OPTIONS_1("DAILY_REPORT") = "Daily_Analysis" Then
                Obj = New Daily_Analysis
            Else
                Obj = New Pump_Manager_Analysis
            End If
            ' The same name is given to every report type, so the panel only ever holds one report
            ' view, whatever its type.
            Obj.Name = "Daily_Analysis"
            Obj.TopLevel = False
            Dim fg As Integer = 0
            ' Hides every child, the preview included, and shows only the existing report view.
            ' The date pushed to it comes from the Datevalue field; the argument only decides
            ' whether the date is pushed at all.
            For i As Integer = 0 To CPanel.Controls.Count - 1
                CPanel.Controls(i).Hide()
                If CPanel.Controls(i).Name = "Daily_Analysis" Then
                    Dim ct As Object = CPanel.Controls(i)
                    If date_value <> "" Then
                        Try
                            ' Obj and ct are Object, so Datevalue and Loaddate are bound at run
                            ' time, and a view without them fails silently.
                            ct.Datevalue = Datevalue
                            ct.Loaddate()
                        Catch ex As Exception
                        End Try
                    End If
                    ct.Show()
                    CPanel.Controls(i).Show()
                    fg = 1
                End If
            Next
            ' The new view is added only when no report view was found, so the one created above
            ' is otherwise discarded.
            If fg = 0 Then
                If date_value <> "" Then
                    Try
                        Obj.Datevalue = Datevalue
                    Catch ex As Exception
                    End Try
                End If
                CPanel.Controls.Add(Obj)
                Obj.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BTN_Print_Click(sender As Object, e As EventArgs) Handles BTN_Print.Click
        Try
            BTN_Print.Visible = False
            tdate.Visible = False
            BTN_Showdata.Visible = True
            Dim Objdistrict As New PRINT_Preview_Control
            Objdistrict.Name = "Print"
            Objdistrict.TopLevel = False
            Dim st As String
            st = Text.ToLower
            Objdistrict.printtype = "BTNPREVIEW"
            Objdistrict.DGV = My.Settings.Daily_DGV
            Objdistrict.Orientation = "Portrait"
            Objdistrict.Button2.Text = My.Settings.Daily_ReportTitle
            ' The preview is built from settings, not from the report view currently on screen.
            Objdistrict.Print_BTN_Click(sender, e, "PREVIEW", Objdistrict.Button2.Text)
            ' Removes and disposes at most one earlier preview, so repeated prints do not stack up
            ' in the panel.
            For i As Integer = 0 To CPanel.Controls.Count - 1
                If CPanel.Controls(i).Name = "Print" Then
                    Dim oldPreview As Control = CPanel.Controls(i)
                    CPanel.Controls.RemoveAt(i)
                    oldPreview.Dispose()
                    Exit For
                End If
            Next
            CPanel.Controls.Add(Objdistrict)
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

    Private Sub BTN_Showdata_Click(sender As Object, e As EventArgs) Handles BTN_Showdata.Click
        tdate.Visible = True
        BTN_Showdata.Visible = False
        BTN_Print.Visible = True
        Loadform(Datevalue)
    End Sub

    Private Sub Daily_Generate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CPanel.Controls.Clear()
        ' Loads the report for the current Datevalue, which is still empty on first load.
        BTN_Showdata_Click(sender, e)
        BTN_Showdata.Visible = True
        CPanel.Visible = True
        ' Expects Loadform to have added a control. If it failed, the panel is empty and indexing
        ' throws.
        CPanel.Controls(0).Show()
        CPanel.Controls(0).Visible = True
    End Sub

    Private Sub Daily_Generate_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Call RoundShape(OPanel, 48)
    End Sub

    Private Sub Daily_Generate_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Copying to an array first lets each view be disposed after Clear, without changing the
        ' collection while it is looped over. The panel then stays empty until a date is picked or
        ' Show data is pressed.
        Dim oldViews(CPanel.Controls.Count - 1) As Control
        CPanel.Controls.CopyTo(oldViews, 0)
        CPanel.Controls.Clear()
        For Each oldView As Control In oldViews
            oldView.Dispose()
        Next
    End Sub
End Class
