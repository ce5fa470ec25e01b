<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Account_OpeningBalance
    Inherits DevExpress.XtraEditors.XtraForm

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Account_OpeningBalance))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel5 = New DevExpress.XtraEditors.PanelControl()
        Me.MPName = New DevExpress.XtraEditors.LabelControl()
        Me.BTN_Refresh = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Searchproduct = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Account = New DevExpress.XtraEditors.SimpleButton()
        Me.MPID = New DevExpress.XtraEditors.LabelControl()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Account = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Shortname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Phone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Debit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.City = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.Panel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel5
        '
        Me.Panel5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Appearance.Options.UseBackColor = True
        Me.Panel5.Controls.Add(Me.MPName)
        Me.Panel5.Controls.Add(Me.BTN_Refresh)
        Me.Panel5.Controls.Add(Me.BTN_Searchproduct)
        Me.Panel5.Controls.Add(Me.BTN_Account)
        Me.Panel5.Controls.Add(Me.MPID)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(877, 40)
        Me.Panel5.TabIndex = 6
        '
        'MPName
        '
        Me.MPName.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MPName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.MPName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MPName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.MPName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MPName.LineColor = System.Drawing.Color.White
        Me.MPName.LineVisible = True
        Me.MPName.Location = New System.Drawing.Point(434, 2)
        Me.MPName.Name = "MPName"
        Me.MPName.Size = New System.Drawing.Size(346, 36)
        Me.MPName.TabIndex = 39
        Me.MPName.Text = "ACCOUNT"
        '
        'BTN_Refresh
        '
        Me.BTN_Refresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Refresh.Appearance.Options.UseFont = True
        Me.BTN_Refresh.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTN_Refresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Refresh.Image = CType(resources.GetObject("BTN_Refresh.Image"), System.Drawing.Image)
        Me.BTN_Refresh.Location = New System.Drawing.Point(780, 2)
        Me.BTN_Refresh.LookAndFeel.SkinMaskColor = System.Drawing.Color.Green
        Me.BTN_Refresh.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTN_Refresh.Name = "BTN_Refresh"
        Me.BTN_Refresh.Size = New System.Drawing.Size(95, 36)
        Me.BTN_Refresh.TabIndex = 38
        Me.BTN_Refresh.Text = "Refresh"
        '
        'BTN_Searchproduct
        '
        Me.BTN_Searchproduct.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Searchproduct.Appearance.Options.UseFont = True
        Me.BTN_Searchproduct.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTN_Searchproduct.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Searchproduct.Image = CType(resources.GetObject("BTN_Searchproduct.Image"), System.Drawing.Image)
        Me.BTN_Searchproduct.Location = New System.Drawing.Point(253, 2)
        Me.BTN_Searchproduct.LookAndFeel.SkinMaskColor = System.Drawing.Color.Green
        Me.BTN_Searchproduct.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTN_Searchproduct.Name = "BTN_Searchproduct"
        Me.BTN_Searchproduct.Size = New System.Drawing.Size(181, 36)
        Me.BTN_Searchproduct.TabIndex = 37
        Me.BTN_Searchproduct.Text = "Search Account"
        '
        'BTN_Account
        '
        Me.BTN_Account.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Account.Appearance.Options.UseFont = True
        Me.BTN_Account.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTN_Account.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Account.Image = CType(resources.GetObject("BTN_Account.Image"), System.Drawing.Image)
        Me.BTN_Account.Location = New System.Drawing.Point(57, 2)
        Me.BTN_Account.LookAndFeel.SkinMaskColor = System.Drawing.Color.Green
        Me.BTN_Account.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTN_Account.Name = "BTN_Account"
        Me.BTN_Account.Size = New System.Drawing.Size(196, 36)
        Me.BTN_Account.TabIndex = 35
        Me.BTN_Account.Text = "Account"
        '
        'MPID
        '
        Me.MPID.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MPID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.MPID.Appearance.Image = CType(resources.GetObject("MPID.Appearance.Image"), System.Drawing.Image)
        Me.MPID.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MPID.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MPID.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.MPID.Dock = System.Windows.Forms.DockStyle.Left
        Me.MPID.Location = New System.Drawing.Point(2, 2)
        Me.MPID.Name = "MPID"
        Me.MPID.Size = New System.Drawing.Size(55, 36)
        Me.MPID.TabIndex = 32
        Me.MPID.Text = "ID"
        '
        'DGV
        '
        Me.DGV.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Account, Me.Shortname, Me.Phone, Me.Debit, Me.Credit, Me.City})
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Location = New System.Drawing.Point(2, 2)
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersVisible = False
        Me.DGV.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DGV.Size = New System.Drawing.Size(873, 566)
        Me.DGV.TabIndex = 7
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PanelControl1.Appearance.Options.UseFont = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.PanelControl1.Controls.Add(Me.DGV)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(877, 570)
        Me.PanelControl1.TabIndex = 8
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn1.FillWeight = 30.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Product"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 222
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn2.FillWeight = 10.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Tax"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 74
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn3.FillWeight = 10.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "OP_Stock"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 73
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.FillWeight = 10.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Rate"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 74
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn5.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "NetValue"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 111
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn6.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 111
        '
        'Account
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Account.DefaultCellStyle = DataGridViewCellStyle6
        Me.Account.FillWeight = 30.0!
        Me.Account.HeaderText = "Account"
        Me.Account.Name = "Account"
        '
        'Shortname
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Shortname.DefaultCellStyle = DataGridViewCellStyle7
        Me.Shortname.FillWeight = 10.0!
        Me.Shortname.HeaderText = "SN"
        Me.Shortname.Name = "Shortname"
        '
        'Phone
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Phone.DefaultCellStyle = DataGridViewCellStyle8
        Me.Phone.FillWeight = 10.0!
        Me.Phone.HeaderText = "Phone"
        Me.Phone.Name = "Phone"
        '
        'Debit
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Debit.DefaultCellStyle = DataGridViewCellStyle9
        Me.Debit.FillWeight = 15.0!
        Me.Debit.HeaderText = "Debit"
        Me.Debit.Name = "Debit"
        '
        'Credit
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Credit.DefaultCellStyle = DataGridViewCellStyle10
        Me.Credit.FillWeight = 15.0!
        Me.Credit.HeaderText = "Credit"
        Me.Credit.Name = "Credit"
        '
        'City
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.City.DefaultCellStyle = DataGridViewCellStyle11
        Me.City.FillWeight = 20.0!
        Me.City.HeaderText = "City"
        Me.City.Name = "City"
        '
        'Account_OpeningBalance
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(877, 610)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Panel5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Account_OpeningBalance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Opening_Balance"
        CType(Me.Panel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents MPName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTN_Refresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Searchproduct As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Account As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MPID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents Account As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Shortname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Phone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Debit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents City As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
