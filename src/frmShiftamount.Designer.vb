<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShiftamount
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
        Me.Ttype = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.TName = New DevExpress.XtraEditors.TextEdit()
        Me.TQty = New DevExpress.XtraEditors.TextEdit()
        Me.TAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.Ttype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TQty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Ttype
        '
        Me.Ttype.EditValue = "CARD"
        Me.Ttype.Location = New System.Drawing.Point(99, 84)
        Me.Ttype.Name = "Ttype"
        Me.Ttype.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ttype.Properties.Appearance.Options.UseFont = True
        Me.Ttype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Ttype.Properties.Items.AddRange(New Object() {"CARD", "UPI", "CREDIT", "EXPENSE"})
        Me.Ttype.Size = New System.Drawing.Size(193, 26)
        Me.Ttype.TabIndex = 16
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(12, 87)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(55, 22)
        Me.LabelControl1.TabIndex = 17
        Me.LabelControl1.Text = "Type"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(12, 139)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(55, 22)
        Me.LabelControl2.TabIndex = 19
        Me.LabelControl2.Text = "Qty"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(99, 235)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(193, 23)
        Me.SimpleButton1.TabIndex = 20
        Me.SimpleButton1.Text = "OK"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(12, 41)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(72, 22)
        Me.LabelControl11.TabIndex = 12
        Me.LabelControl11.Text = "Description"
        '
        'TName
        '
        Me.TName.Location = New System.Drawing.Point(99, 37)
        Me.TName.Name = "TName"
        Me.TName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TName.Properties.Appearance.Options.UseFont = True
        Me.TName.Size = New System.Drawing.Size(193, 26)
        Me.TName.TabIndex = 21
        '
        'TQty
        '
        Me.TQty.Location = New System.Drawing.Point(99, 127)
        Me.TQty.Name = "TQty"
        Me.TQty.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TQty.Properties.Appearance.Options.UseFont = True
        Me.TQty.Size = New System.Drawing.Size(193, 26)
        Me.TQty.TabIndex = 22
        '
        'TAmount
        '
        Me.TAmount.Location = New System.Drawing.Point(99, 178)
        Me.TAmount.Name = "TAmount"
        Me.TAmount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TAmount.Properties.Appearance.Options.UseFont = True
        Me.TAmount.Size = New System.Drawing.Size(193, 26)
        Me.TAmount.TabIndex = 24
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(12, 181)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(55, 22)
        Me.LabelControl3.TabIndex = 23
        Me.LabelControl3.Text = "Amount"
        '
        'frmShiftamount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(331, 289)
        Me.Controls.Add(Me.TAmount)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.TQty)
        Me.Controls.Add(Me.TName)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.Ttype)
        Me.Controls.Add(Me.LabelControl11)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShiftamount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmShiftCollection"
        CType(Me.Ttype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TQty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Ttype As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TQty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
End Class
