<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rep_Dialog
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
        Me.Pfromdate = New System.Windows.Forms.Panel()
        Me.Lfromdate = New System.Windows.Forms.Label()
        Me.Tfromdate = New System.Windows.Forms.DateTimePicker()
        Me.Ptodate = New System.Windows.Forms.Panel()
        Me.Ltodate = New System.Windows.Forms.Label()
        Me.Ttodate = New System.Windows.Forms.DateTimePicker()
        Me.Ptextname1 = New System.Windows.Forms.Panel()
        Me.Ltextname1 = New System.Windows.Forms.Label()
        Me.Ttextname1 = New System.Windows.Forms.TextBox()
        Me.BTN_textname1 = New System.Windows.Forms.Button()
        Me.Ptextname2 = New System.Windows.Forms.Panel()
        Me.Ltextname2 = New System.Windows.Forms.Label()
        Me.Ttextname2 = New System.Windows.Forms.TextBox()
        Me.BTN_textname2 = New System.Windows.Forms.Button()
        Me.Ptextname3 = New System.Windows.Forms.Panel()
        Me.Ltextname3 = New System.Windows.Forms.Label()
        Me.Ttextname3 = New System.Windows.Forms.TextBox()
        Me.BTN_textname3 = New System.Windows.Forms.Button()
        Me.Ptextname4 = New System.Windows.Forms.Panel()
        Me.Ltextname4 = New System.Windows.Forms.Label()
        Me.Ttextname4 = New System.Windows.Forms.TextBox()
        Me.BTN_textname4 = New System.Windows.Forms.Button()
        Me.Ptextname5 = New System.Windows.Forms.Panel()
        Me.Ltextname5 = New System.Windows.Forms.Label()
        Me.Ttextname5 = New System.Windows.Forms.TextBox()
        Me.BTN_textname5 = New System.Windows.Forms.Button()
        Me.Ptextname6 = New System.Windows.Forms.Panel()
        Me.Ltextname6 = New System.Windows.Forms.Label()
        Me.Ttextname6 = New System.Windows.Forms.TextBox()
        Me.BTN_textname6 = New System.Windows.Forms.Button()
        Me.Ptextname7 = New System.Windows.Forms.Panel()
        Me.Ltextname7 = New System.Windows.Forms.Label()
        Me.Ttextname7 = New System.Windows.Forms.TextBox()
        Me.BTN_textname7 = New System.Windows.Forms.Button()
        Me.Ptextname8 = New System.Windows.Forms.Panel()
        Me.Ltextname8 = New System.Windows.Forms.Label()
        Me.Ttextname8 = New System.Windows.Forms.TextBox()
        Me.BTN_textname8 = New System.Windows.Forms.Button()
        Me.Ptextname9 = New System.Windows.Forms.Panel()
        Me.Ltextname9 = New System.Windows.Forms.Label()
        Me.Ttextname9 = New System.Windows.Forms.TextBox()
        Me.BTN_textname9 = New System.Windows.Forms.Button()
        Me.PButtons = New System.Windows.Forms.Panel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Pfromdate
        '
        Me.Pfromdate.Controls.Add(Me.Tfromdate)
        Me.Pfromdate.Controls.Add(Me.Lfromdate)
        Me.Pfromdate.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pfromdate.Name = "Pfromdate"
        Me.Pfromdate.Size = New System.Drawing.Size(330, 28)
        '
        'Lfromdate
        '
        Me.Lfromdate.Dock = System.Windows.Forms.DockStyle.Left
        Me.Lfromdate.Name = "Lfromdate"
        Me.Lfromdate.Size = New System.Drawing.Size(110, 28)
        Me.Lfromdate.Text = "From Date"
        Me.Lfromdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tfromdate
        '
        Me.Tfromdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tfromdate.Name = "Tfromdate"
        Me.Tfromdate.CustomFormat = "dd/MM/yyyy"
        Me.Tfromdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        '
        'Ptodate
        '
        Me.Ptodate.Controls.Add(Me.Ttodate)
        Me.Ptodate.Controls.Add(Me.Ltodate)
        Me.Ptodate.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptodate.Name = "Ptodate"
        Me.Ptodate.Size = New System.Drawing.Size(330, 28)
        '
        'Ltodate
        '
        Me.Ltodate.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltodate.Name = "Ltodate"
        Me.Ltodate.Size = New System.Drawing.Size(110, 28)
        Me.Ltodate.Text = "To Date"
        Me.Ltodate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ttodate
        '
        Me.Ttodate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttodate.Name = "Ttodate"
        Me.Ttodate.CustomFormat = "dd/MM/yyyy"
        Me.Ttodate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        '
        'Ptextname1
        '
        Me.Ptextname1.Controls.Add(Me.Ttextname1)
        Me.Ptextname1.Controls.Add(Me.BTN_textname1)
        Me.Ptextname1.Controls.Add(Me.Ltextname1)
        Me.Ptextname1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname1.Name = "Ptextname1"
        Me.Ptextname1.Size = New System.Drawing.Size(330, 28)
        '
        'Ltextname1
        '
        Me.Ltextname1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname1.Name = "Ltextname1"
        Me.Ltextname1.Size = New System.Drawing.Size(110, 28)
        Me.Ltextname1.Text = "textname1"
        Me.Ltextname1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ttextname1
        '
        Me.Ttextname1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname1.Name = "Ttextname1"
        '
        'BTN_textname1
        '
        Me.BTN_textname1.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname1.Name = "BTN_textname1"
        Me.BTN_textname1.Size = New System.Drawing.Size(30, 28)
        Me.BTN_textname1.TabStop = False
        Me.BTN_textname1.Text = "..."
        '
        'Ptextname2
        '
        Me.Ptextname2.Controls.Add(Me.Ttextname2)
        Me.Ptextname2.Controls.Add(Me.BTN_textname2)
        Me.Ptextname2.Controls.Add(Me.Ltextname2)
        Me.Ptextname2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname2.Name = "Ptextname2"
        Me.Ptextname2.Size = New System.Drawing.Size(330, 28)
        '
        'Ltextname2
        '
        Me.Ltextname2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname2.Name = "Ltextname2"
        Me.Ltextname2.Size = New System.Drawing.Size(110, 28)
        Me.Ltextname2.Text = "textname2"
        Me.Ltextname2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ttextname2
        '
        Me.Ttextname2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname2.Name = "Ttextname2"
        '
        'BTN_textname2
        '
        Me.BTN_textname2.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname2.Name = "BTN_textname2"
        Me.BTN_textname2.Size = New System.Drawing.Size(30, 28)
        Me.BTN_textname2.TabStop = False
        Me.BTN_textname2.Text = "..."
        '
        'Ptextname3
        '
        Me.Ptextname3.Controls.Add(Me.Ttextname3)
        Me.Ptextname3.Controls.Add(Me.BTN_textname3)
        Me.Ptextname3.Controls.Add(Me.Ltextname3)
        Me.Ptextname3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname3.Name = "Ptextname3"
        Me.Ptextname3.Size = New System.Drawing.Size(330, 28)
        '
        'Ltextname3
        '
        Me.Ltextname3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname3.Name = "Ltextname3"
        Me.Ltextname3.Size = New System.Drawing.Size(110, 28)
        Me.Ltextname3.Text = "textname3"
        Me.Ltextname3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ttextname3
        '
        Me.Ttextname3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname3.Name = "Ttextname3"
        '
        'BTN_textname3
        '
        Me.BTN_textname3.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname3.Name = "BTN_textname3"
        Me.BTN_textname3.Size = New System.Drawing.Size(30, 28)
        Me.BTN_textname3.TabStop = False
        Me.BTN_textname3.Text = "..."
        '
        'Ptextname4
        '
        Me.Ptextname4.Controls.Add(Me.Ttextname4)
        Me.Ptextname4.Controls.Add(Me.BTN_textname4)
        Me.Ptextname4.Controls.Add(Me.Ltextname4)
        Me.Ptextname4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname4.Name = "Ptextname4"
        Me.Ptextname4.Size = New System.Drawing.Size(330, 28)
        '
        'Ltextname4
        '
        Me.Ltextname4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname4.Name = "Ltextname4"
        Me.Ltextname4.Size = New System.Drawing.Size(110, 28)
        Me.Ltextname4.Text = "textname4"
        Me.Ltextname4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ttextname4
        '
        Me.Ttextname4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname4.Name = "Ttextname4"
        '
        'BTN_textname4
        '
        Me.BTN_textname4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname4.Name = "BTN_textname4"
        Me.BTN_textname4.Size = New System.Drawing.Size(30, 28)
        Me.BTN_textname4.TabStop = False
        Me.BTN_textname4.Text = "..."
        '
        'Ptextname5
        '
        Me.Ptextname5.Controls.Add(Me.Ttextname5)
        Me.Ptextname5.Controls.Add(Me.BTN_textname5)
        Me.Ptextname5.Controls.Add(Me.Ltextname5)
        Me.Ptextname5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname5.Name = "Ptextname5"
        Me.Ptextname5.Size = New System.Drawing.Size(330, 28)
        '
        'Ltextname5
        '
        Me.Ltextname5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname5.Name = "Ltextname5"
        Me.Ltextname5.Size = New System.Drawing.Size(110, 28)
        Me.Ltextname5.Text = "textname5"
        Me.Ltextname5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ttextname5
        '
        Me.Ttextname5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname5.Name = "Ttextname5"
        '
        'BTN_textname5
        '
        Me.BTN_textname5.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname5.Name = "BTN_textname5"
        Me.BTN_textname5.Size = New System.Drawing.Size(30, 28)
        Me.BTN_textname5.TabStop = False
        Me.BTN_textname5.Text = "..."
        '
        'Ptextname6
        '
        Me.Ptextname6.Controls.Add(Me.Ttextname6)
        Me.Ptextname6.Controls.Add(Me.BTN_textname6)
        Me.Ptextname6.Controls.Add(Me.Ltextname6)
        Me.Ptextname6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname6.Name = "Ptextname6"
        Me.Ptextname6.Size = New System.Drawing.Size(330, 28)
        '
        'Ltextname6
        '
        Me.Ltextname6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname6.Name = "Ltextname6"
        Me.Ltextname6.Size = New System.Drawing.Size(110, 28)
        Me.Ltextname6.Text = "textname6"
        Me.Ltextname6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ttextname6
        '
        Me.Ttextname6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname6.Name = "Ttextname6"
        '
        'BTN_textname6
        '
        Me.BTN_textname6.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname6.Name = "BTN_textname6"
        Me.BTN_textname6.Size = New System.Drawing.Size(30, 28)
        Me.BTN_textname6.TabStop = False
        Me.BTN_textname6.Text = "..."
        '
        'Ptextname7
        '
        Me.Ptextname7.Controls.Add(Me.Ttextname7)
        Me.Ptextname7.Controls.Add(Me.BTN_textname7)
        Me.Ptextname7.Controls.Add(Me.Ltextname7)
        Me.Ptextname7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname7.Name = "Ptextname7"
        Me.Ptextname7.Size = New System.Drawing.Size(330, 28)
        '
        'Ltextname7
        '
        Me.Ltextname7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname7.Name = "Ltextname7"
        Me.Ltextname7.Size = New System.Drawing.Size(110, 28)
        Me.Ltextname7.Text = "textname7"
        Me.Ltextname7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ttextname7
        '
        Me.Ttextname7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname7.Name = "Ttextname7"
        '
        'BTN_textname7
        '
        Me.BTN_textname7.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname7.Name = "BTN_textname7"
        Me.BTN_textname7.Size = New System.Drawing.Size(30, 28)
        Me.BTN_textname7.TabStop = False
        Me.BTN_textname7.Text = "..."
        '
        'Ptextname8
        '
        Me.Ptextname8.Controls.Add(Me.Ttextname8)
        Me.Ptextname8.Controls.Add(Me.BTN_textname8)
        Me.Ptextname8.Controls.Add(Me.Ltextname8)
        Me.Ptextname8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname8.Name = "Ptextname8"
        Me.Ptextname8.Size = New System.Drawing.Size(330, 28)
        '
        'Ltextname8
        '
        Me.Ltextname8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname8.Name = "Ltextname8"
        Me.Ltextname8.Size = New System.Drawing.Size(110, 28)
        Me.Ltextname8.Text = "textname8"
        Me.Ltextname8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ttextname8
        '
        Me.Ttextname8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname8.Name = "Ttextname8"
        '
        'BTN_textname8
        '
        Me.BTN_textname8.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname8.Name = "BTN_textname8"
        Me.BTN_textname8.Size = New System.Drawing.Size(30, 28)
        Me.BTN_textname8.TabStop = False
        Me.BTN_textname8.Text = "..."
        '
        'Ptextname9
        '
        Me.Ptextname9.Controls.Add(Me.Ttextname9)
        Me.Ptextname9.Controls.Add(Me.BTN_textname9)
        Me.Ptextname9.Controls.Add(Me.Ltextname9)
        Me.Ptextname9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname9.Name = "Ptextname9"
        Me.Ptextname9.Size = New System.Drawing.Size(330, 28)
        '
        'Ltextname9
        '
        Me.Ltextname9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname9.Name = "Ltextname9"
        Me.Ltextname9.Size = New System.Drawing.Size(110, 28)
        Me.Ltextname9.Text = "textname9"
        Me.Ltextname9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ttextname9
        '
        Me.Ttextname9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname9.Name = "Ttextname9"
        '
        'BTN_textname9
        '
        Me.BTN_textname9.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname9.Name = "BTN_textname9"
        Me.BTN_textname9.Size = New System.Drawing.Size(30, 28)
        Me.BTN_textname9.TabStop = False
        Me.BTN_textname9.Text = "..."
        '
        'PButtons
        '
        Me.PButtons.Controls.Add(Me.OK_Button)
        Me.PButtons.Controls.Add(Me.Cancel_Button)
        Me.PButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PButtons.Name = "PButtons"
        Me.PButtons.Size = New System.Drawing.Size(330, 34)
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(160, 5)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(80, 25)
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(245, 5)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(80, 25)
        Me.Cancel_Button.Text = "Cancel"
        '
        'Rep_Dialog
        '
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(330, 342)
        Me.Controls.Add(Me.Ptextname9)
        Me.Controls.Add(Me.Ptextname8)
        Me.Controls.Add(Me.Ptextname7)
        Me.Controls.Add(Me.Ptextname6)
        Me.Controls.Add(Me.Ptextname5)
        Me.Controls.Add(Me.Ptextname4)
        Me.Controls.Add(Me.Ptextname3)
        Me.Controls.Add(Me.Ptextname2)
        Me.Controls.Add(Me.Ptextname1)
        Me.Controls.Add(Me.Ptodate)
        Me.Controls.Add(Me.Pfromdate)
        Me.Controls.Add(Me.PButtons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Rep_Dialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Report Options"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Pfromdate As System.Windows.Forms.Panel
    Friend WithEvents Lfromdate As System.Windows.Forms.Label
    Friend WithEvents Tfromdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Ptodate As System.Windows.Forms.Panel
    Friend WithEvents Ltodate As System.Windows.Forms.Label
    Friend WithEvents Ttodate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Ptextname1 As System.Windows.Forms.Panel
    Friend WithEvents Ltextname1 As System.Windows.Forms.Label
    Friend WithEvents Ttextname1 As System.Windows.Forms.TextBox
    Friend WithEvents BTN_textname1 As System.Windows.Forms.Button
    Friend WithEvents Ptextname2 As System.Windows.Forms.Panel
    Friend WithEvents Ltextname2 As System.Windows.Forms.Label
    Friend WithEvents Ttextname2 As System.Windows.Forms.TextBox
    Friend WithEvents BTN_textname2 As System.Windows.Forms.Button
    Friend WithEvents Ptextname3 As System.Windows.Forms.Panel
    Friend WithEvents Ltextname3 As System.Windows.Forms.Label
    Friend WithEvents Ttextname3 As System.Windows.Forms.TextBox
    Friend WithEvents BTN_textname3 As System.Windows.Forms.Button
    Friend WithEvents Ptextname4 As System.Windows.Forms.Panel
    Friend WithEvents Ltextname4 As System.Windows.Forms.Label
    Friend WithEvents Ttextname4 As System.Windows.Forms.TextBox
    Friend WithEvents BTN_textname4 As System.Windows.Forms.Button
    Friend WithEvents Ptextname5 As System.Windows.Forms.Panel
    Friend WithEvents Ltextname5 As System.Windows.Forms.Label
    Friend WithEvents Ttextname5 As System.Windows.Forms.TextBox
    Friend WithEvents BTN_textname5 As System.Windows.Forms.Button
    Friend WithEvents Ptextname6 As System.Windows.Forms.Panel
    Friend WithEvents Ltextname6 As System.Windows.Forms.Label
    Friend WithEvents Ttextname6 As System.Windows.Forms.TextBox
    Friend WithEvents BTN_textname6 As System.Windows.Forms.Button
    Friend WithEvents Ptextname7 As System.Windows.Forms.Panel
    Friend WithEvents Ltextname7 As System.Windows.Forms.Label
    Friend WithEvents Ttextname7 As System.Windows.Forms.TextBox
    Friend WithEvents BTN_textname7 As System.Windows.Forms.Button
    Friend WithEvents Ptextname8 As System.Windows.Forms.Panel
    Friend WithEvents Ltextname8 As System.Windows.Forms.Label
    Friend WithEvents Ttextname8 As System.Windows.Forms.TextBox
    Friend WithEvents BTN_textname8 As System.Windows.Forms.Button
    Friend WithEvents Ptextname9 As System.Windows.Forms.Panel
    Friend WithEvents Ltextname9 As System.Windows.Forms.Label
    Friend WithEvents Ttextname9 As System.Windows.Forms.TextBox
    Friend WithEvents BTN_textname9 As System.Windows.Forms.Button
    Friend WithEvents PButtons As System.Windows.Forms.Panel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
