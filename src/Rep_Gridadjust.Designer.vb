<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rep_Gridadjust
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
        Me.PTop = New System.Windows.Forms.Panel()
        Me.GridName = New System.Windows.Forms.TextBox()
        Me.BTN_SHOW = New System.Windows.Forms.Button()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.PBottom = New System.Windows.Forms.Panel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.PTop.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'PTop
        '
        Me.PTop.Controls.Add(Me.GridName)
        Me.PTop.Controls.Add(Me.BTN_SHOW)
        Me.PTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PTop.Name = "PTop"
        Me.PTop.Padding = New System.Windows.Forms.Padding(4)
        Me.PTop.Size = New System.Drawing.Size(560, 30)
        '
        'GridName
        '
        Me.GridName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridName.Name = "GridName"
        Me.GridName.TabIndex = 0
        '
        'BTN_SHOW
        '
        Me.BTN_SHOW.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SHOW.Name = "BTN_SHOW"
        Me.BTN_SHOW.Size = New System.Drawing.Size(80, 22)
        Me.BTN_SHOW.TabIndex = 1
        Me.BTN_SHOW.Text = "Show"
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersVisible = False
        Me.DGV.TabIndex = 2
        '
        'PBottom
        '
        Me.PBottom.Controls.Add(Me.OK_Button)
        Me.PBottom.Controls.Add(Me.Cancel_Button)
        Me.PBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PBottom.Name = "PBottom"
        Me.PBottom.Padding = New System.Windows.Forms.Padding(4)
        Me.PBottom.Size = New System.Drawing.Size(560, 34)
        '
        'OK_Button
        '
        Me.OK_Button.Dock = System.Windows.Forms.DockStyle.Right
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(90, 26)
        Me.OK_Button.TabIndex = 3
        Me.OK_Button.Text = "Save"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Dock = System.Windows.Forms.DockStyle.Left
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(90, 26)
        Me.Cancel_Button.TabIndex = 4
        Me.Cancel_Button.Text = "Cancel"
        '
        'Rep_Gridadjust
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(560, 420)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.PTop)
        Me.Controls.Add(Me.PBottom)
        Me.MinimizeBox = False
        Me.Name = "Rep_Gridadjust"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Grid Adjust"
        Me.PTop.ResumeLayout(False)
        Me.PTop.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PTop As System.Windows.Forms.Panel
    Public WithEvents GridName As System.Windows.Forms.TextBox
    Friend WithEvents BTN_SHOW As System.Windows.Forms.Button
    Public WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents PBottom As System.Windows.Forms.Panel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
