Partial Class Pump_Management
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Pump_Management))
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel5 = New DevExpress.XtraEditors.PanelControl()
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel12 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel13 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel14 = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel4 = New DevExpress.XtraEditors.PanelControl()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel14 = New DevExpress.XtraEditors.PanelControl()
        Me.LinkLabel47 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel48 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel49 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel50 = New System.Windows.Forms.LinkLabel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel15 = New DevExpress.XtraEditors.PanelControl()
        Me.LinkLabel51 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel52 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel53 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel54 = New System.Windows.Forms.LinkLabel()
        Me.PR_Panel = New DevExpress.XtraEditors.PanelControl()
        Me.BackstageViewControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewControl()
        Me.BackstageViewClientControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.Dgv = New CyneRen.MyDataGridView()
        Me.gsno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.starttime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pumpname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Opening = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Closing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Testing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Balance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.salesRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.status = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.BTNResetopen = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_REMOVE_OPEN_ENTRIES = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNCloseall = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.BTNAddNosil = New DevExpress.XtraEditors.SimpleButton()
        Me.BackstageViewClientControl2 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.TDgv = New CyneRen.MyDataGridView()
        Me.BackstageViewClientControl4 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.REP_Panel = New DevExpress.XtraEditors.PanelControl()
        Me.tdate = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BackstageViewItemSeparator1 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.Pump_METER_Register = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.PETROL_TANK_Register = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewItemSeparator5 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.Daily_Report = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewItemSeparator2 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.BTNRefresh = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BackstageViewItemSeparator3 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.Petrol = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.DIESEL = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.POWER = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BackstageViewItemSeparator4 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.LShift = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.LShiftManager = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BackstageViewItemSeparator6 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.P1 = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.P2 = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.P3 = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.P4 = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.Sales_Comparision_Table = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewButtonItem1 = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TankName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Openingstock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Receipt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SalesByMETER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PUMPTest = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NETSales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CumulativeSales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClosingStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClosingDIP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClosingQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Variation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.Panel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.Panel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.Panel14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        CType(Me.Panel15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        CType(Me.PR_Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PR_Panel.SuspendLayout()
        CType(Me.BackstageViewControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackstageViewControl1.SuspendLayout()
        Me.BackstageViewClientControl1.SuspendLayout()
        CType(Me.Dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        Me.BackstageViewClientControl2.SuspendLayout()
        CType(Me.TDgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackstageViewClientControl4.SuspendLayout()
        CType(Me.REP_Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel5, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 4)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.LinkLabel11)
        Me.Panel5.Controls.Add(Me.LinkLabel12)
        Me.Panel5.Controls.Add(Me.LinkLabel13)
        Me.Panel5.Controls.Add(Me.LinkLabel14)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 103)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(194, 14)
        Me.Panel5.TabIndex = 7
        '
        'LinkLabel11
        '
        Me.LinkLabel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel11.Location = New System.Drawing.Point(2, 71)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(190, 23)
        Me.LinkLabel11.TabIndex = 5
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "Purchase Return Book"
        Me.LinkLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel12
        '
        Me.LinkLabel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel12.Location = New System.Drawing.Point(2, 48)
        Me.LinkLabel12.Name = "LinkLabel12"
        Me.LinkLabel12.Size = New System.Drawing.Size(190, 23)
        Me.LinkLabel12.TabIndex = 4
        Me.LinkLabel12.TabStop = True
        Me.LinkLabel12.Text = "Sales Return Book"
        Me.LinkLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel13
        '
        Me.LinkLabel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel13.Location = New System.Drawing.Point(2, 25)
        Me.LinkLabel13.Name = "LinkLabel13"
        Me.LinkLabel13.Size = New System.Drawing.Size(190, 23)
        Me.LinkLabel13.TabIndex = 3
        Me.LinkLabel13.TabStop = True
        Me.LinkLabel13.Text = "Purchase Book"
        Me.LinkLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel14
        '
        Me.LinkLabel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel14.Location = New System.Drawing.Point(2, 2)
        Me.LinkLabel14.Name = "LinkLabel14"
        Me.LinkLabel14.Size = New System.Drawing.Size(190, 23)
        Me.LinkLabel14.TabIndex = 2
        Me.LinkLabel14.TabStop = True
        Me.LinkLabel14.Text = "Sales Book"
        Me.LinkLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(3, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(194, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Transaction Monthly Books"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.LinkLabel7)
        Me.Panel4.Controls.Add(Me.LinkLabel8)
        Me.Panel4.Controls.Add(Me.LinkLabel9)
        Me.Panel4.Controls.Add(Me.LinkLabel10)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(0, 13)
        Me.Panel4.TabIndex = 3
        '
        'LinkLabel7
        '
        Me.LinkLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel7.Location = New System.Drawing.Point(1, 71)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(-2, 23)
        Me.LinkLabel7.TabIndex = 5
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Purchase Return Book"
        Me.LinkLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel8
        '
        Me.LinkLabel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel8.Location = New System.Drawing.Point(1, 48)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(-2, 23)
        Me.LinkLabel8.TabIndex = 4
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "Sales Return Book"
        Me.LinkLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel9
        '
        Me.LinkLabel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel9.Location = New System.Drawing.Point(1, 25)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(-2, 23)
        Me.LinkLabel9.TabIndex = 3
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "Purchase Book"
        Me.LinkLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel10
        '
        Me.LinkLabel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel10.Location = New System.Drawing.Point(1, 2)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(-2, 23)
        Me.LinkLabel10.TabIndex = 2
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "Sales Book"
        Me.LinkLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Panel14, 0, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.Label11, 0, 4)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 6
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.LinkLabel47)
        Me.Panel14.Controls.Add(Me.LinkLabel48)
        Me.Panel14.Controls.Add(Me.LinkLabel49)
        Me.Panel14.Controls.Add(Me.LinkLabel50)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(3, 103)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(194, 14)
        Me.Panel14.TabIndex = 7
        '
        'LinkLabel47
        '
        Me.LinkLabel47.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel47.Location = New System.Drawing.Point(2, 71)
        Me.LinkLabel47.Name = "LinkLabel47"
        Me.LinkLabel47.Size = New System.Drawing.Size(190, 23)
        Me.LinkLabel47.TabIndex = 5
        Me.LinkLabel47.TabStop = True
        Me.LinkLabel47.Text = "Purchase Return Book"
        Me.LinkLabel47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel48
        '
        Me.LinkLabel48.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel48.Location = New System.Drawing.Point(2, 48)
        Me.LinkLabel48.Name = "LinkLabel48"
        Me.LinkLabel48.Size = New System.Drawing.Size(190, 23)
        Me.LinkLabel48.TabIndex = 4
        Me.LinkLabel48.TabStop = True
        Me.LinkLabel48.Text = "Sales Return Book"
        Me.LinkLabel48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel49
        '
        Me.LinkLabel49.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel49.Location = New System.Drawing.Point(2, 25)
        Me.LinkLabel49.Name = "LinkLabel49"
        Me.LinkLabel49.Size = New System.Drawing.Size(190, 23)
        Me.LinkLabel49.TabIndex = 3
        Me.LinkLabel49.TabStop = True
        Me.LinkLabel49.Text = "Purchase Book"
        Me.LinkLabel49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel50
        '
        Me.LinkLabel50.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel50.Location = New System.Drawing.Point(2, 2)
        Me.LinkLabel50.Name = "LinkLabel50"
        Me.LinkLabel50.Size = New System.Drawing.Size(190, 23)
        Me.LinkLabel50.TabIndex = 2
        Me.LinkLabel50.TabStop = True
        Me.LinkLabel50.Text = "Sales Book"
        Me.LinkLabel50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(3, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(194, 20)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Transaction Monthly Books"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.LinkLabel51)
        Me.Panel15.Controls.Add(Me.LinkLabel52)
        Me.Panel15.Controls.Add(Me.LinkLabel53)
        Me.Panel15.Controls.Add(Me.LinkLabel54)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(3, 3)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(0, 13)
        Me.Panel15.TabIndex = 3
        '
        'LinkLabel51
        '
        Me.LinkLabel51.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel51.Location = New System.Drawing.Point(1, 71)
        Me.LinkLabel51.Name = "LinkLabel51"
        Me.LinkLabel51.Size = New System.Drawing.Size(-2, 23)
        Me.LinkLabel51.TabIndex = 5
        Me.LinkLabel51.TabStop = True
        Me.LinkLabel51.Text = "Purchase Return Book"
        Me.LinkLabel51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel52
        '
        Me.LinkLabel52.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel52.Location = New System.Drawing.Point(1, 48)
        Me.LinkLabel52.Name = "LinkLabel52"
        Me.LinkLabel52.Size = New System.Drawing.Size(-2, 23)
        Me.LinkLabel52.TabIndex = 4
        Me.LinkLabel52.TabStop = True
        Me.LinkLabel52.Text = "Sales Return Book"
        Me.LinkLabel52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel53
        '
        Me.LinkLabel53.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel53.Location = New System.Drawing.Point(1, 25)
        Me.LinkLabel53.Name = "LinkLabel53"
        Me.LinkLabel53.Size = New System.Drawing.Size(-2, 23)
        Me.LinkLabel53.TabIndex = 3
        Me.LinkLabel53.TabStop = True
        Me.LinkLabel53.Text = "Purchase Book"
        Me.LinkLabel53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel54
        '
        Me.LinkLabel54.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel54.Location = New System.Drawing.Point(1, 2)
        Me.LinkLabel54.Name = "LinkLabel54"
        Me.LinkLabel54.Size = New System.Drawing.Size(-2, 23)
        Me.LinkLabel54.TabIndex = 2
        Me.LinkLabel54.TabStop = True
        Me.LinkLabel54.Text = "Sales Book"
        Me.LinkLabel54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PR_Panel
        '
        Me.PR_Panel.Controls.Add(Me.BackstageViewControl1)
        Me.PR_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PR_Panel.Location = New System.Drawing.Point(0, 0)
        Me.PR_Panel.Name = "PR_Panel"
        Me.PR_Panel.Size = New System.Drawing.Size(1101, 522)
        Me.PR_Panel.TabIndex = 15
        '
        'BackstageViewControl1
        '
        Me.BackstageViewControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Default
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl1)
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl2)
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl4)
        Me.BackstageViewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BackstageViewControl1.Items.Add(Me.tdate)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator1)
        Me.BackstageViewControl1.Items.Add(Me.Pump_METER_Register)
        Me.BackstageViewControl1.Items.Add(Me.PETROL_TANK_Register)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator5)
        Me.BackstageViewControl1.Items.Add(Me.Daily_Report)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator2)
        Me.BackstageViewControl1.Items.Add(Me.BTNRefresh)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator3)
        Me.BackstageViewControl1.Items.Add(Me.Petrol)
        Me.BackstageViewControl1.Items.Add(Me.DIESEL)
        Me.BackstageViewControl1.Items.Add(Me.POWER)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator4)
        Me.BackstageViewControl1.Items.Add(Me.LShift)
        Me.BackstageViewControl1.Items.Add(Me.LShiftManager)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator6)
        Me.BackstageViewControl1.Items.Add(Me.P1)
        Me.BackstageViewControl1.Items.Add(Me.P2)
        Me.BackstageViewControl1.Items.Add(Me.P3)
        Me.BackstageViewControl1.Items.Add(Me.P4)
        Me.BackstageViewControl1.Location = New System.Drawing.Point(2, 2)
        Me.BackstageViewControl1.Name = "BackstageViewControl1"
        Me.BackstageViewControl1.SelectedTab = Me.PETROL_TANK_Register
        Me.BackstageViewControl1.SelectedTabIndex = 3
        Me.BackstageViewControl1.Size = New System.Drawing.Size(1097, 518)
        Me.BackstageViewControl1.TabIndex = 0
        '
        'BackstageViewClientControl1
        '
        Me.BackstageViewClientControl1.Controls.Add(Me.Dgv)
        Me.BackstageViewClientControl1.Controls.Add(Me.PanelControl5)
        Me.BackstageViewClientControl1.Location = New System.Drawing.Point(167, 0)
        Me.BackstageViewClientControl1.Name = "BackstageViewClientControl1"
        Me.BackstageViewClientControl1.Size = New System.Drawing.Size(930, 518)
        Me.BackstageViewClientControl1.TabIndex = 1
        '
        'Dgv
        '
        Me.Dgv.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Dgv.AllowUserToAddRows = False
        Me.Dgv.AllowUserToResizeColumns = False
        Me.Dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Dgv.BackgroundColor = System.Drawing.Color.White
        Me.Dgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dgv.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.Brown
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.Dgv.ColumnHeadersHeight = 40
        Me.Dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gsno, Me.starttime, Me.pumpname, Me.Opening, Me.Closing, Me.Testing, Me.Balance, Me.salesRate, Me.Sales, Me.status})
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dgv.DefaultCellStyle = DataGridViewCellStyle22
        Me.Dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dgv.GridColor = System.Drawing.Color.Green
        Me.Dgv.Location = New System.Drawing.Point(0, 38)
        Me.Dgv.Name = "Dgv"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.Dgv.RowHeadersVisible = False
        Me.Dgv.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.Dgv.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dgv.RowTemplate.Height = 25
        Me.Dgv.Size = New System.Drawing.Size(930, 480)
        Me.Dgv.TabIndex = 13
        '
        'gsno
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.gsno.DefaultCellStyle = DataGridViewCellStyle13
        Me.gsno.FillWeight = 13.8469!
        Me.gsno.HeaderText = "SNo"
        Me.gsno.Name = "gsno"
        Me.gsno.ReadOnly = True
        Me.gsno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'starttime
        '
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.starttime.DefaultCellStyle = DataGridViewCellStyle32
        Me.starttime.FillWeight = 20.0!
        Me.starttime.HeaderText = "Start@"
        Me.starttime.Name = "starttime"
        Me.starttime.Visible = False
        '
        'pumpname
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.pumpname.DefaultCellStyle = DataGridViewCellStyle30
        Me.pumpname.FillWeight = 30.0!
        Me.pumpname.HeaderText = "Particulars"
        Me.pumpname.Name = "pumpname"
        Me.pumpname.ReadOnly = True
        Me.pumpname.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.pumpname.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Opening
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Opening.DefaultCellStyle = DataGridViewCellStyle26
        Me.Opening.FillWeight = 33.08066!
        Me.Opening.HeaderText = "Opening"
        Me.Opening.Name = "Opening"
        Me.Opening.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Opening.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Closing
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Closing.DefaultCellStyle = DataGridViewCellStyle19
        Me.Closing.FillWeight = 33.08066!
        Me.Closing.HeaderText = "Closing"
        Me.Closing.Name = "Closing"
        Me.Closing.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Closing.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Testing
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Testing.DefaultCellStyle = DataGridViewCellStyle25
        Me.Testing.FillWeight = 13.23226!
        Me.Testing.HeaderText = "Test"
        Me.Testing.Name = "Testing"
        Me.Testing.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Testing.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Balance
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Balance.DefaultCellStyle = DataGridViewCellStyle31
        Me.Balance.FillWeight = 29.11098!
        Me.Balance.HeaderText = "Balance"
        Me.Balance.Name = "Balance"
        Me.Balance.ReadOnly = True
        Me.Balance.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Balance.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'salesRate
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.salesRate.DefaultCellStyle = DataGridViewCellStyle29
        Me.salesRate.FillWeight = 17.20194!
        Me.salesRate.HeaderText = "Rate"
        Me.salesRate.Name = "salesRate"
        Me.salesRate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.salesRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Sales
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Sales.DefaultCellStyle = DataGridViewCellStyle18
        Me.Sales.FillWeight = 29.11098!
        Me.Sales.HeaderText = "Sales"
        Me.Sales.Name = "Sales"
        Me.Sales.ReadOnly = True
        Me.Sales.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Sales.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'status
        '
        Me.status.FillWeight = 18.52517!
        Me.status.HeaderText = "Status"
        Me.status.Name = "status"
        Me.status.ReadOnly = True
        Me.status.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.BTNResetopen)
        Me.PanelControl5.Controls.Add(Me.BTN_REMOVE_OPEN_ENTRIES)
        Me.PanelControl5.Controls.Add(Me.BTNCloseall)
        Me.PanelControl5.Controls.Add(Me.LabelControl2)
        Me.PanelControl5.Controls.Add(Me.BTNAddNosil)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(930, 38)
        Me.PanelControl5.TabIndex = 12
        '
        'BTNResetopen
        '
        Me.BTNResetopen.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNResetopen.Location = New System.Drawing.Point(556, 2)
        Me.BTNResetopen.Name = "BTNResetopen"
        Me.BTNResetopen.ShowToolTips = False
        Me.BTNResetopen.Size = New System.Drawing.Size(93, 34)
        Me.BTNResetopen.TabIndex = 11
        Me.BTNResetopen.Text = "ReSET Open"
        '
        'BTN_REMOVE_OPEN_ENTRIES
        '
        Me.BTN_REMOVE_OPEN_ENTRIES.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_REMOVE_OPEN_ENTRIES.Location = New System.Drawing.Point(649, 2)
        Me.BTN_REMOVE_OPEN_ENTRIES.Name = "BTN_REMOVE_OPEN_ENTRIES"
        Me.BTN_REMOVE_OPEN_ENTRIES.ShowToolTips = False
        Me.BTN_REMOVE_OPEN_ENTRIES.Size = New System.Drawing.Size(93, 34)
        Me.BTN_REMOVE_OPEN_ENTRIES.TabIndex = 10
        Me.BTN_REMOVE_OPEN_ENTRIES.Text = "Remove Open"
        '
        'BTNCloseall
        '
        Me.BTNCloseall.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNCloseall.Location = New System.Drawing.Point(742, 2)
        Me.BTNCloseall.Name = "BTNCloseall"
        Me.BTNCloseall.ShowToolTips = False
        Me.BTNCloseall.Size = New System.Drawing.Size(93, 34)
        Me.BTNCloseall.TabIndex = 9
        Me.BTNCloseall.Text = "Close All"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl2.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(833, 34)
        Me.LabelControl2.TabIndex = 8
        Me.LabelControl2.Text = "Nosil entries"
        '
        'BTNAddNosil
        '
        Me.BTNAddNosil.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNAddNosil.Location = New System.Drawing.Point(835, 2)
        Me.BTNAddNosil.Name = "BTNAddNosil"
        Me.BTNAddNosil.Size = New System.Drawing.Size(93, 34)
        Me.BTNAddNosil.TabIndex = 0
        Me.BTNAddNosil.Text = "Nosil"
        '
        'BackstageViewClientControl2
        '
        Me.BackstageViewClientControl2.Controls.Add(Me.TDgv)
        Me.BackstageViewClientControl2.Location = New System.Drawing.Point(167, 0)
        Me.BackstageViewClientControl2.Name = "BackstageViewClientControl2"
        Me.BackstageViewClientControl2.Size = New System.Drawing.Size(930, 518)
        Me.BackstageViewClientControl2.TabIndex = 2
        '
        'TDgv
        '
        Me.TDgv.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TDgv.AllowUserToAddRows = False
        Me.TDgv.AllowUserToResizeColumns = False
        Me.TDgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.TDgv.BackgroundColor = System.Drawing.Color.White
        Me.TDgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TDgv.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.Brown
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TDgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.TDgv.ColumnHeadersHeight = 40
        Me.TDgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.TDgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TankName, Me.Openingstock, Me.Receipt, Me.TotalStock, Me.SalesByMETER, Me.PUMPTest, Me.NETSales, Me.CumulativeSales, Me.ClosingStock, Me.ClosingDIP, Me.ClosingQuantity, Me.Variation})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TDgv.DefaultCellStyle = DataGridViewCellStyle2
        Me.TDgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDgv.GridColor = System.Drawing.Color.Green
        Me.TDgv.Location = New System.Drawing.Point(0, 0)
        Me.TDgv.Name = "TDgv"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TDgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.TDgv.RowHeadersVisible = False
        Me.TDgv.RowTemplate.Height = 25
        Me.TDgv.Size = New System.Drawing.Size(930, 518)
        Me.TDgv.TabIndex = 6
        '
        'BackstageViewClientControl4
        '
        Me.BackstageViewClientControl4.Controls.Add(Me.REP_Panel)
        Me.BackstageViewClientControl4.Location = New System.Drawing.Point(167, 0)
        Me.BackstageViewClientControl4.Name = "BackstageViewClientControl4"
        Me.BackstageViewClientControl4.Size = New System.Drawing.Size(930, 518)
        Me.BackstageViewClientControl4.TabIndex = 4
        '
        'REP_Panel
        '
        Me.REP_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.REP_Panel.Location = New System.Drawing.Point(0, 0)
        Me.REP_Panel.Name = "REP_Panel"
        Me.REP_Panel.Size = New System.Drawing.Size(930, 518)
        Me.REP_Panel.TabIndex = 14
        '
        'tdate
        '
        Me.tdate.Caption = "Date"
        Me.tdate.CaptionHorizontalAlignment = DevExpress.Utils.Drawing.ItemHorizontalAlignment.Far
        Me.tdate.Glyph = CType(resources.GetObject("tdate.Glyph"), System.Drawing.Image)
        Me.tdate.Name = "tdate"
        '
        'BackstageViewItemSeparator1
        '
        Me.BackstageViewItemSeparator1.Name = "BackstageViewItemSeparator1"
        '
        'Pump_METER_Register
        '
        Me.Pump_METER_Register.Caption = "PUMP Meter Register"
        Me.Pump_METER_Register.ContentControl = Me.BackstageViewClientControl1
        Me.Pump_METER_Register.Name = "Pump_METER_Register"
        Me.Pump_METER_Register.Selected = False
        '
        'PETROL_TANK_Register
        '
        Me.PETROL_TANK_Register.Caption = "PETROL Tank Stock"
        Me.PETROL_TANK_Register.ContentControl = Me.BackstageViewClientControl2
        Me.PETROL_TANK_Register.Name = "PETROL_TANK_Register"
        Me.PETROL_TANK_Register.Selected = True
        '
        'BackstageViewItemSeparator5
        '
        Me.BackstageViewItemSeparator5.Name = "BackstageViewItemSeparator5"
        '
        'Daily_Report
        '
        Me.Daily_Report.Caption = "PUNK Daily Report"
        Me.Daily_Report.ContentControl = Me.BackstageViewClientControl4
        Me.Daily_Report.Name = "Daily_Report"
        Me.Daily_Report.Selected = False
        '
        'BackstageViewItemSeparator2
        '
        Me.BackstageViewItemSeparator2.Name = "BackstageViewItemSeparator2"
        '
        'BTNRefresh
        '
        Me.BTNRefresh.Appearance.Image = CType(resources.GetObject("BTNRefresh.Appearance.Image"), System.Drawing.Image)
        Me.BTNRefresh.Appearance.Options.UseImage = True
        Me.BTNRefresh.Caption = "Refresh"
        Me.BTNRefresh.CaptionHorizontalAlignment = DevExpress.Utils.Drawing.ItemHorizontalAlignment.Far
        Me.BTNRefresh.Glyph = CType(resources.GetObject("BTNRefresh.Glyph"), System.Drawing.Image)
        Me.BTNRefresh.Name = "BTNRefresh"
        '
        'BackstageViewItemSeparator3
        '
        Me.BackstageViewItemSeparator3.Name = "BackstageViewItemSeparator3"
        '
        'Petrol
        '
        Me.Petrol.Caption = "PETROL:"
        Me.Petrol.Name = "Petrol"
        '
        'DIESEL
        '
        Me.DIESEL.Caption = "DIESEL:"
        Me.DIESEL.Name = "DIESEL"
        '
        'POWER
        '
        Me.POWER.Caption = "POWER:"
        Me.POWER.Name = "POWER"
        '
        'BackstageViewItemSeparator4
        '
        Me.BackstageViewItemSeparator4.Name = "BackstageViewItemSeparator4"
        '
        'LShift
        '
        Me.LShift.Caption = "Shift"
        Me.LShift.Name = "LShift"
        '
        'LShiftManager
        '
        Me.LShiftManager.Caption = "ShiftManager"
        Me.LShiftManager.Name = "LShiftManager"
        '
        'BackstageViewItemSeparator6
        '
        Me.BackstageViewItemSeparator6.Name = "BackstageViewItemSeparator6"
        '
        'P1
        '
        Me.P1.Name = "P1"
        '
        'P2
        '
        Me.P2.Name = "P2"
        '
        'P3
        '
        Me.P3.Name = "P3"
        '
        'P4
        '
        Me.P4.Name = "P4"
        '
        'Sales_Comparision_Table
        '
        Me.Sales_Comparision_Table.Caption = "SALES Comparision"
        Me.Sales_Comparision_Table.ContentControl = Nothing
        Me.Sales_Comparision_Table.Name = "Sales_Comparision_Table"
        Me.Sales_Comparision_Table.Selected = False
        Me.Sales_Comparision_Table.Visible = False
        '
        'BackstageViewButtonItem1
        '
        Me.BackstageViewButtonItem1.Caption = "PETROL:"
        Me.BackstageViewButtonItem1.Name = "BackstageViewButtonItem1"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn1.HeaderText = "SNo"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 90
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn2.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Pumpname"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn3.HeaderText = "Opening"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn4.HeaderText = "Closing"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn5.HeaderText = "Testing"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 109
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn6.HeaderText = "Balance"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'TankName
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TankName.DefaultCellStyle = DataGridViewCellStyle1
        Me.TankName.FillWeight = 20.0!
        Me.TankName.HeaderText = "TankName"
        Me.TankName.Name = "TankName"
        Me.TankName.ReadOnly = True
        Me.TankName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TankName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Openingstock
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Openingstock.DefaultCellStyle = DataGridViewCellStyle15
        Me.Openingstock.FillWeight = 12.0!
        Me.Openingstock.HeaderText = "OpeningStock"
        Me.Openingstock.Name = "Openingstock"
        Me.Openingstock.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Openingstock.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Receipt
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Receipt.DefaultCellStyle = DataGridViewCellStyle4
        Me.Receipt.FillWeight = 12.0!
        Me.Receipt.HeaderText = "Receipt"
        Me.Receipt.Name = "Receipt"
        Me.Receipt.ReadOnly = True
        Me.Receipt.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Receipt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TotalStock
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TotalStock.DefaultCellStyle = DataGridViewCellStyle5
        Me.TotalStock.FillWeight = 12.0!
        Me.TotalStock.HeaderText = "Total Stock"
        Me.TotalStock.Name = "TotalStock"
        Me.TotalStock.ReadOnly = True
        Me.TotalStock.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TotalStock.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SalesByMETER
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SalesByMETER.DefaultCellStyle = DataGridViewCellStyle6
        Me.SalesByMETER.FillWeight = 12.0!
        Me.SalesByMETER.HeaderText = "Sales By METER"
        Me.SalesByMETER.Name = "SalesByMETER"
        Me.SalesByMETER.ReadOnly = True
        Me.SalesByMETER.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SalesByMETER.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PUMPTest
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PUMPTest.DefaultCellStyle = DataGridViewCellStyle7
        Me.PUMPTest.FillWeight = 12.0!
        Me.PUMPTest.HeaderText = "PUMP Test"
        Me.PUMPTest.Name = "PUMPTest"
        Me.PUMPTest.ReadOnly = True
        Me.PUMPTest.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PUMPTest.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'NETSales
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.NETSales.DefaultCellStyle = DataGridViewCellStyle8
        Me.NETSales.FillWeight = 10.0!
        Me.NETSales.HeaderText = "NETSales"
        Me.NETSales.Name = "NETSales"
        '
        'CumulativeSales
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CumulativeSales.DefaultCellStyle = DataGridViewCellStyle16
        Me.CumulativeSales.FillWeight = 12.0!
        Me.CumulativeSales.HeaderText = "Cumulative Sales"
        Me.CumulativeSales.Name = "CumulativeSales"
        Me.CumulativeSales.ReadOnly = True
        Me.CumulativeSales.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CumulativeSales.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ClosingStock
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ClosingStock.DefaultCellStyle = DataGridViewCellStyle37
        Me.ClosingStock.FillWeight = 12.0!
        Me.ClosingStock.HeaderText = "Closing Stock"
        Me.ClosingStock.Name = "ClosingStock"
        Me.ClosingStock.ReadOnly = True
        Me.ClosingStock.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ClosingStock.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ClosingDIP
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ClosingDIP.DefaultCellStyle = DataGridViewCellStyle9
        Me.ClosingDIP.FillWeight = 12.0!
        Me.ClosingDIP.HeaderText = "Closing DIP"
        Me.ClosingDIP.Name = "ClosingDIP"
        Me.ClosingDIP.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ClosingDIP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ClosingQuantity
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ClosingQuantity.DefaultCellStyle = DataGridViewCellStyle11
        Me.ClosingQuantity.FillWeight = 12.0!
        Me.ClosingQuantity.HeaderText = "Closing QTY"
        Me.ClosingQuantity.Name = "ClosingQuantity"
        Me.ClosingQuantity.ReadOnly = True
        Me.ClosingQuantity.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ClosingQuantity.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Variation
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Variation.DefaultCellStyle = DataGridViewCellStyle14
        Me.Variation.FillWeight = 12.0!
        Me.Variation.HeaderText = "Variation"
        Me.Variation.Name = "Variation"
        Me.Variation.ReadOnly = True
        Me.Variation.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Variation.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Pump_Management
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1101, 522)
        Me.Controls.Add(Me.PR_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Pump_Management"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.Panel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.Panel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        CType(Me.Panel14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        CType(Me.Panel15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        CType(Me.PR_Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PR_Panel.ResumeLayout(False)
        CType(Me.BackstageViewControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewControl1.ResumeLayout(False)
        Me.BackstageViewClientControl1.ResumeLayout(False)
        CType(Me.Dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.BackstageViewClientControl2.ResumeLayout(False)
        CType(Me.TDgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewClientControl4.ResumeLayout(False)
        CType(Me.REP_Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
