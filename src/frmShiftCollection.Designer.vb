<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShiftCollection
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.T2000 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.V1 = New DevExpress.XtraEditors.LabelControl()
        Me.V2 = New DevExpress.XtraEditors.LabelControl()
        Me.V5 = New DevExpress.XtraEditors.LabelControl()
        Me.V10 = New DevExpress.XtraEditors.LabelControl()
        Me.V20 = New DevExpress.XtraEditors.LabelControl()
        Me.V50 = New DevExpress.XtraEditors.LabelControl()
        Me.V100 = New DevExpress.XtraEditors.LabelControl()
        Me.V200 = New DevExpress.XtraEditors.LabelControl()
        Me.V500 = New DevExpress.XtraEditors.LabelControl()
        Me.V2000 = New DevExpress.XtraEditors.LabelControl()
        Me.T1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.T2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.T5 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.T10 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.T20 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.T50 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.T100 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.T200 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.T500 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.TExpense = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.BTNCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNOk = New DevExpress.XtraEditors.SimpleButton()
        Me.LVariance = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LAMOUNT = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LBalance = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LCREDIT = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LUPI = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LCARD = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.TCASH = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.DGV = New CyneRen.MyDataGridView()
        Me.TName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.TRECEIPTS = New DevExpress.XtraEditors.TextEdit()
        Me.RECEIPTS = New DevExpress.XtraEditors.LabelControl()
        Me.TOTHERSALES = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.T2000.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.T1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T50.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T100.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T200.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T500.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.TExpense.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LVariance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LAMOUNT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCREDIT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LUPI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCARD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TCASH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TRECEIPTS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TOTHERSALES.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T2000
        '
        Me.T2000.Location = New System.Drawing.Point(53, 29)
        Me.T2000.Name = "T2000"
        Me.T2000.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.T2000.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2000.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.T2000.Properties.Appearance.Options.UseBackColor = True
        Me.T2000.Properties.Appearance.Options.UseFont = True
        Me.T2000.Properties.Appearance.Options.UseForeColor = True
        Me.T2000.Properties.Appearance.Options.UseTextOptions = True
        Me.T2000.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.T2000.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.T2000.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2000.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.T2000.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.T2000.Properties.AppearanceFocused.Options.UseFont = True
        Me.T2000.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.T2000.Size = New System.Drawing.Size(72, 20)
        Me.T2000.TabIndex = 0
        Me.T2000.Tag = "2000"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(5, 31)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(38, 14)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "2000 x"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.V1)
        Me.GroupControl1.Controls.Add(Me.V2)
        Me.GroupControl1.Controls.Add(Me.V5)
        Me.GroupControl1.Controls.Add(Me.V10)
        Me.GroupControl1.Controls.Add(Me.V20)
        Me.GroupControl1.Controls.Add(Me.V50)
        Me.GroupControl1.Controls.Add(Me.V100)
        Me.GroupControl1.Controls.Add(Me.V200)
        Me.GroupControl1.Controls.Add(Me.V500)
        Me.GroupControl1.Controls.Add(Me.V2000)
        Me.GroupControl1.Controls.Add(Me.T1)
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Controls.Add(Me.T2)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.T5)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.T10)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.T20)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.T50)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.T100)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.T200)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.T500)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.T2000)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(230, 482)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "CASH"
        '
        'V1
        '
        Me.V1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.V1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.V1.Location = New System.Drawing.Point(131, 330)
        Me.V1.Name = "V1"
        Me.V1.Size = New System.Drawing.Size(84, 12)
        Me.V1.TabIndex = 29
        Me.V1.Text = "0"
        '
        'V2
        '
        Me.V2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.V2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.V2.Location = New System.Drawing.Point(131, 298)
        Me.V2.Name = "V2"
        Me.V2.Size = New System.Drawing.Size(84, 12)
        Me.V2.TabIndex = 28
        Me.V2.Text = "0"
        '
        'V5
        '
        Me.V5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.V5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.V5.Location = New System.Drawing.Point(131, 265)
        Me.V5.Name = "V5"
        Me.V5.Size = New System.Drawing.Size(84, 12)
        Me.V5.TabIndex = 27
        Me.V5.Text = "0"
        '
        'V10
        '
        Me.V10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.V10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.V10.Location = New System.Drawing.Point(131, 232)
        Me.V10.Name = "V10"
        Me.V10.Size = New System.Drawing.Size(84, 12)
        Me.V10.TabIndex = 26
        Me.V10.Text = "0"
        '
        'V20
        '
        Me.V20.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V20.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.V20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.V20.Location = New System.Drawing.Point(131, 198)
        Me.V20.Name = "V20"
        Me.V20.Size = New System.Drawing.Size(84, 12)
        Me.V20.TabIndex = 25
        Me.V20.Text = "0"
        '
        'V50
        '
        Me.V50.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V50.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.V50.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.V50.Location = New System.Drawing.Point(131, 162)
        Me.V50.Name = "V50"
        Me.V50.Size = New System.Drawing.Size(84, 12)
        Me.V50.TabIndex = 24
        Me.V50.Text = "0"
        '
        'V100
        '
        Me.V100.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V100.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.V100.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.V100.Location = New System.Drawing.Point(131, 129)
        Me.V100.Name = "V100"
        Me.V100.Size = New System.Drawing.Size(84, 12)
        Me.V100.TabIndex = 23
        Me.V100.Text = "0"
        '
        'V200
        '
        Me.V200.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V200.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.V200.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.V200.Location = New System.Drawing.Point(131, 96)
        Me.V200.Name = "V200"
        Me.V200.Size = New System.Drawing.Size(84, 12)
        Me.V200.TabIndex = 22
        Me.V200.Text = "0"
        '
        'V500
        '
        Me.V500.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V500.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.V500.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.V500.Location = New System.Drawing.Point(131, 64)
        Me.V500.Name = "V500"
        Me.V500.Size = New System.Drawing.Size(84, 12)
        Me.V500.TabIndex = 21
        Me.V500.Text = "0"
        '
        'V2000
        '
        Me.V2000.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V2000.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.V2000.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.V2000.Location = New System.Drawing.Point(131, 33)
        Me.V2000.Name = "V2000"
        Me.V2000.Size = New System.Drawing.Size(84, 12)
        Me.V2000.TabIndex = 20
        Me.V2000.Text = "0"
        '
        'T1
        '
        Me.T1.EditValue = ""
        Me.T1.Location = New System.Drawing.Point(53, 326)
        Me.T1.Name = "T1"
        Me.T1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.T1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.T1.Properties.Appearance.Options.UseBackColor = True
        Me.T1.Properties.Appearance.Options.UseFont = True
        Me.T1.Properties.Appearance.Options.UseForeColor = True
        Me.T1.Properties.Appearance.Options.UseTextOptions = True
        Me.T1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.T1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.T1.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.T1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.T1.Properties.AppearanceFocused.Options.UseFont = True
        Me.T1.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.T1.Size = New System.Drawing.Size(72, 20)
        Me.T1.TabIndex = 9
        Me.T1.Tag = "1"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Location = New System.Drawing.Point(5, 328)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(38, 14)
        Me.LabelControl10.TabIndex = 19
        Me.LabelControl10.Text = "1 x"
        '
        'T2
        '
        Me.T2.EditValue = ""
        Me.T2.Location = New System.Drawing.Point(53, 294)
        Me.T2.Name = "T2"
        Me.T2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.T2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.T2.Properties.Appearance.Options.UseBackColor = True
        Me.T2.Properties.Appearance.Options.UseFont = True
        Me.T2.Properties.Appearance.Options.UseForeColor = True
        Me.T2.Properties.Appearance.Options.UseTextOptions = True
        Me.T2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.T2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.T2.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.T2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.T2.Properties.AppearanceFocused.Options.UseFont = True
        Me.T2.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.T2.Size = New System.Drawing.Size(72, 20)
        Me.T2.TabIndex = 8
        Me.T2.Tag = "2"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(5, 296)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(38, 14)
        Me.LabelControl9.TabIndex = 17
        Me.LabelControl9.Text = "2 x"
        '
        'T5
        '
        Me.T5.Location = New System.Drawing.Point(53, 261)
        Me.T5.Name = "T5"
        Me.T5.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.T5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.T5.Properties.Appearance.Options.UseBackColor = True
        Me.T5.Properties.Appearance.Options.UseFont = True
        Me.T5.Properties.Appearance.Options.UseForeColor = True
        Me.T5.Properties.Appearance.Options.UseTextOptions = True
        Me.T5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.T5.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.T5.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.T5.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.T5.Properties.AppearanceFocused.Options.UseFont = True
        Me.T5.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.T5.Size = New System.Drawing.Size(72, 20)
        Me.T5.TabIndex = 7
        Me.T5.Tag = "5"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(5, 263)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(38, 14)
        Me.LabelControl8.TabIndex = 15
        Me.LabelControl8.Text = "5 x"
        '
        'T10
        '
        Me.T10.Location = New System.Drawing.Point(53, 228)
        Me.T10.Name = "T10"
        Me.T10.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.T10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T10.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.T10.Properties.Appearance.Options.UseBackColor = True
        Me.T10.Properties.Appearance.Options.UseFont = True
        Me.T10.Properties.Appearance.Options.UseForeColor = True
        Me.T10.Properties.Appearance.Options.UseTextOptions = True
        Me.T10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.T10.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.T10.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T10.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.T10.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.T10.Properties.AppearanceFocused.Options.UseFont = True
        Me.T10.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.T10.Size = New System.Drawing.Size(72, 20)
        Me.T10.TabIndex = 6
        Me.T10.Tag = "10"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(5, 230)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(38, 14)
        Me.LabelControl7.TabIndex = 13
        Me.LabelControl7.Text = "10 x"
        '
        'T20
        '
        Me.T20.Location = New System.Drawing.Point(53, 194)
        Me.T20.Name = "T20"
        Me.T20.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.T20.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T20.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.T20.Properties.Appearance.Options.UseBackColor = True
        Me.T20.Properties.Appearance.Options.UseFont = True
        Me.T20.Properties.Appearance.Options.UseForeColor = True
        Me.T20.Properties.Appearance.Options.UseTextOptions = True
        Me.T20.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.T20.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.T20.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T20.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.T20.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.T20.Properties.AppearanceFocused.Options.UseFont = True
        Me.T20.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.T20.Size = New System.Drawing.Size(72, 20)
        Me.T20.TabIndex = 5
        Me.T20.Tag = "20"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(5, 196)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(38, 14)
        Me.LabelControl6.TabIndex = 11
        Me.LabelControl6.Text = "20 x"
        '
        'T50
        '
        Me.T50.Location = New System.Drawing.Point(53, 158)
        Me.T50.Name = "T50"
        Me.T50.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.T50.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T50.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.T50.Properties.Appearance.Options.UseBackColor = True
        Me.T50.Properties.Appearance.Options.UseFont = True
        Me.T50.Properties.Appearance.Options.UseForeColor = True
        Me.T50.Properties.Appearance.Options.UseTextOptions = True
        Me.T50.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.T50.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.T50.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T50.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.T50.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.T50.Properties.AppearanceFocused.Options.UseFont = True
        Me.T50.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.T50.Size = New System.Drawing.Size(72, 20)
        Me.T50.TabIndex = 4
        Me.T50.Tag = "50"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(5, 160)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(38, 14)
        Me.LabelControl5.TabIndex = 9
        Me.LabelControl5.Text = "50 x"
        '
        'T100
        '
        Me.T100.Location = New System.Drawing.Point(53, 125)
        Me.T100.Name = "T100"
        Me.T100.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.T100.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T100.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.T100.Properties.Appearance.Options.UseBackColor = True
        Me.T100.Properties.Appearance.Options.UseFont = True
        Me.T100.Properties.Appearance.Options.UseForeColor = True
        Me.T100.Properties.Appearance.Options.UseTextOptions = True
        Me.T100.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.T100.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.T100.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T100.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.T100.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.T100.Properties.AppearanceFocused.Options.UseFont = True
        Me.T100.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.T100.Size = New System.Drawing.Size(72, 20)
        Me.T100.TabIndex = 3
        Me.T100.Tag = "100"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(5, 127)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(38, 14)
        Me.LabelControl4.TabIndex = 7
        Me.LabelControl4.Text = "100 x"
        '
        'T200
        '
        Me.T200.Location = New System.Drawing.Point(53, 92)
        Me.T200.Name = "T200"
        Me.T200.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.T200.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T200.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.T200.Properties.Appearance.Options.UseBackColor = True
        Me.T200.Properties.Appearance.Options.UseFont = True
        Me.T200.Properties.Appearance.Options.UseForeColor = True
        Me.T200.Properties.Appearance.Options.UseTextOptions = True
        Me.T200.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.T200.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.T200.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T200.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.T200.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.T200.Properties.AppearanceFocused.Options.UseFont = True
        Me.T200.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.T200.Size = New System.Drawing.Size(72, 20)
        Me.T200.TabIndex = 2
        Me.T200.Tag = "200"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(5, 94)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(38, 14)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "200 x"
        '
        'T500
        '
        Me.T500.Location = New System.Drawing.Point(53, 60)
        Me.T500.Name = "T500"
        Me.T500.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.T500.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T500.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.T500.Properties.Appearance.Options.UseBackColor = True
        Me.T500.Properties.Appearance.Options.UseFont = True
        Me.T500.Properties.Appearance.Options.UseForeColor = True
        Me.T500.Properties.Appearance.Options.UseTextOptions = True
        Me.T500.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.T500.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.T500.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T500.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.T500.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.T500.Properties.AppearanceFocused.Options.UseFont = True
        Me.T500.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.T500.Size = New System.Drawing.Size(72, 20)
        Me.T500.TabIndex = 1
        Me.T500.Tag = "500"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(5, 62)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(38, 14)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "500 x"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.TOTHERSALES)
        Me.GroupControl3.Controls.Add(Me.LabelControl14)
        Me.GroupControl3.Controls.Add(Me.TRECEIPTS)
        Me.GroupControl3.Controls.Add(Me.RECEIPTS)
        Me.GroupControl3.Controls.Add(Me.TExpense)
        Me.GroupControl3.Controls.Add(Me.LabelControl13)
        Me.GroupControl3.Controls.Add(Me.BTNCancel)
        Me.GroupControl3.Controls.Add(Me.BTNOk)
        Me.GroupControl3.Controls.Add(Me.LVariance)
        Me.GroupControl3.Controls.Add(Me.LabelControl12)
        Me.GroupControl3.Controls.Add(Me.LAMOUNT)
        Me.GroupControl3.Controls.Add(Me.LabelControl11)
        Me.GroupControl3.Controls.Add(Me.LBalance)
        Me.GroupControl3.Controls.Add(Me.LabelControl27)
        Me.GroupControl3.Controls.Add(Me.LCREDIT)
        Me.GroupControl3.Controls.Add(Me.LabelControl26)
        Me.GroupControl3.Controls.Add(Me.LUPI)
        Me.GroupControl3.Controls.Add(Me.LabelControl23)
        Me.GroupControl3.Controls.Add(Me.LCARD)
        Me.GroupControl3.Controls.Add(Me.LabelControl24)
        Me.GroupControl3.Controls.Add(Me.TCASH)
        Me.GroupControl3.Controls.Add(Me.LabelControl25)
        Me.GroupControl3.Location = New System.Drawing.Point(248, 12)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(227, 482)
        Me.GroupControl3.TabIndex = 4
        Me.GroupControl3.Text = "SUMMARY"
        '
        'TExpense
        '
        Me.TExpense.Location = New System.Drawing.Point(76, 288)
        Me.TExpense.Name = "TExpense"
        Me.TExpense.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TExpense.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TExpense.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TExpense.Properties.Appearance.Options.UseBackColor = True
        Me.TExpense.Properties.Appearance.Options.UseFont = True
        Me.TExpense.Properties.Appearance.Options.UseForeColor = True
        Me.TExpense.Properties.Appearance.Options.UseTextOptions = True
        Me.TExpense.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TExpense.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.TExpense.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TExpense.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.TExpense.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TExpense.Properties.AppearanceFocused.Options.UseFont = True
        Me.TExpense.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.TExpense.Properties.ReadOnly = True
        Me.TExpense.Size = New System.Drawing.Size(146, 26)
        Me.TExpense.TabIndex = 16
        Me.TExpense.Tag = "2000"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Location = New System.Drawing.Point(5, 292)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(65, 22)
        Me.LabelControl13.TabIndex = 17
        Me.LabelControl13.Text = "PAYMENT"
        '
        'BTNCancel
        '
        Me.BTNCancel.Location = New System.Drawing.Point(135, 445)
        Me.BTNCancel.Name = "BTNCancel"
        Me.BTNCancel.Size = New System.Drawing.Size(82, 23)
        Me.BTNCancel.TabIndex = 15
        Me.BTNCancel.Text = "Cancel"
        '
        'BTNOk
        '
        Me.BTNOk.Location = New System.Drawing.Point(38, 446)
        Me.BTNOk.Name = "BTNOk"
        Me.BTNOk.Size = New System.Drawing.Size(82, 23)
        Me.BTNOk.TabIndex = 14
        Me.BTNOk.Text = "OK"
        '
        'LVariance
        '
        Me.LVariance.Location = New System.Drawing.Point(76, 367)
        Me.LVariance.Name = "LVariance"
        Me.LVariance.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.LVariance.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LVariance.Properties.Appearance.Options.UseBackColor = True
        Me.LVariance.Properties.Appearance.Options.UseFont = True
        Me.LVariance.Properties.Appearance.Options.UseTextOptions = True
        Me.LVariance.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LVariance.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.LVariance.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LVariance.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.LVariance.Properties.AppearanceFocused.Options.UseFont = True
        Me.LVariance.Properties.ReadOnly = True
        Me.LVariance.Size = New System.Drawing.Size(146, 26)
        Me.LVariance.TabIndex = 12
        Me.LVariance.Tag = "2000"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.Location = New System.Drawing.Point(1, 370)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(69, 22)
        Me.LabelControl12.TabIndex = 13
        Me.LabelControl12.Text = "VARIANCE"
        '
        'LAMOUNT
        '
        Me.LAMOUNT.Location = New System.Drawing.Point(76, 25)
        Me.LAMOUNT.Name = "LAMOUNT"
        Me.LAMOUNT.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.LAMOUNT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAMOUNT.Properties.Appearance.Options.UseBackColor = True
        Me.LAMOUNT.Properties.Appearance.Options.UseFont = True
        Me.LAMOUNT.Properties.Appearance.Options.UseTextOptions = True
        Me.LAMOUNT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LAMOUNT.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.LAMOUNT.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAMOUNT.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.LAMOUNT.Properties.AppearanceFocused.Options.UseFont = True
        Me.LAMOUNT.Properties.ReadOnly = True
        Me.LAMOUNT.Size = New System.Drawing.Size(146, 26)
        Me.LAMOUNT.TabIndex = 10
        Me.LAMOUNT.Tag = "2000"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(15, 31)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(55, 22)
        Me.LabelControl11.TabIndex = 11
        Me.LabelControl11.Text = "AMOUNT"
        '
        'LBalance
        '
        Me.LBalance.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBalance.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LBalance.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LBalance.Location = New System.Drawing.Point(71, 406)
        Me.LBalance.Name = "LBalance"
        Me.LBalance.Size = New System.Drawing.Size(146, 26)
        Me.LBalance.TabIndex = 9
        Me.LBalance.Text = "0.00"
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl27.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl27.Location = New System.Drawing.Point(21, 406)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(45, 14)
        Me.LabelControl27.TabIndex = 8
        Me.LabelControl27.Text = "TOTAL"
        '
        'LCREDIT
        '
        Me.LCREDIT.Location = New System.Drawing.Point(76, 244)
        Me.LCREDIT.Name = "LCREDIT"
        Me.LCREDIT.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.LCREDIT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCREDIT.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LCREDIT.Properties.Appearance.Options.UseBackColor = True
        Me.LCREDIT.Properties.Appearance.Options.UseFont = True
        Me.LCREDIT.Properties.Appearance.Options.UseForeColor = True
        Me.LCREDIT.Properties.Appearance.Options.UseTextOptions = True
        Me.LCREDIT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LCREDIT.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.LCREDIT.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCREDIT.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.LCREDIT.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.LCREDIT.Properties.AppearanceFocused.Options.UseFont = True
        Me.LCREDIT.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.LCREDIT.Properties.ReadOnly = True
        Me.LCREDIT.Size = New System.Drawing.Size(146, 26)
        Me.LCREDIT.TabIndex = 3
        Me.LCREDIT.Tag = "2000"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl26.Location = New System.Drawing.Point(21, 247)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(49, 22)
        Me.LabelControl26.TabIndex = 7
        Me.LabelControl26.Text = "CREDIT"
        '
        'LUPI
        '
        Me.LUPI.Location = New System.Drawing.Point(76, 202)
        Me.LUPI.Name = "LUPI"
        Me.LUPI.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.LUPI.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LUPI.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LUPI.Properties.Appearance.Options.UseBackColor = True
        Me.LUPI.Properties.Appearance.Options.UseFont = True
        Me.LUPI.Properties.Appearance.Options.UseForeColor = True
        Me.LUPI.Properties.Appearance.Options.UseTextOptions = True
        Me.LUPI.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LUPI.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.LUPI.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LUPI.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.LUPI.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.LUPI.Properties.AppearanceFocused.Options.UseFont = True
        Me.LUPI.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.LUPI.Properties.ReadOnly = True
        Me.LUPI.Size = New System.Drawing.Size(146, 26)
        Me.LUPI.TabIndex = 2
        Me.LUPI.Tag = "2000"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl23.Location = New System.Drawing.Point(45, 204)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(24, 24)
        Me.LabelControl23.TabIndex = 5
        Me.LabelControl23.Text = "UPI"
        '
        'LCARD
        '
        Me.LCARD.Location = New System.Drawing.Point(76, 159)
        Me.LCARD.Name = "LCARD"
        Me.LCARD.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.LCARD.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCARD.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LCARD.Properties.Appearance.Options.UseBackColor = True
        Me.LCARD.Properties.Appearance.Options.UseFont = True
        Me.LCARD.Properties.Appearance.Options.UseForeColor = True
        Me.LCARD.Properties.Appearance.Options.UseTextOptions = True
        Me.LCARD.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LCARD.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.LCARD.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCARD.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.LCARD.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.LCARD.Properties.AppearanceFocused.Options.UseFont = True
        Me.LCARD.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.LCARD.Properties.ReadOnly = True
        Me.LCARD.Size = New System.Drawing.Size(146, 26)
        Me.LCARD.TabIndex = 1
        Me.LCARD.Tag = "2000"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl24.Location = New System.Drawing.Point(21, 160)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(49, 22)
        Me.LabelControl24.TabIndex = 3
        Me.LabelControl24.Text = "CARD"
        '
        'TCASH
        '
        Me.TCASH.Location = New System.Drawing.Point(76, 115)
        Me.TCASH.Name = "TCASH"
        Me.TCASH.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TCASH.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCASH.Properties.Appearance.Options.UseBackColor = True
        Me.TCASH.Properties.Appearance.Options.UseFont = True
        Me.TCASH.Properties.Appearance.Options.UseTextOptions = True
        Me.TCASH.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TCASH.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.TCASH.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCASH.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TCASH.Properties.AppearanceFocused.Options.UseFont = True
        Me.TCASH.Properties.ReadOnly = True
        Me.TCASH.Size = New System.Drawing.Size(146, 26)
        Me.TCASH.TabIndex = 0
        Me.TCASH.Tag = "2000"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Location = New System.Drawing.Point(21, 117)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(49, 22)
        Me.LabelControl25.TabIndex = 1
        Me.LabelControl25.Text = "CASH"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.DGV)
        Me.GroupControl2.Controls.Add(Me.SimpleButton1)
        Me.GroupControl2.Controls.Add(Me.SimpleButton2)
        Me.GroupControl2.Location = New System.Drawing.Point(481, 12)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(351, 482)
        Me.GroupControl2.TabIndex = 5
        Me.GroupControl2.Text = "Info"
        '
        'DGV
        '
        Me.DGV.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToResizeColumns = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Brown
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DGV.ColumnHeadersHeight = 40
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TName, Me.TType, Me.TQty, Me.TAmount, Me.TDelete})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.DefaultCellStyle = DataGridViewCellStyle10
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.GridColor = System.Drawing.Color.Green
        Me.DGV.Location = New System.Drawing.Point(2, 20)
        Me.DGV.Name = "DGV"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DGV.RowHeadersVisible = False
        Me.DGV.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DGV.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGV.RowTemplate.Height = 25
        Me.DGV.Size = New System.Drawing.Size(347, 460)
        Me.DGV.TabIndex = 16
        '
        'TName
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TName.DefaultCellStyle = DataGridViewCellStyle12
        Me.TName.FillWeight = 30.0!
        Me.TName.HeaderText = "Description"
        Me.TName.Name = "TName"
        Me.TName.ReadOnly = True
        Me.TName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TType
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TType.DefaultCellStyle = DataGridViewCellStyle9
        Me.TType.FillWeight = 20.0!
        Me.TType.HeaderText = "Type"
        Me.TType.Name = "TType"
        Me.TType.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TQty
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TQty.DefaultCellStyle = DataGridViewCellStyle13
        Me.TQty.FillWeight = 10.0!
        Me.TQty.HeaderText = "Qty"
        Me.TQty.Name = "TQty"
        Me.TQty.ReadOnly = True
        Me.TQty.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TQty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TAmount
        '
        Me.TAmount.FillWeight = 30.0!
        Me.TAmount.HeaderText = "Amount"
        Me.TAmount.Name = "TAmount"
        '
        'TDelete
        '
        Me.TDelete.FillWeight = 15.0!
        Me.TDelete.HeaderText = "Del"
        Me.TDelete.Name = "TDelete"
        Me.TDelete.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TDelete.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(168, 329)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(82, 23)
        Me.SimpleButton1.TabIndex = 15
        Me.SimpleButton1.Text = "Cancel"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(71, 330)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(82, 23)
        Me.SimpleButton2.TabIndex = 14
        Me.SimpleButton2.Text = "OK"
        '
        'BTNAdd
        '
        Me.BTNAdd.Location = New System.Drawing.Point(750, 3)
        Me.BTNAdd.Name = "BTNAdd"
        Me.BTNAdd.Size = New System.Drawing.Size(82, 23)
        Me.BTNAdd.TabIndex = 17
        Me.BTNAdd.Text = "Add Info"
        '
        'TRECEIPTS
        '
        Me.TRECEIPTS.Location = New System.Drawing.Point(76, 330)
        Me.TRECEIPTS.Name = "TRECEIPTS"
        Me.TRECEIPTS.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TRECEIPTS.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRECEIPTS.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TRECEIPTS.Properties.Appearance.Options.UseBackColor = True
        Me.TRECEIPTS.Properties.Appearance.Options.UseFont = True
        Me.TRECEIPTS.Properties.Appearance.Options.UseForeColor = True
        Me.TRECEIPTS.Properties.Appearance.Options.UseTextOptions = True
        Me.TRECEIPTS.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TRECEIPTS.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.TRECEIPTS.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRECEIPTS.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.TRECEIPTS.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TRECEIPTS.Properties.AppearanceFocused.Options.UseFont = True
        Me.TRECEIPTS.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.TRECEIPTS.Properties.ReadOnly = True
        Me.TRECEIPTS.Size = New System.Drawing.Size(146, 26)
        Me.TRECEIPTS.TabIndex = 18
        Me.TRECEIPTS.Tag = "2000"
        '
        'RECEIPTS
        '
        Me.RECEIPTS.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RECEIPTS.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RECEIPTS.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.RECEIPTS.Location = New System.Drawing.Point(5, 334)
        Me.RECEIPTS.Name = "RECEIPTS"
        Me.RECEIPTS.Size = New System.Drawing.Size(65, 22)
        Me.RECEIPTS.TabIndex = 19
        Me.RECEIPTS.Text = "RECEIPTS"
        '
        'TOTHERSALES
        '
        Me.TOTHERSALES.Location = New System.Drawing.Point(76, 71)
        Me.TOTHERSALES.Name = "TOTHERSALES"
        Me.TOTHERSALES.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TOTHERSALES.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOTHERSALES.Properties.Appearance.Options.UseBackColor = True
        Me.TOTHERSALES.Properties.Appearance.Options.UseFont = True
        Me.TOTHERSALES.Properties.Appearance.Options.UseTextOptions = True
        Me.TOTHERSALES.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TOTHERSALES.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.TOTHERSALES.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOTHERSALES.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TOTHERSALES.Properties.AppearanceFocused.Options.UseFont = True
        Me.TOTHERSALES.Properties.ReadOnly = True
        Me.TOTHERSALES.Size = New System.Drawing.Size(146, 26)
        Me.TOTHERSALES.TabIndex = 20
        Me.TOTHERSALES.Tag = "2000"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(15, 66)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(55, 35)
        Me.LabelControl14.TabIndex = 21
        Me.LabelControl14.Text = "OTHER " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SALES"
        '
        'frmShiftCollection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 506)
        Me.Controls.Add(Me.BTNAdd)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShiftCollection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmShiftCollection"
        CType(Me.T2000.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.T1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T50.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T100.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T200.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T500.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.TExpense.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LVariance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LAMOUNT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCREDIT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LUPI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCARD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TCASH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TRECEIPTS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TOTHERSALES.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents T2000 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents V1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents V2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents V5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents V10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents V20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents V50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents V100 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents V200 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents V500 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents V2000 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents T1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents T2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents T5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents T10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents T20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents T50 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents T100 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents T200 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents T500 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LBalance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LCREDIT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LUPI As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LCARD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TCASH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LVariance As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LAMOUNT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TExpense As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DGV As CyneRen.MyDataGridView
    Friend WithEvents TName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents BTNAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TRECEIPTS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RECEIPTS As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TOTHERSALES As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
End Class
