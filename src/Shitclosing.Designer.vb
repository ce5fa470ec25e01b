Partial Class Shitclosing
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Shitclosing))
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.BackstageViewClientControl5 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.ADgv = New CyneRen.MyDataGridView()
        Me.AStatus = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ASNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AStarttime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ASalesman = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AProfession = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ACloseTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ASales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AOthersales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ATotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ACash = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ACard = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ACredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AUPI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AExpenses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AReceipt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AVar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ASClose = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cms_attendancce = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnREMOVESTAFF = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.BTNAttendance = New DevExpress.XtraEditors.SimpleButton()
        Me.BackstageViewClientControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.dgv = New CyneRen.MyDataGridView()
        Me.GSNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pumpname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Opening = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Closing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Testing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Balance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SalesRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.cms_nosil = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Removenosil = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.BTNAddNosil = New DevExpress.XtraEditors.SimpleButton()
        Me.BackstageViewClientControl4 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.REP_Panel = New DevExpress.XtraEditors.PanelControl()
        Me.CDgv = New CyneRen.MyDataGridView()
        Me.Csno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cstarttime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cpumpname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOpening = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cClosing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CTest = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CBalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CSales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cstatus = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LRDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.BTNLoadRegiste = New DevExpress.XtraEditors.SimpleButton()
        Me.BackstageViewClientControl2 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.CPDGV = New CyneRen.MyDataGridView()
        Me.CPStatus = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.CPsno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPStarttime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPSalesman = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPProfession = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPClosetime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPSales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPCash = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPCard = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPUPI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPExpense = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPVar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPSClose = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPReceipt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.CPDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.BTNClosed_Staff_Register = New DevExpress.XtraEditors.SimpleButton()
        Me.BackstageViewClientControl6 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.REPS_Panel = New DevExpress.XtraEditors.PanelControl()
        Me.BackstageViewClientControl3 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.Mdgv = New CyneRen.MyDataGridView()
        Me.msno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MSalesman = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mpetrol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mdiesel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mpower = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.msales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MDays = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mvari = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mhours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LMonth = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LCurrentShift = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BackstageViewItemSeparator1 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.ATTENDANCE_TAB = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.Shift_Entry_Register = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.Daily_Report = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.Today_Shift_Closed = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewItemSeparator5 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.BackstageViewTabItem1 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.Monthly_Attendance_Register = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewItemSeparator3 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.BTNRefresh = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BackstageViewItemSeparator4 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.BTNShiftopen = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BTNSHIFTCLOSE = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.LShift = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.LManager = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.tdate = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BackstageViewItemSeparator2 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.BackstageViewButtonItem1 = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.BackstageViewClientControl5.SuspendLayout()
        CType(Me.ADgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cms_attendancce.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        Me.BackstageViewClientControl1.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cms_nosil.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.BackstageViewClientControl4.SuspendLayout()
        CType(Me.REP_Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.REP_Panel.SuspendLayout()
        CType(Me.CDgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.BackstageViewClientControl2.SuspendLayout()
        CType(Me.CPDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.BackstageViewClientControl6.SuspendLayout()
        CType(Me.REPS_Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackstageViewClientControl3.SuspendLayout()
        CType(Me.Mdgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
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
        Me.LinkLabel7.Size = New System.Drawing.Size(0, 23)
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
        Me.LinkLabel8.Size = New System.Drawing.Size(0, 23)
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
        Me.LinkLabel9.Size = New System.Drawing.Size(0, 23)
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
        Me.LinkLabel10.Size = New System.Drawing.Size(0, 23)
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
        Me.LinkLabel51.Size = New System.Drawing.Size(0, 23)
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
        Me.LinkLabel52.Size = New System.Drawing.Size(0, 23)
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
        Me.LinkLabel53.Size = New System.Drawing.Size(0, 23)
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
        Me.LinkLabel54.Size = New System.Drawing.Size(0, 23)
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
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl5)
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl1)
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl4)
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl2)
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl6)
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl3)
        Me.BackstageViewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BackstageViewControl1.Items.Add(Me.LCurrentShift)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator1)
        Me.BackstageViewControl1.Items.Add(Me.ATTENDANCE_TAB)
        Me.BackstageViewControl1.Items.Add(Me.Shift_Entry_Register)
        Me.BackstageViewControl1.Items.Add(Me.Daily_Report)
        Me.BackstageViewControl1.Items.Add(Me.Today_Shift_Closed)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator5)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewTabItem1)
        Me.BackstageViewControl1.Items.Add(Me.Monthly_Attendance_Register)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator3)
        Me.BackstageViewControl1.Items.Add(Me.BTNRefresh)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator4)
        Me.BackstageViewControl1.Items.Add(Me.BTNShiftopen)
        Me.BackstageViewControl1.Items.Add(Me.BTNSHIFTCLOSE)
        Me.BackstageViewControl1.Items.Add(Me.LShift)
        Me.BackstageViewControl1.Items.Add(Me.LManager)
        Me.BackstageViewControl1.Items.Add(Me.tdate)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator2)
        Me.BackstageViewControl1.Location = New System.Drawing.Point(2, 2)
        Me.BackstageViewControl1.Name = "BackstageViewControl1"
        Me.BackstageViewControl1.SelectedTab = Me.ATTENDANCE_TAB
        Me.BackstageViewControl1.SelectedTabIndex = 2
        Me.BackstageViewControl1.Size = New System.Drawing.Size(1097, 518)
        Me.BackstageViewControl1.TabIndex = 0
        '
        'BackstageViewClientControl5
        '
        Me.BackstageViewClientControl5.Controls.Add(Me.ADgv)
        Me.BackstageViewClientControl5.Controls.Add(Me.PanelControl5)
        Me.BackstageViewClientControl5.Location = New System.Drawing.Point(180, 0)
        Me.BackstageViewClientControl5.Name = "BackstageViewClientControl5"
        Me.BackstageViewClientControl5.Size = New System.Drawing.Size(917, 518)
        Me.BackstageViewClientControl5.TabIndex = 5
        '
        'ADgv
        '
        Me.ADgv.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ADgv.AllowUserToAddRows = False
        Me.ADgv.AllowUserToResizeColumns = False
        Me.ADgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.ADgv.BackgroundColor = System.Drawing.Color.White
        Me.ADgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ADgv.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Brown
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ADgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.ADgv.ColumnHeadersHeight = 40
        Me.ADgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ADgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AStatus, Me.ASNo, Me.AStarttime, Me.ASalesman, Me.AProfession, Me.ACloseTime, Me.ASales, Me.AOthersales, Me.ATotal, Me.ACash, Me.ACard, Me.ACredit, Me.AUPI, Me.AExpenses, Me.AReceipt, Me.AVar, Me.ASClose})
        Me.ADgv.ContextMenuStrip = Me.cms_attendancce
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ADgv.DefaultCellStyle = DataGridViewCellStyle2
        Me.ADgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ADgv.GridColor = System.Drawing.Color.Green
        Me.ADgv.Location = New System.Drawing.Point(0, 38)
        Me.ADgv.Name = "ADgv"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ADgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.ADgv.RowHeadersVisible = False
        Me.ADgv.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.ADgv.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.ADgv.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADgv.RowTemplate.Height = 25
        Me.ADgv.Size = New System.Drawing.Size(917, 480)
        Me.ADgv.TabIndex = 10
        '
        'AStatus
        '
        Me.AStatus.FillWeight = 18.52517!
        Me.AStatus.HeaderText = "Status"
        Me.AStatus.Name = "AStatus"
        '
        'ASNo
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ASNo.DefaultCellStyle = DataGridViewCellStyle4
        Me.ASNo.FillWeight = 5.0!
        Me.ASNo.HeaderText = "SNo"
        Me.ASNo.Name = "ASNo"
        Me.ASNo.ReadOnly = True
        Me.ASNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AStarttime
        '
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AStarttime.DefaultCellStyle = DataGridViewCellStyle5
        Me.AStarttime.FillWeight = 15.0!
        Me.AStarttime.HeaderText = "Start@"
        Me.AStarttime.Name = "AStarttime"
        '
        'ASalesman
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.ASalesman.DefaultCellStyle = DataGridViewCellStyle6
        Me.ASalesman.FillWeight = 30.0!
        Me.ASalesman.HeaderText = "Particulars"
        Me.ASalesman.Name = "ASalesman"
        Me.ASalesman.ReadOnly = True
        Me.ASalesman.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ASalesman.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AProfession
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.AProfession.DefaultCellStyle = DataGridViewCellStyle7
        Me.AProfession.FillWeight = 20.0!
        Me.AProfession.HeaderText = "Profession"
        Me.AProfession.Name = "AProfession"
        Me.AProfession.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AProfession.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ACloseTime
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ACloseTime.DefaultCellStyle = DataGridViewCellStyle8
        Me.ACloseTime.FillWeight = 15.0!
        Me.ACloseTime.HeaderText = "Close@"
        Me.ACloseTime.Name = "ACloseTime"
        Me.ACloseTime.ReadOnly = True
        Me.ACloseTime.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ACloseTime.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ASales
        '
        Me.ASales.FillWeight = 15.0!
        Me.ASales.HeaderText = "Sales"
        Me.ASales.Name = "ASales"
        '
        'AOthersales
        '
        Me.AOthersales.FillWeight = 15.0!
        Me.AOthersales.HeaderText = "Other Sales"
        Me.AOthersales.Name = "AOthersales"
        '
        'ATotal
        '
        Me.ATotal.FillWeight = 15.0!
        Me.ATotal.HeaderText = "Total"
        Me.ATotal.Name = "ATotal"
        '
        'ACash
        '
        Me.ACash.FillWeight = 13.0!
        Me.ACash.HeaderText = "Cash"
        Me.ACash.Name = "ACash"
        '
        'ACard
        '
        Me.ACard.FillWeight = 10.0!
        Me.ACard.HeaderText = "Card"
        Me.ACard.Name = "ACard"
        '
        'ACredit
        '
        Me.ACredit.FillWeight = 10.0!
        Me.ACredit.HeaderText = "Credit"
        Me.ACredit.Name = "ACredit"
        '
        'AUPI
        '
        Me.AUPI.FillWeight = 10.0!
        Me.AUPI.HeaderText = "UPI"
        Me.AUPI.Name = "AUPI"
        '
        'AExpenses
        '
        Me.AExpenses.FillWeight = 10.0!
        Me.AExpenses.HeaderText = "Other Payment"
        Me.AExpenses.Name = "AExpenses"
        '
        'AReceipt
        '
        Me.AReceipt.FillWeight = 15.0!
        Me.AReceipt.HeaderText = "Other Receipt"
        Me.AReceipt.Name = "AReceipt"
        '
        'AVar
        '
        Me.AVar.FillWeight = 8.0!
        Me.AVar.HeaderText = "Vari (-/+)"
        Me.AVar.Name = "AVar"
        '
        'ASClose
        '
        Me.ASClose.FillWeight = 12.0!
        Me.ASClose.HeaderText = "Shift CloseBy"
        Me.ASClose.Name = "ASClose"
        Me.ASClose.Visible = False
        '
        'cms_attendancce
        '
        Me.cms_attendancce.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnREMOVESTAFF})
        Me.cms_attendancce.Name = "ContextMenuStrip1"
        Me.cms_attendancce.Size = New System.Drawing.Size(182, 26)
        '
        'btnREMOVESTAFF
        '
        Me.btnREMOVESTAFF.Name = "btnREMOVESTAFF"
        Me.btnREMOVESTAFF.Size = New System.Drawing.Size(181, 22)
        Me.btnREMOVESTAFF.Text = "Remove Attendance"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.LabelControl2)
        Me.PanelControl5.Controls.Add(Me.BTNAttendance)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(917, 38)
        Me.PanelControl5.TabIndex = 9
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl2.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(820, 34)
        Me.LabelControl2.TabIndex = 8
        Me.LabelControl2.Text = "Staff Attendance"
        '
        'BTNAttendance
        '
        Me.BTNAttendance.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNAttendance.Location = New System.Drawing.Point(822, 2)
        Me.BTNAttendance.Name = "BTNAttendance"
        Me.BTNAttendance.Size = New System.Drawing.Size(93, 34)
        Me.BTNAttendance.TabIndex = 0
        Me.BTNAttendance.Text = "Attendance"
        '
        'BackstageViewClientControl1
        '
        Me.BackstageViewClientControl1.Controls.Add(Me.dgv)
        Me.BackstageViewClientControl1.Controls.Add(Me.PanelControl1)
        Me.BackstageViewClientControl1.Location = New System.Drawing.Point(180, 0)
        Me.BackstageViewClientControl1.Name = "BackstageViewClientControl1"
        Me.BackstageViewClientControl1.Size = New System.Drawing.Size(917, 518)
        Me.BackstageViewClientControl1.TabIndex = 1
        '
        'dgv
        '
        Me.dgv.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToResizeColumns = False
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgv.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Brown
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgv.ColumnHeadersHeight = 40
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GSNo, Me.StartTime, Me.Pumpname, Me.Opening, Me.Closing, Me.Testing, Me.Balance, Me.SalesRate, Me.Sales, Me.Status})
        Me.dgv.ContextMenuStrip = Me.cms_nosil
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.GridColor = System.Drawing.Color.Green
        Me.dgv.Location = New System.Drawing.Point(0, 38)
        Me.dgv.Name = "dgv"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgv.RowHeadersVisible = False
        Me.dgv.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgv.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.dgv.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgv.RowTemplate.Height = 25
        Me.dgv.Size = New System.Drawing.Size(917, 480)
        Me.dgv.TabIndex = 9
        '
        'GSNo
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GSNo.DefaultCellStyle = DataGridViewCellStyle12
        Me.GSNo.FillWeight = 13.8469!
        Me.GSNo.HeaderText = "SNo"
        Me.GSNo.Name = "GSNo"
        Me.GSNo.ReadOnly = True
        Me.GSNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'StartTime
        '
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StartTime.DefaultCellStyle = DataGridViewCellStyle13
        Me.StartTime.FillWeight = 20.0!
        Me.StartTime.HeaderText = "Start@"
        Me.StartTime.Name = "StartTime"
        '
        'Pumpname
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Pumpname.DefaultCellStyle = DataGridViewCellStyle14
        Me.Pumpname.FillWeight = 30.0!
        Me.Pumpname.HeaderText = "Particulars"
        Me.Pumpname.Name = "Pumpname"
        Me.Pumpname.ReadOnly = True
        Me.Pumpname.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Pumpname.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Opening
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Opening.DefaultCellStyle = DataGridViewCellStyle15
        Me.Opening.FillWeight = 33.08066!
        Me.Opening.HeaderText = "Opening"
        Me.Opening.Name = "Opening"
        Me.Opening.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Opening.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Closing
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Closing.DefaultCellStyle = DataGridViewCellStyle16
        Me.Closing.FillWeight = 33.08066!
        Me.Closing.HeaderText = "Closing"
        Me.Closing.Name = "Closing"
        Me.Closing.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Closing.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Testing
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Testing.DefaultCellStyle = DataGridViewCellStyle17
        Me.Testing.FillWeight = 13.23226!
        Me.Testing.HeaderText = "Test"
        Me.Testing.Name = "Testing"
        Me.Testing.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Testing.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Balance
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Balance.DefaultCellStyle = DataGridViewCellStyle18
        Me.Balance.FillWeight = 29.11098!
        Me.Balance.HeaderText = "Balance"
        Me.Balance.Name = "Balance"
        Me.Balance.ReadOnly = True
        Me.Balance.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Balance.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SalesRate
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.SalesRate.DefaultCellStyle = DataGridViewCellStyle19
        Me.SalesRate.FillWeight = 17.20194!
        Me.SalesRate.HeaderText = "Rate"
        Me.SalesRate.Name = "SalesRate"
        Me.SalesRate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SalesRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Sales
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Sales.DefaultCellStyle = DataGridViewCellStyle20
        Me.Sales.FillWeight = 29.11098!
        Me.Sales.HeaderText = "Sales"
        Me.Sales.Name = "Sales"
        Me.Sales.ReadOnly = True
        Me.Sales.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Sales.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Status
        '
        Me.Status.FillWeight = 18.52517!
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        '
        'cms_nosil
        '
        Me.cms_nosil.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Removenosil})
        Me.cms_nosil.Name = "ContextMenuStrip1"
        Me.cms_nosil.Size = New System.Drawing.Size(148, 26)
        '
        'Removenosil
        '
        Me.Removenosil.Name = "Removenosil"
        Me.Removenosil.Size = New System.Drawing.Size(147, 22)
        Me.Removenosil.Text = "Remove Nosil"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.BTNAddNosil)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(917, 38)
        Me.PanelControl1.TabIndex = 8
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl5.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(820, 34)
        Me.LabelControl5.TabIndex = 9
        Me.LabelControl5.Text = "Pump Nosil Register"
        '
        'BTNAddNosil
        '
        Me.BTNAddNosil.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNAddNosil.Location = New System.Drawing.Point(822, 2)
        Me.BTNAddNosil.Name = "BTNAddNosil"
        Me.BTNAddNosil.Size = New System.Drawing.Size(93, 34)
        Me.BTNAddNosil.TabIndex = 0
        Me.BTNAddNosil.Text = "Add Nosil"
        '
        'BackstageViewClientControl4
        '
        Me.BackstageViewClientControl4.Controls.Add(Me.REP_Panel)
        Me.BackstageViewClientControl4.Location = New System.Drawing.Point(180, 0)
        Me.BackstageViewClientControl4.Name = "BackstageViewClientControl4"
        Me.BackstageViewClientControl4.Size = New System.Drawing.Size(917, 518)
        Me.BackstageViewClientControl4.TabIndex = 4
        '
        'REP_Panel
        '
        Me.REP_Panel.Controls.Add(Me.CDgv)
        Me.REP_Panel.Controls.Add(Me.PanelControl4)
        Me.REP_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.REP_Panel.Location = New System.Drawing.Point(0, 0)
        Me.REP_Panel.Name = "REP_Panel"
        Me.REP_Panel.Size = New System.Drawing.Size(917, 518)
        Me.REP_Panel.TabIndex = 14
        '
        'CDgv
        '
        Me.CDgv.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CDgv.AllowUserToAddRows = False
        Me.CDgv.AllowUserToResizeColumns = False
        Me.CDgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.CDgv.BackgroundColor = System.Drawing.Color.White
        Me.CDgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CDgv.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.Brown
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CDgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.CDgv.ColumnHeadersHeight = 40
        Me.CDgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.CDgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Csno, Me.Cstarttime, Me.cpumpname, Me.cOpening, Me.cClosing, Me.CTest, Me.CBalance, Me.CRate, Me.CSales, Me.Cstatus})
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CDgv.DefaultCellStyle = DataGridViewCellStyle22
        Me.CDgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CDgv.GridColor = System.Drawing.Color.Green
        Me.CDgv.Location = New System.Drawing.Point(2, 40)
        Me.CDgv.Name = "CDgv"
        Me.CDgv.ReadOnly = True
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CDgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.CDgv.RowHeadersVisible = False
        Me.CDgv.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.CDgv.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CDgv.RowTemplate.Height = 25
        Me.CDgv.Size = New System.Drawing.Size(913, 476)
        Me.CDgv.TabIndex = 10
        '
        'Csno
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Csno.DefaultCellStyle = DataGridViewCellStyle24
        Me.Csno.FillWeight = 13.8469!
        Me.Csno.HeaderText = "SNo"
        Me.Csno.Name = "Csno"
        Me.Csno.ReadOnly = True
        Me.Csno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Cstarttime
        '
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Cstarttime.DefaultCellStyle = DataGridViewCellStyle25
        Me.Cstarttime.FillWeight = 20.0!
        Me.Cstarttime.HeaderText = "Start@"
        Me.Cstarttime.Name = "Cstarttime"
        Me.Cstarttime.ReadOnly = True
        '
        'cpumpname
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.cpumpname.DefaultCellStyle = DataGridViewCellStyle26
        Me.cpumpname.FillWeight = 30.0!
        Me.cpumpname.HeaderText = "Particulars"
        Me.cpumpname.Name = "cpumpname"
        Me.cpumpname.ReadOnly = True
        Me.cpumpname.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.cpumpname.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cOpening
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cOpening.DefaultCellStyle = DataGridViewCellStyle27
        Me.cOpening.FillWeight = 33.08066!
        Me.cOpening.HeaderText = "Opening"
        Me.cOpening.Name = "cOpening"
        Me.cOpening.ReadOnly = True
        Me.cOpening.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.cOpening.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cClosing
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cClosing.DefaultCellStyle = DataGridViewCellStyle28
        Me.cClosing.FillWeight = 33.08066!
        Me.cClosing.HeaderText = "Closing"
        Me.cClosing.Name = "cClosing"
        Me.cClosing.ReadOnly = True
        Me.cClosing.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.cClosing.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CTest
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.CTest.DefaultCellStyle = DataGridViewCellStyle29
        Me.CTest.FillWeight = 13.23226!
        Me.CTest.HeaderText = "Test"
        Me.CTest.Name = "CTest"
        Me.CTest.ReadOnly = True
        Me.CTest.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CTest.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CBalance
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.CBalance.DefaultCellStyle = DataGridViewCellStyle30
        Me.CBalance.FillWeight = 29.11098!
        Me.CBalance.HeaderText = "Balance"
        Me.CBalance.Name = "CBalance"
        Me.CBalance.ReadOnly = True
        Me.CBalance.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CBalance.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CRate
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.CRate.DefaultCellStyle = DataGridViewCellStyle31
        Me.CRate.FillWeight = 17.20194!
        Me.CRate.HeaderText = "Rate"
        Me.CRate.Name = "CRate"
        Me.CRate.ReadOnly = True
        Me.CRate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CSales
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.CSales.DefaultCellStyle = DataGridViewCellStyle32
        Me.CSales.FillWeight = 29.11098!
        Me.CSales.HeaderText = "Sales"
        Me.CSales.Name = "CSales"
        Me.CSales.ReadOnly = True
        Me.CSales.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CSales.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Cstatus
        '
        Me.Cstatus.FillWeight = 18.52517!
        Me.Cstatus.HeaderText = "Status"
        Me.Cstatus.Name = "Cstatus"
        Me.Cstatus.ReadOnly = True
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.LabelControl6)
        Me.PanelControl4.Controls.Add(Me.LRDate)
        Me.PanelControl4.Controls.Add(Me.LabelControl4)
        Me.PanelControl4.Controls.Add(Me.BTNLoadRegiste)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(913, 38)
        Me.PanelControl4.TabIndex = 9
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl6.Location = New System.Drawing.Point(189, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(629, 34)
        Me.LabelControl6.TabIndex = 12
        Me.LabelControl6.Text = "Closed (Pump) Shift Register"
        '
        'LRDate
        '
        Me.LRDate.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LRDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LRDate.Dock = System.Windows.Forms.DockStyle.Left
        Me.LRDate.Location = New System.Drawing.Point(48, 2)
        Me.LRDate.Name = "LRDate"
        Me.LRDate.Size = New System.Drawing.Size(141, 34)
        Me.LRDate.TabIndex = 11
        Me.LRDate.Text = "LabelControl2"
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl4.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(46, 34)
        Me.LabelControl4.TabIndex = 10
        Me.LabelControl4.Text = "Date:"
        '
        'BTNLoadRegiste
        '
        Me.BTNLoadRegiste.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNLoadRegiste.Location = New System.Drawing.Point(818, 2)
        Me.BTNLoadRegiste.Name = "BTNLoadRegiste"
        Me.BTNLoadRegiste.Size = New System.Drawing.Size(93, 34)
        Me.BTNLoadRegiste.TabIndex = 5
        Me.BTNLoadRegiste.Text = "Load Register"
        '
        'BackstageViewClientControl2
        '
        Me.BackstageViewClientControl2.Controls.Add(Me.CPDGV)
        Me.BackstageViewClientControl2.Controls.Add(Me.PanelControl3)
        Me.BackstageViewClientControl2.Location = New System.Drawing.Point(180, 0)
        Me.BackstageViewClientControl2.Name = "BackstageViewClientControl2"
        Me.BackstageViewClientControl2.Size = New System.Drawing.Size(917, 518)
        Me.BackstageViewClientControl2.TabIndex = 2
        '
        'CPDGV
        '
        Me.CPDGV.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CPDGV.AllowUserToAddRows = False
        Me.CPDGV.AllowUserToResizeColumns = False
        Me.CPDGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.CPDGV.BackgroundColor = System.Drawing.Color.White
        Me.CPDGV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CPDGV.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.Brown
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CPDGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.CPDGV.ColumnHeadersHeight = 40
        Me.CPDGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.CPDGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CPStatus, Me.CPsno, Me.CPStarttime, Me.CPSalesman, Me.CPProfession, Me.CPClosetime, Me.CPSales, Me.CPCash, Me.CPCard, Me.CPCredit, Me.CPUPI, Me.CPExpense, Me.CPVar, Me.CPSClose, Me.CPReceipt})
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CPDGV.DefaultCellStyle = DataGridViewCellStyle34
        Me.CPDGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CPDGV.GridColor = System.Drawing.Color.Green
        Me.CPDGV.Location = New System.Drawing.Point(0, 38)
        Me.CPDGV.Name = "CPDGV"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CPDGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle35
        Me.CPDGV.RowHeadersVisible = False
        Me.CPDGV.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.CPDGV.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CPDGV.RowTemplate.Height = 25
        Me.CPDGV.Size = New System.Drawing.Size(917, 480)
        Me.CPDGV.TabIndex = 11
        '
        'CPStatus
        '
        Me.CPStatus.FillWeight = 18.52517!
        Me.CPStatus.HeaderText = "Status"
        Me.CPStatus.Name = "CPStatus"
        '
        'CPsno
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CPsno.DefaultCellStyle = DataGridViewCellStyle36
        Me.CPsno.FillWeight = 5.0!
        Me.CPsno.HeaderText = "SNo"
        Me.CPsno.Name = "CPsno"
        Me.CPsno.ReadOnly = True
        Me.CPsno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CPStarttime
        '
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CPStarttime.DefaultCellStyle = DataGridViewCellStyle37
        Me.CPStarttime.FillWeight = 15.0!
        Me.CPStarttime.HeaderText = "Start@"
        Me.CPStarttime.Name = "CPStarttime"
        '
        'CPSalesman
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CPSalesman.DefaultCellStyle = DataGridViewCellStyle38
        Me.CPSalesman.FillWeight = 30.0!
        Me.CPSalesman.HeaderText = "Particulars"
        Me.CPSalesman.Name = "CPSalesman"
        Me.CPSalesman.ReadOnly = True
        Me.CPSalesman.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CPSalesman.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CPProfession
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.CPProfession.DefaultCellStyle = DataGridViewCellStyle39
        Me.CPProfession.FillWeight = 20.0!
        Me.CPProfession.HeaderText = "Profession"
        Me.CPProfession.Name = "CPProfession"
        Me.CPProfession.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CPProfession.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CPClosetime
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CPClosetime.DefaultCellStyle = DataGridViewCellStyle40
        Me.CPClosetime.FillWeight = 15.0!
        Me.CPClosetime.HeaderText = "Close@"
        Me.CPClosetime.Name = "CPClosetime"
        Me.CPClosetime.ReadOnly = True
        Me.CPClosetime.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CPClosetime.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CPSales
        '
        Me.CPSales.FillWeight = 15.0!
        Me.CPSales.HeaderText = "Sales"
        Me.CPSales.Name = "CPSales"
        '
        'CPCash
        '
        Me.CPCash.FillWeight = 13.0!
        Me.CPCash.HeaderText = "Cash"
        Me.CPCash.Name = "CPCash"
        '
        'CPCard
        '
        Me.CPCard.FillWeight = 10.0!
        Me.CPCard.HeaderText = "Card"
        Me.CPCard.Name = "CPCard"
        '
        'CPCredit
        '
        Me.CPCredit.FillWeight = 10.0!
        Me.CPCredit.HeaderText = "Credit"
        Me.CPCredit.Name = "CPCredit"
        '
        'CPUPI
        '
        Me.CPUPI.FillWeight = 10.0!
        Me.CPUPI.HeaderText = "UPI"
        Me.CPUPI.Name = "CPUPI"
        '
        'CPExpense
        '
        Me.CPExpense.FillWeight = 10.0!
        Me.CPExpense.HeaderText = "Exp"
        Me.CPExpense.Name = "CPExpense"
        '
        'CPVar
        '
        Me.CPVar.FillWeight = 8.0!
        Me.CPVar.HeaderText = "Vari (-/+)"
        Me.CPVar.Name = "CPVar"
        '
        'CPSClose
        '
        Me.CPSClose.FillWeight = 12.0!
        Me.CPSClose.HeaderText = "Shift CloseBy"
        Me.CPSClose.Name = "CPSClose"
        Me.CPSClose.Visible = False
        '
        'CPReceipt
        '
        Me.CPReceipt.FillWeight = 15.0!
        Me.CPReceipt.HeaderText = "Receipt"
        Me.CPReceipt.Name = "CPReceipt"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.LabelControl7)
        Me.PanelControl3.Controls.Add(Me.CPDate)
        Me.PanelControl3.Controls.Add(Me.LabelControl3)
        Me.PanelControl3.Controls.Add(Me.BTNClosed_Staff_Register)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(917, 38)
        Me.PanelControl3.TabIndex = 9
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl7.Location = New System.Drawing.Point(184, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(638, 34)
        Me.LabelControl7.TabIndex = 13
        Me.LabelControl7.Text = "Closed (Staff) Attendance/Payout Register"
        '
        'CPDate
        '
        Me.CPDate.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CPDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CPDate.Dock = System.Windows.Forms.DockStyle.Left
        Me.CPDate.Location = New System.Drawing.Point(48, 2)
        Me.CPDate.Name = "CPDate"
        Me.CPDate.Size = New System.Drawing.Size(136, 34)
        Me.CPDate.TabIndex = 9
        Me.CPDate.Text = "LabelControl2"
        '
        'LabelControl3
        '
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl3.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(46, 34)
        Me.LabelControl3.TabIndex = 8
        Me.LabelControl3.Text = "Date:"
        '
        'BTNClosed_Staff_Register
        '
        Me.BTNClosed_Staff_Register.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNClosed_Staff_Register.Location = New System.Drawing.Point(822, 2)
        Me.BTNClosed_Staff_Register.Name = "BTNClosed_Staff_Register"
        Me.BTNClosed_Staff_Register.Size = New System.Drawing.Size(93, 34)
        Me.BTNClosed_Staff_Register.TabIndex = 0
        Me.BTNClosed_Staff_Register.Text = "Load Register"
        '
        'BackstageViewClientControl6
        '
        Me.BackstageViewClientControl6.Controls.Add(Me.REPS_Panel)
        Me.BackstageViewClientControl6.Location = New System.Drawing.Point(180, 0)
        Me.BackstageViewClientControl6.Name = "BackstageViewClientControl6"
        Me.BackstageViewClientControl6.Size = New System.Drawing.Size(917, 518)
        Me.BackstageViewClientControl6.TabIndex = 6
        '
        'REPS_Panel
        '
        Me.REPS_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.REPS_Panel.Location = New System.Drawing.Point(0, 0)
        Me.REPS_Panel.Name = "REPS_Panel"
        Me.REPS_Panel.Size = New System.Drawing.Size(917, 518)
        Me.REPS_Panel.TabIndex = 15
        '
        'BackstageViewClientControl3
        '
        Me.BackstageViewClientControl3.Controls.Add(Me.Mdgv)
        Me.BackstageViewClientControl3.Controls.Add(Me.PanelControl2)
        Me.BackstageViewClientControl3.Location = New System.Drawing.Point(180, 0)
        Me.BackstageViewClientControl3.Name = "BackstageViewClientControl3"
        Me.BackstageViewClientControl3.Size = New System.Drawing.Size(917, 518)
        Me.BackstageViewClientControl3.TabIndex = 3
        '
        'Mdgv
        '
        Me.Mdgv.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Mdgv.AllowUserToAddRows = False
        Me.Mdgv.AllowUserToResizeColumns = False
        Me.Mdgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Mdgv.BackgroundColor = System.Drawing.Color.White
        Me.Mdgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Mdgv.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.Brown
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle41.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Mdgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle41
        Me.Mdgv.ColumnHeadersHeight = 40
        Me.Mdgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Mdgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.msno, Me.MSalesman, Me.mpetrol, Me.mdiesel, Me.mpower, Me.msales, Me.MDays, Me.mvari, Me.mhours})
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Mdgv.DefaultCellStyle = DataGridViewCellStyle42
        Me.Mdgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mdgv.GridColor = System.Drawing.Color.Green
        Me.Mdgv.Location = New System.Drawing.Point(0, 38)
        Me.Mdgv.Name = "Mdgv"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle43.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle43.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Mdgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle43
        Me.Mdgv.RowHeadersVisible = False
        Me.Mdgv.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.Mdgv.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mdgv.RowTemplate.Height = 25
        Me.Mdgv.Size = New System.Drawing.Size(917, 480)
        Me.Mdgv.TabIndex = 10
        '
        'msno
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle44.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.msno.DefaultCellStyle = DataGridViewCellStyle44
        Me.msno.FillWeight = 13.8469!
        Me.msno.HeaderText = "SNo"
        Me.msno.Name = "msno"
        Me.msno.ReadOnly = True
        Me.msno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'MSalesman
        '
        Me.MSalesman.FillWeight = 40.0!
        Me.MSalesman.HeaderText = "Salesman"
        Me.MSalesman.Name = "MSalesman"
        '
        'mpetrol
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle45.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.mpetrol.DefaultCellStyle = DataGridViewCellStyle45
        Me.mpetrol.FillWeight = 33.08066!
        Me.mpetrol.HeaderText = "Petrol"
        Me.mpetrol.Name = "mpetrol"
        Me.mpetrol.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.mpetrol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'mdiesel
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.mdiesel.DefaultCellStyle = DataGridViewCellStyle46
        Me.mdiesel.FillWeight = 33.08066!
        Me.mdiesel.HeaderText = "Diesel"
        Me.mdiesel.Name = "mdiesel"
        Me.mdiesel.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.mdiesel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'mpower
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle47.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.mpower.DefaultCellStyle = DataGridViewCellStyle47
        Me.mpower.FillWeight = 13.23226!
        Me.mpower.HeaderText = "Power"
        Me.mpower.Name = "mpower"
        Me.mpower.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.mpower.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'msales
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle48.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.msales.DefaultCellStyle = DataGridViewCellStyle48
        Me.msales.FillWeight = 30.0!
        Me.msales.HeaderText = "Sales"
        Me.msales.Name = "msales"
        Me.msales.ReadOnly = True
        Me.msales.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.msales.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'MDays
        '
        Me.MDays.FillWeight = 17.20194!
        Me.MDays.HeaderText = "TDays"
        Me.MDays.Name = "MDays"
        '
        'mvari
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle49.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.mvari.DefaultCellStyle = DataGridViewCellStyle49
        Me.mvari.FillWeight = 17.20194!
        Me.mvari.HeaderText = "Vari"
        Me.mvari.Name = "mvari"
        Me.mvari.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.mvari.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'mhours
        '
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle50.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.mhours.DefaultCellStyle = DataGridViewCellStyle50
        Me.mhours.FillWeight = 29.11098!
        Me.mhours.HeaderText = "THours"
        Me.mhours.Name = "mhours"
        Me.mhours.ReadOnly = True
        Me.mhours.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.mhours.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl8)
        Me.PanelControl2.Controls.Add(Me.LMonth)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.SimpleButton1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(917, 38)
        Me.PanelControl2.TabIndex = 9
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl8.Location = New System.Drawing.Point(293, 2)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(529, 34)
        Me.LabelControl8.TabIndex = 14
        Me.LabelControl8.Text = "Month Attendance Register Statament"
        '
        'LMonth
        '
        Me.LMonth.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LMonth.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LMonth.Dock = System.Windows.Forms.DockStyle.Left
        Me.LMonth.Location = New System.Drawing.Point(48, 2)
        Me.LMonth.Name = "LMonth"
        Me.LMonth.Size = New System.Drawing.Size(245, 34)
        Me.LMonth.TabIndex = 2
        Me.LMonth.Text = "LabelControl2"
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl1.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(46, 34)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "  Month:"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Dock = System.Windows.Forms.DockStyle.Right
        Me.SimpleButton1.Location = New System.Drawing.Point(822, 2)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(93, 34)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Text = "Load Report"
        '
        'LCurrentShift
        '
        Me.LCurrentShift.Caption = "Date"
        Me.LCurrentShift.CaptionHorizontalAlignment = DevExpress.Utils.Drawing.ItemHorizontalAlignment.Center
        Me.LCurrentShift.Glyph = CType(resources.GetObject("LCurrentShift.Glyph"), System.Drawing.Image)
        Me.LCurrentShift.Name = "LCurrentShift"
        '
        'BackstageViewItemSeparator1
        '
        Me.BackstageViewItemSeparator1.Name = "BackstageViewItemSeparator1"
        '
        'ATTENDANCE_TAB
        '
        Me.ATTENDANCE_TAB.Caption = "Staff Attendance"
        Me.ATTENDANCE_TAB.ContentControl = Me.BackstageViewClientControl5
        Me.ATTENDANCE_TAB.Name = "ATTENDANCE_TAB"
        Me.ATTENDANCE_TAB.Selected = True
        '
        'Shift_Entry_Register
        '
        Me.Shift_Entry_Register.Caption = "Pump (Nosil) Register"
        Me.Shift_Entry_Register.ContentControl = Me.BackstageViewClientControl1
        Me.Shift_Entry_Register.Name = "Shift_Entry_Register"
        Me.Shift_Entry_Register.Selected = False
        '
        'Daily_Report
        '
        Me.Daily_Report.Caption = "Closed (Pump) Register"
        Me.Daily_Report.ContentControl = Me.BackstageViewClientControl4
        Me.Daily_Report.Name = "Daily_Report"
        Me.Daily_Report.Selected = False
        Me.Daily_Report.Visible = False
        '
        'Today_Shift_Closed
        '
        Me.Today_Shift_Closed.Caption = "Closed (Staff) Register"
        Me.Today_Shift_Closed.ContentControl = Me.BackstageViewClientControl2
        Me.Today_Shift_Closed.Name = "Today_Shift_Closed"
        Me.Today_Shift_Closed.Selected = False
        Me.Today_Shift_Closed.Visible = False
        '
        'BackstageViewItemSeparator5
        '
        Me.BackstageViewItemSeparator5.Name = "BackstageViewItemSeparator5"
        '
        'BackstageViewTabItem1
        '
        Me.BackstageViewTabItem1.Caption = "Daily Report"
        Me.BackstageViewTabItem1.ContentControl = Me.BackstageViewClientControl6
        Me.BackstageViewTabItem1.Name = "BackstageViewTabItem1"
        Me.BackstageViewTabItem1.Selected = False
        '
        'Monthly_Attendance_Register
        '
        Me.Monthly_Attendance_Register.Caption = "Monthly Attendance"
        Me.Monthly_Attendance_Register.ContentControl = Me.BackstageViewClientControl3
        Me.Monthly_Attendance_Register.Name = "Monthly_Attendance_Register"
        Me.Monthly_Attendance_Register.Selected = False
        '
        'BackstageViewItemSeparator3
        '
        Me.BackstageViewItemSeparator3.Name = "BackstageViewItemSeparator3"
        '
        'BTNRefresh
        '
        Me.BTNRefresh.Caption = "Refresh"
        Me.BTNRefresh.Name = "BTNRefresh"
        '
        'BackstageViewItemSeparator4
        '
        Me.BackstageViewItemSeparator4.Name = "BackstageViewItemSeparator4"
        '
        'BTNShiftopen
        '
        Me.BTNShiftopen.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNShiftopen.Appearance.Options.UseFont = True
        Me.BTNShiftopen.Caption = "Shift OPEN"
        Me.BTNShiftopen.Name = "BTNShiftopen"
        '
        'BTNSHIFTCLOSE
        '
        Me.BTNSHIFTCLOSE.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSHIFTCLOSE.Appearance.Options.UseFont = True
        Me.BTNSHIFTCLOSE.Caption = "Shift CLOSE"
        Me.BTNSHIFTCLOSE.Name = "BTNSHIFTCLOSE"
        '
        'LShift
        '
        Me.LShift.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LShift.Appearance.Options.UseFont = True
        Me.LShift.Caption = "Shift Info"
        Me.LShift.Name = "LShift"
        '
        'LManager
        '
        Me.LManager.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LManager.Appearance.Options.UseFont = True
        Me.LManager.Caption = "Manager"
        Me.LManager.Name = "LManager"
        '
        'tdate
        '
        Me.tdate.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tdate.Appearance.Options.UseFont = True
        Me.tdate.Caption = "date"
        Me.tdate.Name = "tdate"
        '
        'BackstageViewItemSeparator2
        '
        Me.BackstageViewItemSeparator2.Name = "BackstageViewItemSeparator2"
        '
        'BackstageViewButtonItem1
        '
        Me.BackstageViewButtonItem1.Caption = "Date"
        Me.BackstageViewButtonItem1.CaptionHorizontalAlignment = DevExpress.Utils.Drawing.ItemHorizontalAlignment.Center
        Me.BackstageViewButtonItem1.Glyph = CType(resources.GetObject("BackstageViewButtonItem1.Glyph"), System.Drawing.Image)
        Me.BackstageViewButtonItem1.Name = "BackstageViewButtonItem1"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn1.HeaderText = "SNo"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 90
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle52.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn2.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Pumpname"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle53.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn3.HeaderText = "Opening"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn4.HeaderText = "Closing"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn5.HeaderText = "Testing"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 109
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn6.HeaderText = "Balance"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'Shitclosing
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1101, 522)
        Me.Controls.Add(Me.PR_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Shitclosing"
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
        Me.BackstageViewClientControl5.ResumeLayout(False)
        CType(Me.ADgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cms_attendancce.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.BackstageViewClientControl1.ResumeLayout(False)
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cms_nosil.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.BackstageViewClientControl4.ResumeLayout(False)
        CType(Me.REP_Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.REP_Panel.ResumeLayout(False)
        CType(Me.CDgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.BackstageViewClientControl2.ResumeLayout(False)
        CType(Me.CPDGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.BackstageViewClientControl6.ResumeLayout(False)
        CType(Me.REPS_Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewClientControl3.ResumeLayout(False)
        CType(Me.Mdgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
