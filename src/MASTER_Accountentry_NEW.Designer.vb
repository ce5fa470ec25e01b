Partial Class MASTER_Accountentry_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MASTER_Accountentry_NEW))
        Me.PNL_SUMMARY = New DevExpress.XtraEditors.PanelControl()
        Me.PNL = New DevExpress.XtraEditors.PanelControl()
        Me.Panel35 = New DevExpress.XtraEditors.PanelControl()
        Me.Label37 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TransactionType = New DevExpress.XtraEditors.LabelControl()
        Me.P2 = New DevExpress.XtraEditors.PanelControl()
        Me.TVNo = New DevExpress.XtraEditors.LabelControl()
        Me.Label10 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel22 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.LBalance = New DevExpress.XtraEditors.LabelControl()
        Me.Label14 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel34 = New DevExpress.XtraEditors.PanelControl()
        Me.LDebit = New DevExpress.XtraEditors.LabelControl()
        Me.Label8 = New DevExpress.XtraEditors.LabelControl()
        Me.P8 = New DevExpress.XtraEditors.PanelControl()
        Me.TDate = New DevExpress.XtraEditors.LabelControl()
        Me.Label81 = New DevExpress.XtraEditors.LabelControl()
        Me.Label45 = New DevExpress.XtraEditors.LabelControl()
        Me.PP7 = New DevExpress.XtraEditors.PanelControl()
        Me.LCredit = New DevExpress.XtraEditors.LabelControl()
        Me.Label26 = New DevExpress.XtraEditors.LabelControl()
        Me.P1 = New DevExpress.XtraEditors.PanelControl()
        Me.LAccount = New DevExpress.XtraEditors.LabelControl()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BTNSaveTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTNAccount = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupplierIDTxt = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_Type = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSType = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_Refresh = New DevExpress.XtraEditors.LabelControl()
        Me.BTNCancel = New DevExpress.XtraEditors.LabelControl()
        Me.BTNPrint = New DevExpress.XtraEditors.LabelControl()
        Me.BTNReprint = New DevExpress.XtraEditors.LabelControl()
        Me.BTNDELETE = New DevExpress.XtraEditors.LabelControl()
        Me.BTNSave = New DevExpress.XtraEditors.LabelControl()
        Me.BTNEdit = New DevExpress.XtraEditors.LabelControl()
        Me.BTNSearch = New DevExpress.XtraEditors.LabelControl()
        Me.BTNNew = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.TAccount = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PPGrid = New DevExpress.XtraEditors.PanelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.PGrid = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Account = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AGrid = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Debit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Credit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Bank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ChequeNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PDCDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Comment1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Comment2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Comment3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Account_Tag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AccountType_Tag = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PNL_SUMMARY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PNL_SUMMARY.SuspendLayout()
        CType(Me.PNL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PNL.SuspendLayout()
        CType(Me.Panel35, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel35.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.P2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P2.SuspendLayout()
        CType(Me.Panel22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel22.SuspendLayout()
        CType(Me.Panel34, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel34.SuspendLayout()
        CType(Me.P8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P8.SuspendLayout()
        CType(Me.PP7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PP7.SuspendLayout()
        CType(Me.P1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P1.SuspendLayout()
        Me.CMS.SuspendLayout()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PPGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PPGrid.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PNL_SUMMARY
        '
        Me.PNL_SUMMARY.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PNL_SUMMARY.Appearance.Options.UseBackColor = True
        Me.PNL_SUMMARY.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PNL_SUMMARY.Controls.Add(Me.PNL)
        Me.PNL_SUMMARY.Dock = System.Windows.Forms.DockStyle.Right
        Me.PNL_SUMMARY.Location = New System.Drawing.Point(756, 0)
        Me.PNL_SUMMARY.Name = "PNL_SUMMARY"
        Me.PNL_SUMMARY.Padding = New System.Windows.Forms.Padding(5)
        Me.PNL_SUMMARY.Size = New System.Drawing.Size(365, 607)
        Me.PNL_SUMMARY.TabIndex = 41
        '
        'PNL
        '
        Me.PNL.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PNL.Controls.Add(Me.Panel35)
        Me.PNL.Controls.Add(Me.PanelControl1)
        Me.PNL.Controls.Add(Me.P2)
        Me.PNL.Controls.Add(Me.Panel22)
        Me.PNL.Controls.Add(Me.Panel34)
        Me.PNL.Controls.Add(Me.P8)
        Me.PNL.Controls.Add(Me.PP7)
        Me.PNL.Controls.Add(Me.P1)
        Me.PNL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PNL.Location = New System.Drawing.Point(7, 7)
        Me.PNL.Name = "PNL"
        Me.PNL.Size = New System.Drawing.Size(351, 593)
        Me.PNL.TabIndex = 150
        '
        'Panel35
        '
        Me.Panel35.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel35.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel35.Appearance.Options.UseBackColor = True
        Me.Panel35.Appearance.Options.UseFont = True
        Me.Panel35.Controls.Add(Me.Label37)
        Me.Panel35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel35.Location = New System.Drawing.Point(0, 73)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(351, 332)
        Me.Panel35.TabIndex = 479
        '
        'Label37
        '
        Me.Label37.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label37.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Location = New System.Drawing.Point(2, 2)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(0, 16)
        Me.Label37.TabIndex = 56
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.TransactionType)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 405)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(351, 28)
        Me.PanelControl1.TabIndex = 475
        '
        'TransactionType
        '
        Me.TransactionType.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransactionType.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.TransactionType.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TransactionType.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TransactionType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TransactionType.Location = New System.Drawing.Point(2, 2)
        Me.TransactionType.Name = "TransactionType"
        Me.TransactionType.Size = New System.Drawing.Size(347, 24)
        Me.TransactionType.TabIndex = 75
        '
        'P2
        '
        Me.P2.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.P2.Appearance.Options.UseBackColor = True
        Me.P2.Controls.Add(Me.TVNo)
        Me.P2.Controls.Add(Me.Label10)
        Me.P2.Dock = System.Windows.Forms.DockStyle.Top
        Me.P2.Location = New System.Drawing.Point(0, 45)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(351, 28)
        Me.P2.TabIndex = 473
        '
        'TVNo
        '
        Me.TVNo.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TVNo.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TVNo.Appearance.ForeColor = System.Drawing.Color.DarkGreen
        Me.TVNo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TVNo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TVNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TVNo.Location = New System.Drawing.Point(2, 2)
        Me.TVNo.Name = "TVNo"
        Me.TVNo.Size = New System.Drawing.Size(347, 24)
        Me.TVNo.TabIndex = 71
        Me.TVNo.Text = "vno"
        '
        'Label10
        '
        Me.Label10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label10.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Location = New System.Drawing.Point(2, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(0, 16)
        Me.Label10.TabIndex = 56
        '
        'Panel22
        '
        Me.Panel22.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel22.Appearance.Options.UseBackColor = True
        Me.Panel22.Controls.Add(Me.LabelControl3)
        Me.Panel22.Controls.Add(Me.Label1)
        Me.Panel22.Controls.Add(Me.LBalance)
        Me.Panel22.Controls.Add(Me.Label14)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel22.Location = New System.Drawing.Point(0, 24)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(351, 21)
        Me.Panel22.TabIndex = 472
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl3.Location = New System.Drawing.Point(211, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(138, 17)
        Me.LabelControl3.TabIndex = 83
        Me.LabelControl3.Text = "0.00"
        '
        'Label1
        '
        Me.Label1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(155, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 17)
        Me.Label1.TabIndex = 82
        Me.Label1.Text = "Max Limit"
        '
        'LBalance
        '
        Me.LBalance.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBalance.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LBalance.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LBalance.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LBalance.Dock = System.Windows.Forms.DockStyle.Left
        Me.LBalance.Location = New System.Drawing.Point(55, 2)
        Me.LBalance.Name = "LBalance"
        Me.LBalance.Size = New System.Drawing.Size(100, 17)
        Me.LBalance.TabIndex = 81
        Me.LBalance.Text = "0.00"
        '
        'Label14
        '
        Me.Label14.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.Location = New System.Drawing.Point(2, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 17)
        Me.Label14.TabIndex = 80
        Me.Label14.Text = "Balance:"
        '
        'Panel34
        '
        Me.Panel34.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel34.Appearance.Options.UseBackColor = True
        Me.Panel34.Controls.Add(Me.LDebit)
        Me.Panel34.Controls.Add(Me.Label8)
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel34.Location = New System.Drawing.Point(0, 433)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(351, 69)
        Me.Panel34.TabIndex = 469
        '
        'LDebit
        '
        Me.LDebit.Appearance.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDebit.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LDebit.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LDebit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LDebit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LDebit.Location = New System.Drawing.Point(49, 2)
        Me.LDebit.Name = "LDebit"
        Me.LDebit.Size = New System.Drawing.Size(300, 65)
        Me.LDebit.TabIndex = 75
        Me.LDebit.Text = "0.00"
        '
        'Label8
        '
        Me.Label8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Location = New System.Drawing.Point(2, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 65)
        Me.Label8.TabIndex = 74
        Me.Label8.Text = "Credit"
        '
        'P8
        '
        Me.P8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.P8.Appearance.Options.UseBackColor = True
        Me.P8.Controls.Add(Me.TDate)
        Me.P8.Controls.Add(Me.Label81)
        Me.P8.Controls.Add(Me.Label45)
        Me.P8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P8.Location = New System.Drawing.Point(0, 502)
        Me.P8.Name = "P8"
        Me.P8.Size = New System.Drawing.Size(351, 28)
        Me.P8.TabIndex = 465
        '
        'TDate
        '
        Me.TDate.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TDate.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.TDate.Appearance.ForeColor = System.Drawing.Color.DarkGreen
        Me.TDate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDate.Location = New System.Drawing.Point(49, 2)
        Me.TDate.Name = "TDate"
        Me.TDate.Size = New System.Drawing.Size(300, 24)
        Me.TDate.TabIndex = 72
        Me.TDate.Text = "Sunday , 17 , May , 2015"
        '
        'Label81
        '
        Me.Label81.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label81.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label81.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label81.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label81.Location = New System.Drawing.Point(2, 2)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(47, 24)
        Me.Label81.TabIndex = 71
        Me.Label81.Text = "(C+T)  "
        '
        'Label45
        '
        Me.Label45.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label45.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label45.Location = New System.Drawing.Point(2, 2)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(0, 16)
        Me.Label45.TabIndex = 56
        '
        'PP7
        '
        Me.PP7.Appearance.BackColor = System.Drawing.Color.White
        Me.PP7.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.PP7.Appearance.Options.UseBackColor = True
        Me.PP7.Appearance.Options.UseForeColor = True
        Me.PP7.Controls.Add(Me.LCredit)
        Me.PP7.Controls.Add(Me.Label26)
        Me.PP7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PP7.Location = New System.Drawing.Point(0, 530)
        Me.PP7.Name = "PP7"
        Me.PP7.Size = New System.Drawing.Size(351, 63)
        Me.PP7.TabIndex = 464
        '
        'LCredit
        '
        Me.LCredit.Appearance.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCredit.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LCredit.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LCredit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LCredit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LCredit.Location = New System.Drawing.Point(49, 2)
        Me.LCredit.Name = "LCredit"
        Me.LCredit.Size = New System.Drawing.Size(300, 59)
        Me.LCredit.TabIndex = 89
        Me.LCredit.Text = "0.00"
        '
        'Label26
        '
        Me.Label26.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label26.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label26.Location = New System.Drawing.Point(2, 2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(47, 59)
        Me.Label26.TabIndex = 88
        Me.Label26.Text = "  Debit"
        '
        'P1
        '
        Me.P1.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.P1.Appearance.Options.UseBackColor = True
        Me.P1.Controls.Add(Me.LAccount)
        Me.P1.Controls.Add(Me.Label2)
        Me.P1.Dock = System.Windows.Forms.DockStyle.Top
        Me.P1.Location = New System.Drawing.Point(0, 0)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(351, 24)
        Me.P1.TabIndex = 2
        '
        'LAccount
        '
        Me.LAccount.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LAccount.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LAccount.Appearance.ForeColor = System.Drawing.Color.DarkGreen
        Me.LAccount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LAccount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LAccount.Location = New System.Drawing.Point(60, 2)
        Me.LAccount.Name = "LAccount"
        Me.LAccount.Size = New System.Drawing.Size(289, 20)
        Me.LAccount.TabIndex = 71
        Me.LAccount.Text = "CASH IN HAND"
        '
        'Label2
        '
        Me.Label2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.Label2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Location = New System.Drawing.Point(2, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 20)
        Me.Label2.TabIndex = 70
        Me.Label2.Text = "Customer:"
        '
        'CMS
        '
        Me.CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTNSaveTemplate, Me.BTNAccount, Me.SupplierIDTxt, Me.BTN_Type, Me.TSType})
        Me.CMS.Name = "BTNAccount"
        Me.CMS.Size = New System.Drawing.Size(129, 114)
        '
        'BTNSaveTemplate
        '
        Me.BTNSaveTemplate.Name = "BTNSaveTemplate"
        Me.BTNSaveTemplate.Size = New System.Drawing.Size(128, 22)
        Me.BTNSaveTemplate.Text = "Template"
        '
        'BTNAccount
        '
        Me.BTNAccount.Name = "BTNAccount"
        Me.BTNAccount.Size = New System.Drawing.Size(128, 22)
        Me.BTNAccount.Text = "Account"
        '
        'SupplierIDTxt
        '
        Me.SupplierIDTxt.Name = "SupplierIDTxt"
        Me.SupplierIDTxt.Size = New System.Drawing.Size(128, 22)
        Me.SupplierIDTxt.Text = "SupplierID"
        '
        'BTN_Type
        '
        Me.BTN_Type.Name = "BTN_Type"
        Me.BTN_Type.Size = New System.Drawing.Size(128, 22)
        Me.BTN_Type.Text = "Type"
        '
        'TSType
        '
        Me.TSType.Name = "TSType"
        Me.TSType.Size = New System.Drawing.Size(128, 22)
        Me.TSType.Text = "Cash"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.HeaderText = "CID"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 113
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn3.HeaderText = "PID"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 112
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn4.HeaderText = "TowardVNO"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn5.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 250
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn6.HeaderText = "Pending Amount"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn7.HeaderText = "Received Amount"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 150
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 113
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "ChequeNo"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 112
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "BankName"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 113
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "CollectionDate"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn11.Width = 112
        '
        'TopPanel
        '
        Me.TopPanel.Controls.Add(Me.BTN_Refresh)
        Me.TopPanel.Controls.Add(Me.BTNCancel)
        Me.TopPanel.Controls.Add(Me.BTNPrint)
        Me.TopPanel.Controls.Add(Me.BTNReprint)
        Me.TopPanel.Controls.Add(Me.BTNDELETE)
        Me.TopPanel.Controls.Add(Me.BTNSave)
        Me.TopPanel.Controls.Add(Me.BTNEdit)
        Me.TopPanel.Controls.Add(Me.BTNSearch)
        Me.TopPanel.Controls.Add(Me.BTNNew)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(756, 59)
        Me.TopPanel.TabIndex = 477
        '
        'BTN_Refresh
        '
        Me.BTN_Refresh.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Refresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Refresh.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTN_Refresh.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTN_Refresh.Appearance.Image = CType(resources.GetObject("BTN_Refresh.Appearance.Image"), System.Drawing.Image)
        Me.BTN_Refresh.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTN_Refresh.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTN_Refresh.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTN_Refresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Refresh.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTN_Refresh.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTN_Refresh.LineVisible = True
        Me.BTN_Refresh.Location = New System.Drawing.Point(394, 2)
        Me.BTN_Refresh.Name = "BTN_Refresh"
        Me.BTN_Refresh.Size = New System.Drawing.Size(56, 55)
        Me.BTN_Refresh.TabIndex = 202
        Me.BTN_Refresh.Text = "Refresh"
        '
        'BTNCancel
        '
        Me.BTNCancel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNCancel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNCancel.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNCancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNCancel.Appearance.Image = CType(resources.GetObject("BTNCancel.Appearance.Image"), System.Drawing.Image)
        Me.BTNCancel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNCancel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNCancel.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNCancel.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNCancel.LineVisible = True
        Me.BTNCancel.Location = New System.Drawing.Point(338, 2)
        Me.BTNCancel.Name = "BTNCancel"
        Me.BTNCancel.Size = New System.Drawing.Size(56, 55)
        Me.BTNCancel.TabIndex = 201
        Me.BTNCancel.Tag = "m3*"
        Me.BTNCancel.Text = "Cance(L)"
        '
        'BTNPrint
        '
        Me.BTNPrint.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNPrint.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNPrint.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNPrint.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNPrint.Appearance.Image = CType(resources.GetObject("BTNPrint.Appearance.Image"), System.Drawing.Image)
        Me.BTNPrint.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNPrint.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNPrint.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNPrint.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNPrint.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNPrint.LineVisible = True
        Me.BTNPrint.Location = New System.Drawing.Point(282, 2)
        Me.BTNPrint.Name = "BTNPrint"
        Me.BTNPrint.Size = New System.Drawing.Size(56, 55)
        Me.BTNPrint.TabIndex = 200
        Me.BTNPrint.Tag = "m3*"
        Me.BTNPrint.Text = "  (P)rint  "
        '
        'BTNReprint
        '
        Me.BTNReprint.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNReprint.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNReprint.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNReprint.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNReprint.Appearance.Image = CType(resources.GetObject("BTNReprint.Appearance.Image"), System.Drawing.Image)
        Me.BTNReprint.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNReprint.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNReprint.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNReprint.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNReprint.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNReprint.LineVisible = True
        Me.BTNReprint.Location = New System.Drawing.Point(226, 2)
        Me.BTNReprint.Name = "BTNReprint"
        Me.BTNReprint.Size = New System.Drawing.Size(56, 55)
        Me.BTNReprint.TabIndex = 199
        Me.BTNReprint.Tag = "m3*"
        Me.BTNReprint.Text = "(R)ePrint"
        Me.BTNReprint.Visible = False
        '
        'BTNDELETE
        '
        Me.BTNDELETE.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNDELETE.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNDELETE.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNDELETE.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNDELETE.Appearance.Image = CType(resources.GetObject("BTNDELETE.Appearance.Image"), System.Drawing.Image)
        Me.BTNDELETE.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNDELETE.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNDELETE.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNDELETE.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNDELETE.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNDELETE.LineVisible = True
        Me.BTNDELETE.Location = New System.Drawing.Point(170, 2)
        Me.BTNDELETE.Name = "BTNDELETE"
        Me.BTNDELETE.Size = New System.Drawing.Size(56, 55)
        Me.BTNDELETE.TabIndex = 198
        Me.BTNDELETE.Tag = "m2*"
        Me.BTNDELETE.Text = "(D)elete"
        Me.BTNDELETE.Visible = False
        '
        'BTNSave
        '
        Me.BTNSave.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSave.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNSave.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNSave.Appearance.Image = CType(resources.GetObject("BTNSave.Appearance.Image"), System.Drawing.Image)
        Me.BTNSave.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNSave.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNSave.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNSave.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNSave.LineVisible = True
        Me.BTNSave.Location = New System.Drawing.Point(114, 2)
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.Size = New System.Drawing.Size(56, 55)
        Me.BTNSave.TabIndex = 197
        Me.BTNSave.Tag = "m1*"
        Me.BTNSave.Text = "(S)ave    "
        '
        'BTNEdit
        '
        Me.BTNEdit.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNEdit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNEdit.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNEdit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNEdit.Appearance.Image = CType(resources.GetObject("BTNEdit.Appearance.Image"), System.Drawing.Image)
        Me.BTNEdit.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNEdit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNEdit.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNEdit.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNEdit.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNEdit.LineVisible = True
        Me.BTNEdit.Location = New System.Drawing.Point(58, 2)
        Me.BTNEdit.Name = "BTNEdit"
        Me.BTNEdit.Size = New System.Drawing.Size(56, 55)
        Me.BTNEdit.TabIndex = 196
        Me.BTNEdit.Tag = "m1*"
        Me.BTNEdit.Text = "(E)dit    "
        '
        'BTNSearch
        '
        Me.BTNSearch.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNSearch.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSearch.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNSearch.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNSearch.Appearance.Image = CType(resources.GetObject("BTNSearch.Appearance.Image"), System.Drawing.Image)
        Me.BTNSearch.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNSearch.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNSearch.LineLocation = DevExpress.XtraEditors.LineLocation.Left
        Me.BTNSearch.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNSearch.LineVisible = True
        Me.BTNSearch.Location = New System.Drawing.Point(698, 2)
        Me.BTNSearch.Name = "BTNSearch"
        Me.BTNSearch.Size = New System.Drawing.Size(56, 55)
        Me.BTNSearch.TabIndex = 183
        Me.BTNSearch.Tag = "m10*"
        Me.BTNSearch.Text = "Searc(H)"
        '
        'BTNNew
        '
        Me.BTNNew.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNNew.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNNew.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNNew.Appearance.Image = CType(resources.GetObject("BTNNew.Appearance.Image"), System.Drawing.Image)
        Me.BTNNew.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNNew.AutoEllipsis = True
        Me.BTNNew.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNNew.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNNew.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNNew.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNNew.LineVisible = True
        Me.BTNNew.Location = New System.Drawing.Point(2, 2)
        Me.BTNNew.Name = "BTNNew"
        Me.BTNNew.Size = New System.Drawing.Size(56, 55)
        Me.BTNNew.TabIndex = 159
        Me.BTNNew.Text = "(N)ew  "
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.TAccount)
        Me.PanelControl4.Controls.Add(Me.LabelControl4)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 59)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(756, 30)
        Me.PanelControl4.TabIndex = 478
        '
        'TAccount
        '
        Me.TAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TAccount.Location = New System.Drawing.Point(89, 2)
        Me.TAccount.Name = "TAccount"
        Me.TAccount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAccount.Properties.Appearance.Options.UseFont = True
        Me.TAccount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.TAccount.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.TAccount.Size = New System.Drawing.Size(665, 26)
        Me.TAccount.TabIndex = 61
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl4.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(87, 26)
        Me.LabelControl4.TabIndex = 60
        Me.LabelControl4.Text = " Account from "
        '
        'PPGrid
        '
        Me.PPGrid.Controls.Add(Me.GridControl1)
        Me.PPGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PPGrid.Location = New System.Drawing.Point(0, 89)
        Me.PPGrid.Name = "PPGrid"
        Me.PPGrid.Size = New System.Drawing.Size(756, 518)
        Me.PPGrid.TabIndex = 480
        '
        'GridControl1
        '
        Me.GridControl1.ContextMenuStrip = Me.CMS
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridControl1.Location = New System.Drawing.Point(2, 2)
        Me.GridControl1.MainView = Me.PGrid
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.AGrid})
        Me.GridControl1.Size = New System.Drawing.Size(752, 514)
        Me.GridControl1.TabIndex = 480
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.PGrid})
        '
        'PGrid
        '
        Me.PGrid.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Account, Me.Debit, Me.Credit, Me.Bank, Me.ChequeNo, Me.PDCDate, Me.Comment1, Me.Comment2, Me.Comment3, Me.Account_Tag, Me.AccountType_Tag})
        Me.PGrid.GridControl = Me.GridControl1
        Me.PGrid.Name = "PGrid"
        Me.PGrid.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.PGrid.OptionsNavigation.AutoFocusNewRow = True
        Me.PGrid.OptionsNavigation.EnterMoveNextColumn = True
        Me.PGrid.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.PGrid.OptionsView.ShowGroupPanel = False
        '
        'Account
        '
        Me.Account.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Account.AppearanceCell.Options.UseFont = True
        Me.Account.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Account.AppearanceHeader.Options.UseFont = True
        Me.Account.Caption = "Account"
        Me.Account.ColumnEdit = Me.AGrid
        Me.Account.FieldName = "Account"
        Me.Account.Name = "Account"
        Me.Account.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Account.OptionsEditForm.StartNewRow = True
        Me.Account.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.Account.Visible = True
        Me.Account.VisibleIndex = 0
        Me.Account.Width = 150
        '
        'AGrid
        '
        Me.AGrid.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[False]
        Me.AGrid.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.AGrid.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.AGrid.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AGrid.HideSelection = False
        Me.AGrid.Name = "AGrid"
        Me.AGrid.NullValuePrompt = "Not Allow Null"
        Me.AGrid.NullValuePromptShowForEmptyValue = True
        Me.AGrid.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.StartsWith
        Me.AGrid.ShowNullValuePromptWhenFocused = True
        Me.AGrid.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.AGrid.ValidateOnEnterKey = True
        Me.AGrid.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsFind.AlwaysVisible = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.RepositoryItemGridLookUpEdit1View.OptionsFind.SearchInPreview = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsNavigation.EnterMoveNextColumn = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'Debit
        '
        Me.Debit.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Debit.AppearanceCell.Options.UseFont = True
        Me.Debit.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Debit.AppearanceHeader.Options.UseFont = True
        Me.Debit.Caption = "Debit"
        Me.Debit.FieldName = "Debit"
        Me.Debit.Name = "Debit"
        Me.Debit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Debit.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.Debit.Visible = True
        Me.Debit.VisibleIndex = 1
        Me.Debit.Width = 89
        '
        'Credit
        '
        Me.Credit.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Credit.AppearanceCell.Options.UseFont = True
        Me.Credit.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Credit.AppearanceHeader.Options.UseFont = True
        Me.Credit.Caption = "Credit"
        Me.Credit.FieldName = "Credit"
        Me.Credit.Name = "Credit"
        Me.Credit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Credit.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.Credit.Visible = True
        Me.Credit.VisibleIndex = 2
        Me.Credit.Width = 89
        '
        'Bank
        '
        Me.Bank.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Bank.AppearanceCell.Options.UseFont = True
        Me.Bank.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Bank.AppearanceHeader.Options.UseFont = True
        Me.Bank.Caption = "Bank"
        Me.Bank.FieldName = "Bank"
        Me.Bank.Name = "Bank"
        Me.Bank.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.Bank.Visible = True
        Me.Bank.VisibleIndex = 3
        Me.Bank.Width = 74
        '
        'ChequeNo
        '
        Me.ChequeNo.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.ChequeNo.AppearanceCell.Options.UseFont = True
        Me.ChequeNo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.ChequeNo.AppearanceHeader.Options.UseFont = True
        Me.ChequeNo.Caption = "ChequeNo"
        Me.ChequeNo.FieldName = "ChequeNo"
        Me.ChequeNo.Name = "ChequeNo"
        Me.ChequeNo.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.ChequeNo.Visible = True
        Me.ChequeNo.VisibleIndex = 4
        Me.ChequeNo.Width = 74
        '
        'PDCDate
        '
        Me.PDCDate.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PDCDate.AppearanceCell.Options.UseFont = True
        Me.PDCDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PDCDate.AppearanceHeader.Options.UseFont = True
        Me.PDCDate.Caption = "PDCDate"
        Me.PDCDate.FieldName = "PDCDate"
        Me.PDCDate.Name = "PDCDate"
        Me.PDCDate.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.PDCDate.Visible = True
        Me.PDCDate.VisibleIndex = 5
        '
        'Comment1
        '
        Me.Comment1.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Comment1.AppearanceCell.Options.UseFont = True
        Me.Comment1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Comment1.AppearanceHeader.Options.UseFont = True
        Me.Comment1.Caption = "Comment1"
        Me.Comment1.FieldName = "Comment1"
        Me.Comment1.Name = "Comment1"
        Me.Comment1.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.Comment1.Visible = True
        Me.Comment1.VisibleIndex = 6
        Me.Comment1.Width = 74
        '
        'Comment2
        '
        Me.Comment2.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Comment2.AppearanceCell.Options.UseFont = True
        Me.Comment2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Comment2.AppearanceHeader.Options.UseFont = True
        Me.Comment2.Caption = "Comment2"
        Me.Comment2.FieldName = "Comment2"
        Me.Comment2.Name = "Comment2"
        Me.Comment2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.Comment2.Visible = True
        Me.Comment2.VisibleIndex = 7
        Me.Comment2.Width = 74
        '
        'Comment3
        '
        Me.Comment3.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Comment3.AppearanceCell.Options.UseFont = True
        Me.Comment3.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Comment3.AppearanceHeader.Options.UseFont = True
        Me.Comment3.Caption = "Comment3"
        Me.Comment3.FieldName = "Comment3"
        Me.Comment3.Name = "Comment3"
        Me.Comment3.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.Comment3.Visible = True
        Me.Comment3.VisibleIndex = 8
        Me.Comment3.Width = 81
        '
        'Account_Tag
        '
        Me.Account_Tag.Caption = "Account_Tag"
        Me.Account_Tag.FieldName = "Account_Tag"
        Me.Account_Tag.Name = "Account_Tag"
        Me.Account_Tag.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.Account_Tag.Visible = True
        Me.Account_Tag.VisibleIndex = 9
        '
        'AccountType_Tag
        '
        Me.AccountType_Tag.Caption = "AccountType_Tag"
        Me.AccountType_Tag.FieldName = "AccountType_Tag"
        Me.AccountType_Tag.Name = "AccountType_Tag"
        Me.AccountType_Tag.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.AccountType_Tag.Visible = True
        Me.AccountType_Tag.VisibleIndex = 10
        '
        'MASTER_Accountentry_NEW
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1121, 607)
        Me.Controls.Add(Me.PPGrid)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.TopPanel)
        Me.Controls.Add(Me.PNL_SUMMARY)
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MASTER_Accountentry_NEW"
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PNL_SUMMARY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PNL_SUMMARY.ResumeLayout(False)
        CType(Me.PNL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PNL.ResumeLayout(False)
        CType(Me.Panel35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.P2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P2.ResumeLayout(False)
        Me.P2.PerformLayout()
        CType(Me.Panel22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel22.ResumeLayout(False)
        CType(Me.Panel34, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel34.ResumeLayout(False)
        CType(Me.P8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P8.ResumeLayout(False)
        Me.P8.PerformLayout()
        CType(Me.PP7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PP7.ResumeLayout(False)
        CType(Me.P1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P1.ResumeLayout(False)
        Me.CMS.ResumeLayout(False)
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.TAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PPGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PPGrid.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
