' Designer-generated part of a DevExpress XtraForm. It declares the form's backstage buttons,
' action buttons and grid text columns, and a few form-level state fields. It also supplies
' disposal of the designer's component container and a constructor that builds the controls.
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraEditors.Repository

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Pump_Management
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing True), and only
        ' if the designer created a container; the finalizer path skips them.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the form's own resources are released even when
        ' there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents allows methods with Handles clauses to bind to these controls' events.
    ''' </summary>
    Friend WithEvents BackstageViewItemSeparator6 As DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
    Friend WithEvents P1 As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents P2 As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents P3 As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents P4 As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents BTNCloseall As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_REMOVE_OPEN_ENTRIES As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNResetopen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TankName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Openingstock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Receipt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SalesByMETER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PUMPTest As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NETSales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CumulativeSales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClosingStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClosingDIP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClosingQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Variation As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Class-level Dim makes these Private fields, which reset to empty, zero and False for each
    ''' new form instance.
    ''' </summary>
    Dim Datevalue As String = ""
    Dim ShiftID As Integer = 0
    Dim Tablename As String = "Pumpreading_Body"
    Dim process As Boolean = False
    Dim Manage_r As Integer = 0
    Dim dr As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run first, because every control field above stays Nothing until it
    ''' does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
