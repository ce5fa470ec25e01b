<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSTAFFAttendance
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelDate = New System.Windows.Forms.Label()
        Me.MCalender = New System.Windows.Forms.DateTimePicker()
        Me.LabelStaff = New System.Windows.Forms.Label()
        Me.CSTAFF = New System.Windows.Forms.CheckedListBox()
        Me.PanelButtons = New System.Windows.Forms.Panel()
        Me.BTNOK = New System.Windows.Forms.Button()
        Me.BTNCancel = New System.Windows.Forms.Button()
        Me.PanelButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelDate
        '
        Me.LabelDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelDate.Name = "LabelDate"
        Me.LabelDate.Size = New System.Drawing.Size(395, 20)
        Me.LabelDate.Text = "Date && Time"
        '
        'MCalender
        '
        Me.MCalender.CustomFormat = "dd   /  MM  /   yyyy  HH  :  mm  :   ss "
        Me.MCalender.Dock = System.Windows.Forms.DockStyle.Top
        Me.MCalender.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold)
        Me.MCalender.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.MCalender.Name = "MCalender"
        Me.MCalender.TabIndex = 0
        '
        'LabelStaff
        '
        Me.LabelStaff.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelStaff.Name = "LabelStaff"
        Me.LabelStaff.Size = New System.Drawing.Size(395, 20)
        Me.LabelStaff.Text = "STAFF ATTENDANCE"
        Me.LabelStaff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CSTAFF
        '
        Me.CSTAFF.CheckOnClick = True
        Me.CSTAFF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CSTAFF.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.CSTAFF.Name = "CSTAFF"
        Me.CSTAFF.TabIndex = 1
        '
        'PanelButtons
        '
        Me.PanelButtons.Controls.Add(Me.BTNOK)
        Me.PanelButtons.Controls.Add(Me.BTNCancel)
        Me.PanelButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtons.Name = "PanelButtons"
        Me.PanelButtons.Size = New System.Drawing.Size(395, 31)
        '
        'BTNOK
        '
        Me.BTNOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BTNOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNOK.Name = "BTNOK"
        Me.BTNOK.Size = New System.Drawing.Size(200, 31)
        Me.BTNOK.TabIndex = 2
        Me.BTNOK.Text = "OK"
        '
        'BTNCancel
        '
        Me.BTNCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTNCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNCancel.Name = "BTNCancel"
        Me.BTNCancel.Size = New System.Drawing.Size(195, 31)
        Me.BTNCancel.TabIndex = 3
        Me.BTNCancel.Text = "Cancel"
        '
        'frmSTAFFAttendance
        '
        Me.AcceptButton = Me.BTNOK
        Me.CancelButton = Me.BTNCancel
        Me.ClientSize = New System.Drawing.Size(395, 424)
        Me.Controls.Add(Me.CSTAFF)
        Me.Controls.Add(Me.PanelButtons)
        Me.Controls.Add(Me.LabelStaff)
        Me.Controls.Add(Me.MCalender)
        Me.Controls.Add(Me.LabelDate)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSTAFFAttendance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Staff Attendance"
        Me.PanelButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelDate As System.Windows.Forms.Label
    Friend WithEvents MCalender As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelStaff As System.Windows.Forms.Label
    Friend WithEvents CSTAFF As System.Windows.Forms.CheckedListBox
    Friend WithEvents PanelButtons As System.Windows.Forms.Panel
    Friend WithEvents BTNOK As System.Windows.Forms.Button
    Friend WithEvents BTNCancel As System.Windows.Forms.Button
End Class
