''' <summary>
''' Fills the BillFor list and returns OK or Cancel to the caller through DialogResult. On load it
''' adds account keys read from MASTER_ACCOUNT, then a fixed set of category names. Dragging the
''' title label moves the window.
''' </summary>
Public Class Newvoucher

    ''' <summary>
    ''' Value of the Win32 non-client left-button-down message, which is posted below to start a
    ''' window drag.
    ''' </summary>
    Public Const WM_LBLKeyDown As Integer = &HA1
    Public Const HTCaption As Integer = 2
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TITLELabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TITLELabel.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Releasing the label's mouse capture lets Windows take over the drag.
            TITLELabel.Capture = False
            ' Posting the message with the caption hit-test code makes Windows move the form as if
            ' its title bar were dragged.
            Dim msg As Message = _
               Message.Create(Me.Handle, WM_LBLKeyDown, New IntPtr(HTCaption), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    Public Sub Loaddata_Info()
        Dim dt As New DataTable
        ' Loaddata_Info is public and may run again, so clearing first prevents duplicate entries.
        BillFor.Items.Clear()

        ' The CASE converts AccountType only when it is numeric, so text values never fail the
        ' BIGINT conversion. Each row becomes PARTYTYPE_ID, e.g. type "C" with ID 12 gives "C_12".
        dt = General_Class.Get_Datatable("select PARTYTYPE + '_' + CONVERT(NVARCHAR(15), ID) FROM MASTER_ACCOUNT WHERE (CASE WHEN ISNUMERIC(AccountType)=1 THEN CONVERT(BIGINT, AccountType ) END BETWEEN 100 AND 440) AND (ISNUMERIC(AccountType)=1)")
        For i As Integer = 0 To dt.Rows.Count - 1
            BillFor.Items.Add(dt.Rows(i)(0))
        Next
        ' The fixed category names always follow the database rows.
        BillFor.Items.Add("Report")
        BillFor.Items.Add("DayBookEntry")
        BillFor.Items.Add("LABENTRY")
        BillFor.Items.Add("LABREPORT")
        BillFor.Items.Add("DAYCASH")
        BillFor.Items.Add("USERCASH")
        BillFor.Items.Add("CASH")
        BillFor.Items.Add("BANK")
        BillFor.Items.Add("HOTELBOOK")
        BillFor.Items.Add("HOTELCHECKIN")
        BillFor.Items.Add("HOTELCHECKOUT")
        BillFor.Items.Add("ORDERFORM")
        BillFor.Items.Add("SALARYPRINT")
        BillFor.Items.Add("LABEL4INCH")
        BillFor.Items.Add("LABEL5INCH")
        BillFor.Items.Add("LABEL8INCH")
        BillFor.Items.Add("POINTSISSUE")
        BillFor.Items.Add("KOTSALES")
        BillFor.Items.Add("Miscellaneous")
        BillFor.Items.Add("PRODUCTGROUPPRINT")
    End Sub

    Private Sub Newvoucher_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Loaddata_Info()
    End Sub
End Class
