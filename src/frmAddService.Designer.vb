<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddService
    Inherits DevExpress.XtraEditors.XtraForm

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TVehicle = New DevExpress.XtraEditors.LabelControl()
        Me.TService = New DevExpress.XtraEditors.TextEdit()
        Me.TCompany = New DevExpress.XtraEditors.TextEdit()
        Me.TAmount = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.tabort = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TNextDate = New System.Windows.Forms.DateTimePicker()
        Me.TReadFrom = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TReadTo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.TPlace = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TDistance = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.TService.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TReadFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TReadTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TPlace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TDistance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TDate
        '
        Me.TDate.CustomFormat = "dd/MM/yyyy   HH: mm: ss tt"
        Me.TDate.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TDate.Location = New System.Drawing.Point(33, 74)
        Me.TDate.Name = "TDate"
        Me.TDate.Size = New System.Drawing.Size(395, 26)
        Me.TDate.TabIndex = 15
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(33, 50)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(81, 23)
        Me.LabelControl1.TabIndex = 16
        Me.LabelControl1.Text = "Date"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(33, 273)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(133, 14)
        Me.LabelControl2.TabIndex = 17
        Me.LabelControl2.Text = "Company Details"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(33, 319)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(81, 18)
        Me.LabelControl3.TabIndex = 18
        Me.LabelControl3.Text = "Amount"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(33, 219)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(119, 18)
        Me.LabelControl5.TabIndex = 20
        Me.LabelControl5.Text = "Service Details"
        '
        'TVehicle
        '
        Me.TVehicle.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TVehicle.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TVehicle.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TVehicle.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TVehicle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.TVehicle.Location = New System.Drawing.Point(33, 12)
        Me.TVehicle.Name = "TVehicle"
        Me.TVehicle.Size = New System.Drawing.Size(395, 34)
        Me.TVehicle.TabIndex = 22
        Me.TVehicle.Text = "Vehicle"
        '
        'TService
        '
        Me.TService.Location = New System.Drawing.Point(33, 241)
        Me.TService.Name = "TService"
        Me.TService.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TService.Properties.Appearance.Options.UseFont = True
        Me.TService.Size = New System.Drawing.Size(395, 22)
        Me.TService.TabIndex = 23
        '
        'TCompany
        '
        Me.TCompany.Location = New System.Drawing.Point(33, 289)
        Me.TCompany.Name = "TCompany"
        Me.TCompany.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCompany.Properties.Appearance.Options.UseFont = True
        Me.TCompany.Size = New System.Drawing.Size(395, 22)
        Me.TCompany.TabIndex = 24
        '
        'TAmount
        '
        Me.TAmount.Location = New System.Drawing.Point(33, 340)
        Me.TAmount.Name = "TAmount"
        Me.TAmount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAmount.Properties.Appearance.Options.UseFont = True
        Me.TAmount.Size = New System.Drawing.Size(395, 22)
        Me.TAmount.TabIndex = 25
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(164, 442)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(115, 23)
        Me.SimpleButton1.TabIndex = 26
        Me.SimpleButton1.Text = "Save"
        '
        'tabort
        '
        Me.tabort.Location = New System.Drawing.Point(313, 442)
        Me.tabort.Name = "tabort"
        Me.tabort.Size = New System.Drawing.Size(115, 23)
        Me.tabort.TabIndex = 27
        Me.tabort.Text = "Delete"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(33, 368)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(119, 23)
        Me.LabelControl4.TabIndex = 29
        Me.LabelControl4.Text = "Next Service@"
        '
        'TNextDate
        '
        Me.TNextDate.CustomFormat = "dd/MM/yyyy   HH: mm: ss"
        Me.TNextDate.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TNextDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TNextDate.Location = New System.Drawing.Point(33, 393)
        Me.TNextDate.Name = "TNextDate"
        Me.TNextDate.Size = New System.Drawing.Size(395, 26)
        Me.TNextDate.TabIndex = 28
        '
        'TReadFrom
        '
        Me.TReadFrom.Location = New System.Drawing.Point(33, 132)
        Me.TReadFrom.Name = "TReadFrom"
        Me.TReadFrom.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TReadFrom.Properties.Appearance.Options.UseFont = True
        Me.TReadFrom.Size = New System.Drawing.Size(142, 22)
        Me.TReadFrom.TabIndex = 31
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(33, 109)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(157, 18)
        Me.LabelControl6.TabIndex = 30
        Me.LabelControl6.Text = "(KM) Mtr Reading From"
        '
        'TReadTo
        '
        Me.TReadTo.Location = New System.Drawing.Point(196, 133)
        Me.TReadTo.Name = "TReadTo"
        Me.TReadTo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TReadTo.Properties.Appearance.Options.UseFont = True
        Me.TReadTo.Size = New System.Drawing.Size(131, 22)
        Me.TReadTo.TabIndex = 33
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(201, 109)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(109, 18)
        Me.LabelControl7.TabIndex = 32
        Me.LabelControl7.Text = "To"
        '
        'TPlace
        '
        Me.TPlace.Location = New System.Drawing.Point(33, 183)
        Me.TPlace.Name = "TPlace"
        Me.TPlace.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPlace.Properties.Appearance.Options.UseFont = True
        Me.TPlace.Size = New System.Drawing.Size(395, 22)
        Me.TPlace.TabIndex = 35
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(33, 160)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(157, 18)
        Me.LabelControl8.TabIndex = 34
        Me.LabelControl8.Text = "Travel Place"
        '
        'TDistance
        '
        Me.TDistance.Location = New System.Drawing.Point(337, 133)
        Me.TDistance.Name = "TDistance"
        Me.TDistance.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TDistance.Properties.Appearance.Options.UseFont = True
        Me.TDistance.Properties.ReadOnly = True
        Me.TDistance.Size = New System.Drawing.Size(91, 22)
        Me.TDistance.TabIndex = 37
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(336, 109)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(92, 18)
        Me.LabelControl9.TabIndex = 36
        Me.LabelControl9.Text = "Distance"
        '
        'frmAddService
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(456, 485)
        Me.Controls.Add(Me.TDistance)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.TPlace)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.TReadTo)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.TReadFrom)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.TNextDate)
        Me.Controls.Add(Me.tabort)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.TAmount)
        Me.Controls.Add(Me.TCompany)
        Me.Controls.Add(Me.TService)
        Me.Controls.Add(Me.TVehicle)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.TDate)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddService"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAddService"
        Me.TopMost = True
        CType(Me.TService.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TReadFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TReadTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TPlace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TDistance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TVehicle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TService As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TCompany As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabort As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TNextDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TReadFrom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TReadTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TPlace As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TDistance As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
End Class
