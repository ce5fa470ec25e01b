Partial Class MASTER_REPORT2
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MASTER_REPORT2))
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox1 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox2 = New DevExpress.XtraEditors.TextEdit()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel17 = New DevExpress.XtraEditors.PanelControl()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label16 = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox3 = New DevExpress.XtraEditors.TextEdit()
        Me.BTNBarcodePrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BTNSaveTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditProduct = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditBatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ChangeunitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTNChangeuser = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocationAdjustmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Goto_CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditVNo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sales = New System.Windows.Forms.ToolStripMenuItem()
        Me.Salesreturn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Purchase = New System.Windows.Forms.ToolStripMenuItem()
        Me.Purchasereturn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Billclear = New System.Windows.Forms.ToolStripMenuItem()
        Me.Openingstock = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditAccount = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rep_GridUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rep_GridAdjust = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UpdateTemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertManualBillToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeBillPrefixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label12 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel3 = New DevExpress.XtraEditors.PanelControl()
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
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BTN_Option = New DevExpress.XtraBars.BarButtonItem()
        Me.BTNRefresh = New DevExpress.XtraBars.BarSubItem()
        Me.BTN_Print = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BTN_ExpPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.BTN_ExpExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.Btn_ExpExcelX = New DevExpress.XtraBars.BarButtonItem()
        Me.BTN_ExpToText = New DevExpress.XtraBars.BarButtonItem()
        Me.LStatus = New DevExpress.XtraBars.BarStaticItem()
        Me.Reportname = New DevExpress.XtraBars.BarStaticItem()
        Me.Reportbutton = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BTN_Update = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarListItem1 = New DevExpress.XtraBars.BarListItem()
        Me.BW1 = New System.ComponentModel.BackgroundWorker()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CenterPanel = New DevExpress.XtraEditors.PanelControl()
        Me.DGV = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Report_Dialog = New DevExpress.XtraEditors.PanelControl()
        Me.OK_BUTTON = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_Username = New System.Windows.Forms.Button()
        Me.Username = New DevExpress.XtraEditors.TextEdit()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_Company = New System.Windows.Forms.Button()
        Me.companyname = New DevExpress.XtraEditors.TextEdit()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.Ptextname9 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_textname9 = New System.Windows.Forms.Button()
        Me.Ttextname9 = New DevExpress.XtraEditors.TextEdit()
        Me.Ltextname9 = New DevExpress.XtraEditors.LabelControl()
        Me.Ptextname8 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_textname8 = New System.Windows.Forms.Button()
        Me.Ttextname8 = New DevExpress.XtraEditors.TextEdit()
        Me.Ltextname8 = New DevExpress.XtraEditors.LabelControl()
        Me.Ptextname7 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_textname7 = New System.Windows.Forms.Button()
        Me.Ttextname7 = New DevExpress.XtraEditors.TextEdit()
        Me.Ltextname7 = New DevExpress.XtraEditors.LabelControl()
        Me.Ptextname6 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_textname6 = New System.Windows.Forms.Button()
        Me.Ttextname6 = New DevExpress.XtraEditors.TextEdit()
        Me.Ltextname6 = New DevExpress.XtraEditors.LabelControl()
        Me.Ptextname5 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_textname5 = New System.Windows.Forms.Button()
        Me.Ttextname5 = New DevExpress.XtraEditors.TextEdit()
        Me.Ltextname5 = New DevExpress.XtraEditors.LabelControl()
        Me.Ptextname4 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_textname4 = New System.Windows.Forms.Button()
        Me.Ttextname4 = New DevExpress.XtraEditors.TextEdit()
        Me.Ltextname4 = New DevExpress.XtraEditors.LabelControl()
        Me.Ptextname3 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_textname3 = New System.Windows.Forms.Button()
        Me.Ttextname3 = New DevExpress.XtraEditors.TextEdit()
        Me.Ltextname3 = New DevExpress.XtraEditors.LabelControl()
        Me.Ptextname2 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_textname2 = New System.Windows.Forms.Button()
        Me.Ttextname2 = New DevExpress.XtraEditors.TextEdit()
        Me.Ltextname2 = New DevExpress.XtraEditors.LabelControl()
        Me.Ptextname1 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_textname1 = New System.Windows.Forms.Button()
        Me.Ttextname1 = New DevExpress.XtraEditors.TextEdit()
        Me.Ltextname1 = New DevExpress.XtraEditors.LabelControl()
        Me.Ptodate = New DevExpress.XtraEditors.PanelControl()
        Me.Ttodate = New System.Windows.Forms.DateTimePicker()
        Me.Ltodate = New DevExpress.XtraEditors.LabelControl()
        Me.Pfromdate = New DevExpress.XtraEditors.PanelControl()
        Me.Tfromdate = New System.Windows.Forms.DateTimePicker()
        Me.Lfromdate = New DevExpress.XtraEditors.LabelControl()
        Me.PQuick = New DevExpress.XtraEditors.PanelControl()
        Me.TQuick = New System.Windows.Forms.ComboBox()
        Me.LQuick = New DevExpress.XtraEditors.LabelControl()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.TextBox1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.TextBox3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Goto_CMS.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CenterPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CenterPanel.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Report_Dialog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Report_Dialog.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.Username.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.companyname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ptextname9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ptextname9.SuspendLayout()
        CType(Me.Ttextname9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ptextname8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ptextname8.SuspendLayout()
        CType(Me.Ttextname8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ptextname7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ptextname7.SuspendLayout()
        CType(Me.Ttextname7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ptextname6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ptextname6.SuspendLayout()
        CType(Me.Ttextname6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ptextname5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ptextname5.SuspendLayout()
        CType(Me.Ttextname5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ptextname4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ptextname4.SuspendLayout()
        CType(Me.Ttextname4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ptextname3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ptextname3.SuspendLayout()
        CType(Me.Ttextname3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ptextname2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ptextname2.SuspendLayout()
        CType(Me.Ttextname2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ptextname1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ptextname1.SuspendLayout()
        CType(Me.Ttextname1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ptodate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ptodate.SuspendLayout()
        CType(Me.Pfromdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pfromdate.SuspendLayout()
        CType(Me.PQuick, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PQuick.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.PropertiesBar.DefaultGlyphSize = New System.Drawing.Size(16, 16)
        Me.BarAndDockingController1.PropertiesBar.DefaultLargeGlyphSize = New System.Drawing.Size(32, 32)
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.4!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.6!))
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox1, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Location = New System.Drawing.Point(91, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Properties.Appearance.Options.UseBackColor = True
        Me.TextBox1.Properties.Appearance.Options.UseFont = True
        Me.TextBox1.Size = New System.Drawing.Size(106, 22)
        Me.TextBox1.TabIndex = 22
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(3, 3)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Properties.Appearance.Options.UseBackColor = True
        Me.TextBox2.Properties.Appearance.Options.UseFont = True
        Me.TextBox2.Size = New System.Drawing.Size(107, 22)
        Me.TextBox2.TabIndex = 21
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.4!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel8.TabIndex = 0
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.4!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel9.TabIndex = 0
        '
        'Panel17
        '
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(200, 100)
        Me.Panel17.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label16, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.Appearance.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Location = New System.Drawing.Point(3, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 94)
        Me.Label16.TabIndex = 38
        Me.Label16.Text = "F_Qty"
        '
        'TextBox3
        '
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.Location = New System.Drawing.Point(71, 3)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Properties.Appearance.Options.UseBackColor = True
        Me.TextBox3.Properties.Appearance.Options.UseFont = True
        Me.TextBox3.Size = New System.Drawing.Size(121, 22)
        Me.TextBox3.TabIndex = 10
        '
        'BTNBarcodePrint
        '
        Me.BTNBarcodePrint.Name = "BTNBarcodePrint"
        Me.BTNBarcodePrint.Size = New System.Drawing.Size(187, 22)
        Me.BTNBarcodePrint.Text = "Barcode Print"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(184, 6)
        '
        'BTNSaveTemplate
        '
        Me.BTNSaveTemplate.Name = "BTNSaveTemplate"
        Me.BTNSaveTemplate.Size = New System.Drawing.Size(187, 22)
        Me.BTNSaveTemplate.Text = "Template"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(184, 6)
        '
        'EditProduct
        '
        Me.EditProduct.Name = "EditProduct"
        Me.EditProduct.Size = New System.Drawing.Size(187, 22)
        Me.EditProduct.Text = "Edit Product"
        '
        'EditBatch
        '
        Me.EditBatch.Name = "EditBatch"
        Me.EditBatch.Size = New System.Drawing.Size(187, 22)
        Me.EditBatch.Text = "Edit Batch"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(184, 6)
        '
        'CMSDelete
        '
        Me.CMSDelete.Name = "CMSDelete"
        Me.CMSDelete.Size = New System.Drawing.Size(187, 22)
        Me.CMSDelete.Text = "DELETE"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(184, 6)
        '
        'ChangeunitToolStripMenuItem
        '
        Me.ChangeunitToolStripMenuItem.Name = "ChangeunitToolStripMenuItem"
        Me.ChangeunitToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ChangeunitToolStripMenuItem.Text = "Changeunit"
        '
        'BTNChangeuser
        '
        Me.BTNChangeuser.Name = "BTNChangeuser"
        Me.BTNChangeuser.Size = New System.Drawing.Size(187, 22)
        Me.BTNChangeuser.Text = "Changeuser"
        '
        'LocationAdjustmentToolStripMenuItem
        '
        Me.LocationAdjustmentToolStripMenuItem.Name = "LocationAdjustmentToolStripMenuItem"
        Me.LocationAdjustmentToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.LocationAdjustmentToolStripMenuItem.Text = "Location_Adjustment"
        '
        'Goto_CMS
        '
        Me.Goto_CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditVNo, Me.EditAccount, Me.ToolStripMenuItem1, Me.Rep_GridUpdate, Me.Rep_GridAdjust})
        Me.Goto_CMS.Name = "Goto_CMS"
        Me.Goto_CMS.Size = New System.Drawing.Size(143, 114)
        '
        'EditVNo
        '
        Me.EditVNo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sales, Me.Salesreturn, Me.Purchase, Me.Purchasereturn, Me.Billclear, Me.Openingstock})
        Me.EditVNo.Name = "EditVNo"
        Me.EditVNo.Size = New System.Drawing.Size(142, 22)
        Me.EditVNo.Text = "Edit VNo"
        '
        'Sales
        '
        Me.Sales.AccessibleName = ""
        Me.Sales.Name = "Sales"
        Me.Sales.Size = New System.Drawing.Size(154, 22)
        Me.Sales.Text = "Sales"
        '
        'Salesreturn
        '
        Me.Salesreturn.Name = "Salesreturn"
        Me.Salesreturn.Size = New System.Drawing.Size(154, 22)
        Me.Salesreturn.Text = "Salesreturn"
        '
        'Purchase
        '
        Me.Purchase.Name = "Purchase"
        Me.Purchase.Size = New System.Drawing.Size(154, 22)
        Me.Purchase.Text = "Purchase"
        '
        'Purchasereturn
        '
        Me.Purchasereturn.Name = "Purchasereturn"
        Me.Purchasereturn.Size = New System.Drawing.Size(154, 22)
        Me.Purchasereturn.Text = "Purchasereturn"
        '
        'Billclear
        '
        Me.Billclear.Name = "Billclear"
        Me.Billclear.Size = New System.Drawing.Size(154, 22)
        Me.Billclear.Text = "Billclear"
        '
        'Openingstock
        '
        Me.Openingstock.Name = "Openingstock"
        Me.Openingstock.Size = New System.Drawing.Size(154, 22)
        Me.Openingstock.Text = "Openingstock"
        '
        'EditAccount
        '
        Me.EditAccount.Name = "EditAccount"
        Me.EditAccount.Size = New System.Drawing.Size(142, 22)
        Me.EditAccount.Text = "Edit Account"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(142, 22)
        Me.ToolStripMenuItem1.Text = "Edit Product"
        '
        'Rep_GridUpdate
        '
        Me.Rep_GridUpdate.Name = "Rep_GridUpdate"
        Me.Rep_GridUpdate.Size = New System.Drawing.Size(142, 22)
        Me.Rep_GridUpdate.Text = "Grid_Update"
        '
        'Rep_GridAdjust
        '
        Me.Rep_GridAdjust.Name = "Rep_GridAdjust"
        Me.Rep_GridAdjust.Size = New System.Drawing.Size(142, 22)
        Me.Rep_GridAdjust.Text = "Grid_Adjust"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UpdateTemplateToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(165, 26)
        '
        'UpdateTemplateToolStripMenuItem
        '
        Me.UpdateTemplateToolStripMenuItem.Name = "UpdateTemplateToolStripMenuItem"
        Me.UpdateTemplateToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.UpdateTemplateToolStripMenuItem.Text = "Update Template"
        '
        'InsertManualBillToolStripMenuItem
        '
        Me.InsertManualBillToolStripMenuItem.Name = "InsertManualBillToolStripMenuItem"
        Me.InsertManualBillToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.InsertManualBillToolStripMenuItem.Text = "Insert Manual Bill"
        '
        'ChangeBillPrefixToolStripMenuItem
        '
        Me.ChangeBillPrefixToolStripMenuItem.Name = "ChangeBillPrefixToolStripMenuItem"
        Me.ChangeBillPrefixToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ChangeBillPrefixToolStripMenuItem.Text = "Change Bill Prefix"
        '
        'Label12
        '
        Me.Label12.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label12.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Location = New System.Drawing.Point(2, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(0, 16)
        Me.Label12.TabIndex = 56
        '
        'Panel3
        '
        Me.Panel3.Appearance.BackColor = System.Drawing.Color.MintCream
        Me.Panel3.Appearance.Options.UseBackColor = True
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 744)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1146, 4)
        Me.Panel3.TabIndex = 44
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Com"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Product"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 128
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Package"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 55
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Discount"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 53
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Batch"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Expiry"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 47
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "MRP"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 60
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn9.HeaderText = "Rate"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn10.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn11.HeaderText = "Free"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 40
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn12.HeaderText = "Tax"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 45
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn13.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 75
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn14.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 120
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn15.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 120
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn16.HeaderText = "NETAMOUNT"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn17.HeaderText = "Received Amount"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 150
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 113
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "ChequeNo"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 112
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "BankName"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 113
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn21.HeaderText = "Pending Amount"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 150
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn22.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 250
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn23.HeaderText = "TowardVNO"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn23.Width = 150
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn24.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn25.HeaderText = "CID"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 113
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn26.HeaderText = "PID"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 112
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "CollectionDate"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn27.Width = 112
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.Controller = Me.BarAndDockingController1
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() { _
            Me.BarButtonItem1, Me.BTN_Option, Me.BTN_Update, Me.BTNRefresh, Me.BTN_Print, _
            Me.BarSubItem1, Me.BTN_ExpPDF, Me.BTN_ExpExcel, Me.BTN_ExpToText, Me.LStatus, _
            Me.Reportname, Me.Btn_ExpExcelX, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarListItem1, _
            Me.Reportbutton})
        Me.BarManager1.MainMenu = Me.Bar1
        Me.BarManager1.MaxItemId = 17
        '
        'Bar1
        '
        Me.Bar1.BarAppearance.Disabled.BackColor = System.Drawing.Color.Red
        Me.Bar1.BarAppearance.Disabled.Options.UseBackColor = True
        Me.Bar1.BarAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar1.BarAppearance.Normal.Options.UseFont = True
        Me.Bar1.BarName = "Custom 3"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.FloatLocation = New System.Drawing.Point(55, 111)
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BTN_Option), New DevExpress.XtraBars.LinkPersistInfo(Me.BTNRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me.BTN_Print), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.LStatus), New DevExpress.XtraBars.LinkPersistInfo(Me.Reportname), New DevExpress.XtraBars.LinkPersistInfo(Me.Reportbutton)})
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Custom 3"
        '
        'BTN_Option
        '
        Me.BTN_Option.Caption = "Option"
        Me.BTN_Option.Id = 1
        Me.BTN_Option.Name = "BTN_Option"
        '
        'BTNRefresh
        '
        Me.BTNRefresh.Caption = "Refresh"
        Me.BTNRefresh.Id = 3
        Me.BTNRefresh.Name = "BTNRefresh"
        '
        'BTN_Print
        '
        Me.BTN_Print.Caption = "Preview"
        Me.BTN_Print.Id = 4
        Me.BTN_Print.Name = "BTN_Print"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Export"
        Me.BarSubItem1.Id = 5
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BTN_ExpPDF), New DevExpress.XtraBars.LinkPersistInfo(Me.BTN_ExpExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.Btn_ExpExcelX), New DevExpress.XtraBars.LinkPersistInfo(Me.BTN_ExpToText)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BTN_ExpPDF
        '
        Me.BTN_ExpPDF.Caption = "PDF"
        Me.BTN_ExpPDF.Id = 6
        Me.BTN_ExpPDF.Name = "BTN_ExpPDF"
        '
        'BTN_ExpExcel
        '
        Me.BTN_ExpExcel.Caption = "Excel(xl)"
        Me.BTN_ExpExcel.Id = 7
        Me.BTN_ExpExcel.Name = "BTN_ExpExcel"
        '
        'Btn_ExpExcelX
        '
        Me.Btn_ExpExcelX.Caption = "Excel (xlx)"
        Me.Btn_ExpExcelX.Id = 12
        Me.Btn_ExpExcelX.Name = "Btn_ExpExcelX"
        '
        'BTN_ExpToText
        '
        Me.BTN_ExpToText.Caption = "Text"
        Me.BTN_ExpToText.Id = 8
        Me.BTN_ExpToText.Name = "BTN_ExpToText"
        '
        'LStatus
        '
        Me.LStatus.Caption = "Status"
        Me.LStatus.Id = 9
        Me.LStatus.Name = "LStatus"
        Me.LStatus.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'Reportname
        '
        Me.Reportname.Caption = "  Reportname "
        Me.Reportname.Id = 11
        Me.Reportname.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reportname.ItemAppearance.Normal.Options.UseFont = True
        Me.Reportname.Name = "Reportname"
        Me.Reportname.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'Reportbutton
        '
        Me.Reportbutton.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.Reportbutton.Caption = "Reportbutton"
        Me.Reportbutton.Id = 16
        Me.Reportbutton.Name = "Reportbutton"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1146, 22)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 748)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1146, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 22)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 726)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1146, 22)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 726)
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BTN_Update
        '
        Me.BTN_Update.Caption = "Update Size"
        Me.BTN_Update.Id = 2
        Me.BTN_Update.Name = "BTN_Update"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Reportbutton"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 13
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Reportbutton"
        Me.BarButtonItem3.Id = 14
        Me.BarButtonItem3.ImageUri.Uri = "Customization"
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarListItem1
        '
        Me.BarListItem1.Caption = "BarListItem1"
        Me.BarListItem1.Id = 15
        Me.BarListItem1.Name = "BarListItem1"
        '
        'CenterPanel
        '
        Me.CenterPanel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CenterPanel.Appearance.Options.UseBackColor = True
        Me.CenterPanel.AutoSize = True
        Me.CenterPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CenterPanel.Controls.Add(Me.DGV)
        Me.CenterPanel.Controls.Add(Me.Report_Dialog)
        Me.CenterPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CenterPanel.Location = New System.Drawing.Point(0, 22)
        Me.CenterPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.CenterPanel.Name = "CenterPanel"
        Me.CenterPanel.Size = New System.Drawing.Size(1146, 722)
        Me.CenterPanel.TabIndex = 45
        '
        'DGV
        '
        Me.DGV.ContextMenuStrip = Me.Goto_CMS
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Location = New System.Drawing.Point(303, 0)
        Me.DGV.MainView = Me.GridView1
        Me.DGV.Name = "DGV"
        Me.DGV.Size = New System.Drawing.Size(843, 722)
        Me.DGV.TabIndex = 24
        Me.DGV.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.DGV
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsNavigation.AutoFocusNewRow = True
        Me.GridView1.OptionsView.AnimationType = DevExpress.XtraGrid.Views.Base.GridAnimationType.NeverAnimate
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupedColumns = True
        Me.GridView1.OptionsView.WaitAnimationOptions = DevExpress.XtraEditors.WaitAnimationOptions.Indicator
        '
        'Report_Dialog
        '
        Me.Report_Dialog.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.Report_Dialog.Controls.Add(Me.OK_BUTTON)
        Me.Report_Dialog.Controls.Add(Me.Panel2)
        Me.Report_Dialog.Controls.Add(Me.Panel1)
        Me.Report_Dialog.Controls.Add(Me.Ptextname9)
        Me.Report_Dialog.Controls.Add(Me.Ptextname8)
        Me.Report_Dialog.Controls.Add(Me.Ptextname7)
        Me.Report_Dialog.Controls.Add(Me.Ptextname6)
        Me.Report_Dialog.Controls.Add(Me.Ptextname5)
        Me.Report_Dialog.Controls.Add(Me.Ptextname4)
        Me.Report_Dialog.Controls.Add(Me.Ptextname3)
        Me.Report_Dialog.Controls.Add(Me.Ptextname2)
        Me.Report_Dialog.Controls.Add(Me.Ptextname1)
        Me.Report_Dialog.Controls.Add(Me.Ptodate)
        Me.Report_Dialog.Controls.Add(Me.Pfromdate)
        Me.Report_Dialog.Controls.Add(Me.PQuick)
        Me.Report_Dialog.Dock = System.Windows.Forms.DockStyle.Left
        Me.Report_Dialog.Location = New System.Drawing.Point(0, 0)
        Me.Report_Dialog.Name = "Report_Dialog"
        Me.Report_Dialog.Size = New System.Drawing.Size(303, 722)
        Me.Report_Dialog.TabIndex = 23
        '
        'OK_BUTTON
        '
        Me.OK_BUTTON.Dock = System.Windows.Forms.DockStyle.Top
        Me.OK_BUTTON.Location = New System.Drawing.Point(2, 392)
        Me.OK_BUTTON.Name = "OK_BUTTON"
        Me.OK_BUTTON.Size = New System.Drawing.Size(299, 29)
        Me.OK_BUTTON.TabIndex = 62
        Me.OK_BUTTON.Text = "Load Report"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.BTN_Username)
        Me.Panel2.Controls.Add(Me.Username)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(2, 364)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(299, 28)
        Me.Panel2.TabIndex = 60
        Me.Panel2.Visible = False
        '
        'BTN_Username
        '
        Me.BTN_Username.BackgroundImage = My.Resources.Resources._next
        Me.BTN_Username.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BTN_Username.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Username.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Username.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Username.ForeColor = System.Drawing.Color.SteelBlue
        Me.BTN_Username.Location = New System.Drawing.Point(268, 0)
        Me.BTN_Username.Name = "BTN_Username"
        Me.BTN_Username.Size = New System.Drawing.Size(31, 28)
        Me.BTN_Username.TabIndex = 6
        '
        'Username
        '
        Me.Username.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Username.Location = New System.Drawing.Point(109, 0)
        Me.Username.Name = "Username"
        Me.Username.Properties.AccessibleName = "1,3,4"
        Me.Username.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Username.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.Username.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Username.Properties.Appearance.Options.UseBackColor = True
        Me.Username.Properties.Appearance.Options.UseFont = True
        Me.Username.Properties.Appearance.Options.UseForeColor = True
        Me.Username.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.Username.Properties.ReadOnly = True
        Me.Username.Size = New System.Drawing.Size(190, 24)
        Me.Username.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Label2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.LineVisible = True
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 28)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Username"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.BTN_Company)
        Me.Panel1.Controls.Add(Me.companyname)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(2, 337)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(299, 27)
        Me.Panel1.TabIndex = 59
        Me.Panel1.Visible = False
        '
        'BTN_Company
        '
        Me.BTN_Company.BackgroundImage = My.Resources.Resources._next
        Me.BTN_Company.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BTN_Company.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Company.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Company.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Company.ForeColor = System.Drawing.Color.SteelBlue
        Me.BTN_Company.Location = New System.Drawing.Point(268, 0)
        Me.BTN_Company.Name = "BTN_Company"
        Me.BTN_Company.Size = New System.Drawing.Size(31, 27)
        Me.BTN_Company.TabIndex = 6
        '
        'companyname
        '
        Me.companyname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.companyname.Location = New System.Drawing.Point(109, 0)
        Me.companyname.Name = "companyname"
        Me.companyname.Properties.AccessibleName = "1,3,4"
        Me.companyname.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.companyname.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.companyname.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.companyname.Properties.Appearance.Options.UseBackColor = True
        Me.companyname.Properties.Appearance.Options.UseFont = True
        Me.companyname.Properties.Appearance.Options.UseForeColor = True
        Me.companyname.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.companyname.Properties.ReadOnly = True
        Me.companyname.Size = New System.Drawing.Size(190, 24)
        Me.companyname.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Label1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.LineVisible = True
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 27)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Company"
        '
        'Ptextname9
        '
        Me.Ptextname9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Ptextname9.Controls.Add(Me.BTN_textname9)
        Me.Ptextname9.Controls.Add(Me.Ttextname9)
        Me.Ptextname9.Controls.Add(Me.Ltextname9)
        Me.Ptextname9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname9.Location = New System.Drawing.Point(2, 310)
        Me.Ptextname9.Name = "Ptextname9"
        Me.Ptextname9.Size = New System.Drawing.Size(299, 27)
        Me.Ptextname9.TabIndex = 58
        '
        'BTN_textname9
        '
        Me.BTN_textname9.BackgroundImage = My.Resources.Resources._next
        Me.BTN_textname9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BTN_textname9.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_textname9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_textname9.ForeColor = System.Drawing.Color.SteelBlue
        Me.BTN_textname9.Location = New System.Drawing.Point(268, 0)
        Me.BTN_textname9.Name = "BTN_textname9"
        Me.BTN_textname9.Size = New System.Drawing.Size(31, 27)
        Me.BTN_textname9.TabIndex = 6
        '
        'Ttextname9
        '
        Me.Ttextname9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname9.Location = New System.Drawing.Point(109, 0)
        Me.Ttextname9.Name = "Ttextname9"
        Me.Ttextname9.Properties.AccessibleName = "1,3,4"
        Me.Ttextname9.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Ttextname9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.Ttextname9.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ttextname9.Properties.Appearance.Options.UseBackColor = True
        Me.Ttextname9.Properties.Appearance.Options.UseFont = True
        Me.Ttextname9.Properties.Appearance.Options.UseForeColor = True
        Me.Ttextname9.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.Ttextname9.Size = New System.Drawing.Size(190, 24)
        Me.Ttextname9.TabIndex = 3
        '
        'Ltextname9
        '
        Me.Ltextname9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Ltextname9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ltextname9.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ltextname9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Ltextname9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Ltextname9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname9.LineVisible = True
        Me.Ltextname9.Location = New System.Drawing.Point(0, 0)
        Me.Ltextname9.Name = "Ltextname9"
        Me.Ltextname9.Size = New System.Drawing.Size(109, 27)
        Me.Ltextname9.TabIndex = 4
        Me.Ltextname9.Text = "textname9"
        '
        'Ptextname8
        '
        Me.Ptextname8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Ptextname8.Controls.Add(Me.BTN_textname8)
        Me.Ptextname8.Controls.Add(Me.Ttextname8)
        Me.Ptextname8.Controls.Add(Me.Ltextname8)
        Me.Ptextname8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname8.Location = New System.Drawing.Point(2, 282)
        Me.Ptextname8.Name = "Ptextname8"
        Me.Ptextname8.Size = New System.Drawing.Size(299, 28)
        Me.Ptextname8.TabIndex = 57
        '
        'BTN_textname8
        '
        Me.BTN_textname8.BackgroundImage = My.Resources.Resources._next
        Me.BTN_textname8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BTN_textname8.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_textname8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_textname8.ForeColor = System.Drawing.Color.SteelBlue
        Me.BTN_textname8.Location = New System.Drawing.Point(268, 0)
        Me.BTN_textname8.Name = "BTN_textname8"
        Me.BTN_textname8.Size = New System.Drawing.Size(31, 28)
        Me.BTN_textname8.TabIndex = 6
        '
        'Ttextname8
        '
        Me.Ttextname8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname8.Location = New System.Drawing.Point(109, 0)
        Me.Ttextname8.Name = "Ttextname8"
        Me.Ttextname8.Properties.AccessibleName = "1,3,4"
        Me.Ttextname8.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Ttextname8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.Ttextname8.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ttextname8.Properties.Appearance.Options.UseBackColor = True
        Me.Ttextname8.Properties.Appearance.Options.UseFont = True
        Me.Ttextname8.Properties.Appearance.Options.UseForeColor = True
        Me.Ttextname8.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.Ttextname8.Size = New System.Drawing.Size(190, 24)
        Me.Ttextname8.TabIndex = 3
        '
        'Ltextname8
        '
        Me.Ltextname8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Ltextname8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ltextname8.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ltextname8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Ltextname8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Ltextname8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname8.LineVisible = True
        Me.Ltextname8.Location = New System.Drawing.Point(0, 0)
        Me.Ltextname8.Name = "Ltextname8"
        Me.Ltextname8.Size = New System.Drawing.Size(109, 28)
        Me.Ltextname8.TabIndex = 4
        Me.Ltextname8.Text = "textname8"
        '
        'Ptextname7
        '
        Me.Ptextname7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Ptextname7.Controls.Add(Me.BTN_textname7)
        Me.Ptextname7.Controls.Add(Me.Ttextname7)
        Me.Ptextname7.Controls.Add(Me.Ltextname7)
        Me.Ptextname7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname7.Location = New System.Drawing.Point(2, 254)
        Me.Ptextname7.Name = "Ptextname7"
        Me.Ptextname7.Size = New System.Drawing.Size(299, 28)
        Me.Ptextname7.TabIndex = 56
        '
        'BTN_textname7
        '
        Me.BTN_textname7.BackgroundImage = My.Resources.Resources._next
        Me.BTN_textname7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BTN_textname7.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_textname7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_textname7.ForeColor = System.Drawing.Color.SteelBlue
        Me.BTN_textname7.Location = New System.Drawing.Point(268, 0)
        Me.BTN_textname7.Name = "BTN_textname7"
        Me.BTN_textname7.Size = New System.Drawing.Size(31, 28)
        Me.BTN_textname7.TabIndex = 6
        '
        'Ttextname7
        '
        Me.Ttextname7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname7.Location = New System.Drawing.Point(109, 0)
        Me.Ttextname7.Name = "Ttextname7"
        Me.Ttextname7.Properties.AccessibleName = "1,3,4"
        Me.Ttextname7.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Ttextname7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.Ttextname7.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ttextname7.Properties.Appearance.Options.UseBackColor = True
        Me.Ttextname7.Properties.Appearance.Options.UseFont = True
        Me.Ttextname7.Properties.Appearance.Options.UseForeColor = True
        Me.Ttextname7.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.Ttextname7.Size = New System.Drawing.Size(190, 24)
        Me.Ttextname7.TabIndex = 3
        '
        'Ltextname7
        '
        Me.Ltextname7.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Ltextname7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ltextname7.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ltextname7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Ltextname7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Ltextname7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname7.LineVisible = True
        Me.Ltextname7.Location = New System.Drawing.Point(0, 0)
        Me.Ltextname7.Name = "Ltextname7"
        Me.Ltextname7.Size = New System.Drawing.Size(109, 28)
        Me.Ltextname7.TabIndex = 4
        Me.Ltextname7.Text = "textname7"
        '
        'Ptextname6
        '
        Me.Ptextname6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Ptextname6.Controls.Add(Me.BTN_textname6)
        Me.Ptextname6.Controls.Add(Me.Ttextname6)
        Me.Ptextname6.Controls.Add(Me.Ltextname6)
        Me.Ptextname6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname6.Location = New System.Drawing.Point(2, 226)
        Me.Ptextname6.Name = "Ptextname6"
        Me.Ptextname6.Size = New System.Drawing.Size(299, 28)
        Me.Ptextname6.TabIndex = 55
        '
        'BTN_textname6
        '
        Me.BTN_textname6.BackgroundImage = My.Resources.Resources._next
        Me.BTN_textname6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BTN_textname6.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_textname6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_textname6.ForeColor = System.Drawing.Color.SteelBlue
        Me.BTN_textname6.Location = New System.Drawing.Point(268, 0)
        Me.BTN_textname6.Name = "BTN_textname6"
        Me.BTN_textname6.Size = New System.Drawing.Size(31, 28)
        Me.BTN_textname6.TabIndex = 6
        '
        'Ttextname6
        '
        Me.Ttextname6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname6.Location = New System.Drawing.Point(109, 0)
        Me.Ttextname6.Name = "Ttextname6"
        Me.Ttextname6.Properties.AccessibleName = "1,3,4"
        Me.Ttextname6.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Ttextname6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.Ttextname6.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ttextname6.Properties.Appearance.Options.UseBackColor = True
        Me.Ttextname6.Properties.Appearance.Options.UseFont = True
        Me.Ttextname6.Properties.Appearance.Options.UseForeColor = True
        Me.Ttextname6.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.Ttextname6.Size = New System.Drawing.Size(190, 24)
        Me.Ttextname6.TabIndex = 3
        '
        'Ltextname6
        '
        Me.Ltextname6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Ltextname6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ltextname6.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ltextname6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Ltextname6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Ltextname6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname6.LineVisible = True
        Me.Ltextname6.Location = New System.Drawing.Point(0, 0)
        Me.Ltextname6.Name = "Ltextname6"
        Me.Ltextname6.Size = New System.Drawing.Size(109, 28)
        Me.Ltextname6.TabIndex = 4
        Me.Ltextname6.Text = "textname6"
        '
        'Ptextname5
        '
        Me.Ptextname5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Ptextname5.Controls.Add(Me.BTN_textname5)
        Me.Ptextname5.Controls.Add(Me.Ttextname5)
        Me.Ptextname5.Controls.Add(Me.Ltextname5)
        Me.Ptextname5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname5.Location = New System.Drawing.Point(2, 198)
        Me.Ptextname5.Name = "Ptextname5"
        Me.Ptextname5.Size = New System.Drawing.Size(299, 28)
        Me.Ptextname5.TabIndex = 54
        '
        'BTN_textname5
        '
        Me.BTN_textname5.BackgroundImage = My.Resources.Resources._next
        Me.BTN_textname5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BTN_textname5.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_textname5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_textname5.ForeColor = System.Drawing.Color.SteelBlue
        Me.BTN_textname5.Location = New System.Drawing.Point(268, 0)
        Me.BTN_textname5.Name = "BTN_textname5"
        Me.BTN_textname5.Size = New System.Drawing.Size(31, 28)
        Me.BTN_textname5.TabIndex = 6
        '
        'Ttextname5
        '
        Me.Ttextname5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname5.Location = New System.Drawing.Point(109, 0)
        Me.Ttextname5.Name = "Ttextname5"
        Me.Ttextname5.Properties.AccessibleName = "1,3,4"
        Me.Ttextname5.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Ttextname5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.Ttextname5.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ttextname5.Properties.Appearance.Options.UseBackColor = True
        Me.Ttextname5.Properties.Appearance.Options.UseFont = True
        Me.Ttextname5.Properties.Appearance.Options.UseForeColor = True
        Me.Ttextname5.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.Ttextname5.Size = New System.Drawing.Size(190, 24)
        Me.Ttextname5.TabIndex = 3
        '
        'Ltextname5
        '
        Me.Ltextname5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Ltextname5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ltextname5.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ltextname5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Ltextname5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Ltextname5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname5.LineVisible = True
        Me.Ltextname5.Location = New System.Drawing.Point(0, 0)
        Me.Ltextname5.Name = "Ltextname5"
        Me.Ltextname5.Size = New System.Drawing.Size(109, 28)
        Me.Ltextname5.TabIndex = 4
        Me.Ltextname5.Text = "textname5"
        '
        'Ptextname4
        '
        Me.Ptextname4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Ptextname4.Controls.Add(Me.BTN_textname4)
        Me.Ptextname4.Controls.Add(Me.Ttextname4)
        Me.Ptextname4.Controls.Add(Me.Ltextname4)
        Me.Ptextname4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname4.Location = New System.Drawing.Point(2, 170)
        Me.Ptextname4.Name = "Ptextname4"
        Me.Ptextname4.Size = New System.Drawing.Size(299, 28)
        Me.Ptextname4.TabIndex = 53
        '
        'BTN_textname4
        '
        Me.BTN_textname4.BackgroundImage = My.Resources.Resources._next
        Me.BTN_textname4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BTN_textname4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_textname4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_textname4.ForeColor = System.Drawing.Color.SteelBlue
        Me.BTN_textname4.Location = New System.Drawing.Point(268, 0)
        Me.BTN_textname4.Name = "BTN_textname4"
        Me.BTN_textname4.Size = New System.Drawing.Size(31, 28)
        Me.BTN_textname4.TabIndex = 6
        '
        'Ttextname4
        '
        Me.Ttextname4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname4.Location = New System.Drawing.Point(109, 0)
        Me.Ttextname4.Name = "Ttextname4"
        Me.Ttextname4.Properties.AccessibleName = "1,3,4"
        Me.Ttextname4.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Ttextname4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.Ttextname4.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ttextname4.Properties.Appearance.Options.UseBackColor = True
        Me.Ttextname4.Properties.Appearance.Options.UseFont = True
        Me.Ttextname4.Properties.Appearance.Options.UseForeColor = True
        Me.Ttextname4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.Ttextname4.Size = New System.Drawing.Size(190, 24)
        Me.Ttextname4.TabIndex = 3
        '
        'Ltextname4
        '
        Me.Ltextname4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Ltextname4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ltextname4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ltextname4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Ltextname4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Ltextname4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname4.LineVisible = True
        Me.Ltextname4.Location = New System.Drawing.Point(0, 0)
        Me.Ltextname4.Name = "Ltextname4"
        Me.Ltextname4.Size = New System.Drawing.Size(109, 28)
        Me.Ltextname4.TabIndex = 4
        Me.Ltextname4.Text = "textname4"
        '
        'Ptextname3
        '
        Me.Ptextname3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Ptextname3.Controls.Add(Me.BTN_textname3)
        Me.Ptextname3.Controls.Add(Me.Ttextname3)
        Me.Ptextname3.Controls.Add(Me.Ltextname3)
        Me.Ptextname3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname3.Location = New System.Drawing.Point(2, 142)
        Me.Ptextname3.Name = "Ptextname3"
        Me.Ptextname3.Size = New System.Drawing.Size(299, 28)
        Me.Ptextname3.TabIndex = 52
        '
        'BTN_textname3
        '
        Me.BTN_textname3.BackgroundImage = My.Resources.Resources._next
        Me.BTN_textname3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BTN_textname3.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_textname3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_textname3.ForeColor = System.Drawing.Color.SteelBlue
        Me.BTN_textname3.Location = New System.Drawing.Point(268, 0)
        Me.BTN_textname3.Name = "BTN_textname3"
        Me.BTN_textname3.Size = New System.Drawing.Size(31, 28)
        Me.BTN_textname3.TabIndex = 6
        '
        'Ttextname3
        '
        Me.Ttextname3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname3.Location = New System.Drawing.Point(109, 0)
        Me.Ttextname3.Name = "Ttextname3"
        Me.Ttextname3.Properties.AccessibleName = "1,3,4"
        Me.Ttextname3.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Ttextname3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.Ttextname3.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ttextname3.Properties.Appearance.Options.UseBackColor = True
        Me.Ttextname3.Properties.Appearance.Options.UseFont = True
        Me.Ttextname3.Properties.Appearance.Options.UseForeColor = True
        Me.Ttextname3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.Ttextname3.Size = New System.Drawing.Size(190, 24)
        Me.Ttextname3.TabIndex = 3
        '
        'Ltextname3
        '
        Me.Ltextname3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Ltextname3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ltextname3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ltextname3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Ltextname3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Ltextname3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname3.LineVisible = True
        Me.Ltextname3.Location = New System.Drawing.Point(0, 0)
        Me.Ltextname3.Name = "Ltextname3"
        Me.Ltextname3.Size = New System.Drawing.Size(109, 28)
        Me.Ltextname3.TabIndex = 4
        Me.Ltextname3.Text = "textname3"
        '
        'Ptextname2
        '
        Me.Ptextname2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Ptextname2.Controls.Add(Me.BTN_textname2)
        Me.Ptextname2.Controls.Add(Me.Ttextname2)
        Me.Ptextname2.Controls.Add(Me.Ltextname2)
        Me.Ptextname2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname2.Location = New System.Drawing.Point(2, 114)
        Me.Ptextname2.Name = "Ptextname2"
        Me.Ptextname2.Size = New System.Drawing.Size(299, 28)
        Me.Ptextname2.TabIndex = 51
        '
        'BTN_textname2
        '
        Me.BTN_textname2.BackgroundImage = My.Resources.Resources._next
        Me.BTN_textname2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BTN_textname2.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_textname2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_textname2.ForeColor = System.Drawing.Color.SteelBlue
        Me.BTN_textname2.Location = New System.Drawing.Point(268, 0)
        Me.BTN_textname2.Name = "BTN_textname2"
        Me.BTN_textname2.Size = New System.Drawing.Size(31, 28)
        Me.BTN_textname2.TabIndex = 6
        '
        'Ttextname2
        '
        Me.Ttextname2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname2.Location = New System.Drawing.Point(109, 0)
        Me.Ttextname2.Name = "Ttextname2"
        Me.Ttextname2.Properties.AccessibleName = "1,3,4"
        Me.Ttextname2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Ttextname2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.Ttextname2.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ttextname2.Properties.Appearance.Options.UseBackColor = True
        Me.Ttextname2.Properties.Appearance.Options.UseFont = True
        Me.Ttextname2.Properties.Appearance.Options.UseForeColor = True
        Me.Ttextname2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.Ttextname2.Size = New System.Drawing.Size(190, 24)
        Me.Ttextname2.TabIndex = 3
        '
        'Ltextname2
        '
        Me.Ltextname2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Ltextname2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ltextname2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ltextname2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Ltextname2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Ltextname2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname2.LineVisible = True
        Me.Ltextname2.Location = New System.Drawing.Point(0, 0)
        Me.Ltextname2.Name = "Ltextname2"
        Me.Ltextname2.Size = New System.Drawing.Size(109, 28)
        Me.Ltextname2.TabIndex = 4
        Me.Ltextname2.Text = "textname2"
        '
        'Ptextname1
        '
        Me.Ptextname1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Ptextname1.Controls.Add(Me.BTN_textname1)
        Me.Ptextname1.Controls.Add(Me.Ttextname1)
        Me.Ptextname1.Controls.Add(Me.Ltextname1)
        Me.Ptextname1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptextname1.Location = New System.Drawing.Point(2, 86)
        Me.Ptextname1.Name = "Ptextname1"
        Me.Ptextname1.Size = New System.Drawing.Size(299, 28)
        Me.Ptextname1.TabIndex = 46
        '
        'BTN_textname1
        '
        Me.BTN_textname1.BackgroundImage = My.Resources.Resources._next
        Me.BTN_textname1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BTN_textname1.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_textname1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_textname1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_textname1.ForeColor = System.Drawing.Color.SteelBlue
        Me.BTN_textname1.Location = New System.Drawing.Point(268, 0)
        Me.BTN_textname1.Name = "BTN_textname1"
        Me.BTN_textname1.Size = New System.Drawing.Size(31, 28)
        Me.BTN_textname1.TabIndex = 6
        '
        'Ttextname1
        '
        Me.Ttextname1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttextname1.Location = New System.Drawing.Point(109, 0)
        Me.Ttextname1.Name = "Ttextname1"
        Me.Ttextname1.Properties.AccessibleName = "1,3,4"
        Me.Ttextname1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Ttextname1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.Ttextname1.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ttextname1.Properties.Appearance.Options.UseBackColor = True
        Me.Ttextname1.Properties.Appearance.Options.UseFont = True
        Me.Ttextname1.Properties.Appearance.Options.UseForeColor = True
        Me.Ttextname1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.Ttextname1.Size = New System.Drawing.Size(190, 24)
        Me.Ttextname1.TabIndex = 3
        '
        'Ltextname1
        '
        Me.Ltextname1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Ltextname1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ltextname1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ltextname1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Ltextname1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Ltextname1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltextname1.LineVisible = True
        Me.Ltextname1.Location = New System.Drawing.Point(0, 0)
        Me.Ltextname1.Name = "Ltextname1"
        Me.Ltextname1.Size = New System.Drawing.Size(109, 28)
        Me.Ltextname1.TabIndex = 4
        Me.Ltextname1.Text = "textname1"
        '
        'Ptodate
        '
        Me.Ptodate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Ptodate.Controls.Add(Me.Ttodate)
        Me.Ptodate.Controls.Add(Me.Ltodate)
        Me.Ptodate.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ptodate.Location = New System.Drawing.Point(2, 58)
        Me.Ptodate.Name = "Ptodate"
        Me.Ptodate.Size = New System.Drawing.Size(299, 28)
        Me.Ptodate.TabIndex = 45
        '
        'Ttodate
        '
        Me.Ttodate.CalendarForeColor = System.Drawing.Color.SteelBlue
        Me.Ttodate.CustomFormat = "dd/MM/yyyy"
        Me.Ttodate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ttodate.Font = New System.Drawing.Font("Times New Roman", 11.25!)
        Me.Ttodate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Ttodate.Location = New System.Drawing.Point(109, 0)
        Me.Ttodate.Name = "Ttodate"
        Me.Ttodate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ttodate.Size = New System.Drawing.Size(190, 25)
        Me.Ttodate.TabIndex = 2
        '
        'Ltodate
        '
        Me.Ltodate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ltodate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Ltodate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Ltodate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Ltodate.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ltodate.LineVisible = True
        Me.Ltodate.Location = New System.Drawing.Point(0, 0)
        Me.Ltodate.Name = "Ltodate"
        Me.Ltodate.Size = New System.Drawing.Size(109, 28)
        Me.Ltodate.TabIndex = 1
        Me.Ltodate.Text = "To Date"
        '
        'Pfromdate
        '
        Me.Pfromdate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Pfromdate.Controls.Add(Me.Tfromdate)
        Me.Pfromdate.Controls.Add(Me.Lfromdate)
        Me.Pfromdate.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pfromdate.Location = New System.Drawing.Point(2, 31)
        Me.Pfromdate.Name = "Pfromdate"
        Me.Pfromdate.Size = New System.Drawing.Size(299, 27)
        Me.Pfromdate.TabIndex = 44
        '
        'Tfromdate
        '
        Me.Tfromdate.CalendarForeColor = System.Drawing.Color.SteelBlue
        Me.Tfromdate.CustomFormat = "dd/MM/yyyy"
        Me.Tfromdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tfromdate.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tfromdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Tfromdate.Location = New System.Drawing.Point(109, 0)
        Me.Tfromdate.Name = "Tfromdate"
        Me.Tfromdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Tfromdate.Size = New System.Drawing.Size(190, 25)
        Me.Tfromdate.TabIndex = 2
        '
        'Lfromdate
        '
        Me.Lfromdate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lfromdate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Lfromdate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Lfromdate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Lfromdate.Dock = System.Windows.Forms.DockStyle.Left
        Me.Lfromdate.LineVisible = True
        Me.Lfromdate.Location = New System.Drawing.Point(0, 0)
        Me.Lfromdate.Name = "Lfromdate"
        Me.Lfromdate.Size = New System.Drawing.Size(109, 27)
        Me.Lfromdate.TabIndex = 1
        Me.Lfromdate.Text = "From Date"
        '
        'PQuick
        '
        Me.PQuick.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PQuick.Controls.Add(Me.TQuick)
        Me.PQuick.Controls.Add(Me.LQuick)
        Me.PQuick.Dock = System.Windows.Forms.DockStyle.Top
        Me.PQuick.Location = New System.Drawing.Point(2, 2)
        Me.PQuick.Name = "PQuick"
        Me.PQuick.Size = New System.Drawing.Size(299, 29)
        Me.PQuick.TabIndex = 29
        '
        'TQuick
        '
        Me.TQuick.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TQuick.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TQuick.FormattingEnabled = True
        Me.TQuick.Items.AddRange(New Object() {"1.Today", "2.This Week", "3.This Month", "4.Last Day", "5.Last Week", "6.Last Month", "7.Financial Year"})
        Me.TQuick.Location = New System.Drawing.Point(109, 0)
        Me.TQuick.Name = "TQuick"
        Me.TQuick.Size = New System.Drawing.Size(190, 27)
        Me.TQuick.TabIndex = 2
        Me.TQuick.Text = "Select Quick Date"
        '
        'LQuick
        '
        Me.LQuick.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LQuick.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LQuick.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LQuick.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LQuick.Dock = System.Windows.Forms.DockStyle.Left
        Me.LQuick.LineVisible = True
        Me.LQuick.Location = New System.Drawing.Point(0, 0)
        Me.LQuick.Name = "LQuick"
        Me.LQuick.Size = New System.Drawing.Size(109, 29)
        Me.LQuick.TabIndex = 1
        Me.LQuick.Text = "Quick"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'MASTER_REPORT2
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1146, 748)
        Me.Controls.Add(Me.CenterPanel)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "MASTER_REPORT2"
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "PURCHASE"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel5.ResumeLayout(False)
        CType(Me.TextBox1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.TextBox3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Goto_CMS.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CenterPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CenterPanel.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Report_Dialog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Report_Dialog.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.Username.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.companyname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ptextname9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ptextname9.ResumeLayout(False)
        CType(Me.Ttextname9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ptextname8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ptextname8.ResumeLayout(False)
        CType(Me.Ttextname8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ptextname7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ptextname7.ResumeLayout(False)
        CType(Me.Ttextname7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ptextname6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ptextname6.ResumeLayout(False)
        CType(Me.Ttextname6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ptextname5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ptextname5.ResumeLayout(False)
        CType(Me.Ttextname5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ptextname4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ptextname4.ResumeLayout(False)
        CType(Me.Ttextname4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ptextname3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ptextname3.ResumeLayout(False)
        CType(Me.Ttextname3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ptextname2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ptextname2.ResumeLayout(False)
        CType(Me.Ttextname2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ptextname1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ptextname1.ResumeLayout(False)
        CType(Me.Ttextname1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ptodate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ptodate.ResumeLayout(False)
        CType(Me.Pfromdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pfromdate.ResumeLayout(False)
        CType(Me.PQuick, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PQuick.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
