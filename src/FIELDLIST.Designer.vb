<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FIELDLIST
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FIELDTXT = New System.Windows.Forms.TextBox()
        Me.ADD_BUTTON = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LFIELDLIST = New System.Windows.Forms.ListBox()
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DELETEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CANCEL = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.CMS.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.FIELDTXT)
        Me.Panel1.Controls.Add(Me.ADD_BUTTON)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(380, 27)
        Me.Panel1.TabIndex = 0
        '
        'FIELDTXT
        '
        Me.FIELDTXT.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.FIELDTXT.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.FIELDTXT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FIELDTXT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FIELDTXT.Location = New System.Drawing.Point(52, 2)
        Me.FIELDTXT.Name = "FIELDTXT"
        Me.FIELDTXT.Size = New System.Drawing.Size(325, 22)
        Me.FIELDTXT.TabIndex = 1
        '
        'ADD_BUTTON
        '
        Me.ADD_BUTTON.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ADD_BUTTON.Location = New System.Drawing.Point(0, 0)
        Me.ADD_BUTTON.Name = "ADD_BUTTON"
        Me.ADD_BUTTON.Size = New System.Drawing.Size(54, 27)
        Me.ADD_BUTTON.TabIndex = 0
        Me.ADD_BUTTON.Text = "ADD"
        Me.ADD_BUTTON.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LFIELDLIST)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 27)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(380, 227)
        Me.Panel2.TabIndex = 1
        '
        'LFIELDLIST
        '
        Me.LFIELDLIST.ContextMenuStrip = Me.CMS
        Me.LFIELDLIST.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LFIELDLIST.FormattingEnabled = True
        Me.LFIELDLIST.Location = New System.Drawing.Point(0, 0)
        Me.LFIELDLIST.Name = "LFIELDLIST"
        Me.LFIELDLIST.Size = New System.Drawing.Size(380, 225)
        Me.LFIELDLIST.TabIndex = 0
        '
        'CMS
        '
        Me.CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DELETEToolStripMenuItem})
        Me.CMS.Name = "CMS"
        Me.CMS.Size = New System.Drawing.Size(111, 26)
        '
        'DELETEToolStripMenuItem
        '
        Me.DELETEToolStripMenuItem.Name = "DELETEToolStripMenuItem"
        Me.DELETEToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.DELETEToolStripMenuItem.Text = "DELETE"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CANCEL)
        Me.Panel3.Controls.Add(Me.OK)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 227)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(380, 27)
        Me.Panel3.TabIndex = 2
        '
        'CANCEL
        '
        Me.CANCEL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CANCEL.Location = New System.Drawing.Point(193, 0)
        Me.CANCEL.Name = "CANCEL"
        Me.CANCEL.Size = New System.Drawing.Size(187, 27)
        Me.CANCEL.TabIndex = 1
        Me.CANCEL.Text = "CANCEL"
        Me.CANCEL.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OK.Location = New System.Drawing.Point(0, 0)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(187, 27)
        Me.OK.TabIndex = 0
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'FIELDLIST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 254)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FIELDLIST"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FIELDLIST"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.CMS.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FIELDTXT As System.Windows.Forms.TextBox
    Friend WithEvents ADD_BUTTON As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LFIELDLIST As System.Windows.Forms.ListBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CANCEL As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents CMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DELETEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
