<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PRINT_PREVIEWDIALOG
    Inherits System.Windows.Forms.Form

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.LPRODUCT = New System.Windows.Forms.Label()
        Me.BTN_BILLID = New System.Windows.Forms.Label()
        Me.BTN_VNO = New System.Windows.Forms.Label()
        Me.BTNConfig = New System.Windows.Forms.Button()
        Me.BTNPrint = New System.Windows.Forms.Button()
        Me.BTNMax = New System.Windows.Forms.Button()
        Me.BTNClose = New System.Windows.Forms.Button()
        Me.PREVIEWPANEL = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LPRODUCT)
        Me.Panel1.Controls.Add(Me.BTN_BILLID)
        Me.Panel1.Controls.Add(Me.BTN_VNO)
        Me.Panel1.Controls.Add(Me.BTNConfig)
        Me.Panel1.Controls.Add(Me.BTNPrint)
        Me.Panel1.Controls.Add(Me.BTNMax)
        Me.Panel1.Controls.Add(Me.BTNClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(700, 32)
        '
        'LPRODUCT
        '
        Me.LPRODUCT.AutoSize = True
        Me.LPRODUCT.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LPRODUCT.Margin = New System.Windows.Forms.Padding(3, 8, 12, 0)
        Me.LPRODUCT.Name = "LPRODUCT"
        '
        'BTN_BILLID
        '
        Me.BTN_BILLID.AutoSize = True
        Me.BTN_BILLID.Margin = New System.Windows.Forms.Padding(3, 8, 12, 0)
        Me.BTN_BILLID.Name = "BTN_BILLID"
        '
        'BTN_VNO
        '
        Me.BTN_VNO.AutoSize = True
        Me.BTN_VNO.Margin = New System.Windows.Forms.Padding(3, 8, 12, 0)
        Me.BTN_VNO.Name = "BTN_VNO"
        '
        'BTNConfig
        '
        Me.BTNConfig.AutoSize = True
        Me.BTNConfig.Name = "BTNConfig"
        Me.BTNConfig.TabIndex = 0
        '
        'BTNPrint
        '
        Me.BTNPrint.Name = "BTNPrint"
        Me.BTNPrint.TabIndex = 1
        Me.BTNPrint.Text = "Print"
        '
        'BTNMax
        '
        Me.BTNMax.Name = "BTNMax"
        Me.BTNMax.TabIndex = 2
        Me.BTNMax.Text = "Maximize"
        '
        'BTNClose
        '
        Me.BTNClose.Name = "BTNClose"
        Me.BTNClose.TabIndex = 3
        Me.BTNClose.Text = "Close"
        '
        'PREVIEWPANEL
        '
        Me.PREVIEWPANEL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PREVIEWPANEL.Name = "PREVIEWPANEL"
        '
        'PRINT_PREVIEWDIALOG
        '
        Me.CancelButton = Me.BTNClose
        Me.ClientSize = New System.Drawing.Size(700, 560)
        Me.Controls.Add(Me.PREVIEWPANEL)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "PRINT_PREVIEWDIALOG"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bill Preview"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LPRODUCT As System.Windows.Forms.Label
    Friend WithEvents BTN_BILLID As System.Windows.Forms.Label
    Friend WithEvents BTN_VNO As System.Windows.Forms.Label
    Friend WithEvents BTNConfig As System.Windows.Forms.Button
    Friend WithEvents BTNPrint As System.Windows.Forms.Button
    Friend WithEvents BTNMax As System.Windows.Forms.Button
    Friend WithEvents BTNClose As System.Windows.Forms.Button
    Friend WithEvents PREVIEWPANEL As System.Windows.Forms.Panel
End Class
