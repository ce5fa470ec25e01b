''' <summary>
''' An analysis view of the daily report screens (Daily_Generate, MA_Generate, Pump_Management_Generate, frmShift_Daily_Generate,
''' frmShift_Daily_Management_Generate): a title over a read-only grid of one day's or one shift's rows. Loaddate fills
''' it for Datevalue and hands the grid to the report preview (My.Settings.Daily_DGV and Daily_ReportTitle).
''' </summary>
Public Class Bunk_Analysis
    Inherits Form

    Public Datevalue As String = ""
    Public ReadOnly LTitle As New Label With {.Dock = DockStyle.Top, .Height = 30, .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font("Tahoma", 11.0!, FontStyle.Bold)}
    Public ReadOnly DGV As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
        .BackgroundColor = Color.White, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        Dock = DockStyle.Fill
        Controls.Add(DGV)
        Controls.Add(LTitle)
        'Mono sizes the columns of a grid filled while hidden (Loadform hides the view to fill it again) to their headers alone
        AddHandler DGV.VisibleChanged, Sub() If DGV.Visible Then DGV.AutoResizeColumns()
    End Sub

    ''' <summary>Fills the view for Datevalue.</summary>
    Public Overridable Sub Loaddate()
    End Sub

    Protected Sub Show_Report(ByVal Title As String, ByVal Rows As DataTable)
        LTitle.Text = Title
        DGV.DataSource = Rows
        My.Settings.Daily_DGV = DGV
        My.Settings.Daily_ReportTitle = Title
    End Sub

    ''' <summary>Datevalue (yyyy-MM-dd) as a date, or Nothing when it holds none.</summary>
    Protected Function Day() As Date?
        Dim D As Date
        If Date.TryParseExact(Datevalue, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, D) Then Return D
        Return Nothing
    End Function

    Private Sub Bunk_Analysis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaddate()
    End Sub
End Class
