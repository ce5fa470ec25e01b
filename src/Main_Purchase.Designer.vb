<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_Purchase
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
        Me.components = New System.ComponentModel.Container()
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition21 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition23 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition27 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition28 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition31 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition32 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition33 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition34 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition22 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition24 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ColumnDefinition6 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition7 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition8 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LAccount = New DevExpress.XtraEditors.LabelControl()
        Me.LC1 = New DevExpress.XtraEditors.LabelControl()
        Me.LD1 = New DevExpress.XtraEditors.LabelControl()
        Me.LDebit = New DevExpress.XtraEditors.LabelControl()
        Me.BTNRefresh = New DevExpress.XtraEditors.LabelControl()
        Me.LCredit = New DevExpress.XtraEditors.LabelControl()
        Me.LDate = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_TYPE = New DevExpress.XtraEditors.LabelControl()
        Me.TLG = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.GV = New System.Windows.Forms.DataGridView()
        Me.Particular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Debit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Editbutton = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BTNBarcodePrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_SinglelineBarcode = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridAdjustmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditBatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditProduct = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BTNSaveTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTNFill = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.GridAdjustToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTG = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LC_PGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BTN_Newinvoice = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiscountLB = New DevExpress.XtraEditors.LabelControl()
        Me.EstNetamountLBL = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.TLG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.BTG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LC_PGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LayoutControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1010, 51)
        Me.PanelControl1.TabIndex = 0
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.LAccount)
        Me.LayoutControl1.Controls.Add(Me.LC1)
        Me.LayoutControl1.Controls.Add(Me.LD1)
        Me.LayoutControl1.Controls.Add(Me.LDebit)
        Me.LayoutControl1.Controls.Add(Me.BTNRefresh)
        Me.LayoutControl1.Controls.Add(Me.LCredit)
        Me.LayoutControl1.Controls.Add(Me.LDate)
        Me.LayoutControl1.Controls.Add(Me.PanelControl2)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(54, 175, 250, 350)
        Me.LayoutControl1.Root = Me.TLG
        Me.LayoutControl1.Size = New System.Drawing.Size(1010, 51)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LAccount
        '
        Me.LAccount.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAccount.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LAccount.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LAccount.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LAccount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LAccount.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LAccount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LAccount.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LAccount.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.LAccount.LineVisible = True
        Me.LAccount.Location = New System.Drawing.Point(315, 5)
        Me.LAccount.Name = "LAccount"
        Me.LAccount.Size = New System.Drawing.Size(230, 41)
        Me.LAccount.StyleController = Me.LayoutControl1
        Me.LAccount.TabIndex = 175
        Me.LAccount.Tag = "m3*"
        '
        'LC1
        '
        Me.LC1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LC1.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LC1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LC1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LC1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LC1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LC1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LC1.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LC1.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.LC1.LineVisible = True
        Me.LC1.Location = New System.Drawing.Point(729, 5)
        Me.LC1.Name = "LC1"
        Me.LC1.Size = New System.Drawing.Size(106, 41)
        Me.LC1.StyleController = Me.LayoutControl1
        Me.LC1.TabIndex = 175
        Me.LC1.Tag = "m3*"
        Me.LC1.Text = "Credit"
        '
        'LD1
        '
        Me.LD1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LD1.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LD1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LD1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LD1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LD1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LD1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LD1.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LD1.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.LD1.LineVisible = True
        Me.LD1.Location = New System.Drawing.Point(549, 5)
        Me.LD1.Name = "LD1"
        Me.LD1.Size = New System.Drawing.Size(86, 41)
        Me.LD1.StyleController = Me.LayoutControl1
        Me.LD1.TabIndex = 174
        Me.LD1.Tag = "m3*"
        Me.LD1.Text = "Debit"
        '
        'LDebit
        '
        Me.LDebit.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDebit.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LDebit.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LDebit.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LDebit.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LDebit.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LDebit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LDebit.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LDebit.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.LDebit.LineVisible = True
        Me.LDebit.Location = New System.Drawing.Point(639, 5)
        Me.LDebit.Name = "LDebit"
        Me.LDebit.Size = New System.Drawing.Size(86, 41)
        Me.LDebit.StyleController = Me.LayoutControl1
        Me.LDebit.TabIndex = 173
        Me.LDebit.Tag = "m3*"
        Me.LDebit.Text = "0.00"
        '
        'BTNRefresh
        '
        Me.BTNRefresh.Appearance.BackColor = System.Drawing.Color.Purple
        Me.BTNRefresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNRefresh.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNRefresh.Appearance.ForeColor = System.Drawing.Color.White
        Me.BTNRefresh.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNRefresh.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTNRefresh.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BTNRefresh.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BTNRefresh.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.BTNRefresh.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.BTNRefresh.LineVisible = True
        Me.BTNRefresh.Location = New System.Drawing.Point(949, 5)
        Me.BTNRefresh.Name = "BTNRefresh"
        Me.BTNRefresh.Size = New System.Drawing.Size(56, 41)
        Me.BTNRefresh.StyleController = Me.LayoutControl1
        Me.BTNRefresh.TabIndex = 175
        Me.BTNRefresh.Tag = "m3*"
        Me.BTNRefresh.Text = "Refresh"
        '
        'LCredit
        '
        Me.LCredit.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCredit.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LCredit.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LCredit.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LCredit.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LCredit.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LCredit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LCredit.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LCredit.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.LCredit.LineVisible = True
        Me.LCredit.Location = New System.Drawing.Point(839, 5)
        Me.LCredit.Name = "LCredit"
        Me.LCredit.Size = New System.Drawing.Size(106, 41)
        Me.LCredit.StyleController = Me.LayoutControl1
        Me.LCredit.TabIndex = 174
        Me.LCredit.Tag = "m3*"
        Me.LCredit.Text = "0.00"
        '
        'LDate
        '
        Me.LDate.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LDate.Location = New System.Drawing.Point(205, 5)
        Me.LDate.Name = "LDate"
        Me.LDate.Size = New System.Drawing.Size(106, 41)
        Me.LDate.StyleController = Me.LayoutControl1
        Me.LDate.TabIndex = 136
        Me.LDate.Text = "16/04/1989"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.BTN_TYPE)
        Me.PanelControl2.Location = New System.Drawing.Point(5, 5)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(196, 41)
        Me.PanelControl2.TabIndex = 1
        '
        'BTN_TYPE
        '
        Me.BTN_TYPE.Appearance.BackColor = System.Drawing.Color.Purple
        Me.BTN_TYPE.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_TYPE.Appearance.BorderColor = System.Drawing.Color.Red
        Me.BTN_TYPE.Appearance.Font = New System.Drawing.Font("Tahoma", 15.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_TYPE.Appearance.ForeColor = System.Drawing.Color.Yellow
        Me.BTN_TYPE.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTN_TYPE.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BTN_TYPE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_TYPE.Location = New System.Drawing.Point(2, 2)
        Me.BTN_TYPE.Name = "BTN_TYPE"
        Me.BTN_TYPE.Size = New System.Drawing.Size(192, 37)
        Me.BTN_TYPE.TabIndex = 4
        Me.BTN_TYPE.Text = "Accounts"
        '
        'TLG
        '
        Me.TLG.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.TLG.GroupBordersVisible = False
        Me.TLG.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem6, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem8, Me.LayoutControlItem7})
        Me.TLG.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.TLG.Location = New System.Drawing.Point(0, 0)
        Me.TLG.Name = "Root"
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition1.Width = 200.0R
        ColumnDefinition21.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition21.Width = 110.0R
        ColumnDefinition23.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition23.Width = 100.0R
        ColumnDefinition27.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition27.Width = 40.0R
        ColumnDefinition28.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition28.Width = 60.0R
        ColumnDefinition31.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition31.Width = 100.0R
        ColumnDefinition32.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition32.Width = 90.0R
        ColumnDefinition33.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition33.Width = 90.0R
        ColumnDefinition34.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition34.Width = 110.0R
        ColumnDefinition22.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition22.Width = 110.0R
        ColumnDefinition24.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition24.Width = 60.0R
        Me.TLG.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition21, ColumnDefinition23, ColumnDefinition27, ColumnDefinition28, ColumnDefinition31, ColumnDefinition32, ColumnDefinition33, ColumnDefinition34, ColumnDefinition22, ColumnDefinition24})
        RowDefinition1.Height = 100.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        Me.TLG.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1})
        Me.TLG.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.TLG.Size = New System.Drawing.Size(1010, 51)
        Me.TLG.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PanelControl2
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(29, 32)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(200, 45)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.LDate
        Me.LayoutControlItem6.Location = New System.Drawing.Point(200, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(20, 23)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem6.Size = New System.Drawing.Size(110, 45)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LCredit
        Me.LayoutControlItem2.Location = New System.Drawing.Point(834, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(24, 23)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnIndex = 9
        Me.LayoutControlItem2.Size = New System.Drawing.Size(110, 45)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTNRefresh
        Me.LayoutControlItem3.Location = New System.Drawing.Point(944, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(19, 17)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.OptionsTableLayoutItem.ColumnIndex = 10
        Me.LayoutControlItem3.Size = New System.Drawing.Size(60, 45)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.LDebit
        Me.LayoutControlItem4.Location = New System.Drawing.Point(634, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(24, 23)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.OptionsTableLayoutItem.ColumnIndex = 7
        Me.LayoutControlItem4.Size = New System.Drawing.Size(90, 45)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.LD1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(544, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(24, 23)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.OptionsTableLayoutItem.ColumnIndex = 6
        Me.LayoutControlItem5.Size = New System.Drawing.Size(90, 45)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.LC1
        Me.LayoutControlItem8.Location = New System.Drawing.Point(724, 0)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(24, 23)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.OptionsTableLayoutItem.ColumnIndex = 8
        Me.LayoutControlItem8.Size = New System.Drawing.Size(110, 45)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.LAccount
        Me.LayoutControlItem7.Location = New System.Drawing.Point(310, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(24, 23)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.OptionsTableLayoutItem.ColumnIndex = 2
        Me.LayoutControlItem7.OptionsTableLayoutItem.ColumnSpan = 4
        Me.LayoutControlItem7.Size = New System.Drawing.Size(234, 45)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.LayoutControl2)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl6.Location = New System.Drawing.Point(0, 51)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1010, 630)
        Me.PanelControl6.TabIndex = 1
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.PanelControl7)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(360, 304, 250, 350)
        Me.LayoutControl2.Root = Me.BTG
        Me.LayoutControl2.Size = New System.Drawing.Size(1006, 626)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'PanelControl7
        '
        Me.PanelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelControl7.Appearance.Options.UseFont = True
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.GV)
        Me.PanelControl7.Location = New System.Drawing.Point(7, 7)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(992, 612)
        Me.PanelControl7.TabIndex = 4
        '
        'GV
        '
        Me.GV.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.GV.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightYellow
        Me.GV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GV.BackgroundColor = System.Drawing.SystemColors.Control
        Me.GV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GV.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Green
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GV.ColumnHeadersHeight = 33
        Me.GV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Particular, Me.Debit, Me.Credit, Me.Editbutton})
        Me.GV.ContextMenuStrip = Me.ContextMenuStrip1
        Me.GV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GV.GridColor = System.Drawing.Color.SteelBlue
        Me.GV.Location = New System.Drawing.Point(0, 0)
        Me.GV.Name = "GV"
        Me.GV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GV.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GV.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GV.RowHeadersWidth = 50
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightCyan
        Me.GV.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.GV.RowTemplate.Height = 20
        Me.GV.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GV.Size = New System.Drawing.Size(992, 612)
        Me.GV.TabIndex = 135
        '
        'Particular
        '
        Me.Particular.FillWeight = 40.0!
        Me.Particular.HeaderText = "Particular"
        Me.Particular.Name = "Particular"
        '
        'Debit
        '
        Me.Debit.FillWeight = 25.0!
        Me.Debit.HeaderText = "Debit"
        Me.Debit.Name = "Debit"
        '
        'Credit
        '
        Me.Credit.FillWeight = 25.0!
        Me.Credit.HeaderText = "Credit"
        Me.Credit.Name = "Credit"
        '
        'Editbutton
        '
        Me.Editbutton.FillWeight = 13.0!
        Me.Editbutton.HeaderText = "Edit"
        Me.Editbutton.Name = "Editbutton"
        Me.Editbutton.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Editbutton.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Editbutton.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTNBarcodePrint, Me.BTN_SinglelineBarcode, Me.GridAdjustmentToolStripMenuItem, Me.InsertLineToolStripMenuItem, Me.ToolStripSeparator3, Me.CMSDelete, Me.ToolStripSeparator2, Me.EditBatch, Me.EditProduct, Me.ToolStripSeparator4, Me.BTNSaveTemplate, Me.BTNFill, Me.ToolStripSeparator1, Me.GridAdjustToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(206, 248)
        '
        'BTNBarcodePrint
        '
        Me.BTNBarcodePrint.Name = "BTNBarcodePrint"
        Me.BTNBarcodePrint.Size = New System.Drawing.Size(205, 22)
        Me.BTNBarcodePrint.Text = "Barcode Print"
        '
        'BTN_SinglelineBarcode
        '
        Me.BTN_SinglelineBarcode.Name = "BTN_SinglelineBarcode"
        Me.BTN_SinglelineBarcode.Size = New System.Drawing.Size(205, 22)
        Me.BTN_SinglelineBarcode.Text = "Single Line Barcode Print"
        '
        'GridAdjustmentToolStripMenuItem
        '
        Me.GridAdjustmentToolStripMenuItem.Name = "GridAdjustmentToolStripMenuItem"
        Me.GridAdjustmentToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.GridAdjustmentToolStripMenuItem.Text = "Grid Adjustment"
        '
        'InsertLineToolStripMenuItem
        '
        Me.InsertLineToolStripMenuItem.Name = "InsertLineToolStripMenuItem"
        Me.InsertLineToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.InsertLineToolStripMenuItem.Text = "Insert Line"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(202, 6)
        '
        'CMSDelete
        '
        Me.CMSDelete.Name = "CMSDelete"
        Me.CMSDelete.Size = New System.Drawing.Size(205, 22)
        Me.CMSDelete.Text = "DELETE"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(202, 6)
        '
        'EditBatch
        '
        Me.EditBatch.Name = "EditBatch"
        Me.EditBatch.Size = New System.Drawing.Size(205, 22)
        Me.EditBatch.Text = "Edit Batch"
        '
        'EditProduct
        '
        Me.EditProduct.Name = "EditProduct"
        Me.EditProduct.Size = New System.Drawing.Size(205, 22)
        Me.EditProduct.Text = "Edit Product"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(202, 6)
        '
        'BTNSaveTemplate
        '
        Me.BTNSaveTemplate.Name = "BTNSaveTemplate"
        Me.BTNSaveTemplate.Size = New System.Drawing.Size(205, 22)
        Me.BTNSaveTemplate.Text = "Template"
        '
        'BTNFill
        '
        Me.BTNFill.Name = "BTNFill"
        Me.BTNFill.Size = New System.Drawing.Size(205, 22)
        Me.BTNFill.Text = "Fill"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(202, 6)
        '
        'GridAdjustToolStripMenuItem
        '
        Me.GridAdjustToolStripMenuItem.Name = "GridAdjustToolStripMenuItem"
        Me.GridAdjustToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.GridAdjustToolStripMenuItem.Text = "GridAdjust"
        '
        'BTG
        '
        Me.BTG.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BTG.GroupBordersVisible = False
        Me.BTG.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LC_PGrid})
        Me.BTG.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.BTG.Location = New System.Drawing.Point(0, 0)
        Me.BTG.Name = "Root"
        ColumnDefinition6.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition6.Width = 60.0R
        ColumnDefinition7.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition7.Width = 40.0R
        ColumnDefinition8.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition8.Width = 200.0R
        Me.BTG.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition6, ColumnDefinition7, ColumnDefinition8})
        RowDefinition2.Height = 60.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition3.Height = 40.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition4.Height = 40.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.BTG.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition2, RowDefinition3, RowDefinition4})
        Me.BTG.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.BTG.Size = New System.Drawing.Size(1006, 626)
        Me.BTG.TextVisible = False
        '
        'LC_PGrid
        '
        Me.LC_PGrid.Control = Me.PanelControl7
        Me.LC_PGrid.Location = New System.Drawing.Point(0, 0)
        Me.LC_PGrid.Name = "LC_PGrid"
        Me.LC_PGrid.OptionsTableLayoutItem.ColumnSpan = 3
        Me.LC_PGrid.OptionsTableLayoutItem.RowSpan = 3
        Me.LC_PGrid.Size = New System.Drawing.Size(996, 616)
        Me.LC_PGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.LC_PGrid.TextVisible = False
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTN_Newinvoice})
        Me.ContextMenuStrip2.Name = "CMS"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(137, 26)
        '
        'BTN_Newinvoice
        '
        Me.BTN_Newinvoice.Name = "BTN_Newinvoice"
        Me.BTN_Newinvoice.Size = New System.Drawing.Size(136, 22)
        Me.BTN_Newinvoice.Text = "Newinvoice"
        '
        'DiscountLB
        '
        Me.DiscountLB.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.DiscountLB.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountLB.Appearance.ForeColor = System.Drawing.Color.Black
        Me.DiscountLB.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DiscountLB.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DiscountLB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiscountLB.Location = New System.Drawing.Point(93, 0)
        Me.DiscountLB.Name = "DiscountLB"
        Me.DiscountLB.Size = New System.Drawing.Size(95, 19)
        Me.DiscountLB.TabIndex = 74
        Me.DiscountLB.Text = "0.00"
        '
        'EstNetamountLBL
        '
        Me.EstNetamountLBL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EstNetamountLBL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EstNetamountLBL.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EstNetamountLBL.ForeColor = System.Drawing.Color.Black
        Me.EstNetamountLBL.Location = New System.Drawing.Point(39, 0)
        Me.EstNetamountLBL.Name = "EstNetamountLBL"
        Me.EstNetamountLBL.Size = New System.Drawing.Size(149, 20)
        Me.EstNetamountLBL.TabIndex = 77
        Me.EstNetamountLBL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Particular"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 471
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 25.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Debit"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 236
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 25.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Credit"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 235
        '
        'Main_Purchase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 681)
        Me.Controls.Add(Me.PanelControl6)
        Me.Controls.Add(Me.PanelControl1)
        Me.KeyPreview = True
        Me.Name = "Main_Purchase"
        Me.Text = "Master_Sales_Jwellary"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.TLG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.BTG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LC_PGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents TLG As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents BTG As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LC_PGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BTNSaveTemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTNFill As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridAdjustToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTNBarcodePrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_SinglelineBarcode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridAdjustmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertLineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMSDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditBatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents DiscountLB As DevExpress.XtraEditors.LabelControl
    Private WithEvents EstNetamountLBL As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BTN_Newinvoice As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents LD1 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LDebit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LDate As DevExpress.XtraEditors.LabelControl
    Private WithEvents LCredit As DevExpress.XtraEditors.LabelControl
    Public WithEvents GV As System.Windows.Forms.DataGridView
    Private WithEvents LC1 As DevExpress.XtraEditors.LabelControl
    Private WithEvents BTNRefresh As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_TYPE As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents LAccount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Particular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Debit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Editbutton As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
