' This code declares the designer-side half of a DevExpress XtraForm. It holds context menus for
' header, line, field, bill and zoom actions, along with panels, a PropertyGrid, a TreeView, a
' PrintDocument and preview labels. Public fields prefixed _P, _L, _F and _H hold paper/bill,
' line, field and header settings as plain values that other code reads and writes directly.
' Private fields carry pagination and preview state, which starts at zero, empty or "None". The
' constructor runs InitializeComponent, so every WithEvents control is built before the form is
' used.
Imports System.Drawing.Printing
Imports System.Windows.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CUI_Voucher
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form releases its own resources even if disposing
        ' the component container throws.
        Try
            ' Owned components are disposed only on an explicit Dispose call, not during
            ' finalization, and only when the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the other half of the partial class bind to these
    ''' controls; replacing an instance rewires its handlers automatically.
    ''' </summary>
    Friend WithEvents PNL_Left As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Each ContextMenuStrip groups the ToolStripMenuItems declared below it by target: header,
    ''' line, field, bill and zoom.
    ''' </summary>
    Friend WithEvents CMSHeader As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMSLine As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMINewline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMINewfield As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIDeleteline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIDuplicateline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIBill As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMINewbill As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIOpenbill As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSField As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMIDeletefield As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIDuplicatefield As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Printing and preview output come from this document's events, so its handlers decide what
    ''' each page contains.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PropertyGrid1 As System.Windows.Forms.PropertyGrid
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PNL_Right As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CMILMoveup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMILMovedown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIFMoveup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIFMovedown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSZoom As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMIZoomin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIZoomout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LeftBottomPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTNToolTip As System.Windows.Forms.Button
    Friend WithEvents CMIDuplicateBill As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIPasteline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMICopyline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIDeletebill As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PRINTTEXT As System.Windows.Forms.RichTextBox
    Friend WithEvents CMIUnSetExceptthis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIExportto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIImportfrom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMIReplace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_BILLNAME As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Being a plain ComboBox, its selected entry is whatever text or object was added to it, not a
    ''' typed page number.
    ''' </summary>
    Friend WithEvents TSPage As System.Windows.Forms.ComboBox
    Friend WithEvents PreviewOnTab As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PRINTING As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Preview As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CMIZoomout007 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CMIZoomin007 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TVNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TreeView As System.Windows.Forms.TreeView

    ''' <summary>
    ''' Inside this class an unqualified Process refers to this Boolean, not to
    ''' System.Diagnostics.Process, which would need its full name.
    ''' </summary>
    Private Process As Boolean = False
    Public _PTableList As String
    ''' <summary>
    ''' Created at construction, so it is empty but never Nothing even if _PTableList stays unset.
    ''' </summary>
    Public _PTableArrayList As New ArrayList

    Public _PPaperType As String 'BILL、HEADER、/BILLHEADER、BODY、/HEADERBODY
    Public _PPrinterName As String
    Public _PBillName As String
    Public _PBillFor As String
    Public _PBaseTable As String
    Public _PBaseField As String
    ''' <summary>
    ''' Size and Padding are value types, so these default to zero dimensions rather than Nothing.
    ''' </summary>
    Public _PPaperSize As Size
    Public _PPaperRows As String
    Public _PPaperName As String
    Public _PCondition As String
    Public _PSetDefault As Boolean
    Public _PMargin As Padding
    Public _PBillID As String
    Public _PZoom As String

    '-----From LineProperty
    Public T_VNo As String = ""
    '-----From LineProperty End
    'Line
    Public _LMergeLine As String

    ''' <summary>
    ''' Field properties are mostly strings, so numeric or enumerated settings stored here need
    ''' parsing by whoever reads them; only the listed Boolean, Integer and Size members are typed.
    ''' </summary>
    Public _FFieldID As String
    Public _FSize As Size
    Public _FVisible As Boolean
    Public _FFieldName As String
    Public _FHorizantal As String
    Public _FType As String
    Public _FLine As String
    Public _FBorder As Boolean
    Public _FBorderStyle As String
    Public _FDecimalPlace As Integer
    Public _FFieldType As String
    Public _FDateFormat As String
    Public _FSuppress As String
    Public _FDataType As String
    Public _FNumberToWord As Boolean
    Public _FPrefix As String
    Public _FSuffix As String
    Public _FFindI As String
    Public _FFindII As String
    Public _FReplaceI As String
    Public _FReplaceII As String
    Public _FRemoveChar As String
    Public _FFormula As Boolean
    Public _FFormulaType As String
    Public _FFormulaExpression As String
    Public _FLineName As String
    Public _FCommaStyle As String
    Public _FSort As String
    Public _FFunctions As String
    Public _FPageTotal As Boolean
    Public _FOnPage As String
    Public _FBaseTable As String
    Public _FBaseField As String
    ''' <summary>
    ''' Four numbered table, field and show triples hold parallel settings; each number's three
    ''' values belong together.
    ''' </summary>
    Public _FTable1 As String
    Public _FField1 As String
    Public _FShow1 As String
    Public _FTable2 As String
    Public _FField2 As String
    Public _FShow2 As String
    Public _FTable3 As String
    Public _FField3 As String
    Public _FShow3 As String
    Public _FTable4 As String
    Public _FField4 As String
    Public _FShow4 As String
    Public _FCondition As String

    ''' <summary>
    ''' Totals are kept as strings, unlike the Size-typed _LSize, so arithmetic on them needs
    ''' conversion.
    ''' </summary>
    Public _HTotalLines As String
    Public _HTotalHeight As String
    Public _LSize As Size
    Public _LLineHead As String
    Public _LVisible As Boolean
    Public _LLineName As String
    Public _LOnPage As String
    Public _LTFWidth As String
    Public _LBorder As Boolean
    Public _LBorderStyle As String
    Public _LLineID As String

    ''' <summary>
    ''' These start as empty strings rather than Nothing, so string comparisons on them are safe
    ''' before assignment.
    ''' </summary>
    Public Cur_Field As String = ""
    Public Cur_Values As String = ""
    Public Mode As String = ""

    ''' <summary>
    ''' A non-generic Hashtable, so keys and values are Object and need casting when read.
    ''' </summary>
    Public MoneyList As New Hashtable

    ''' <summary>
    ''' Dim at class level makes this a private field, even though neighbouring fields are Public.
    ''' </summary>
    Dim ImageList As New ImageList
    Public ReportGen As Boolean = False
    Public ReportInfo As String = ""


    Private P_PPControl As PrintPreviewControl
    ''' <summary>
    ''' Page and row counters are Single, so whole-page counts may need rounding or conversion when
    ''' used as indices.
    ''' </summary>
    Private P_BodyHeight As Single = 0
    Private P_BodyCount As Single = 0
    Private P_Pages As Single = 0
    Private P_CPages As Single = 0
    Private P_Rows As Single = 0
    ''' <summary>
    ''' The DataTable and both Hashtables are allocated here, so they exist empty before any load.
    ''' </summary>
    Private BodyTable As New DataTable
    Private P_Pages_List As New Hashtable
    Private PP_Preview_First As Boolean = False
    Private PNWidth As Integer = 0
    Private PBWidth As Integer = 0
    Private PLRMargin As Integer = 0
    Private _PageList As New Hashtable
    ''' <summary>
    ''' Starts as the string "None", so code testing Multipage compares against that literal.
    ''' </summary>
    Private Multipage As String = "None"

    ''' <summary>
    ''' InitializeComponent must run first so that the WithEvents controls exist before anything
    ''' else in the form touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
