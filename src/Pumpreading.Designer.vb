<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Pumpreading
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Pumpreading))
    Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
    Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
    Me.BTN_Save = New DevExpress.XtraEditors.SimpleButton()
    Me.BTN_Dailyreport = New DevExpress.XtraEditors.SimpleButton()
    Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.PR_Panel = New DevExpress.XtraEditors.PanelControl()
    Me.PNL_2 = New DevExpress.XtraEditors.PanelControl()
    Me.dgv = New CyneRen.MyDataGridView()
    Me.GSNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.GPumpname = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.GOpening = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.GClosing = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.GTesting = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.GBalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.SRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.TotalSales = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Billing = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Missing = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Panel3 = New DevExpress.XtraEditors.PanelControl()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.PetrolTxt = New System.Windows.Forms.Label()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.DieselTxt = New System.Windows.Forms.Label()
    Me.tdate = New System.Windows.Forms.Button()
    Me.Panel7 = New DevExpress.XtraEditors.PanelControl()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.PNL_1 = New DevExpress.XtraEditors.PanelControl()
    Me.DGV2 = New CyneRen.MyDataGridView()
    Me.Product = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Panel10 = New DevExpress.XtraEditors.PanelControl()
    Me.Label14 = New System.Windows.Forms.Label()
    Me.REP_Panel = New DevExpress.XtraEditors.PanelControl()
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
    CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl1.SuspendLayout()
    CType(Me.PR_Panel, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PR_Panel.SuspendLayout()
    CType(Me.PNL_2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PNL_2.SuspendLayout()
    CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Panel3, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel3.SuspendLayout()
    CType(Me.Panel7, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel7.SuspendLayout()
    CType(Me.PNL_1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PNL_1.SuspendLayout()
    CType(Me.DGV2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Panel10, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel10.SuspendLayout()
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
    'PanelControl1
    '
    Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.PanelControl1.Controls.Add(Me.BTN_Save)
    Me.PanelControl1.Controls.Add(Me.BTN_Dailyreport)
    Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
    Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
    Me.PanelControl1.Name = "PanelControl1"
    Me.PanelControl1.Size = New System.Drawing.Size(1101, 38)
    Me.PanelControl1.TabIndex = 4
    '
    'BTN_Save
    '
    Me.BTN_Save.Dock = System.Windows.Forms.DockStyle.Right
    Me.BTN_Save.Image = CType(resources.GetObject("BTN_Save.Image"), System.Drawing.Image)
    Me.BTN_Save.Location = New System.Drawing.Point(934, 0)
    Me.BTN_Save.Name = "BTN_Save"
    Me.BTN_Save.Size = New System.Drawing.Size(167, 38)
    Me.BTN_Save.TabIndex = 47
    Me.BTN_Save.Text = "Save Entries"
    '
    'BTN_Dailyreport
    '
    Me.BTN_Dailyreport.Dock = System.Windows.Forms.DockStyle.Left
    Me.BTN_Dailyreport.Image = CType(resources.GetObject("BTN_Dailyreport.Image"), System.Drawing.Image)
    Me.BTN_Dailyreport.Location = New System.Drawing.Point(0, 0)
    Me.BTN_Dailyreport.Name = "BTN_Dailyreport"
    Me.BTN_Dailyreport.Size = New System.Drawing.Size(171, 38)
    Me.BTN_Dailyreport.TabIndex = 44
    Me.BTN_Dailyreport.Text = "Daily Report"
    '
    'DataGridViewTextBoxColumn1
    '
    DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
    Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle49
    Me.DataGridViewTextBoxColumn1.HeaderText = "SNo"
    Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
    Me.DataGridViewTextBoxColumn1.Width = 90
    '
    'DataGridViewTextBoxColumn2
    '
    DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
    DataGridViewCellStyle50.ForeColor = System.Drawing.Color.Blue
    Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle50
    Me.DataGridViewTextBoxColumn2.FillWeight = 150.0!
    Me.DataGridViewTextBoxColumn2.HeaderText = "Pumpname"
    Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
    Me.DataGridViewTextBoxColumn2.ReadOnly = True
    Me.DataGridViewTextBoxColumn2.Width = 200
    '
    'DataGridViewTextBoxColumn3
    '
    DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
    DataGridViewCellStyle51.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle51
    Me.DataGridViewTextBoxColumn3.HeaderText = "Opening"
    Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
    Me.DataGridViewTextBoxColumn3.ReadOnly = True
    Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn3.Width = 150
    '
    'DataGridViewTextBoxColumn4
    '
    DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
    Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle52
    Me.DataGridViewTextBoxColumn4.HeaderText = "Closing"
    Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
    Me.DataGridViewTextBoxColumn4.Width = 150
    '
    'DataGridViewTextBoxColumn5
    '
    DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
    Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle53
    Me.DataGridViewTextBoxColumn5.HeaderText = "Testing"
    Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
    Me.DataGridViewTextBoxColumn5.Width = 109
    '
    'DataGridViewTextBoxColumn6
    '
    DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
    Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle54
    Me.DataGridViewTextBoxColumn6.HeaderText = "Balance"
    Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
    Me.DataGridViewTextBoxColumn6.ReadOnly = True
    Me.DataGridViewTextBoxColumn6.Width = 150
    '
    'PR_Panel
    '
    Me.PR_Panel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.PR_Panel.Controls.Add(Me.PNL_2)
    Me.PR_Panel.Controls.Add(Me.PNL_1)
    Me.PR_Panel.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PR_Panel.Location = New System.Drawing.Point(0, 38)
    Me.PR_Panel.Name = "PR_Panel"
    Me.PR_Panel.Size = New System.Drawing.Size(1101, 484)
    Me.PR_Panel.TabIndex = 12
    '
    'PNL_2
    '
    Me.PNL_2.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.PNL_2.Appearance.Options.UseBackColor = True
    Me.PNL_2.Controls.Add(Me.dgv)
    Me.PNL_2.Controls.Add(Me.Panel3)
    Me.PNL_2.Controls.Add(Me.Panel7)
    Me.PNL_2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PNL_2.Location = New System.Drawing.Point(0, 0)
    Me.PNL_2.Name = "PNL_2"
    Me.PNL_2.Padding = New System.Windows.Forms.Padding(2)
    Me.PNL_2.Size = New System.Drawing.Size(722, 484)
    Me.PNL_2.TabIndex = 14
    Me.PNL_2.Tag = "Date,Party,User,Company Report"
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
    Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GSNo, Me.GPumpname, Me.GOpening, Me.GClosing, Me.GTesting, Me.GBalance, Me.SRate, Me.TotalSales, Me.Billing, Me.Missing})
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
    Me.dgv.Location = New System.Drawing.Point(4, 61)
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
    Me.dgv.RowTemplate.Height = 25
    Me.dgv.Size = New System.Drawing.Size(714, 419)
    Me.dgv.TabIndex = 4
    '
    'GSNo
    '
    DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
    DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 8.0!)
    Me.GSNo.DefaultCellStyle = DataGridViewCellStyle12
    Me.GSNo.FillWeight = 10.4645!
    Me.GSNo.HeaderText = "SNo"
    Me.GSNo.Name = "GSNo"
    Me.GSNo.ReadOnly = True
    Me.GSNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'GPumpname
    '
    DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
    DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 9.0!)
    Me.GPumpname.DefaultCellStyle = DataGridViewCellStyle13
    Me.GPumpname.FillWeight = 28.0!
    Me.GPumpname.HeaderText = "Pumpname"
    Me.GPumpname.Name = "GPumpname"
    Me.GPumpname.ReadOnly = True
    Me.GPumpname.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.GPumpname.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'GOpening
    '
    DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
    DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.0!)
    Me.GOpening.DefaultCellStyle = DataGridViewCellStyle6
    Me.GOpening.FillWeight = 25.0!
    Me.GOpening.HeaderText = "Opening"
    Me.GOpening.Name = "GOpening"
    Me.GOpening.ReadOnly = True
    Me.GOpening.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.GOpening.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'GClosing
    '
    DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
    DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.0!)
    Me.GClosing.DefaultCellStyle = DataGridViewCellStyle7
    Me.GClosing.FillWeight = 25.0!
    Me.GClosing.HeaderText = "Closing"
    Me.GClosing.Name = "GClosing"
    Me.GClosing.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.GClosing.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'GTesting
    '
    DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
    DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.0!)
    Me.GTesting.DefaultCellStyle = DataGridViewCellStyle8
    Me.GTesting.FillWeight = 10.0!
    Me.GTesting.HeaderText = "Test"
    Me.GTesting.Name = "GTesting"
    Me.GTesting.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.GTesting.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'GBalance
    '
    DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
    DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 8.0!)
    Me.GBalance.DefaultCellStyle = DataGridViewCellStyle14
    Me.GBalance.FillWeight = 22.0!
    Me.GBalance.HeaderText = "Balance"
    Me.GBalance.Name = "GBalance"
    Me.GBalance.ReadOnly = True
    Me.GBalance.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.GBalance.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'SRate
    '
    DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
    DataGridViewCellStyle15.Font = New System.Drawing.Font("Tahoma", 8.0!)
    Me.SRate.DefaultCellStyle = DataGridViewCellStyle15
    Me.SRate.FillWeight = 13.0!
    Me.SRate.HeaderText = "Rate"
    Me.SRate.Name = "SRate"
    Me.SRate.ReadOnly = True
    Me.SRate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.SRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'TotalSales
    '
    DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
    DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 8.0!)
    Me.TotalSales.DefaultCellStyle = DataGridViewCellStyle16
    Me.TotalSales.FillWeight = 22.0!
    Me.TotalSales.HeaderText = "Amount"
    Me.TotalSales.Name = "TotalSales"
    Me.TotalSales.ReadOnly = True
    Me.TotalSales.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.TotalSales.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Billing
    '
    DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
    DataGridViewCellStyle17.Font = New System.Drawing.Font("Tahoma", 8.0!)
    Me.Billing.DefaultCellStyle = DataGridViewCellStyle17
    Me.Billing.FillWeight = 17.0!
    Me.Billing.HeaderText = "Bill Qty"
    Me.Billing.Name = "Billing"
    Me.Billing.ReadOnly = True
    Me.Billing.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Billing.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Missing
    '
    DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
    DataGridViewCellStyle18.Font = New System.Drawing.Font("Tahoma", 8.0!)
    Me.Missing.DefaultCellStyle = DataGridViewCellStyle18
    Me.Missing.FillWeight = 15.0!
    Me.Missing.HeaderText = "Missed Qty"
    Me.Missing.Name = "Missing"
    Me.Missing.ReadOnly = True
    Me.Missing.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Missing.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Panel3
    '
    Me.Panel3.Appearance.BackColor = System.Drawing.Color.LimeGreen
    Me.Panel3.Appearance.Options.UseBackColor = True
    Me.Panel3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.Panel3.Controls.Add(Me.Label10)
    Me.Panel3.Controls.Add(Me.Label7)
    Me.Panel3.Controls.Add(Me.PetrolTxt)
    Me.Panel3.Controls.Add(Me.Label12)
    Me.Panel3.Controls.Add(Me.DieselTxt)
    Me.Panel3.Controls.Add(Me.tdate)
    Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel3.Location = New System.Drawing.Point(4, 31)
    Me.Panel3.Name = "Panel3"
    Me.Panel3.Size = New System.Drawing.Size(714, 30)
    Me.Panel3.TabIndex = 3
    '
    'Label10
    '
    Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
    Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label10.ForeColor = System.Drawing.Color.Chartreuse
    Me.Label10.Location = New System.Drawing.Point(276, 0)
    Me.Label10.Margin = New System.Windows.Forms.Padding(0)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(90, 30)
    Me.Label10.TabIndex = 41
    Me.Label10.Text = "Enter Actual"
    Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label7
    '
    Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
    Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label7.ForeColor = System.Drawing.Color.White
    Me.Label7.Location = New System.Drawing.Point(366, 0)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(93, 30)
    Me.Label7.TabIndex = 40
    Me.Label7.Text = "Petrol Stock:"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'PetrolTxt
    '
    Me.PetrolTxt.BackColor = System.Drawing.Color.Brown
    Me.PetrolTxt.Dock = System.Windows.Forms.DockStyle.Right
    Me.PetrolTxt.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.PetrolTxt.ForeColor = System.Drawing.Color.White
    Me.PetrolTxt.Location = New System.Drawing.Point(459, 0)
    Me.PetrolTxt.Name = "PetrolTxt"
    Me.PetrolTxt.Size = New System.Drawing.Size(84, 30)
    Me.PetrolTxt.TabIndex = 39
    Me.PetrolTxt.Text = "0.00"
    Me.PetrolTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label12
    '
    Me.Label12.Dock = System.Windows.Forms.DockStyle.Right
    Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label12.ForeColor = System.Drawing.Color.White
    Me.Label12.Location = New System.Drawing.Point(543, 0)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(92, 30)
    Me.Label12.TabIndex = 38
    Me.Label12.Text = "Diesel Stock:"
    Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'DieselTxt
    '
    Me.DieselTxt.BackColor = System.Drawing.Color.Brown
    Me.DieselTxt.Dock = System.Windows.Forms.DockStyle.Right
    Me.DieselTxt.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.DieselTxt.ForeColor = System.Drawing.Color.White
    Me.DieselTxt.Location = New System.Drawing.Point(635, 0)
    Me.DieselTxt.Name = "DieselTxt"
    Me.DieselTxt.Size = New System.Drawing.Size(79, 30)
    Me.DieselTxt.TabIndex = 37
    Me.DieselTxt.Text = "0.00"
    Me.DieselTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'tdate
    '
    Me.tdate.BackColor = System.Drawing.Color.Brown
    Me.tdate.Dock = System.Windows.Forms.DockStyle.Left
    Me.tdate.FlatAppearance.BorderSize = 0
    Me.tdate.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
    Me.tdate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
    Me.tdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.tdate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.tdate.ForeColor = System.Drawing.Color.White
    Me.tdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.tdate.Location = New System.Drawing.Point(0, 0)
    Me.tdate.Name = "tdate"
    Me.tdate.Size = New System.Drawing.Size(189, 30)
    Me.tdate.TabIndex = 23
    Me.tdate.UseVisualStyleBackColor = False
    '
    'Panel7
    '
    Me.Panel7.Appearance.BackColor = System.Drawing.Color.DarkGreen
    Me.Panel7.Appearance.Options.UseBackColor = True
    Me.Panel7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.Panel7.Controls.Add(Me.Label1)
    Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel7.Location = New System.Drawing.Point(4, 4)
    Me.Panel7.Name = "Panel7"
    Me.Panel7.Size = New System.Drawing.Size(714, 27)
    Me.Panel7.TabIndex = 2
    '
    'Label1
    '
    Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.Color.White
    Me.Label1.Location = New System.Drawing.Point(0, 0)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(714, 27)
    Me.Label1.TabIndex = 39
    Me.Label1.Text = "Petrol Pump Reading Process"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'PNL_1
    '
    Me.PNL_1.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.PNL_1.Appearance.Options.UseBackColor = True
    Me.PNL_1.Controls.Add(Me.DGV2)
    Me.PNL_1.Controls.Add(Me.Panel10)
    Me.PNL_1.Dock = System.Windows.Forms.DockStyle.Right
    Me.PNL_1.Location = New System.Drawing.Point(722, 0)
    Me.PNL_1.Name = "PNL_1"
    Me.PNL_1.Padding = New System.Windows.Forms.Padding(2)
    Me.PNL_1.Size = New System.Drawing.Size(379, 484)
    Me.PNL_1.TabIndex = 13
    Me.PNL_1.Tag = "Date,Party,User,Company Report"
    '
    'DGV2
    '
    Me.DGV2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
    Me.DGV2.AllowUserToAddRows = False
    Me.DGV2.AllowUserToResizeColumns = False
    Me.DGV2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
    Me.DGV2.BackgroundColor = System.Drawing.Color.White
    Me.DGV2.BorderStyle = System.Windows.Forms.BorderStyle.None
    DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle19.BackColor = System.Drawing.Color.Brown
    DataGridViewCellStyle19.Font = New System.Drawing.Font("Tahoma", 8.25!)
    DataGridViewCellStyle19.ForeColor = System.Drawing.Color.White
    DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.DGV2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
    Me.DGV2.ColumnHeadersHeight = 25
    Me.DGV2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Product, Me.Qty, Me.Amount})
    DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
    DataGridViewCellStyle20.Font = New System.Drawing.Font("Tahoma", 8.25!)
    DataGridViewCellStyle20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
    DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DGV2.DefaultCellStyle = DataGridViewCellStyle20
    Me.DGV2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.DGV2.GridColor = System.Drawing.Color.Green
    Me.DGV2.Location = New System.Drawing.Point(4, 33)
    Me.DGV2.Name = "DGV2"
    DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle21.Font = New System.Drawing.Font("Tahoma", 8.25!)
    DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.DGV2.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
    Me.DGV2.RowHeadersVisible = False
    Me.DGV2.RowTemplate.Height = 20
    Me.DGV2.Size = New System.Drawing.Size(371, 447)
    Me.DGV2.TabIndex = 4
    '
    'Product
    '
    DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
    Me.Product.DefaultCellStyle = DataGridViewCellStyle55
    Me.Product.FillWeight = 30.0!
    Me.Product.HeaderText = "Product"
    Me.Product.Name = "Product"
    Me.Product.ReadOnly = True
    '
    'Qty
    '
    DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
    Me.Qty.DefaultCellStyle = DataGridViewCellStyle22
    Me.Qty.FillWeight = 10.0!
    Me.Qty.HeaderText = "Qty"
    Me.Qty.Name = "Qty"
    '
    'Amount
    '
    DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
    Me.Amount.DefaultCellStyle = DataGridViewCellStyle23
    Me.Amount.FillWeight = 20.0!
    Me.Amount.HeaderText = "Amount"
    Me.Amount.Name = "Amount"
    '
    'Panel10
    '
    Me.Panel10.Appearance.BackColor = System.Drawing.Color.DarkGreen
    Me.Panel10.Appearance.Options.UseBackColor = True
    Me.Panel10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.Panel10.Controls.Add(Me.Label14)
    Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel10.Location = New System.Drawing.Point(4, 4)
    Me.Panel10.Name = "Panel10"
    Me.Panel10.Size = New System.Drawing.Size(371, 29)
    Me.Panel10.TabIndex = 2
    '
    'Label14
    '
    Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Label14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label14.ForeColor = System.Drawing.Color.White
    Me.Label14.Location = New System.Drawing.Point(0, 0)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(371, 29)
    Me.Label14.TabIndex = 39
    Me.Label14.Text = "Sales Comparision Table"
    Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'REP_Panel
    '
    Me.REP_Panel.Dock = System.Windows.Forms.DockStyle.Right
    Me.REP_Panel.Location = New System.Drawing.Point(1091, 38)
    Me.REP_Panel.Name = "REP_Panel"
    Me.REP_Panel.Size = New System.Drawing.Size(10, 484)
    Me.REP_Panel.TabIndex = 13
    '
    'Pumpreading
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.ClientSize = New System.Drawing.Size(1101, 522)
    Me.Controls.Add(Me.REP_Panel)
    Me.Controls.Add(Me.PR_Panel)
    Me.Controls.Add(Me.PanelControl1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "Pumpreading"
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
    CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelControl1.ResumeLayout(False)
    CType(Me.PR_Panel, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PR_Panel.ResumeLayout(False)
    CType(Me.PNL_2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PNL_2.ResumeLayout(False)
    CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Panel3, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel3.ResumeLayout(False)
    CType(Me.Panel7, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel7.ResumeLayout(False)
    CType(Me.PNL_1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PNL_1.ResumeLayout(False)
    CType(Me.DGV2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Panel10, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel10.ResumeLayout(False)
    CType(Me.REP_Panel, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents Panel5 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents LinkLabel11 As System.Windows.Forms.LinkLabel
  Friend WithEvents LinkLabel12 As System.Windows.Forms.LinkLabel
  Friend WithEvents LinkLabel13 As System.Windows.Forms.LinkLabel
  Friend WithEvents LinkLabel14 As System.Windows.Forms.LinkLabel
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Panel4 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
  Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
  Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
  Friend WithEvents LinkLabel10 As System.Windows.Forms.LinkLabel
  Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents Panel14 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents LinkLabel47 As System.Windows.Forms.LinkLabel
  Friend WithEvents LinkLabel48 As System.Windows.Forms.LinkLabel
  Friend WithEvents LinkLabel49 As System.Windows.Forms.LinkLabel
  Friend WithEvents LinkLabel50 As System.Windows.Forms.LinkLabel
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents Panel15 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents LinkLabel51 As System.Windows.Forms.LinkLabel
  Friend WithEvents LinkLabel52 As System.Windows.Forms.LinkLabel
  Friend WithEvents LinkLabel53 As System.Windows.Forms.LinkLabel
  Friend WithEvents LinkLabel54 As System.Windows.Forms.LinkLabel
  Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents BTN_Dailyreport As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents BTN_Save As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents PR_Panel As DevExpress.XtraEditors.PanelControl
  Friend WithEvents PNL_2 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents dgv As MyDataGridView
  Friend WithEvents GSNo As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents GPumpname As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents GOpening As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents GClosing As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents GTesting As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents GBalance As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents SRate As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents TotalSales As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Billing As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Missing As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Panel3 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents PetrolTxt As System.Windows.Forms.Label
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents DieselTxt As System.Windows.Forms.Label
  Friend WithEvents tdate As System.Windows.Forms.Button
  Friend WithEvents Panel7 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents PNL_1 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents DGV2 As MyDataGridView
  Friend WithEvents Product As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Panel10 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents REP_Panel As DevExpress.XtraEditors.PanelControl
End Class
