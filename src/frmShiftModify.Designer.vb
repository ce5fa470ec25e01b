<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShiftModify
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnnextmonth = New DevExpress.XtraEditors.SimpleButton()
        Me.thismonth = New DevExpress.XtraEditors.SimpleButton()
        Me.btnpreviousmonth = New DevExpress.XtraEditors.SimpleButton()
        Me.Dgv = New CyneRen.MyDataGridView()
        Me.Shiftname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Manager = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SClose = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.LStatus = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.Dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Dock = System.Windows.Forms.DockStyle.Right
        Me.SimpleButton1.Location = New System.Drawing.Point(617, 2)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(172, 25)
        Me.SimpleButton1.TabIndex = 20
        Me.SimpleButton1.Text = "OK"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LStatus)
        Me.PanelControl1.Controls.Add(Me.btnnextmonth)
        Me.PanelControl1.Controls.Add(Me.thismonth)
        Me.PanelControl1.Controls.Add(Me.btnpreviousmonth)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 407)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(791, 29)
        Me.PanelControl1.TabIndex = 22
        '
        'btnnextmonth
        '
        Me.btnnextmonth.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnnextmonth.Location = New System.Drawing.Point(152, 2)
        Me.btnnextmonth.Name = "btnnextmonth"
        Me.btnnextmonth.Size = New System.Drawing.Size(75, 25)
        Me.btnnextmonth.TabIndex = 23
        Me.btnnextmonth.Text = "Month >> "
        '
        'thismonth
        '
        Me.thismonth.Dock = System.Windows.Forms.DockStyle.Left
        Me.thismonth.Location = New System.Drawing.Point(77, 2)
        Me.thismonth.Name = "thismonth"
        Me.thismonth.Size = New System.Drawing.Size(75, 25)
        Me.thismonth.TabIndex = 22
        Me.thismonth.Text = "This Month"
        '
        'btnpreviousmonth
        '
        Me.btnpreviousmonth.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnpreviousmonth.Location = New System.Drawing.Point(2, 2)
        Me.btnpreviousmonth.Name = "btnpreviousmonth"
        Me.btnpreviousmonth.Size = New System.Drawing.Size(75, 25)
        Me.btnpreviousmonth.TabIndex = 21
        Me.btnpreviousmonth.Text = "<< Month "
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Brown
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Dgv.ColumnHeadersHeight = 40
        Me.Dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Shiftname, Me.Manager, Me.SClose, Me.Status})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dgv.DefaultCellStyle = DataGridViewCellStyle2
        Me.Dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dgv.GridColor = System.Drawing.Color.Green
        Me.Dgv.Location = New System.Drawing.Point(0, 0)
        Me.Dgv.Name = "Dgv"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Dgv.RowHeadersVisible = False
        Me.Dgv.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.Dgv.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dgv.RowTemplate.Height = 25
        Me.Dgv.Size = New System.Drawing.Size(791, 407)
        Me.Dgv.TabIndex = 23
        '
        'Shiftname
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Shiftname.DefaultCellStyle = DataGridViewCellStyle4
        Me.Shiftname.FillWeight = 30.0!
        Me.Shiftname.HeaderText = "Shiftname"
        Me.Shiftname.Name = "Shiftname"
        Me.Shiftname.ReadOnly = True
        Me.Shiftname.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Shiftname.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Manager
        '
        Me.Manager.FillWeight = 20.0!
        Me.Manager.HeaderText = "Manager"
        Me.Manager.Name = "Manager"
        '
        'SClose
        '
        Me.SClose.FillWeight = 25.0!
        Me.SClose.HeaderText = "Shift Close"
        Me.SClose.Name = "SClose"
        '
        'Status
        '
        Me.Status.FillWeight = 15.0!
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Status.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'LStatus
        '
        Me.LStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LStatus.Dock = System.Windows.Forms.DockStyle.Left
        Me.LStatus.Location = New System.Drawing.Point(227, 2)
        Me.LStatus.Name = "LStatus"
        Me.LStatus.Size = New System.Drawing.Size(86, 25)
        Me.LStatus.TabIndex = 24
        Me.LStatus.Text = "LabelControl1"
        '
        'frmShiftModify
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(791, 436)
        Me.Controls.Add(Me.Dgv)
        Me.Controls.Add(Me.PanelControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShiftModify"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmShiftCollection"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.Dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Dgv As CyneRen.MyDataGridView
    Friend WithEvents Shiftname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Manager As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SClose As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents btnnextmonth As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents thismonth As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnpreviousmonth As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LStatus As DevExpress.XtraEditors.LabelControl
End Class
