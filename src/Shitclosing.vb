' Declares part of a DevExpress XtraForm: twelve text-box grid columns, a date string, a
' DateTimePicker, and a public integer. It also has a constructor that builds the designer layout
' and a Dispose that releases the designer's component container.
Imports System.Data.OleDb
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Shitclosing
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These twelve column fields stay Nothing until assigned, and WithEvents lets Handles clauses
    ''' in this class bind to their events.
    ''' </summary>
    Friend WithEvents ACloseTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ASales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AOthersales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ATotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ACash As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ACard As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ACredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AUPI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AExpenses As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AReceipt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AVar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ASClose As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Starting at an empty string rather than Nothing lets string operations on it work before any
    ''' assignment.
    ''' </summary>
    Dim Datevalue As String = ""
    ''' <summary>
    ''' Each form instance gets its own picker, created as field initialization before the
    ''' constructor body runs.
    ''' </summary>
    Dim dclosedate As New DateTimePicker
    Public Manage_r As Integer = 0

    ''' <summary>
    ''' InitializeComponent runs first so designer-created controls exist before any later setup.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only on explicit disposal is the container released, and the Nothing check covers a form
        ' whose designer added no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs whether or not the container existed, so the form's own resources are
        ' still released.
        MyBase.Dispose(disposing)
    End Sub
End Class
