''' <summary>
''' The account entry (cash, bank, journal) voucher screen: the fields, constructor and Dispose its designer
''' piece needs. Nothing more of the screen is written; it opens with its grid and labels.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MASTER_Accountentry_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Builds every control declared below through the designer's InitializeComponent, so each of
    ''' these fields is Nothing until this call has run and any setup code must come after it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components holds the non-visual components the designer registered and stays Nothing
        ' when there were none, hence the check; they are released only on an explicit Dispose
        ' (disposing True), not from the finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base XtraForm still releases the window handle and the child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets a handler in this class bind to any of these controls with a Handles clause;
    ''' Friend makes them reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents PNL_SUMMARY As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PNL As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel35 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TransactionType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents P2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TVNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel22 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LBalance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel34 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LDebit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents P8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label81 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PP7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LCredit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents P1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LAccount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' CMS and its menu items are System.Windows.Forms strip types; they raise their own Click
    ''' events, separate from the DevExpress controls around them.
    ''' </summary>
    Friend WithEvents CMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BTNSaveTemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTNAccount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupplierIDTxt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Type As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSType As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These are DataGridView column types from System.Windows.Forms, a different kind from the
    ''' DevExpress GridColumn fields of PGrid further down, so code written against one kind does
    ''' not carry over to the other.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The commands on TopPanel are LabelControls, not buttons: they act only through Click
    ''' handlers, and a form cannot use them as its AcceptButton or CancelButton.
    ''' </summary>
    Friend WithEvents TopPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_Refresh As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNCancel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNPrint As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNReprint As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNDELETE As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNSave As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNEdit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNSearch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNNew As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' TAccount is a drop-down lookup editor; the text it shows and the value it holds come from
    ''' whatever data source it is given.
    ''' </summary>
    Friend WithEvents TAccount As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PPGrid As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' GridControl1 shows its rows through PGrid, its GridView; the GridColumn fields below are
    ''' columns of that view.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents PGrid As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Account As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is a shared editor template: a column edits through AGrid only when AGrid
    ''' is assigned as its ColumnEdit, and its drop-down list is drawn by
    ''' RepositoryItemGridLookUpEdit1View.
    ''' </summary>
    Friend WithEvents AGrid As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Debit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Credit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Bank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ChequeNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PDCDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Comment1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Comment2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Comment3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Account_Tag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AccountType_Tag As DevExpress.XtraGrid.Columns.GridColumn
End Class
