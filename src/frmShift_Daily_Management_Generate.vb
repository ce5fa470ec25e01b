''' <summary>
''' Shows two child forms inside the container panel CPanel and switches between them: an analysis
''' form named "Daily_Analysis" and a print preview form named "Print". On load, the shift name for
''' the current shift ID is stored in Datevalue and shown on tdate. Loadform then creates or reuses
''' the analysis form. The print button replaces any earlier preview with a new one built from saved
''' settings. The show-data and date clicks hide the preview and bring the analysis form back,
''' passing Datevalue to it.
''' </summary>
Public Class frmShift_Daily_Management_Generate
    ''' <summary>
    ''' Filled once at load and sent to the analysis form each time Loadform is called with a
    ''' non-empty value.
    ''' </summary>
    Public Datevalue As String = ""
    Private Sub TDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tdate.Click
        BTN_Print.Visible = True 'For Show Data Click
        BTN_Showdata.Visible = False
        Loadform(Datevalue)
    End Sub
    Public Sub Loadform(Optional ByVal date_value As String = "")
        Try
            Dim frm As New frmShift_Daily_Manager_Analysis
            frm.Name = "Daily_Analysis"
            frm.TopLevel = False
            Dim j, flag As Integer
            flag = 0
            ' Every child is hidden and only the one named "Daily_Analysis" is shown again, so an
            ' open preview is hidden rather than removed.
            For j = 0 To CPanel.Controls.Count - 1
                CPanel.Controls(j).Hide()
                If CPanel.Controls(j).Name = "Daily_Analysis" Then
                    Dim formloads As Object = CPanel.Controls(j)
                    If (date_value <> "") Then
                        Try
                            ' These calls are late-bound through Object. The field Datevalue is
                            ' sent, not date_value, so the parameter only decides whether anything
                            ' is sent. Errors are swallowed so the form is still shown.
                            formloads.Datevalue = Datevalue
                            formloads.Loaddate()
                        Catch ex As Exception

                        End Try

                    End If

                    formloads.Show()
                    CPanel.Controls(j).Show()
                    flag = 1
                End If
            Next
            ' flag stays 0 when no analysis form is in the panel, for example after a Clear. Only
            ' then is the new frm added.
            If flag = 0 Then 'Control Not Found
                If (date_value <> "") Then
                    Try
                        ' Unlike the reuse path, Loaddate is not called here.
                        frm.Datevalue = Datevalue
                    Catch ex As Exception

                    End Try
                End If
                CPanel.Controls.Add(frm)
                frm.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BTN_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Print.Click
        Try
            BTN_Print.Visible = False
            tdate.Visible = False
            Dim i, j As Integer
            BTN_Showdata.Visible = True


            Dim frm As New PRINT_Preview_Control 'Print Or Preview Reports
            frm.Name = "Print"
            frm.TopLevel = False

            Dim viewname As String = Me.Text.ToLower
            frm.printtype = "BTNPREVIEW" 'Need To Preview or Print
            frm.DGV = My.Settings.Daily_DGV 'To Get Data From Setting 
            frm.Orientation = "Portrait" 'Gridview Or Report Orientation
            frm.Button2.Text = My.Settings.Daily_ReportTitle 'To Give Report Header Name
            frm.Print_BTN_Click(sender, e, "PREVIEW", frm.Button2.Text)


            ' Only the first earlier preview is removed and disposed. Exit For also stops the loop
            ' before it indexes past the shortened collection.
            For i = 0 To CPanel.Controls.Count - 1 'Find the Form Open in Container Panel 
                If CPanel.Controls(i).Name = "Print" Then
                    Dim oldPrint As Control = CPanel.Controls(i)
                    CPanel.Controls.RemoveAt(i)
                    oldPrint.Dispose()

                    Exit For
                End If
            Next
            CPanel.Controls.Add(frm)
            ' The new preview is added last, then everything is hidden and only "Print" is shown.
            For j = 0 To CPanel.Controls.Count - 1 'Find the Form Open in Container Panel 
                CPanel.Controls(j).Hide()
                If CPanel.Controls(j).Name = "Print" Then
                    CPanel.Controls(j).Show()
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

    Private Sub Daily_Generate_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Datevalue = SingleString("Select Name from Shift_Register Where ID='" & MAINFORM.Shift_ID & "'")
        tdate.Text = Datevalue
        CPanel.Controls.Clear()
        ' Runs on the freshly cleared panel, so the analysis form it adds is expected to be
        ' Controls(0) below.
        BTN_Showdata_Click(sender, e)

        BTN_Showdata.Visible = True
        CPanel.Visible = True
        CPanel.Controls(0).Show()
        CPanel.Controls(0).Visible = True

    End Sub

    Private Sub Daily_Generate_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        RoundShape(OPanel, 48)
    End Sub

    Private Sub Daily_Generate_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Shown runs after Load, so this removes the analysis form added there. The panel stays
        ' empty until a button or date click calls Loadform.
        CPanel.Controls.Clear()
    End Sub
End Class
