<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Account = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AGrid = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Debit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Credit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Bank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PDCheque = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Comment1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Comment2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Comment3 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LookUpEdit1.Location = New System.Drawing.Point(0, 0)
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.LookUpEdit1.Size = New System.Drawing.Size(723, 20)
        Me.LookUpEdit1.TabIndex = 2
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 20)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.AGrid})
        Me.GridControl1.Size = New System.Drawing.Size(723, 481)
        Me.GridControl1.TabIndex = 3
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Account, Me.Debit, Me.Credit, Me.Bank, Me.PDCheque, Me.Comment1, Me.Comment2, Me.Comment3})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsNavigation.AutoFocusNewRow = True
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'Account
        '
        Me.Account.Caption = "Account"
        Me.Account.ColumnEdit = Me.AGrid
        Me.Account.FieldName = "Account"
        Me.Account.Name = "Account"
        Me.Account.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Account.OptionsEditForm.StartNewRow = True
        Me.Account.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.Account.Visible = True
        Me.Account.VisibleIndex = 0
        Me.Account.Width = 150
        '
        'AGrid
        '
        Me.AGrid.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[False]
        Me.AGrid.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.AGrid.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.AGrid.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default])})
        Me.AGrid.HideSelection = False
        Me.AGrid.Name = "AGrid"
        Me.AGrid.NullValuePrompt = "Not Allow Null"
        Me.AGrid.NullValuePromptShowForEmptyValue = True
        Me.AGrid.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.StartsWith
        Me.AGrid.ShowNullValuePromptWhenFocused = True
        Me.AGrid.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.AGrid.ValidateOnEnterKey = True
        Me.AGrid.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsFind.AlwaysVisible = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.RepositoryItemGridLookUpEdit1View.OptionsFind.SearchInPreview = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsNavigation.EnterMoveNextColumn = True
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'Debit
        '
        Me.Debit.Caption = "Debit"
        Me.Debit.FieldName = "Debit"
        Me.Debit.Name = "Debit"
        Me.Debit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Debit.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.Debit.Visible = True
        Me.Debit.VisibleIndex = 1
        Me.Debit.Width = 89
        '
        'Credit
        '
        Me.Credit.Caption = "Credit"
        Me.Credit.FieldName = "Credit"
        Me.Credit.Name = "Credit"
        Me.Credit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Credit.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.Credit.Visible = True
        Me.Credit.VisibleIndex = 2
        Me.Credit.Width = 89
        '
        'Bank
        '
        Me.Bank.Caption = "Bank"
        Me.Bank.Name = "Bank"
        Me.Bank.Visible = True
        Me.Bank.VisibleIndex = 3
        Me.Bank.Width = 74
        '
        'PDCheque
        '
        Me.PDCheque.Caption = "PDCheque"
        Me.PDCheque.Name = "PDCheque"
        Me.PDCheque.Visible = True
        Me.PDCheque.VisibleIndex = 4
        Me.PDCheque.Width = 74
        '
        'Comment1
        '
        Me.Comment1.Caption = "Comment1"
        Me.Comment1.Name = "Comment1"
        Me.Comment1.Visible = True
        Me.Comment1.VisibleIndex = 5
        Me.Comment1.Width = 74
        '
        'Comment2
        '
        Me.Comment2.Caption = "Comment2"
        Me.Comment2.Name = "Comment2"
        Me.Comment2.Visible = True
        Me.Comment2.VisibleIndex = 6
        Me.Comment2.Width = 74
        '
        'Comment3
        '
        Me.Comment3.Caption = "Comment3"
        Me.Comment3.Name = "Comment3"
        Me.Comment3.Visible = True
        Me.Comment3.VisibleIndex = 7
        Me.Comment3.Width = 81
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(723, 501)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.LookUpEdit1)
        Me.Name = "Form3"
        Me.Text = "Form3"
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Account As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Debit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Credit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AGrid As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Bank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PDCheque As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Comment1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Comment2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Comment3 As DevExpress.XtraGrid.Columns.GridColumn
End Class
