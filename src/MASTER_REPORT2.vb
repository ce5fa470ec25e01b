' Declares a DevExpress form that collects report filter inputs: a from/to date range, five text
' rows each with an input box and a button, and an OK button. Alongside the controls it holds
' per-form state as private fields: date strings, queries, tables, sort and filter text, and a
' hashtable. It also has public fields that other code can read or set. The constructor builds the
' controls, and Dispose tears them down.
Imports System.IO.Stream
Imports System.Object
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Spreadsheet
Imports System.ComponentModel
Imports DevExpress.XtraSplashScreen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MASTER_REPORT2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Text filter rows 1 to 5 each have a panel (P), a label (L), a text edit (T) and a button
    ''' (BTN_). Row 6 declares only its label here.
    ''' </summary>
    Friend WithEvents Ltextname6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Ptextname5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_textname5 As System.Windows.Forms.Button
    Friend WithEvents Ttextname5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Ltextname5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Ptextname4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_textname4 As System.Windows.Forms.Button
    Friend WithEvents Ttextname4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Ltextname4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Ptextname3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_textname3 As System.Windows.Forms.Button
    Friend WithEvents Ttextname3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Ltextname3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Ptextname2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_textname2 As System.Windows.Forms.Button
    Friend WithEvents Ttextname2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Ltextname2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Ptextname1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_textname1 As System.Windows.Forms.Button
    Friend WithEvents Ttextname1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Ltextname1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The date range uses standard WinForms DateTimePicker controls rather than DevExpress
    ''' editors, each inside its own panel with a label.
    ''' </summary>
    Friend WithEvents Ptodate As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Ttodate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Ltodate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pfromdate As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Tfromdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Lfromdate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OK_BUTTON As DevExpress.XtraEditors.SimpleButton

	''' <summary>
	''' In Visual Basic, assigning Nothing to a value type gives its default value, so these numeric
	''' fields start at 0.
	''' </summary>
	Dim OnlineCompanyID As Integer = Nothing
	Dim U_Entry As Decimal = Nothing
	Dim L_Entry As Decimal = Nothing
	Dim C_Row As Integer = 0
	Dim fromDate As String = ""
	Dim Todate As String = ""
	Dim ProcessType As String = ""
	''' <summary>
	''' Dt is created along with the form, so it is never Nothing at first use. RefDTT is only
	''' declared, so it stays Nothing until something assigns it.
	''' </summary>
	Dim Dt As New DataTable
	Dim TaxString As String = ""
	Public SubTitle As String = ""
	Dim ConFormat As String = ""
	Dim ValueColumns As String = ""
	Dim textname1 As String = ""
	Dim textname2 As String = ""
	Dim textname3 As String = ""
	Dim textname4 As String = ""
	Dim textname5 As String = ""
	Dim textname6 As String = ""
	Dim textname7 As String = ""
	Dim textname8 As String = ""
	Dim textname9 As String = ""
	Dim fromdateV As String = ""
	Dim todateV As String = ""
	Dim Report_Name As String = ""
	Dim RefQuery As String = ""
	Dim RefDTT As DataTable
	Dim Query As String = ""
	Private Num As String = ""
	Private NumTot As String = ""
	Dim G_Sort As String = ""
	Dim G_Filter As String = ""
	Public Invoicevalue As String = ""
	Public GST_Condition As String = ""
	Dim List As New Hashtable

	''' <summary>
	''' A Dim field in a class is Private by default. These Public fields and the ones above are the
	''' only state that code outside the form can reach.
	''' </summary>
	Public reportid As String
	Public pfdate As Boolean
	Public ptdate As Boolean
	Public ptext1 As Boolean

    Public Dia_String As String = ""

    ''' <summary>
    ''' Const members are shared across instances, so they can be used as MASTER_REPORT2.HTCaption
    ''' without creating a form.
    ''' </summary>
    Public Const WM_LBLKeyDown As Integer = &HA1
    Public Const HTCaption As Integer = &H2

    ''' <summary>
    ''' InitializeComponent must run first. Without it, every WithEvents control field stays
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only when disposing is True, not during finalization. The
        ' base call must still run in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
