' Fills a report dialog's inputs: a quick-period list sets the from and to date pickers, and
' search buttons fill the company, user and nine numbered parameter boxes. The parameter boxes
' share one click handler and one key handler that build related control names from the sender's
' name. For this to work, box TtextnameN needs a button BTN_textnameN inside a container
' PtextnameN, all reached through List. The key handler reuses the click handler by passing it the
' button, so the name mapping lives in one place.
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraCharts
Partial Public Class MASTER_REPORT2
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub TQuick_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TQuick.SelectedIndexChanged
        ' The choice number is the first character of the item text, so items must start with a
        ' digit from 1 to 7; any other value leaves the dates as they are.
        Dim Sel As Integer = Val(TQuick.Text.Substring(0, 1))
        If Sel = 1 Then 'Today Date
            Tfromdate.Value = Date.Today
            Ttodate.Value = Date.Today
        ElseIf Sel = 2 Then 'Whole Week
            Dim Startdays As Integer = 6
            ' DayOfWeek counts Sunday as 0, so the range runs Sunday to Saturday; on a Wednesday
            ' (3) it is today−3 to today+3.
            Dim WeekOft As Integer = Date.Today.DayOfWeek
            Dim WeekLast As Integer = Startdays - WeekOft
            Tfromdate.Value = Date.Today.AddDays(-WeekOft)
            Ttodate.Value = Date.Today.AddDays(WeekLast)
        ElseIf Sel = 3 Then 'Whole Month
            Dim LastDayOfMonth As Integer = Date.DaysInMonth(Now.Year, Now.Month)
            Dim TodayDate As Integer = Date.Today.Day - 1
            Dim RmsgDay As Integer = LastDayOfMonth - TodayDate

            ' Going back day−1 days reaches the 1st; on the 15th of a 30-day month TodayDate is
            ' 14, RmsgDay is 16, and the end is today+15, the 30th.
            Tfromdate.Value = Date.Today.AddDays(-TodayDate)
            Ttodate.Value = Date.Today.AddDays(RmsgDay - 1)

        ElseIf Sel = 4 Then 'Yesterday Date
            Tfromdate.Value = Date.Today.AddDays(-1)
            Ttodate.Value = Date.Today.AddDays(-1)
        ElseIf Sel = 5 Then 'LAst Week
            Dim Startdays As Integer = 7
            ' Both ends fall in the previous Sunday-to-Saturday week; on a Wednesday WeekOft is 4
            ' and WeekLast is 11, giving today−10 (Sunday) to today−4 (Saturday).
            Dim WeekOft As Integer = Date.Today.DayOfWeek + 1
            Dim WeekLast As Integer = WeekOft + 7
            Tfromdate.Value = Date.Today.AddDays(-WeekLast + 1)
            Ttodate.Value = Date.Today.AddDays(-WeekOft)
        ElseIf Sel = 6 Then 'LAST Month
            Try
                Dim NowMonth As Integer = Now.Month
                If NowMonth = 1 Then
                    NowMonth = 12
                Else
                    NowMonth = Now.Month - 1
                End If
                ' In January the current year is used for December, which has 31 days in any year.
                Dim LastDayOfMonth As Integer = Date.DaysInMonth(Now.Year, NowMonth)
                ' Today minus its day number is the last day of the previous month, and the start
                ' subtracts that month's length and adds one; on 10 March with a 28-day February
                ' the range is today−37 (1 February) to today−10 (28 February).
                Dim TodayDate As Integer = Date.Today.Day + 1
                Dim RmsgDay As Integer = LastDayOfMonth + TodayDate
                Tfromdate.Value = Date.Today.AddDays(-RmsgDay + 2)
                Ttodate.Value = Date.Today.AddDays(-TodayDate + 1)
            Catch ex As Exception

            End Try
        ElseIf Sel = 7 Then 'Finacial Year
            Try
                ' A failure such as an empty company table is swallowed and leaves the pickers
                ' unchanged; only the first row is read, with column 0 as start and column 1 as
                ' end.
                Dim ds As DataTable = General_Class.Get_Datatable("Select Startdate,Enddate From Master_Company")
                Try
                    Tfromdate.Value = ds.Rows(0).Item(0)
                    Ttodate.Value = ds.Rows(0).Item(1)
                Finally
                    If ds IsNot Nothing Then ds.Dispose()
                End Try
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub BTN_Company_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Company.Click
        ' Tag and AccessibleName tell the search form which list to show; only an OK result copies
        ' its search text.
        Dim Frm As New Logon_Search
        Frm.Tag = "Company"
        Frm.AccessibleName = "All"
        If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            companyname.Text = Frm.SEARCHTXT.Text
        End If
        Frm.Dispose()

    End Sub
    Private Sub BTN_Username_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Username.Click
        ' Same pattern as the company search, using the username list.
        Dim Frm As New Logon_Search
        Frm.Tag = "Username"
        Frm.AccessibleName = "All"
        If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Username.Text = Frm.SEARCHTXT.Text
        End If
        Frm.Dispose()
    End Sub
    ''' <summary>The lookup of a parameter's field (the Dia_Fields entry that LoadDialog keeps on its box).</summary>
    Private Sub BTN_textname_Click(sender As Object, e As EventArgs) Handles BTN_textname1.Click, BTN_textname2.Click, BTN_textname3.Click, BTN_textname4.Click, BTN_textname5.Click, BTN_textname6.Click, BTN_textname7.Click, BTN_textname8.Click, BTN_textname9.Click
        ' BTN_textname3 becomes Ttextname3, the matching box; a Nothing result from the lookup
        ' leaves its text unchanged.
        Dim Box As Control = List(sender.Name.ToString.Replace("BTN_", "T"))
        Dim Pick As String = General_Class.Report_Lookup(Box.Tag)
        If Pick IsNot Nothing Then Box.Text = Pick
    End Sub
    ''' <summary>F5 opens the field's lookup, Enter moves to the next field (past the field's lookup button).</summary>
    Private Sub Ttextname_KeyDown(sender As Object, e As KeyEventArgs) Handles Ttextname1.KeyDown, Ttextname2.KeyDown, Ttextname3.KeyDown, Ttextname4.KeyDown, Ttextname5.KeyDown, Ttextname6.KeyDown, Ttextname7.KeyDown, Ttextname8.KeyDown, Ttextname9.KeyDown
        ' Ttextname3 gives Key textname3, which names both the container Ptextname3 and the button
        ' BTN_textname3 inside it.
        Dim Key As String = sender.Name.ToString.Substring(1)
        If e.KeyCode = Keys.F5 Then
            ' The button is passed as sender so the click handler can rebuild the box name from
            ' it.
            BTN_textname_Click(List("P" & Key).Controls("BTN_" & Key), e)
        ElseIf e.KeyCode = Keys.Enter Then
            ' Starting the search from the button moves focus to the control after it, and
            ' suppressing the key stops Enter from reaching the box.
            SelectNextControl(List("P" & Key).Controls("BTN_" & Key), True, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub
End Class
