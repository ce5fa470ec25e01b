' Partial DevExpress XtraForm declaring some label and panel controls and a set of form-level
' state fields with starting values. Its constructor builds the designer layout, and Dispose frees
' the designer component container before the base form disposes itself.
Imports System.Math
Imports Microsoft.SqlServer
Imports Microsoft.SqlServer.Management
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports System.EventArgs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MASTER_PURCHASE
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel35 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Created with the form instance, so DT and LoadDT are empty tables rather than Nothing before
    ''' any data is loaded.
    ''' </summary>
    Dim DT As New DataTable
    Dim KeyValue As String
    Dim PartyID As String = ""
    Dim RowIndex As Integer = 0
    Public TABLE As String
    Public SalesType_Text As String = ""
    Public SalesType_Tag As String = ""
    Dim BatchAvail As Boolean = True

    Dim HeaderControls As New Collections.Hashtable
    Public PGridSearch As String = ""

    Dim LastField_Focus As Boolean = False
    Dim BatchFocus As Boolean = False

    Public Grid_Search_By As String = ""
    Public TAB_Enter_By As Boolean = True
    Public BENEFIT_SEARCH As Integer = 0

    Public BTN_Type_Text As String = ""
    Public BTN_Type_Tag As String = ""
    Public AFTER_SALES_HEADER_CLEAR As Integer = 0
    ''' <summary>
    ''' PriceLists starts at "STANDARD" and Mode starts at "NEW" until other code changes them.
    ''' </summary>
    Dim PriceLists As String = "STANDARD"
    Dim HeaderIn As Boolean = False
    Dim DataView As Boolean = False
    Dim Stop_TC As Boolean = False
    Dim Ac_balance As Decimal = 0
    Dim Ac_creditlimit As Decimal = 0
    Dim BeforeDelete As Integer
    Dim C_E_i_t As Integer = 0
    Dim FRMCLOSED As Boolean
    Dim LCurrentshift As String = ""
    Dim Mode As String = "NEW"
    Dim AccountCreditLimit As Decimal = 0
    Dim AccountBalance As Decimal = 0
    Dim Action As String = ""
    Public SALESMAN_WISE_INVOICE As Integer = 0
    Dim ViewData As Boolean = False
    Public MSales As Boolean = False
    Dim LoadDT As New DataTable
    Dim OLDCellRIndex As Integer = 0
    Dim OLDCellCIndex As Integer = 0
    Dim WEditMode As Boolean = False
    Dim dontchangeDATE As Boolean = False
    Dim DateValue As DateTime

    ''' <summary>
    ''' InitializeComponent must run first, since the WithEvents control fields stay Nothing until
    ''' it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so a finalizer-path call with disposing False never touches the
        ' managed container, and a form that never created components skips it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
