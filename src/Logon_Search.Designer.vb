<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Logon_Search
    Inherits System.Windows.Forms.Form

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SEARCHTXT = New System.Windows.Forms.TextBox()
        Me.LIST = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'SEARCHTXT
        '
        Me.SEARCHTXT.Dock = System.Windows.Forms.DockStyle.Top
        Me.SEARCHTXT.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.SEARCHTXT.Location = New System.Drawing.Point(0, 0)
        Me.SEARCHTXT.Name = "SEARCHTXT"
        Me.SEARCHTXT.Size = New System.Drawing.Size(300, 26)
        Me.SEARCHTXT.TabIndex = 0
        '
        'LIST
        '
        Me.LIST.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LIST.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.LIST.IntegralHeight = False
        Me.LIST.Location = New System.Drawing.Point(0, 26)
        Me.LIST.Name = "LIST"
        Me.LIST.Size = New System.Drawing.Size(300, 224)
        Me.LIST.TabIndex = 1
        '
        'Logon_Search
        '
        Me.ClientSize = New System.Drawing.Size(300, 250)
        Me.Controls.Add(Me.LIST)
        Me.Controls.Add(Me.SEARCHTXT)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "Logon_Search"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Search"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SEARCHTXT As System.Windows.Forms.TextBox
    Friend WithEvents LIST As System.Windows.Forms.ListBox
End Class
