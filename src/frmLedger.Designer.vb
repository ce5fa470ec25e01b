<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLedger
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLedger))
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Pane = New System.Windows.Forms.Panel()
        Me.CPanel = New System.Windows.Forms.Panel()
        Me.PPanel = New System.Windows.Forms.Panel()
        Me.GRID = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Rep_GridAdjust = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rep_GridUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.HIDEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrientationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LandscapeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortraitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DGV = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Reportname = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tfromdate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ttodate = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New DevExpress.XtraEditors.LabelControl()
        Me.BTN_Print = New DevExpress.XtraEditors.LabelControl()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PQuick = New DevExpress.XtraEditors.PanelControl()
        Me.TQuick = New System.Windows.Forms.ComboBox()
        Me.LQuick = New DevExpress.XtraEditors.LabelControl()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Pane.SuspendLayout()
        Me.CPanel.SuspendLayout()
        Me.PPanel.SuspendLayout()
        CType(Me.GRID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PQuick, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PQuick.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(28, 38)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(44, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(53, 14)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(44, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'Pane
        '
        Me.Pane.Controls.Add(Me.CPanel)
        Me.Pane.Controls.Add(Me.Panel1)
        Me.Pane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pane.Location = New System.Drawing.Point(6, 6)
        Me.Pane.Name = "Pane"
        Me.Pane.Size = New System.Drawing.Size(927, 485)
        Me.Pane.TabIndex = 5
        '
        'CPanel
        '
        Me.CPanel.Controls.Add(Me.PPanel)
        Me.CPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CPanel.Location = New System.Drawing.Point(0, 34)
        Me.CPanel.Name = "CPanel"
        Me.CPanel.Size = New System.Drawing.Size(927, 451)
        Me.CPanel.TabIndex = 8
        '
        'PPanel
        '
        Me.PPanel.Controls.Add(Me.GRID)
        Me.PPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PPanel.Location = New System.Drawing.Point(0, 0)
        Me.PPanel.Name = "PPanel"
        Me.PPanel.Size = New System.Drawing.Size(927, 451)
        Me.PPanel.TabIndex = 11
        '
        'GRID
        '
        Me.GRID.ContextMenuStrip = Me.ContextMenuStrip1
        Me.GRID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GRID.Location = New System.Drawing.Point(0, 0)
        Me.GRID.MainView = Me.DGV
        Me.GRID.Name = "GRID"
        Me.GRID.Size = New System.Drawing.Size(927, 451)
        Me.GRID.TabIndex = 6
        Me.GRID.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DGV})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Rep_GridAdjust, Me.Rep_GridUpdate, Me.HIDEToolStripMenuItem, Me.OrientationToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(140, 92)
        '
        'Rep_GridAdjust
        '
        Me.Rep_GridAdjust.Name = "Rep_GridAdjust"
        Me.Rep_GridAdjust.Size = New System.Drawing.Size(139, 22)
        Me.Rep_GridAdjust.Text = "Grid_Adjust"
        '
        'Rep_GridUpdate
        '
        Me.Rep_GridUpdate.Name = "Rep_GridUpdate"
        Me.Rep_GridUpdate.Size = New System.Drawing.Size(139, 22)
        Me.Rep_GridUpdate.Text = "Grid_Update"
        '
        'HIDEToolStripMenuItem
        '
        Me.HIDEToolStripMenuItem.Name = "HIDEToolStripMenuItem"
        Me.HIDEToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.HIDEToolStripMenuItem.Text = "Hide"
        '
        'OrientationToolStripMenuItem
        '
        Me.OrientationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LandscapeToolStripMenuItem, Me.PortraitToolStripMenuItem})
        Me.OrientationToolStripMenuItem.Name = "OrientationToolStripMenuItem"
        Me.OrientationToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.OrientationToolStripMenuItem.Text = "Orientation:"
        '
        'LandscapeToolStripMenuItem
        '
        Me.LandscapeToolStripMenuItem.Name = "LandscapeToolStripMenuItem"
        Me.LandscapeToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.LandscapeToolStripMenuItem.Text = "Landscape"
        '
        'PortraitToolStripMenuItem
        '
        Me.PortraitToolStripMenuItem.Name = "PortraitToolStripMenuItem"
        Me.PortraitToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.PortraitToolStripMenuItem.Text = "Portrait"
        '
        'DGV
        '
        Me.DGV.GridControl = Me.GRID
        Me.DGV.Name = "DGV"
        Me.DGV.OptionsBehavior.Editable = False
        Me.DGV.OptionsNavigation.AutoFocusNewRow = True
        Me.DGV.OptionsView.AnimationType = DevExpress.XtraGrid.Views.Base.GridAnimationType.AnimateAllContent
        Me.DGV.OptionsView.EnableAppearanceEvenRow = True
        Me.DGV.OptionsView.EnableAppearanceOddRow = True
        Me.DGV.OptionsView.ShowFooter = True
        Me.DGV.OptionsView.ShowGroupedColumns = True
        Me.DGV.OptionsView.ShowGroupPanel = False
        Me.DGV.OptionsView.WaitAnimationOptions = DevExpress.XtraEditors.WaitAnimationOptions.Indicator
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.PQuick)
        Me.Panel1.Controls.Add(Me.Reportname)
        Me.Panel1.Controls.Add(Me.PanelControl1)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.BTN_Print)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(927, 34)
        Me.Panel1.TabIndex = 6
        '
        'Reportname
        '
        Me.Reportname.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Reportname.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reportname.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Reportname.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Reportname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Reportname.Location = New System.Drawing.Point(0, 0)
        Me.Reportname.Name = "Reportname"
        Me.Reportname.Size = New System.Drawing.Size(479, 34)
        Me.Reportname.TabIndex = 30
        Me.Reportname.Text = "Particular"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.tfromdate)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.ttodate)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(479, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(318, 34)
        Me.PanelControl1.TabIndex = 27
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(2, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Fromdate"
        '
        'tfromdate
        '
        Me.tfromdate.CustomFormat = "dd/MM/yyyy"
        Me.tfromdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tfromdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.tfromdate.Location = New System.Drawing.Point(64, 6)
        Me.tfromdate.Name = "tfromdate"
        Me.tfromdate.Size = New System.Drawing.Size(99, 21)
        Me.tfromdate.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(167, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Todate"
        '
        'ttodate
        '
        Me.ttodate.CustomFormat = "dd/MM/yyyy"
        Me.ttodate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ttodate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ttodate.Location = New System.Drawing.Point(216, 5)
        Me.ttodate.Name = "ttodate"
        Me.ttodate.Size = New System.Drawing.Size(99, 21)
        Me.ttodate.TabIndex = 11
        '
        'Button1
        '
        Me.Button1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Button1.Appearance.Image = CType(resources.GetObject("Button1.Appearance.Image"), System.Drawing.Image)
        Me.Button1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Button1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button1.Location = New System.Drawing.Point(797, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(65, 34)
        Me.Button1.TabIndex = 26
        Me.Button1.Text = "Show"
        '
        'BTN_Print
        '
        Me.BTN_Print.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTN_Print.Appearance.Image = CType(resources.GetObject("BTN_Print.Appearance.Image"), System.Drawing.Image)
        Me.BTN_Print.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_Print.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTN_Print.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BTN_Print.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Print.Location = New System.Drawing.Point(862, 0)
        Me.BTN_Print.Name = "BTN_Print"
        Me.BTN_Print.Size = New System.Drawing.Size(65, 34)
        Me.BTN_Print.TabIndex = 25
        Me.BTN_Print.Text = "Print"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn1.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "DDate"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 143
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn2.FillWeight = 40.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 285
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn3.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Debit"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 143
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn4.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Credit"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 143
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn5.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Balance"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 102
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn6.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Debit"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 99
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn7.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Credit"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 99
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn8.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Balance"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 99
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn9.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn9.HeaderText = "Balance"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 107
        '
        'PQuick
        '
        Me.PQuick.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PQuick.Controls.Add(Me.TQuick)
        Me.PQuick.Controls.Add(Me.LQuick)
        Me.PQuick.Dock = System.Windows.Forms.DockStyle.Right
        Me.PQuick.Location = New System.Drawing.Point(348, 0)
        Me.PQuick.Name = "PQuick"
        Me.PQuick.Size = New System.Drawing.Size(131, 34)
        Me.PQuick.TabIndex = 31
        '
        'TQuick
        '
        Me.TQuick.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TQuick.FormattingEnabled = True
        Me.TQuick.Items.AddRange(New Object() {"1.Today", "2.This Week", "3.This Month", "4.Last Day", "5.Last Week", "6.Last Month", "7.Financial Year"})
        Me.TQuick.Location = New System.Drawing.Point(38, 5)
        Me.TQuick.Name = "TQuick"
        Me.TQuick.Size = New System.Drawing.Size(92, 23)
        Me.TQuick.TabIndex = 2
        Me.TQuick.Text = "Quick Date"
        '
        'LQuick
        '
        Me.LQuick.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LQuick.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LQuick.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LQuick.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LQuick.Dock = System.Windows.Forms.DockStyle.Left
        Me.LQuick.LineVisible = True
        Me.LQuick.Location = New System.Drawing.Point(0, 0)
        Me.LQuick.Name = "LQuick"
        Me.LQuick.Size = New System.Drawing.Size(36, 34)
        Me.LQuick.TabIndex = 1
        Me.LQuick.Text = "Quick"
        '
        'frmLedger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(939, 497)
        Me.Controls.Add(Me.Pane)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLedger"
        Me.Padding = New System.Windows.Forms.Padding(6)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Quik_Ledger"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Pane.ResumeLayout(False)
        Me.CPanel.ResumeLayout(False)
        Me.PPanel.ResumeLayout(False)
        CType(Me.GRID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PQuick, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PQuick.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pane As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CPanel As System.Windows.Forms.Panel
    Friend WithEvents PPanel As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents HIDEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GRID As DevExpress.XtraGrid.GridControl
    Friend WithEvents DGV As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTN_Print As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tfromdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ttodate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Reportname As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Rep_GridAdjust As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rep_GridUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrientationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LandscapeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PortraitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PQuick As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TQuick As System.Windows.Forms.ComboBox
    Friend WithEvents LQuick As DevExpress.XtraEditors.LabelControl
End Class
