' Partial DevExpress form that releases its component container on disposal, declares the sales
' grid's columns and the panels and labels around it, and holds the form's working state in
' private and public fields. Field initialisers run when the object is constructed, before the
' constructor body calls InitializeComponent. The WithEvents declarations let methods of this
' class bind to those controls' events with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MASTER_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Dispose(False) comes from finalization, where managed objects must not be touched, so
        ' the container is only disposed on an explicit dispose. It can also be Nothing if no
        ' components were ever added to it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths, so the base form always frees its own window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UNIT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SalesRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Inclrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MRPRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gross As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscountRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Discount As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' TAX and Salesman use NoEnterColumn rather than the standard text box column, so editing
    ''' behaviour in these two columns can differ from the rest.
    ''' </summary>
    Friend WithEvents TAX As NoEnterColumn
    Friend WithEvents TAXAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NetAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BALANCE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Salesman As NoEnterColumn
    Friend WithEvents GridAdjustToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel35 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CGRID As MyDataGridView
    Friend WithEvents Label37 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' The table is created with the form and reused, not rebuilt per call.
    ''' </summary>
    Private DT As New DataTable
    Private KeyValue As String
    Private PartyID As String = ""
    Private RowIndex As Integer = 0
    Public TABLE As String
    Public SalesType_Text As String = ""
    Public SalesType_Tag As String = ""
    Private BatchAvail As Boolean = True
    Private HeaderControls As New Hashtable
    Public PGridSearch As String = ""
    Private LastField_Focus As Boolean = False
    Private BatchFocus As Boolean = False
    Public Grid_Search_By As String = ""
    Public TAB_Enter_By As Boolean = True
    Public BENEFIT_SEARCH As Integer = 0
    Public BTN_Type_Text As String = ""
    Public BTN_Type_Tag As String = ""
    Public AFTER_SALES_HEADER_CLEAR As Integer = 0
    Private PriceLists As String = "STANDARD"
    Private HeaderIn As Boolean = False
    Private DataView As Boolean = False
    Private Stop_TC As Boolean = False
    ''' <summary>
    ''' Assigning Nothing to a Decimal gives 0, so balances and credit limits start at zero. A real
    ''' zero balance cannot be told apart from one that was never loaded.
    ''' </summary>
    Private Ac_balance As Decimal = Nothing
    Private Ac_creditlimit As Decimal = Nothing
    Private BeforeDelete As Integer
    Private C_E_i_t As Integer = 0
    Private FRMCLOSED As Boolean
    Private LCurrentshift As String = ""
    Private Mode As String = "NEW"
    Private AccountCreditLimit As Decimal = Nothing
    Private AccountBalance As Decimal = Nothing
    Public SALESMAN_WISE_INVOICE As Integer = 0
    Private Action As String = ""
    Private ViewData As Boolean = False
    Public MSales As Boolean = False
    Private LoadDT As New DataTable
    Private OLDCellRIndex As Integer = 0
    Private OLDCellCIndex As Integer = 0
    Private WEditMode As Boolean = False
    Private dontchangeDATE As Boolean = False
    ''' <summary>
    ''' With no initialiser this holds the Date default, DateTime.MinValue, until something assigns
    ''' it.
    ''' </summary>
    Private DateValue As Date

    ''' <summary>
    ''' InitializeComponent runs first so every control exists before other form code touches it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
