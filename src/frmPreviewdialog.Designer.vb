<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreviewdialog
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
        Me.MPName = New System.Windows.Forms.Label()
        Me.LVNo = New System.Windows.Forms.Label()
        Me.BTNPrint = New System.Windows.Forms.Button()
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.MPName)
        Me.Panel1.Controls.Add(Me.LVNo)
        Me.Panel1.Controls.Add(Me.BTNPrint)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(600, 32)
        '
        'MPName
        '
        Me.MPName.AutoSize = True
        Me.MPName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.MPName.Margin = New System.Windows.Forms.Padding(3, 8, 12, 0)
        Me.MPName.Name = "MPName"
        '
        'LVNo
        '
        Me.LVNo.AutoSize = True
        Me.LVNo.Margin = New System.Windows.Forms.Padding(3, 8, 12, 0)
        Me.LVNo.Name = "LVNo"
        '
        'BTNPrint
        '
        Me.BTNPrint.Name = "BTNPrint"
        Me.BTNPrint.TabIndex = 0
        Me.BTNPrint.Text = "Print"
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Zoom = 1.0R
        '
        'frmPreviewdialog
        '
        Me.ClientSize = New System.Drawing.Size(600, 500)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPreviewdialog"
        Me.Text = "Preview"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents MPName As System.Windows.Forms.Label
    Friend WithEvents LVNo As System.Windows.Forms.Label
    Friend WithEvents BTNPrint As System.Windows.Forms.Button
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
End Class
