<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MA_Account_Entry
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
        Me.Panel3 = New DevExpress.XtraEditors.PanelControl()
        Me.GL = New DevExpress.XtraEditors.PanelControl()
        Me.Parenttxt = New System.Windows.Forms.ComboBox()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.GL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GL.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.Appearance.BackColor = System.Drawing.Color.White
        Me.Panel3.Appearance.Options.UseBackColor = True
        Me.Panel3.Controls.Add(Me.OK_Button)
        Me.Panel3.Controls.Add(Me.GL)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(5, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(356, 286)
        Me.Panel3.TabIndex = 6
        '
        'GL
        '
        Me.GL.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GL.Controls.Add(Me.Parenttxt)
        Me.GL.Controls.Add(Me.Label2)
        Me.GL.Dock = System.Windows.Forms.DockStyle.Top
        Me.GL.Location = New System.Drawing.Point(2, 2)
        Me.GL.Name = "GL"
        Me.GL.Padding = New System.Windows.Forms.Padding(2)
        Me.GL.Size = New System.Drawing.Size(352, 30)
        Me.GL.TabIndex = 13
        '
        'Parenttxt
        '
        Me.Parenttxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Parenttxt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Parenttxt.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Parenttxt.FormattingEnabled = True
        Me.Parenttxt.Items.AddRange(New Object() {"PARTY LEDGER", "OIL STOCK", "OIL SALES", "OIL SALESRATE", "OIL PURCHASE", "OIL RATE DIFFERENCE", "SALARY AC", "EXPENSES", "DEALER MARGIN"})
        Me.Parenttxt.Location = New System.Drawing.Point(105, 2)
        Me.Parenttxt.Name = "Parenttxt"
        Me.Parenttxt.Size = New System.Drawing.Size(245, 26)
        Me.Parenttxt.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Location = New System.Drawing.Point(2, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 26)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Group name"
        '
        'OK_Button
        '
        Me.OK_Button.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.Appearance.ForeColor = System.Drawing.Color.Green
        Me.OK_Button.Appearance.Options.UseFont = True
        Me.OK_Button.Appearance.Options.UseForeColor = True
        Me.OK_Button.Location = New System.Drawing.Point(107, 258)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(244, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'frm_MA_Account_Entry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(366, 296)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_MA_Account_Entry"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Account"
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.GL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GL.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GL As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Parenttxt As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
End Class
