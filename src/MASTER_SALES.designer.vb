Partial Class MASTER_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MASTER_SALES))
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.CenterPanel = New DevExpress.XtraEditors.PanelControl()
        Me.Panel29 = New DevExpress.XtraEditors.PanelControl()
        Me.PGrid = New MyDataGridView()
        Me.Product = New NoEnterColumn()
        Me.Salestype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UNIT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SalesRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Inclrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MRPRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gross = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Discount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TAX = New NoEnterColumn()
        Me.TAXAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NetAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BALANCE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Salesman = New NoEnterColumn()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UpdateTemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridAdjustToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HPnl = New DevExpress.XtraEditors.PanelControl()
        Me.PAccount = New DevExpress.XtraEditors.PanelControl()
        Me.TAccount = New DevExpress.XtraEditors.TextEdit()
        Me.Lable = New DevExpress.XtraEditors.LabelControl()
        Me.PDoctor = New DevExpress.XtraEditors.PanelControl()
        Me.TVehicle = New DevExpress.XtraEditors.TextEdit()
        Me.LDoctor = New DevExpress.XtraEditors.LabelControl()
        Me.PTowardsVno = New DevExpress.XtraEditors.PanelControl()
        Me.TTowardsvno = New DevExpress.XtraEditors.TextEdit()
        Me.LTowardsvno = New DevExpress.XtraEditors.LabelControl()
        Me.TopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.LStatus = New DevExpress.XtraEditors.LabelControl()
        Me.BTNSearch = New DevExpress.XtraEditors.LabelControl()
        Me.BTN_Refresh = New DevExpress.XtraEditors.LabelControl()
        Me.BTNCancel = New DevExpress.XtraEditors.LabelControl()
        Me.BTNPrint = New DevExpress.XtraEditors.LabelControl()
        Me.BTNReprint = New DevExpress.XtraEditors.LabelControl()
        Me.BTNDELETE = New DevExpress.XtraEditors.LabelControl()
        Me.BTNSave = New DevExpress.XtraEditors.LabelControl()
        Me.BTNNew = New DevExpress.XtraEditors.LabelControl()
        Me.PNL_SUMMARY = New DevExpress.XtraEditors.PanelControl()
        Me.PNL = New DevExpress.XtraEditors.PanelControl()
        Me.Panel35 = New DevExpress.XtraEditors.PanelControl()
        Me.CGRID = New MyDataGridView()
        Me.Label37 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LSalesman = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LManager = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LShift = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.P2 = New DevExpress.XtraEditors.PanelControl()
        Me.TInvoice = New DevExpress.XtraEditors.LabelControl()
        Me.Label10 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel22 = New DevExpress.XtraEditors.PanelControl()
        Me.LCreditlimit = New DevExpress.XtraEditors.LabelControl()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.LBalance = New DevExpress.XtraEditors.LabelControl()
        Me.Label14 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LAcccountinformation = New DevExpress.XtraEditors.LabelControl()
        Me.P1 = New DevExpress.XtraEditors.PanelControl()
        Me.LAccount = New DevExpress.XtraEditors.LabelControl()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.BTN_Salestype = New DevExpress.XtraEditors.ToggleSwitch()
        Me.Panel34 = New DevExpress.XtraEditors.PanelControl()
        Me.LQuantity = New DevExpress.XtraEditors.LabelControl()
        Me.Label26 = New DevExpress.XtraEditors.LabelControl()
        Me.LTaxable = New DevExpress.XtraEditors.LabelControl()
        Me.Label8 = New DevExpress.XtraEditors.LabelControl()
        Me.PP2 = New DevExpress.XtraEditors.PanelControl()
        Me.LNetamount = New DevExpress.XtraEditors.LabelControl()
        Me.Label46 = New DevExpress.XtraEditors.LabelControl()
        Me.LTax = New DevExpress.XtraEditors.LabelControl()
        Me.Label38 = New DevExpress.XtraEditors.LabelControl()
        Me.PP3 = New DevExpress.XtraEditors.PanelControl()
        Me.LDiesal = New DevExpress.XtraEditors.LabelControl()
        Me.Label9 = New DevExpress.XtraEditors.LabelControl()
        Me.LPetrol = New DevExpress.XtraEditors.LabelControl()
        Me.LMrpValue = New DevExpress.XtraEditors.LabelControl()
        Me.P8 = New DevExpress.XtraEditors.PanelControl()
        Me.TDate = New DevExpress.XtraEditors.LabelControl()
        Me.Label81 = New DevExpress.XtraEditors.LabelControl()
        Me.Label45 = New DevExpress.XtraEditors.LabelControl()
        Me.PP7 = New DevExpress.XtraEditors.PanelControl()
        Me.LInvoicevalue = New DevExpress.XtraEditors.LabelControl()
        Me.PP8 = New DevExpress.XtraEditors.PanelControl()
        Me.Label29 = New DevExpress.XtraEditors.LabelControl()
        Me.LPoint1 = New DevExpress.XtraEditors.LabelControl()
        Me.TMessage = New DevExpress.XtraEditors.LabelControl()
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
        Me.NoEnterColumn1 = New NoEnterColumn()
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
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.TextBox1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.TextBox3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CenterPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CenterPanel.SuspendLayout()
        CType(Me.Panel29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel29.SuspendLayout()
        CType(Me.PGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.HPnl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HPnl.SuspendLayout()
        CType(Me.PAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PAccount.SuspendLayout()
        CType(Me.TAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PDoctor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PDoctor.SuspendLayout()
        CType(Me.TVehicle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PTowardsVno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PTowardsVno.SuspendLayout()
        CType(Me.TTowardsvno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.PNL_SUMMARY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PNL_SUMMARY.SuspendLayout()
        CType(Me.PNL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PNL.SuspendLayout()
        CType(Me.Panel35, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel35.SuspendLayout()
        CType(Me.CGRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.P2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P2.SuspendLayout()
        CType(Me.Panel22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel22.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.P1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P1.SuspendLayout()
        CType(Me.BTN_Salestype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel34, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel34.SuspendLayout()
        CType(Me.PP2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PP2.SuspendLayout()
        CType(Me.PP3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PP3.SuspendLayout()
        CType(Me.P8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P8.SuspendLayout()
        CType(Me.PP7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PP7.SuspendLayout()
        CType(Me.PP8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PP8.SuspendLayout()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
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
        Me.Label16.Size = New System.Drawing.Size(42, 17)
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
        'CenterPanel
        '
        Me.CenterPanel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CenterPanel.Appearance.Options.UseBackColor = True
        Me.CenterPanel.AutoSize = True
        Me.CenterPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CenterPanel.Controls.Add(Me.Panel29)
        Me.CenterPanel.Controls.Add(Me.HPnl)
        Me.CenterPanel.Controls.Add(Me.TopPanel)
        Me.CenterPanel.Controls.Add(Me.PNL_SUMMARY)
        Me.CenterPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CenterPanel.Location = New System.Drawing.Point(0, 0)
        Me.CenterPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.CenterPanel.Name = "CenterPanel"
        Me.CenterPanel.Size = New System.Drawing.Size(1146, 744)
        Me.CenterPanel.TabIndex = 45
        '
        'Panel29
        '
        Me.Panel29.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel29.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel29.Appearance.Options.UseBackColor = True
        Me.Panel29.Appearance.Options.UseFont = True
        Me.Panel29.Controls.Add(Me.PGrid)
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel29.Location = New System.Drawing.Point(0, 104)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Padding = New System.Windows.Forms.Padding(5, 5, 0, 5)
        Me.Panel29.Size = New System.Drawing.Size(781, 640)
        Me.Panel29.TabIndex = 440
        '
        'PGrid
        '
        Me.PGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightYellow
        Me.PGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.PGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.PGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.PGrid.ColumnHeadersHeight = 25
        Me.PGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.PGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Product, Me.Salestype, Me.Quantity, Me.UNIT, Me.SalesRate, Me.Inclrate, Me.MRPRate, Me.Gross, Me.DiscountRate, Me.Discount, Me.TAX, Me.TAXAmount, Me.NetAmount, Me.BALANCE, Me.Salesman})
        Me.PGrid.ContextMenuStrip = Me.ContextMenuStrip2
        Me.PGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PGrid.Location = New System.Drawing.Point(7, 7)
        Me.PGrid.Name = "PGrid"
        Me.PGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.LimeGreen
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.PGrid.RowHeadersWidth = 50
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.LightCyan
        Me.PGrid.RowsDefaultCellStyle = DataGridViewCellStyle21
        Me.PGrid.RowTemplate.Height = 24
        Me.PGrid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.PGrid.Size = New System.Drawing.Size(772, 626)
        Me.PGrid.TabIndex = 148
        '
        'Product
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Black
        Me.Product.DefaultCellStyle = DataGridViewCellStyle29
        Me.Product.HeaderText = "PRODUCT"
        Me.Product.Name = "Product"
        '
        'Salestype
        '
        Me.Salestype.HeaderText = "SALESTYPE"
        Me.Salestype.Name = "Salestype"
        '
        'Quantity
        '
        Me.Quantity.DataPropertyName = "1"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.Black
        Me.Quantity.DefaultCellStyle = DataGridViewCellStyle35
        Me.Quantity.HeaderText = "QTY"
        Me.Quantity.Name = "Quantity"
        Me.Quantity.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'UNIT
        '
        Me.UNIT.HeaderText = "UNIT"
        Me.UNIT.Name = "UNIT"
        '
        'SalesRate
        '
        Me.SalesRate.DataPropertyName = "1"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle45.ForeColor = System.Drawing.Color.Black
        Me.SalesRate.DefaultCellStyle = DataGridViewCellStyle45
        Me.SalesRate.HeaderText = "SALESRATE"
        Me.SalesRate.Name = "SalesRate"
        Me.SalesRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Inclrate
        '
        Me.Inclrate.HeaderText = "INCLRATE"
        Me.Inclrate.Name = "Inclrate"
        '
        'MRPRate
        '
        Me.MRPRate.DataPropertyName = "1"
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle53.ForeColor = System.Drawing.Color.Black
        Me.MRPRate.DefaultCellStyle = DataGridViewCellStyle53
        Me.MRPRate.HeaderText = "MRP"
        Me.MRPRate.Name = "MRPRate"
        Me.MRPRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Gross
        '
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle63.ForeColor = System.Drawing.Color.Black
        Me.Gross.DefaultCellStyle = DataGridViewCellStyle63
        Me.Gross.HeaderText = "GROSS"
        Me.Gross.Name = "Gross"
        Me.Gross.ToolTipText = "0"
        '
        'DiscountRate
        '
        Me.DiscountRate.HeaderText = "DISCOUNTRATE"
        Me.DiscountRate.Name = "DiscountRate"
        '
        'Discount
        '
        Me.Discount.HeaderText = "DISCOUNT"
        Me.Discount.Name = "Discount"
        '
        'TAX
        '
        Me.TAX.HeaderText = "TAX"
        Me.TAX.Name = "TAX"
        Me.TAX.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TAX.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'TAXAmount
        '
        Me.TAXAmount.DataPropertyName = "1"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.TAXAmount.DefaultCellStyle = DataGridViewCellStyle5
        Me.TAXAmount.HeaderText = "TAXAmount"
        Me.TAXAmount.Name = "TAXAmount"
        '
        'NetAmount
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        Me.NetAmount.DefaultCellStyle = DataGridViewCellStyle7
        Me.NetAmount.HeaderText = "NETAMOUNT"
        Me.NetAmount.Name = "NetAmount"
        Me.NetAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BALANCE
        '
        Me.BALANCE.HeaderText = "BALANCE"
        Me.BALANCE.Name = "BALANCE"
        '
        'Salesman
        '
        Me.Salesman.HeaderText = "SALESMAN"
        Me.Salesman.Name = "Salesman"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UpdateTemplateToolStripMenuItem, Me.GridAdjustToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(165, 48)
        '
        'UpdateTemplateToolStripMenuItem
        '
        Me.UpdateTemplateToolStripMenuItem.Name = "UpdateTemplateToolStripMenuItem"
        Me.UpdateTemplateToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.UpdateTemplateToolStripMenuItem.Text = "Update Template"
        '
        'GridAdjustToolStripMenuItem
        '
        Me.GridAdjustToolStripMenuItem.Name = "GridAdjustToolStripMenuItem"
        Me.GridAdjustToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.GridAdjustToolStripMenuItem.Text = "Grid_Adjust"
        '
        'HPnl
        '
        Me.HPnl.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.HPnl.Appearance.Options.UseBackColor = True
        Me.HPnl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.HPnl.Controls.Add(Me.PAccount)
        Me.HPnl.Controls.Add(Me.PDoctor)
        Me.HPnl.Controls.Add(Me.PTowardsVno)
        Me.HPnl.Dock = System.Windows.Forms.DockStyle.Top
        Me.HPnl.Location = New System.Drawing.Point(0, 72)
        Me.HPnl.Name = "HPnl"
        Me.HPnl.Padding = New System.Windows.Forms.Padding(3)
        Me.HPnl.Size = New System.Drawing.Size(781, 32)
        Me.HPnl.TabIndex = 439
        '
        'PAccount
        '
        Me.PAccount.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PAccount.Controls.Add(Me.TAccount)
        Me.PAccount.Controls.Add(Me.Lable)
        Me.PAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PAccount.Location = New System.Drawing.Point(5, 5)
        Me.PAccount.Name = "PAccount"
        Me.PAccount.Size = New System.Drawing.Size(171, 22)
        Me.PAccount.TabIndex = 442
        '
        'TAccount
        '
        Me.TAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TAccount.Location = New System.Drawing.Point(75, 0)
        Me.TAccount.Name = "TAccount"
        Me.TAccount.Properties.AccessibleName = "1,3,4,5,20"
        Me.TAccount.Properties.Appearance.BackColor = System.Drawing.Color.Azure
        Me.TAccount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAccount.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TAccount.Properties.Appearance.Options.UseBackColor = True
        Me.TAccount.Properties.Appearance.Options.UseFont = True
        Me.TAccount.Properties.Appearance.Options.UseForeColor = True
        Me.TAccount.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.TAccount.Size = New System.Drawing.Size(96, 22)
        Me.TAccount.TabIndex = 7
        '
        'Lable
        '
        Me.Lable.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Lable.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lable.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Lable.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Lable.Dock = System.Windows.Forms.DockStyle.Left
        Me.Lable.Location = New System.Drawing.Point(0, 0)
        Me.Lable.Name = "Lable"
        Me.Lable.Size = New System.Drawing.Size(75, 22)
        Me.Lable.TabIndex = 4
        Me.Lable.Text = "F6.Customer"
        '
        'PDoctor
        '
        Me.PDoctor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PDoctor.Controls.Add(Me.TVehicle)
        Me.PDoctor.Controls.Add(Me.LDoctor)
        Me.PDoctor.Dock = System.Windows.Forms.DockStyle.Right
        Me.PDoctor.Location = New System.Drawing.Point(176, 5)
        Me.PDoctor.Name = "PDoctor"
        Me.PDoctor.Size = New System.Drawing.Size(325, 22)
        Me.PDoctor.TabIndex = 441
        '
        'TVehicle
        '
        Me.TVehicle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TVehicle.Location = New System.Drawing.Point(84, 0)
        Me.TVehicle.Name = "TVehicle"
        Me.TVehicle.Properties.AccessibleName = "7"
        Me.TVehicle.Properties.Appearance.BackColor = System.Drawing.Color.Azure
        Me.TVehicle.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TVehicle.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TVehicle.Properties.Appearance.Options.UseBackColor = True
        Me.TVehicle.Properties.Appearance.Options.UseFont = True
        Me.TVehicle.Properties.Appearance.Options.UseForeColor = True
        Me.TVehicle.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.TVehicle.Size = New System.Drawing.Size(241, 22)
        Me.TVehicle.TabIndex = 40
        '
        'LDoctor
        '
        Me.LDoctor.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDoctor.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LDoctor.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LDoctor.Dock = System.Windows.Forms.DockStyle.Left
        Me.LDoctor.Location = New System.Drawing.Point(0, 0)
        Me.LDoctor.Name = "LDoctor"
        Me.LDoctor.Size = New System.Drawing.Size(84, 22)
        Me.LDoctor.TabIndex = 41
        Me.LDoctor.Text = " F7.Vehicle No"
        '
        'PTowardsVno
        '
        Me.PTowardsVno.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PTowardsVno.Controls.Add(Me.TTowardsvno)
        Me.PTowardsVno.Controls.Add(Me.LTowardsvno)
        Me.PTowardsVno.Dock = System.Windows.Forms.DockStyle.Right
        Me.PTowardsVno.Location = New System.Drawing.Point(501, 5)
        Me.PTowardsVno.Name = "PTowardsVno"
        Me.PTowardsVno.Size = New System.Drawing.Size(275, 22)
        Me.PTowardsVno.TabIndex = 440
        '
        'TTowardsvno
        '
        Me.TTowardsvno.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TTowardsvno.Location = New System.Drawing.Point(60, 0)
        Me.TTowardsvno.Name = "TTowardsvno"
        Me.TTowardsvno.Properties.AccessibleName = "8"
        Me.TTowardsvno.Properties.Appearance.BackColor = System.Drawing.Color.Azure
        Me.TTowardsvno.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TTowardsvno.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TTowardsvno.Properties.Appearance.Options.UseBackColor = True
        Me.TTowardsvno.Properties.Appearance.Options.UseFont = True
        Me.TTowardsvno.Properties.Appearance.Options.UseForeColor = True
        Me.TTowardsvno.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.TTowardsvno.Size = New System.Drawing.Size(215, 22)
        Me.TTowardsvno.TabIndex = 46
        '
        'LTowardsvno
        '
        Me.LTowardsvno.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTowardsvno.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LTowardsvno.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LTowardsvno.Dock = System.Windows.Forms.DockStyle.Left
        Me.LTowardsvno.Location = New System.Drawing.Point(0, 0)
        Me.LTowardsvno.Name = "LTowardsvno"
        Me.LTowardsvno.Size = New System.Drawing.Size(60, 22)
        Me.LTowardsvno.TabIndex = 47
        Me.LTowardsvno.Text = " Narration"
        '
        'TopPanel
        '
        Me.TopPanel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TopPanel.Appearance.Options.UseBackColor = True
        Me.TopPanel.Controls.Add(Me.LStatus)
        Me.TopPanel.Controls.Add(Me.BTNSearch)
        Me.TopPanel.Controls.Add(Me.BTN_Refresh)
        Me.TopPanel.Controls.Add(Me.BTNCancel)
        Me.TopPanel.Controls.Add(Me.BTNPrint)
        Me.TopPanel.Controls.Add(Me.BTNReprint)
        Me.TopPanel.Controls.Add(Me.BTNDELETE)
        Me.TopPanel.Controls.Add(Me.BTNSave)
        Me.TopPanel.Controls.Add(Me.BTNNew)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.TopPanel.Size = New System.Drawing.Size(781, 72)
        Me.TopPanel.TabIndex = 138
        '
        'LStatus
        '
        Me.LStatus.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LStatus.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LStatus.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LStatus.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.LStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LStatus.Location = New System.Drawing.Point(399, 7)
        Me.LStatus.Name = "LStatus"
        Me.LStatus.Size = New System.Drawing.Size(324, 63)
        Me.LStatus.TabIndex = 169
        Me.LStatus.Text = "Refresh"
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
        Me.BTNSearch.LineLocation = DevExpress.XtraEditors.LineLocation.Top
        Me.BTNSearch.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNSearch.LineVisible = True
        Me.BTNSearch.Location = New System.Drawing.Point(723, 7)
        Me.BTNSearch.Name = "BTNSearch"
        Me.BTNSearch.Size = New System.Drawing.Size(56, 63)
        Me.BTNSearch.TabIndex = 165
        Me.BTNSearch.Tag = "m10*"
        Me.BTNSearch.Text = "Searc(H)"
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
        Me.BTN_Refresh.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.BTN_Refresh.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTN_Refresh.LineVisible = True
        Me.BTN_Refresh.Location = New System.Drawing.Point(343, 7)
        Me.BTN_Refresh.Name = "BTN_Refresh"
        Me.BTN_Refresh.Size = New System.Drawing.Size(56, 63)
        Me.BTN_Refresh.TabIndex = 164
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
        Me.BTNCancel.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.BTNCancel.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNCancel.LineVisible = True
        Me.BTNCancel.Location = New System.Drawing.Point(287, 7)
        Me.BTNCancel.Name = "BTNCancel"
        Me.BTNCancel.Size = New System.Drawing.Size(56, 63)
        Me.BTNCancel.TabIndex = 163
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
        Me.BTNPrint.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.BTNPrint.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNPrint.LineVisible = True
        Me.BTNPrint.Location = New System.Drawing.Point(231, 7)
        Me.BTNPrint.Name = "BTNPrint"
        Me.BTNPrint.Size = New System.Drawing.Size(56, 63)
        Me.BTNPrint.TabIndex = 162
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
        Me.BTNReprint.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.BTNReprint.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNReprint.LineVisible = True
        Me.BTNReprint.Location = New System.Drawing.Point(175, 7)
        Me.BTNReprint.Name = "BTNReprint"
        Me.BTNReprint.Size = New System.Drawing.Size(56, 63)
        Me.BTNReprint.TabIndex = 161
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
        Me.BTNDELETE.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.BTNDELETE.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNDELETE.LineVisible = True
        Me.BTNDELETE.Location = New System.Drawing.Point(119, 7)
        Me.BTNDELETE.Name = "BTNDELETE"
        Me.BTNDELETE.Size = New System.Drawing.Size(56, 63)
        Me.BTNDELETE.TabIndex = 160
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
        Me.BTNSave.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.BTNSave.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNSave.LineVisible = True
        Me.BTNSave.Location = New System.Drawing.Point(63, 7)
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.Size = New System.Drawing.Size(56, 63)
        Me.BTNSave.TabIndex = 159
        Me.BTNSave.Tag = "m1*"
        Me.BTNSave.Text = "(S)ave    "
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
        Me.BTNNew.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.BTNNew.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNNew.LineVisible = True
        Me.BTNNew.Location = New System.Drawing.Point(7, 7)
        Me.BTNNew.Name = "BTNNew"
        Me.BTNNew.Size = New System.Drawing.Size(56, 63)
        Me.BTNNew.TabIndex = 158
        Me.BTNNew.Text = "(N)ew  "
        '
        'PNL_SUMMARY
        '
        Me.PNL_SUMMARY.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PNL_SUMMARY.Appearance.Options.UseBackColor = True
        Me.PNL_SUMMARY.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PNL_SUMMARY.Controls.Add(Me.PNL)
        Me.PNL_SUMMARY.Dock = System.Windows.Forms.DockStyle.Right
        Me.PNL_SUMMARY.Location = New System.Drawing.Point(781, 0)
        Me.PNL_SUMMARY.Name = "PNL_SUMMARY"
        Me.PNL_SUMMARY.Padding = New System.Windows.Forms.Padding(5)
        Me.PNL_SUMMARY.Size = New System.Drawing.Size(365, 744)
        Me.PNL_SUMMARY.TabIndex = 40
        '
        'PNL
        '
        Me.PNL.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PNL.Controls.Add(Me.Panel35)
        Me.PNL.Controls.Add(Me.PanelControl3)
        Me.PNL.Controls.Add(Me.PanelControl2)
        Me.PNL.Controls.Add(Me.P2)
        Me.PNL.Controls.Add(Me.Panel22)
        Me.PNL.Controls.Add(Me.PanelControl1)
        Me.PNL.Controls.Add(Me.P1)
        Me.PNL.Controls.Add(Me.BTN_Salestype)
        Me.PNL.Controls.Add(Me.Panel34)
        Me.PNL.Controls.Add(Me.PP2)
        Me.PNL.Controls.Add(Me.PP3)
        Me.PNL.Controls.Add(Me.P8)
        Me.PNL.Controls.Add(Me.PP7)
        Me.PNL.Controls.Add(Me.PP8)
        Me.PNL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PNL.Location = New System.Drawing.Point(7, 7)
        Me.PNL.Name = "PNL"
        Me.PNL.Size = New System.Drawing.Size(351, 730)
        Me.PNL.TabIndex = 150
        '
        'Panel35
        '
        Me.Panel35.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel35.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel35.Appearance.Options.UseBackColor = True
        Me.Panel35.Appearance.Options.UseFont = True
        Me.Panel35.Controls.Add(Me.CGRID)
        Me.Panel35.Controls.Add(Me.Label37)
        Me.Panel35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel35.Location = New System.Drawing.Point(0, 163)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(351, 260)
        Me.Panel35.TabIndex = 488
        '
        'CGRID
        '
        Me.CGRID.AccessibleDescription = "212, 232, 252"
        Me.CGRID.AllowUserToAddRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.LightYellow
        Me.CGRID.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.CGRID.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.CGRID.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CGRID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CGRID.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CGRID.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.CGRID.ColumnHeadersHeight = 25
        Me.CGRID.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.CGRID.ColumnHeadersVisible = False
        Me.CGRID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CGRID.GridColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.CGRID.Location = New System.Drawing.Point(2, 2)
        Me.CGRID.Name = "CGRID"
        Me.CGRID.ReadOnly = True
        Me.CGRID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CGRID.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Bisque
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CGRID.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.CGRID.RowHeadersVisible = False
        Me.CGRID.RowHeadersWidth = 60
        Me.CGRID.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Goldenrod
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        Me.CGRID.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.CGRID.RowTemplate.Height = 23
        Me.CGRID.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CGRID.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CGRID.Size = New System.Drawing.Size(347, 256)
        Me.CGRID.TabIndex = 149
        '
        'Label37
        '
        Me.Label37.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label37.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Location = New System.Drawing.Point(2, 2)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(0, 16)
        Me.Label37.TabIndex = 56
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.Controls.Add(Me.LSalesman)
        Me.PanelControl3.Controls.Add(Me.LabelControl6)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(0, 423)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(351, 28)
        Me.PanelControl3.TabIndex = 487
        '
        'LSalesman
        '
        Me.LSalesman.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSalesman.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LSalesman.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LSalesman.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LSalesman.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LSalesman.Location = New System.Drawing.Point(132, 2)
        Me.LSalesman.Name = "LSalesman"
        Me.LSalesman.Size = New System.Drawing.Size(217, 24)
        Me.LSalesman.TabIndex = 75
        Me.LSalesman.Text = "0.00"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl6.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(130, 24)
        Me.LabelControl6.TabIndex = 74
        Me.LabelControl6.Text = "(F6):Shift Salesman:"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.LManager)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Controls.Add(Me.LShift)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 451)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(351, 28)
        Me.PanelControl2.TabIndex = 485
        '
        'LManager
        '
        Me.LManager.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LManager.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LManager.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LManager.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LManager.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LManager.Location = New System.Drawing.Point(245, 2)
        Me.LManager.Name = "LManager"
        Me.LManager.Size = New System.Drawing.Size(104, 24)
        Me.LManager.TabIndex = 87
        Me.LManager.Text = "0.00"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(172, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(73, 24)
        Me.LabelControl2.TabIndex = 86
        Me.LabelControl2.Text = "    Sft Mangr:"
        '
        'LShift
        '
        Me.LShift.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LShift.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LShift.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LShift.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LShift.Dock = System.Windows.Forms.DockStyle.Left
        Me.LShift.Location = New System.Drawing.Point(36, 2)
        Me.LShift.Name = "LShift"
        Me.LShift.Size = New System.Drawing.Size(136, 24)
        Me.LShift.TabIndex = 75
        Me.LShift.Text = "0.00"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl4.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(34, 24)
        Me.LabelControl4.TabIndex = 74
        Me.LabelControl4.Text = "Shift:"
        '
        'P2
        '
        Me.P2.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.P2.Appearance.Options.UseBackColor = True
        Me.P2.Controls.Add(Me.TInvoice)
        Me.P2.Controls.Add(Me.Label10)
        Me.P2.Dock = System.Windows.Forms.DockStyle.Top
        Me.P2.Location = New System.Drawing.Point(0, 135)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(351, 28)
        Me.P2.TabIndex = 483
        '
        'TInvoice
        '
        Me.TInvoice.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TInvoice.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TInvoice.Appearance.ForeColor = System.Drawing.Color.DarkGreen
        Me.TInvoice.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TInvoice.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TInvoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TInvoice.Location = New System.Drawing.Point(2, 2)
        Me.TInvoice.Name = "TInvoice"
        Me.TInvoice.Size = New System.Drawing.Size(347, 24)
        Me.TInvoice.TabIndex = 71
        Me.TInvoice.Text = "vno"
        '
        'Label10
        '
        Me.Label10.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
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
        Me.Panel22.Controls.Add(Me.LCreditlimit)
        Me.Panel22.Controls.Add(Me.Label1)
        Me.Panel22.Controls.Add(Me.LBalance)
        Me.Panel22.Controls.Add(Me.Label14)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel22.Location = New System.Drawing.Point(0, 102)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(351, 33)
        Me.Panel22.TabIndex = 482
        '
        'LCreditlimit
        '
        Me.LCreditlimit.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCreditlimit.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LCreditlimit.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LCreditlimit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LCreditlimit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LCreditlimit.Location = New System.Drawing.Point(211, 2)
        Me.LCreditlimit.Name = "LCreditlimit"
        Me.LCreditlimit.Size = New System.Drawing.Size(138, 29)
        Me.LCreditlimit.TabIndex = 83
        Me.LCreditlimit.Text = "0.00"
        '
        'Label1
        '
        Me.Label1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(155, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 29)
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
        Me.LBalance.Size = New System.Drawing.Size(100, 29)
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
        Me.Label14.Size = New System.Drawing.Size(53, 29)
        Me.Label14.TabIndex = 80
        Me.Label14.Text = "Balance:"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LAcccountinformation)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 54)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(351, 48)
        Me.PanelControl1.TabIndex = 481
        '
        'LAcccountinformation
        '
        Me.LAcccountinformation.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LAcccountinformation.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAcccountinformation.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LAcccountinformation.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LAcccountinformation.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LAcccountinformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LAcccountinformation.Location = New System.Drawing.Point(2, 2)
        Me.LAcccountinformation.Name = "LAcccountinformation"
        Me.LAcccountinformation.Size = New System.Drawing.Size(347, 44)
        Me.LAcccountinformation.TabIndex = 472
        '
        'P1
        '
        Me.P1.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.P1.Appearance.Options.UseBackColor = True
        Me.P1.Controls.Add(Me.LAccount)
        Me.P1.Controls.Add(Me.Label2)
        Me.P1.Dock = System.Windows.Forms.DockStyle.Top
        Me.P1.Location = New System.Drawing.Point(0, 30)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(351, 24)
        Me.P1.TabIndex = 480
        '
        'LAccount
        '
        Me.LAccount.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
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
        'BTN_Salestype
        '
        Me.BTN_Salestype.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Salestype.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Salestype.Name = "BTN_Salestype"
        Me.BTN_Salestype.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Salestype.Properties.Appearance.Options.UseFont = True
        Me.BTN_Salestype.Properties.OffText = "SALES"
        Me.BTN_Salestype.Properties.OnText = "SALESRETURN"
        Me.BTN_Salestype.Size = New System.Drawing.Size(351, 30)
        Me.BTN_Salestype.TabIndex = 474
        '
        'Panel34
        '
        Me.Panel34.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel34.Appearance.Options.UseBackColor = True
        Me.Panel34.Controls.Add(Me.LQuantity)
        Me.Panel34.Controls.Add(Me.Label26)
        Me.Panel34.Controls.Add(Me.LTaxable)
        Me.Panel34.Controls.Add(Me.Label8)
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel34.Location = New System.Drawing.Point(0, 479)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(351, 28)
        Me.Panel34.TabIndex = 469
        Me.Panel34.Visible = False
        '
        'LQuantity
        '
        Me.LQuantity.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LQuantity.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LQuantity.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LQuantity.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LQuantity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LQuantity.Location = New System.Drawing.Point(222, 2)
        Me.LQuantity.Name = "LQuantity"
        Me.LQuantity.Size = New System.Drawing.Size(127, 24)
        Me.LQuantity.TabIndex = 87
        Me.LQuantity.Text = "0.00"
        '
        'Label26
        '
        Me.Label26.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label26.Location = New System.Drawing.Point(171, 2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(51, 24)
        Me.Label26.TabIndex = 86
        Me.Label26.Text = "    Qty:"
        '
        'LTaxable
        '
        Me.LTaxable.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTaxable.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LTaxable.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LTaxable.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LTaxable.Dock = System.Windows.Forms.DockStyle.Left
        Me.LTaxable.Location = New System.Drawing.Point(71, 2)
        Me.LTaxable.Name = "LTaxable"
        Me.LTaxable.Size = New System.Drawing.Size(100, 24)
        Me.LTaxable.TabIndex = 75
        Me.LTaxable.Text = "0.00"
        '
        'Label8
        '
        Me.Label8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Location = New System.Drawing.Point(2, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 24)
        Me.Label8.TabIndex = 74
        Me.Label8.Text = "Taxable:"
        '
        'PP2
        '
        Me.PP2.Appearance.BackColor = System.Drawing.Color.White
        Me.PP2.Appearance.Options.UseBackColor = True
        Me.PP2.Controls.Add(Me.LNetamount)
        Me.PP2.Controls.Add(Me.Label46)
        Me.PP2.Controls.Add(Me.LTax)
        Me.PP2.Controls.Add(Me.Label38)
        Me.PP2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PP2.Location = New System.Drawing.Point(0, 507)
        Me.PP2.Name = "PP2"
        Me.PP2.Size = New System.Drawing.Size(351, 28)
        Me.PP2.TabIndex = 468
        '
        'LNetamount
        '
        Me.LNetamount.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LNetamount.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LNetamount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LNetamount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LNetamount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LNetamount.Location = New System.Drawing.Point(252, 2)
        Me.LNetamount.Name = "LNetamount"
        Me.LNetamount.Size = New System.Drawing.Size(97, 24)
        Me.LNetamount.TabIndex = 447
        Me.LNetamount.Text = "0.00"
        '
        'Label46
        '
        Me.Label46.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label46.Location = New System.Drawing.Point(172, 2)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(80, 24)
        Me.Label46.TabIndex = 446
        Me.Label46.Text = "    Netamount:"
        '
        'LTax
        '
        Me.LTax.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTax.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LTax.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LTax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LTax.Dock = System.Windows.Forms.DockStyle.Left
        Me.LTax.Location = New System.Drawing.Point(72, 2)
        Me.LTax.Name = "LTax"
        Me.LTax.Size = New System.Drawing.Size(100, 24)
        Me.LTax.TabIndex = 445
        Me.LTax.Text = "0.00"
        '
        'Label38
        '
        Me.Label38.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label38.Location = New System.Drawing.Point(2, 2)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(70, 24)
        Me.Label38.TabIndex = 444
        Me.Label38.Text = "Tax:"
        '
        'PP3
        '
        Me.PP3.Appearance.BackColor = System.Drawing.Color.White
        Me.PP3.Appearance.Options.UseBackColor = True
        Me.PP3.Controls.Add(Me.LDiesal)
        Me.PP3.Controls.Add(Me.Label9)
        Me.PP3.Controls.Add(Me.LPetrol)
        Me.PP3.Controls.Add(Me.LMrpValue)
        Me.PP3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PP3.Location = New System.Drawing.Point(0, 535)
        Me.PP3.Name = "PP3"
        Me.PP3.Size = New System.Drawing.Size(351, 28)
        Me.PP3.TabIndex = 467
        '
        'LDiesal
        '
        Me.LDiesal.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDiesal.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LDiesal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LDiesal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LDiesal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LDiesal.Location = New System.Drawing.Point(225, 2)
        Me.LDiesal.Name = "LDiesal"
        Me.LDiesal.Size = New System.Drawing.Size(124, 24)
        Me.LDiesal.TabIndex = 445
        Me.LDiesal.Text = "0.00"
        '
        'Label9
        '
        Me.Label9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Location = New System.Drawing.Point(171, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 24)
        Me.Label9.TabIndex = 444
        Me.Label9.Text = "    Diesel:"
        '
        'LPetrol
        '
        Me.LPetrol.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPetrol.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LPetrol.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LPetrol.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LPetrol.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LPetrol.Dock = System.Windows.Forms.DockStyle.Left
        Me.LPetrol.Location = New System.Drawing.Point(71, 2)
        Me.LPetrol.Name = "LPetrol"
        Me.LPetrol.Size = New System.Drawing.Size(100, 24)
        Me.LPetrol.TabIndex = 443
        Me.LPetrol.Text = "0.00"
        '
        'LMrpValue
        '
        Me.LMrpValue.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LMrpValue.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LMrpValue.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LMrpValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.LMrpValue.Location = New System.Drawing.Point(2, 2)
        Me.LMrpValue.Name = "LMrpValue"
        Me.LMrpValue.Size = New System.Drawing.Size(69, 24)
        Me.LMrpValue.TabIndex = 442
        Me.LMrpValue.Text = "Petrol:"
        '
        'P8
        '
        Me.P8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.P8.Appearance.Options.UseBackColor = True
        Me.P8.Controls.Add(Me.TDate)
        Me.P8.Controls.Add(Me.Label81)
        Me.P8.Controls.Add(Me.Label45)
        Me.P8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P8.Location = New System.Drawing.Point(0, 563)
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
        Me.TDate.Location = New System.Drawing.Point(83, 2)
        Me.TDate.Name = "TDate"
        Me.TDate.Size = New System.Drawing.Size(266, 24)
        Me.TDate.TabIndex = 72
        Me.TDate.Text = "Sunday , 17 , May , 2015"
        '
        'Label81
        '
        Me.Label81.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label81.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label81.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label81.Location = New System.Drawing.Point(2, 2)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(81, 24)
        Me.Label81.TabIndex = 71
        Me.Label81.Text = "(Edit Date:F3)  "
        '
        'Label45
        '
        Me.Label45.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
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
        Me.PP7.Controls.Add(Me.LInvoicevalue)
        Me.PP7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PP7.Location = New System.Drawing.Point(0, 591)
        Me.PP7.Name = "PP7"
        Me.PP7.Size = New System.Drawing.Size(351, 111)
        Me.PP7.TabIndex = 464
        '
        'LInvoicevalue
        '
        Me.LInvoicevalue.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LInvoicevalue.Appearance.Font = New System.Drawing.Font("Tahoma", 39.75!, System.Drawing.FontStyle.Bold)
        Me.LInvoicevalue.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LInvoicevalue.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LInvoicevalue.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LInvoicevalue.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LInvoicevalue.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LInvoicevalue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LInvoicevalue.Location = New System.Drawing.Point(2, 2)
        Me.LInvoicevalue.Name = "LInvoicevalue"
        Me.LInvoicevalue.Size = New System.Drawing.Size(347, 107)
        Me.LInvoicevalue.TabIndex = 457
        Me.LInvoicevalue.Text = "0.00"
        '
        'PP8
        '
        Me.PP8.Appearance.BackColor = System.Drawing.Color.White
        Me.PP8.Appearance.Options.UseBackColor = True
        Me.PP8.Controls.Add(Me.Label29)
        Me.PP8.Controls.Add(Me.LPoint1)
        Me.PP8.Controls.Add(Me.TMessage)
        Me.PP8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PP8.Location = New System.Drawing.Point(0, 702)
        Me.PP8.Name = "PP8"
        Me.PP8.Size = New System.Drawing.Size(351, 28)
        Me.PP8.TabIndex = 463
        '
        'Label29
        '
        Me.Label29.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label29.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Location = New System.Drawing.Point(51, 2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(298, 24)
        Me.Label29.TabIndex = 411
        Me.Label29.Text = "Message"
        '
        'LPoint1
        '
        Me.LPoint1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPoint1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LPoint1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LPoint1.Location = New System.Drawing.Point(2, 2)
        Me.LPoint1.Name = "LPoint1"
        Me.LPoint1.Size = New System.Drawing.Size(49, 13)
        Me.LPoint1.TabIndex = 410
        Me.LPoint1.Text = "(Ctrl+M)"
        '
        'TMessage
        '
        Me.TMessage.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TMessage.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TMessage.Location = New System.Drawing.Point(2, 2)
        Me.TMessage.Name = "TMessage"
        Me.TMessage.Size = New System.Drawing.Size(0, 16)
        Me.TMessage.TabIndex = 409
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
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn9.HeaderText = "Rate"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn10.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn11.HeaderText = "Free"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 40
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn12.HeaderText = "Tax"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 45
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn13.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 75
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn14.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 120
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn15.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 120
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn16.HeaderText = "NETAMOUNT"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'NoEnterColumn1
        '
        Me.NoEnterColumn1.HeaderText = "Product"
        Me.NoEnterColumn1.Name = "NoEnterColumn1"
        Me.NoEnterColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NoEnterColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.NoEnterColumn1.Width = 160
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle22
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
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn21.HeaderText = "Pending Amount"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 150
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn22.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 250
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn23.HeaderText = "TowardVNO"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn23.Width = 150
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn24.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn25.HeaderText = "CID"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 113
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle28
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
        'MASTER_SALES
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1146, 748)
        Me.Controls.Add(Me.CenterPanel)
        Me.Controls.Add(Me.Panel3)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "MASTER_SALES"
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "PURCHASE"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel5.ResumeLayout(False)
        CType(Me.TextBox1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.TextBox3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CenterPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CenterPanel.ResumeLayout(False)
        CType(Me.Panel29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel29.ResumeLayout(False)
        CType(Me.PGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.HPnl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HPnl.ResumeLayout(False)
        CType(Me.PAccount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PAccount.ResumeLayout(False)
        CType(Me.TAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PDoctor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PDoctor.ResumeLayout(False)
        CType(Me.TVehicle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PTowardsVno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PTowardsVno.ResumeLayout(False)
        CType(Me.TTowardsvno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        CType(Me.PNL_SUMMARY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PNL_SUMMARY.ResumeLayout(False)
        CType(Me.PNL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PNL.ResumeLayout(False)
        CType(Me.Panel35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        CType(Me.CGRID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.P2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P2.ResumeLayout(False)
        Me.P2.PerformLayout()
        CType(Me.Panel22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel22.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.P1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P1.ResumeLayout(False)
        CType(Me.BTN_Salestype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel34, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel34.ResumeLayout(False)
        CType(Me.PP2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PP2.ResumeLayout(False)
        CType(Me.PP3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PP3.ResumeLayout(False)
        CType(Me.P8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P8.ResumeLayout(False)
        Me.P8.PerformLayout()
        CType(Me.PP7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PP7.ResumeLayout(False)
        CType(Me.PP8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PP8.ResumeLayout(False)
        Me.PP8.PerformLayout()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
