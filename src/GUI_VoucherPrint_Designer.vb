' Supplies the designer side of the voucher form: disposal of its component container, plus the
' fields that the rest of this partial class shares, each starting from the value or default given
' here.
Imports DevExpress.XtraEditors

Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Drawing
Imports System.Xml.Serialization
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GUI_Voucher
    Inherits XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base XtraForm disposal still runs even if disposing the
        ' component container throws.
        Try
            ' The container is released only on an explicit Dispose call, not during finalization,
            ' and only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private Process As Boolean = False


    Public _PTableArrayList As New ArrayList

    Public T_VNo As String = ""


    Public _FForeColor As Color
    Public _FType As String
    Public _FLine As String
    Public _FSuppress As String
    Public _FLineName As String
    Public _FCommaStyle As String

    Public _HTotalLines As String
    Public _HTotalHeight As String


    Public Cur_Field As String = ""
    Public Cur_Values As String = ""
    Public Mode As String = ""

    ''' <summary>
    ''' Both hashtables are created with each form instance, so they start empty rather than
    ''' Nothing.
    ''' </summary>
    Public MoneyList As New Hashtable
    Public TMoneyList As New Hashtable
    Private ImageList As New System.Windows.Forms.ImageList


    Private P_BodyHeight As Single = 0
    Private P_BodyCount As Single = 0
    Private P_Pages As Single = 0
    Private P_CPages As Single = 0
    Private P_Rows As Single = 0

    Private P_VNo As String = ""
    Private BodyTable As New DataTable

    Private P_Pages_List As New Hashtable

    Private PP_Preview_First As Boolean = False

    ''' <summary>
    ''' The constructor only calls InitializeComponent, so the fields above keep their declared
    ''' initial values.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
