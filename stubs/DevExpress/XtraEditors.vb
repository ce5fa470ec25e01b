' Stand-in for DevExpress WinForms (DevExpress.XtraEditors): editors and forms on plain Windows Forms.
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    Public Class XtraForm
        Inherits Form

        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' LookAndFeel and FormBorderEffect are only stored in this stub. DevExpress uses them to
        ''' skin the form and to draw its shadow or glow border.
        ''' </summary>
        Public Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Property FormBorderEffect As FormBorderEffect
    End Class

    ''' <summary>The base of every editor: a control holding EditValue and its Properties (a repository item).</summary>
    Public Class BaseEdit
        Inherits Control

        Private _properties As Repository.RepositoryItem
        Private _editValue As Object

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As Controls.ChangingEventHandler

        Public Sub New()
            Size = New Size(100, 20)
        End Sub

        ''' <summary>The repository item that the editor's kind uses; each editor kind overrides it.</summary>
        Protected Overridable Function CreateProperties() As Repository.RepositoryItem
            Return New Repository.RepositoryItem
        End Function

        Public ReadOnly Property Properties As Repository.RepositoryItem
            Get
                If _properties Is Nothing Then
                    _properties = CreateProperties()
                    _properties.OwnerEdit = Me
                End If
                Return _properties
            End Get
        End Property

        Public Overridable Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                If Object.Equals(value, _editValue) Then Return
                Dim changing As New Controls.ChangingEventArgs(_editValue, value)
                RaiseEvent EditValueChanging(Me, changing)
                If changing.Cancel Then Return
                _editValue = changing.NewValue
                OnEditValueChanged()
            End Set
        End Property

        ''' <summary>Shows the new value and raises EditValueChanged.</summary>
        Protected Overridable Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            Properties.RaiseEditValueChanged(Me)
        End Sub

        Public Overridable Property [ReadOnly] As Boolean
            Get
                Return Properties.ReadOnly
            End Get
            Set(value As Boolean)
                Properties.ReadOnly = value
            End Set
        End Property

        Public Property IsModified As Boolean
        ''' <summary>
        ''' EnterMoveNextControl and StyleController are stored but ignored here. In DevExpress,
        ''' Enter moves focus to the next control when EnterMoveNextControl is True, and a
        ''' StyleController lends the editor its appearance.
        ''' </summary>
        Public Property EnterMoveNextControl As Boolean
        Public Property StyleController As Object
        Public Property LookAndFeel As New LookAndFeel.UserLookAndFeel

        Public Overridable Sub SelectAll()
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Properties.RaiseKeyDown(Me, e)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            Properties.RaiseKeyPress(Me, e)
        End Sub

        ''' <summary>Passes an inner control's keys, clicks and focus on as this editor's own.</summary>
        Protected Sub Forward(inner As Control)
            AddHandler inner.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler inner.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler inner.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler inner.Click, Sub(s, e) OnClick(e)
            AddHandler inner.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler inner.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler inner.MouseUp, Sub(s, e) OnMouseUp(e)
        End Sub

        ''' <summary>Font and colours of Properties.Appearance put on an inner control.</summary>
        Protected Sub ApplyAppearance(inner As Control)
            Properties.Appearance.ApplyTo(inner)
        End Sub
    End Class

    ''' <summary>A one-line text editor: a TextBox whose text is the EditValue.</summary>
    Public Class TextEdit
        Inherits BaseEdit

        ''' <summary>The inner box; no tab stop of its own, so that the control after the editor comes next, not the box.</summary>
        Protected ReadOnly Box As New TextBox With {.Dock = DockStyle.Fill, .TabStop = False}
        ''' <summary>The drop-down list that list editors show instead of the box (see UseDropDown).</summary>
        Protected DropDownList As ComboBox
        ''' <summary>True while the editor itself puts the value on screen.</summary>
        Protected Showing As Boolean

        Public Sub New()
            Controls.Add(Box)
            Forward(Box)
            AddHandler Box.TextChanged, Sub()
                                            If Showing Then Return
                                            IsModified = True
                                            MyBase.EditValue = Box.Text
                                            OnTextChanged(EventArgs.Empty)
                                        End Sub
            AddHandler Properties.Changed, Sub() If Created Then ApplyProperties()
            AddHandler Properties.Appearance.Changed, Sub() If Created Then ApplyProperties()
        End Sub

        Protected Overrides Function CreateProperties() As Repository.RepositoryItem
            Return New Repository.RepositoryItemTextEdit
        End Function

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemTextEdit
            Get
                Return DirectCast(MyBase.Properties, Repository.RepositoryItemTextEdit)
            End Get
        End Property

        ''' <summary>Shows a drop-down list in place of the box (list editors).</summary>
        Protected Sub UseDropDown()
            DropDownList = New ComboBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}
            Box.Visible = False
            Controls.Add(DropDownList)
            DropDownList.BringToFront()
            Forward(DropDownList)
            AddHandler DropDownList.TextChanged, Sub()
                                                     If Showing Then Return
                                                     IsModified = True
                                                     If DropDownList.SelectedIndex < 0 Then OnListTextTyped(DropDownList.Text)
                                                     OnTextChanged(EventArgs.Empty)
                                                 End Sub
        End Sub

        ''' <summary>The list index that shows the EditValue (list editors).</summary>
        Protected Overridable Function ListIndexOfValue() As Integer
            Return -1
        End Function

        ''' <summary>Text typed into the drop-down list that matches no item.</summary>
        Protected Overridable Sub OnListTextTyped(text As String)
            EditValue = text
        End Sub

        ''' <summary>The inner control that takes the keys: the box or the drop-down list.</summary>
        Protected ReadOnly Property InnerControl As Control
            Get
                Return If(DropDownList, CType(Box, Control))
            End Get
        End Property

        ''' <summary>The inner TextBox.</summary>
        Public ReadOnly Property MaskBox As TextBox
            Get
                Return Box
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return InnerControl.Text
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub OnEditValueChanged()
            ShowValue()
            MyBase.OnEditValueChanged()
        End Sub

        ''' <summary>Puts the EditValue's display text in the box or list.</summary>
        Protected Sub ShowValue()
            Dim shown = Properties.GetDisplayText(EditValue)
            If DropDownList IsNot Nothing Then
                Dim i = ListIndexOfValue()
                If i >= DropDownList.Items.Count Then i = -1
                If i = DropDownList.SelectedIndex AndAlso DropDownList.Text = shown Then Return
                Showing = True
                DropDownList.SelectedIndex = i
                If i < 0 AndAlso DropDownList.DropDownStyle <> ComboBoxStyle.DropDownList Then DropDownList.Text = shown
                Showing = False
            Else
                If Box.Text = shown Then Return
                Showing = True
                Box.Text = shown
                Showing = False
            End If
            OnTextChanged(EventArgs.Empty)
        End Sub

        ''' <summary>Puts the Properties (read-only, length, password, alignment, appearance) on the box.</summary>
        Protected Overridable Sub ApplyProperties()
            Box.ReadOnly = Properties.ReadOnly
            If Properties.MaxLength > 0 Then Box.MaxLength = Properties.MaxLength
            Box.UseSystemPasswordChar = Properties.UseSystemPasswordChar
            If Properties.PasswordChar <> ChrW(0) Then Box.PasswordChar = Properties.PasswordChar
            Box.CharacterCasing = Properties.CharacterCasing
            Select Case Properties.Appearance.TextOptions.HAlignment
                Case HorzAlignment.Center : Box.TextAlign = HorizontalAlignment.Center
                Case HorzAlignment.Far : Box.TextAlign = HorizontalAlignment.Right
                Case Else : Box.TextAlign = HorizontalAlignment.Left
            End Select
            ApplyAppearance(Box)
            If Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder Then Box.BorderStyle = Windows.Forms.BorderStyle.None
            If DropDownList IsNot Nothing Then
                ApplyAppearance(DropDownList)
                DropDownList.Enabled = Not Properties.ReadOnly
            End If
        End Sub

        Protected Overrides Sub OnCreateControl()
            ApplyProperties()
            MyBase.OnCreateControl()
        End Sub

        Public Overrides Sub SelectAll()
            If DropDownList IsNot Nothing Then DropDownList.SelectAll() Else Box.SelectAll()
        End Sub

        Public Property SelectionStart As Integer
            Get
                Return Box.SelectionStart
            End Get
            Set(value As Integer)
                Box.SelectionStart = value
            End Set
        End Property

        Public Property SelectionLength As Integer
            Get
                Return Box.SelectionLength
            End Get
            Set(value As Integer)
                Box.SelectionLength = value
            End Set
        End Property

        Public Property SelectedText As String
            Get
                Return Box.SelectedText
            End Get
            Set(value As String)
                Box.SelectedText = value
            End Set
        End Property

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If Not InnerControl.Focused Then InnerControl.Focus()
        End Sub
    End Class

    ''' <summary>A text editor with buttons at its right that raise ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit

        Protected ReadOnly ButtonBar As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False, .Margin = Padding.Empty}

        Public Event ButtonClick As Controls.ButtonPressedEventHandler
        Public Event ButtonPressed As Controls.ButtonPressedEventHandler

        Public Sub New()
            Controls.Add(ButtonBar)
        End Sub

        Protected Overrides Function CreateProperties() As Repository.RepositoryItem
            Return New Repository.RepositoryItemButtonEdit
        End Function

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, Repository.RepositoryItemButtonEdit)
            End Get
        End Property

        Public Sub PerformClick(button As Controls.EditorButton)
            Dim e As New Controls.ButtonPressedEventArgs(button)
            RaiseEvent ButtonPressed(Me, e)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If DropDownList IsNot Nothing Then
                ButtonBar.Visible = False
                Dim style = If(Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
                If DropDownList.DropDownStyle <> style Then
                    DropDownList.DropDownStyle = style
                    ShowValue()
                End If
                Return
            End If
            ' For editors without a drop-down list, this stub ignores TextEditStyle, so the text
            ' always stays editable and visible. DevExpress blocks typing with DisableTextEditor
            ' and hides the text with HideTextEditor.
            ButtonBar.Controls.Clear()
            For Each b In Properties.Buttons
                If Not b.Visible Then Continue For
                Dim eb = b
                ' Each button is a plain text button that shows DisplayText. Its Image and its
                ' kind's glyph are not drawn, whereas DevExpress paints a glyph for each
                ' predefined kind.
                Dim btn As New Button With {.Text = eb.DisplayText, .Width = 22, .Height = Height, .Margin = Padding.Empty, .FlatStyle = FlatStyle.Flat, .Enabled = eb.Enabled, .TabStop = False}
                AddHandler btn.Click, Sub() PerformClick(eb)
                ButtonBar.Controls.Add(btn)
            Next
        End Sub
    End Class

    ''' <summary>An editor with a drop-down part: ShowPopup/ClosePopup raise the popup events.</summary>
    Public Class PopupBaseEdit
        Inherits ButtonEdit

        Public Event QueryPopUp As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event QueryCloseUp As CancelEventHandler
        Public Event Closed As Controls.ClosedEventHandler
        Public Event CloseUp As Controls.CloseUpEventHandler

        Protected Overrides Function CreateProperties() As Repository.RepositoryItem
            Return New Repository.RepositoryItemPopupBase
        End Function

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemPopupBase
            Get
                Return DirectCast(MyBase.Properties, Repository.RepositoryItemPopupBase)
            End Get
        End Property

        ''' <summary>
        ''' IsPopupOpen can be set from outside in this stub. In DevExpress it is read-only and only
        ''' reports whether the popup is open.
        ''' </summary>
        Public Property IsPopupOpen As Boolean

        ''' <summary>
        ''' Editors without a drop-down list open no popup window here: only the flag and the events
        ''' change. DevExpress opens the editor's popup form.
        ''' </summary>
        Public Overridable Sub ShowPopup()
            Dim e As New CancelEventArgs
            RaiseEvent QueryPopUp(Me, e)
            If e.Cancel Then Return
            IsPopupOpen = True
            If DropDownList IsNot Nothing Then DropDownList.DroppedDown = True
            RaiseEvent Popup(Me, EventArgs.Empty)
        End Sub

        Public Overridable Sub ClosePopup()
            If Not IsPopupOpen Then Return
            Dim e As New CancelEventArgs
            RaiseEvent QueryCloseUp(Me, e)
            If e.Cancel Then Return
            IsPopupOpen = False
            If DropDownList IsNot Nothing Then DropDownList.DroppedDown = False
            RaiseEvent CloseUp(Me, New Controls.CloseUpEventArgs(EditValue))
            RaiseEvent Closed(Me, New Controls.ClosedEventArgs(DevExpress.XtraEditors.Controls.PopupCloseMode.Normal))
        End Sub
    End Class

    ''' <summary>The base of lookup editors: the EditValue is a ValueMember of Properties.DataSource.</summary>
    Public Class LookUpEditBase
        Inherits PopupBaseEdit

        Protected Overrides Function CreateProperties() As Repository.RepositoryItem
            Return New Repository.RepositoryItemLookUpEditBase
        End Function

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemLookUpEditBase
            Get
                Return DirectCast(MyBase.Properties, Repository.RepositoryItemLookUpEditBase)
            End Get
        End Property
    End Class

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Enum LabelLineOrientation
        [Default]
        Horizontal
        Vertical
    End Enum

    Public Enum LineLocation
        [Default]
        Top
        Bottom
        Center
        Left
        Right
    End Enum

    Public Enum FormBorderEffect
        [Default]
        None
        Shadow
        Glow
    End Enum

    ''' <summary>A label whose Appearance (font, colours, alignment, image) is shown; clicks like any control.</summary>
    Public Class LabelControl
        Inherits Label

        Private _autoSizeMode As LabelAutoSizeMode

        Public Sub New()
            MyBase.AutoSize = True
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' AppearanceHovered, AppearanceDisabled and AppearancePressed are never applied in this
        ''' stub. DevExpress uses them while the label is hovered, disabled or pressed.
        ''' </summary>
        Public ReadOnly Property AppearanceHovered As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property AppearancePressed As New AppearanceObject
        Public Property StyleController As Object
        Public Property LineVisible As Boolean
        Public Property LineOrientation As LabelLineOrientation
        Public Property LineLocation As LineLocation
        Public Property LineColor As Color
        Public Property ShowLineShadow As Boolean
        Public Shadows Property BorderStyle As Controls.BorderStyles

        ''' <summary>None keeps the designer's size; the other modes size the label to its text.</summary>
        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _autoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _autoSizeMode = value
                MyBase.AutoSize = value <> LabelAutoSizeMode.None
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' Mono's Label draws no text in a box shorter than one line of its font; DevExpress draws it, clipped at the box.
            If ClientSize.Height < Font.Height Then
                Dim bit = CInt(Math.Log(TextAlign, 2))
                Using brush As New SolidBrush(ForeColor), format As New StringFormat(StringFormatFlags.NoWrap) With {.Alignment = CType(bit Mod 4, StringAlignment), .LineAlignment = CType(bit \ 4, StringAlignment)}
                    e.Graphics.DrawString(Text, Font, brush, ClientRectangle, format)
                End Using
            End If
            If Not LineVisible Then Return
            Using pen As New Pen(If(LineColor.IsEmpty, SystemColors.ControlDark, LineColor))
                Dim r = ClientRectangle
                Select Case LineLocation
                    Case LineLocation.Top : e.Graphics.DrawLine(pen, r.Left, r.Top, r.Right, r.Top)
                    Case LineLocation.Bottom : e.Graphics.DrawLine(pen, r.Left, r.Bottom - 1, r.Right, r.Bottom - 1)
                    Case LineLocation.Left : e.Graphics.DrawLine(pen, r.Left, r.Top, r.Left, r.Bottom)
                    Case LineLocation.Right : e.Graphics.DrawLine(pen, r.Right - 1, r.Top, r.Right - 1, r.Bottom)
                    Case Else
                        If LineOrientation = LabelLineOrientation.Vertical Then
                            e.Graphics.DrawLine(pen, r.Width \ 2, r.Top, r.Width \ 2, r.Bottom)
                        Else
                            e.Graphics.DrawLine(pen, r.Left, r.Height \ 2, r.Right, r.Height \ 2)
                        End If
                End Select
            End Using
        End Sub
    End Class

    ''' <summary>A panel showing its Appearance's colours; NoBorder draws no border.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Private _borderStyle As Controls.BorderStyles

        Public Sub New()
            MyBase.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        ''' <summary>
        ''' ContentImage and ContentImageAlignment are stored but never painted. DevExpress draws
        ''' the image inside the panel at the given alignment.
        ''' </summary>
        Public Property ContentImage As Image
        Public Property ContentImageAlignment As ContentAlignment

        Public Shadows Property BorderStyle As Controls.BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As Controls.BorderStyles)
                _borderStyle = value
                MyBase.BorderStyle = If(value = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A group box with a caption (Text).</summary>
    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
            AddHandler AppearanceCaption.Changed, Sub() AppearanceCaption.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public Property BorderStyle As Controls.BorderStyles
        ''' <summary>
        ''' ShowCaption is ignored here, so the caption (Text) always shows. In DevExpress, False
        ''' hides the group's caption.
        ''' </summary>
        Public Property ShowCaption As Boolean = True

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A push button showing its Appearance.</summary>
    Public Class SimpleButton
        Inherits Button

        Public Sub New()
            UseVisualStyleBackColor = True
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceHovered As New AppearanceObject
        Public ReadOnly Property AppearancePressed As New AppearanceObject
        Public Property ButtonStyle As Controls.BorderStyles
        Public Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Property ShowToolTips As Boolean = True
        Public Property StyleController As Object
        ''' <summary>
        ''' AllowFocus and ShowToolTips are stored but ignored. In DevExpress, a button with
        ''' AllowFocus set to False does not take focus when it is clicked.
        ''' </summary>
        Public Property AllowFocus As Boolean = True
    End Class

    ''' <summary>A dialog form (Message boxes and the like).</summary>
    Public Class XtraDialogForm
        Inherits XtraForm
    End Class

    ''' <summary>A drop-down list of Properties.Items; the EditValue is the picked or typed item.</summary>
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Public Sub New()
            UseDropDown()
            AddHandler Properties.Items.ListChanged, Sub() FillList()
            AddHandler DropDownList.SelectedIndexChanged, Sub()
                                                              If Showing Then Return
                                                              Dim i = DropDownList.SelectedIndex
                                                              If i >= 0 AndAlso i < Properties.Items.Count Then EditValue = Properties.Items(i)
                                                          End Sub
        End Sub

        Protected Overrides Function CreateProperties() As Repository.RepositoryItem
            Return New Repository.RepositoryItemComboBox
        End Function

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemComboBox
            Get
                Return DirectCast(MyBase.Properties, Repository.RepositoryItemComboBox)
            End Get
        End Property

        Private Sub FillList()
            Showing = True
            DropDownList.Items.Clear()
            For Each item In Properties.Items
                DropDownList.Items.Add(Properties.GetDisplayText(item))
            Next
            Showing = False
            ShowValue()
        End Sub

        Public Property SelectedIndex As Integer
            Get
                Return Properties.Items.IndexOf(EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value), Nothing)
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return If(SelectedIndex >= 0, EditValue, Nothing)
            End Get
            Set(value As Object)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Function ListIndexOfValue() As Integer
            Return SelectedIndex
        End Function
    End Class

    ''' <summary>A drop-down list of the rows of Properties.DataSource shown by DisplayMember; the EditValue is the
    ''' ValueMember of the pick.</summary>
    Public Class LookUpEdit
        Inherits LookUpEditBase

        Private _rows As IList

        Public Sub New()
            UseDropDown()
            AddHandler Properties.DataChanged, Sub() FillList()
            AddHandler DropDownList.SelectedIndexChanged, Sub()
                                                              If Showing OrElse _rows Is Nothing Then Return
                                                              Dim i = DropDownList.SelectedIndex
                                                              If i >= 0 AndAlso i < _rows.Count Then EditValue = Properties.FieldValue(_rows(i), Properties.ValueMember)
                                                          End Sub
        End Sub

        Protected Overrides Function CreateProperties() As Repository.RepositoryItem
            Return New Repository.RepositoryItemLookUpEdit
        End Function

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, Repository.RepositoryItemLookUpEdit)
            End Get
        End Property

        Private Sub FillList()
            Showing = True
            DropDownList.Items.Clear()
            _rows = Properties.Rows()
            If _rows IsNot Nothing Then
                For Each row In _rows
                    DropDownList.Items.Add(Convert.ToString(Properties.FieldValue(row, Properties.DisplayMember)))
                Next
            End If
            Showing = False
            ShowValue()
        End Sub

        ''' <summary>The DataSource row of the EditValue (Nothing when none matches).</summary>
        Public Function GetSelectedDataRow() As Object
            Return Properties.GetRowByKeyValue(EditValue)
        End Function

        Public ReadOnly Property ItemIndex As Integer
            Get
                Return ListIndexOfValue()
            End Get
        End Property

        Protected Overrides Function ListIndexOfValue() As Integer
            Dim row = GetSelectedDataRow()
            If row Is Nothing OrElse _rows Is Nothing Then Return -1
            Return _rows.IndexOf(row)
        End Function
    End Class

    ''' <summary>An item of a CheckedListBoxControl: its value and check state.</summary>
    Public Class CheckedListBoxItem
        Friend Owner As CheckedListBoxControl

        Public Sub New(value As Object)
            Me.Value = value
        End Sub

        Public Property Value As Object
        Public Property Description As String

        Public Property CheckState As CheckState
            Get
                If Owner Is Nothing Then Return CheckState.Unchecked
                Return Owner.GetItemCheckState(Owner.BaseItems.IndexOf(Me))
            End Get
            Set(value As CheckState)
                Owner?.SetItemCheckState(Owner.BaseItems.IndexOf(Me), value)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return If(Description, Convert.ToString(Value))
        End Function
    End Class

    Public Class CheckedListBoxItemCollection
        Implements IEnumerable

        Private ReadOnly _owner As CheckedListBoxControl

        Friend Sub New(owner As CheckedListBoxControl)
            _owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As CheckedListBoxItem
            Get
                Return DirectCast(_owner.BaseItems(index), CheckedListBoxItem)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _owner.BaseItems.Count
            End Get
        End Property

        Public Function Add(value As Object) As Integer
            Dim item = TryCast(value, CheckedListBoxItem)
            If item Is Nothing Then item = New CheckedListBoxItem(value)
            item.Owner = _owner
            Return _owner.BaseItems.Add(item)
        End Function

        Public Function Add(value As Object, isChecked As Boolean) As Integer
            Dim i = Add(value)
            _owner.SetItemChecked(i, isChecked)
            Return i
        End Function

        Public Sub Clear()
            _owner.BaseItems.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _owner.BaseItems.GetEnumerator()
        End Function
    End Class

    ''' <summary>A list of check boxes; CheckedItems gives the values of the checked items.</summary>
    Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize

        Public Sub New()
            CheckOnClick = True
            Items = New CheckedListBoxItemCollection(Me)
        End Sub

        Public Shadows ReadOnly Property Items As CheckedListBoxItemCollection

        Friend ReadOnly Property BaseItems As ObjectCollection
            Get
                Return MyBase.Items
            End Get
        End Property

        Public Shadows ReadOnly Property CheckedItems As IList
            Get
                Dim values As New List(Of Object)
                For Each item As CheckedListBoxItem In MyBase.CheckedItems
                    values.Add(item.Value)
                Next
                Return values
            End Get
        End Property

        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property BorderStyle2 As Controls.BorderStyles

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>An on/off switch: a check box showing Properties.OnText or OffText; EditValue is IsOn.</summary>
    Public Class ToggleSwitch
        Inherits BaseEdit

        Private ReadOnly _check As New CheckBox With {.Dock = DockStyle.Fill, .Appearance = Appearance.Button, .TextAlign = ContentAlignment.MiddleCenter}

        Public Sub New()
            Controls.Add(_check)
            Forward(_check)
            MyBase.EditValue = False
            AddHandler _check.CheckedChanged, Sub() EditValue = _check.Checked
            AddHandler Properties.Changed, Sub() ShowState()
        End Sub

        Protected Overrides Function CreateProperties() As Repository.RepositoryItem
            Return New Repository.RepositoryItemToggleSwitch
        End Function

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemToggleSwitch
            Get
                Return DirectCast(MyBase.Properties, Repository.RepositoryItemToggleSwitch)
            End Get
        End Property

        Public Property IsOn As Boolean
            Get
                Return _check.Checked
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property

        Public Event Toggled As EventHandler

        Protected Overrides Sub OnEditValueChanged()
            ShowState()
            MyBase.OnEditValueChanged()
            RaiseEvent Toggled(Me, EventArgs.Empty)
        End Sub

        Private Sub ShowState()
            _check.Checked = EditValue IsNot Nothing AndAlso TypeOf EditValue IsNot DBNull AndAlso CBool(EditValue)
            _check.Text = If(_check.Checked, Properties.OnText, Properties.OffText)
            ApplyAppearance(_check)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Glyph
        Close
        Right
        Left
        Up
        Down
        Ok
        Plus
        Minus
        Undo
        Redo
        Search
        Clear
        Separator
        Delete
        DropDown
        Ellipsis
        Combo
        SpinUp
        SpinDown
        SpinRight
        SpinLeft
        [Default]
    End Enum

    Public Class EditorButton
        Public Sub New()
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
        Public Property Image As Image

        ''' <summary>What the plain button shows: the caption, or a sign for the kind.</summary>
        Public ReadOnly Property DisplayText As String
            Get
                If Caption <> "" Then Return Caption
                Select Case Kind
                    Case ButtonPredefines.Close, ButtonPredefines.Delete, ButtonPredefines.Clear : Return "x"
                    Case ButtonPredefines.Plus : Return "+"
                    Case ButtonPredefines.Minus : Return "-"
                    Case ButtonPredefines.Ok : Return "OK"
                    Case ButtonPredefines.Search : Return "?"
                    Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down : Return "v"
                    Case ButtonPredefines.Up : Return "^"
                    Case ButtonPredefines.Left, ButtonPredefines.SpinLeft : Return "<"
                    Case ButtonPredefines.Right, ButtonPredefines.SpinRight : Return ">"
                    Case Else : Return "..."
                End Select
            End Get
        End Property
    End Class

    Public Class EditorButtonCollection
        Inherits List(Of EditorButton)
    End Class

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

    Public Enum ShowDropDown
        Never
        SingleClick
        DoubleClick
    End Enum

    Public Class ChangingEventArgs
        Inherits CancelEventArgs

        Public Sub New(oldValue As Object, newValue As Object)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub

        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class

    Public Delegate Sub ChangingEventHandler(sender As Object, e As ChangingEventArgs)

    Public Class ButtonPressedEventArgs
        Inherits EventArgs

        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Enum PopupCloseMode
        Normal
        Cancel
        Immediate
        ButtonClick
        CloseUpKey
    End Enum

    Public Class ClosedEventArgs
        Inherits EventArgs

        Public Sub New(closeMode As PopupCloseMode)
            Me.CloseMode = closeMode
        End Sub

        Public ReadOnly Property CloseMode As PopupCloseMode
    End Class

    Public Delegate Sub ClosedEventHandler(sender As Object, e As ClosedEventArgs)

    Public Class CloseUpEventArgs
        Inherits EventArgs

        Public Sub New(value As Object)
            Me.Value = value
        End Sub

        Public Property Value As Object
        Public Property AcceptValue As Boolean = True
    End Class

    Public Delegate Sub CloseUpEventHandler(sender As Object, e As CloseUpEventArgs)

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum SearchMode
        OnlyInPopup
        AutoComplete
        AutoFilter
        AutoSearch
    End Enum

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>The settings of an editor (its Properties), also used alone by grid columns.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private _readOnly As Boolean

        Public Event EditValueChanged As EventHandler
        Public Event ButtonClick As Controls.ButtonPressedEventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        ''' <summary>Raised when a setting that the owner shows changes.</summary>
        Public Event Changed As EventHandler

        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        Public Property AccessibleName As String
        Public Property BorderStyle As Controls.BorderStyles
        Public Property NullText As String = ""
        Public Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject

        ''' <summary>The editor these settings belong to, if any.</summary>
        Public Property OwnerEdit As BaseEdit

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                OnChanged()
            End Set
        End Property

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The text shown for a value.</summary>
        Public Overridable Function GetDisplayText(editValue As Object) As String
            ' No display format is applied here: Nothing and DBNull give NullText, and any other
            ' value gives Convert.ToString. DevExpress formats the value by the item's
            ' DisplayFormat settings.
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            Return Convert.ToString(editValue)
        End Function

        Friend Sub RaiseEditValueChanged(sender As Object)
            RaiseEvent EditValueChanged(sender, EventArgs.Empty)
        End Sub

        Friend Sub RaiseButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub

        Friend Sub RaiseKeyDown(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyDown(sender, e)
        End Sub

        Friend Sub RaiseKeyPress(sender As Object, e As KeyPressEventArgs)
            RaiseEvent KeyPress(sender, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            OnChanged()
        End Sub
    End Class

    Public Class RepositoryItemCollection
        Inherits List(Of RepositoryItem)
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public Property MaxLength As Integer
        Public Property PasswordChar As Char
        Public Property UseSystemPasswordChar As Boolean
        Public Property CharacterCasing As CharacterCasing
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New Controls.EditorButtonCollection
        Public Property TextEditStyle As Controls.TextEditStyles
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        ''' <summary>
        ''' PopupFormSize and ShowDropDown are unused in this stub. In DevExpress, ShowDropDown
        ''' decides whether a click on the text opens the popup, and PopupFormSize sets the popup's
        ''' size.
        ''' </summary>
        Public Property PopupFormSize As Size
        Public Property ShowDropDown As Controls.ShowDropDown = Controls.ShowDropDown.SingleClick
    End Class

    ''' <summary>Lookup settings: rows of DataSource shown by DisplayMember, the value is their ValueMember.</summary>
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase

        Private _dataSource As Object
        Private _displayMember As String = ""
        Private _valueMember As String = ""

        ''' <summary>Raised when DataSource, DisplayMember or ValueMember change.</summary>
        Public Event DataChanged As EventHandler

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                RaiseEvent DataChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = value
                RaiseEvent DataChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = value
                RaiseEvent DataChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The rows of DataSource as a list.</summary>
        Public Function Rows() As IList
            Dim ds = DataSource
            If TypeOf ds Is IListSource Then Return DirectCast(ds, IListSource).GetList()
            Return TryCast(ds, IList)
        End Function

        ''' <summary>The value of a field of a row of DataSource (the row itself for an empty field).</summary>
        Public Shared Function FieldValue(row As Object, field As String) As Object
            If row Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(field) Then Return row
            Dim prop = TypeDescriptor.GetProperties(row).Find(field, True)
            If prop Is Nothing Then Return Nothing
            Return prop.GetValue(row)
        End Function

        ''' <summary>The first row of DataSource whose ValueMember equals the value.</summary>
        Public Function GetRowByKeyValue(keyValue As Object) As Object
            Dim list = Rows()
            If list Is Nothing OrElse keyValue Is Nothing OrElse TypeOf keyValue Is DBNull Then Return Nothing
            For Each row In list
                Dim v = FieldValue(row, ValueMember)
                If Object.Equals(v, keyValue) OrElse (v IsNot Nothing AndAlso Convert.ToString(v) = Convert.ToString(keyValue)) Then Return row
            Next
            Return Nothing
        End Function

        Public Function GetDisplayValueByKeyValue(keyValue As Object) As Object
            Return FieldValue(GetRowByKeyValue(keyValue), DisplayMember)
        End Function

        ''' <summary>The ValueMember of the first row whose DisplayMember shows the text (Nothing when none).</summary>
        Public Function GetKeyValueByDisplayText(text As String) As Object
            Dim list = Rows()
            If list Is Nothing Then Return Nothing
            For Each row In list
                If String.Equals(Convert.ToString(FieldValue(row, DisplayMember)), text, StringComparison.OrdinalIgnoreCase) Then Return FieldValue(row, ValueMember)
            Next
            Return Nothing
        End Function

        Public Overrides Function GetDisplayText(editValue As Object) As String
            Dim row = GetRowByKeyValue(editValue)
            If row Is Nothing Then Return MyBase.GetDisplayText(editValue)
            Return Convert.ToString(FieldValue(row, DisplayMember))
        End Function
    End Class

    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub

        Public Sub New(fieldName As String)
            Me.FieldName = fieldName
        End Sub

        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub

        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer
        Public Property Visible As Boolean = True
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits List(Of LookUpColumnInfo)
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        ''' <summary>
        ''' Columns, ShowHeader, ShowFooter, DropDownRows, SearchMode and AutoSearchColumnIndex have
        ''' no effect here, because LookUpEdit shows a plain list of DisplayMember texts. DevExpress
        ''' shows a popup grid with these columns, a header and a footer, and it searches by the
        ''' chosen mode.
        ''' </summary>
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
        Public Property ShowHeader As Boolean = True
        Public Property ShowFooter As Boolean = True
        Public Property DropDownRows As Integer = 7
        Public Property SearchMode As Controls.SearchMode
        Public Property AutoSearchColumnIndex As Integer
    End Class

    ''' <summary>The items of a combo box; ListChanged tells the editor to show them again.</summary>
    Public Class ComboBoxItemCollection
        Inherits ObjectModel.Collection(Of Object)

        Public Event ListChanged As EventHandler

        Public Sub AddRange(items As Object())
            For Each x In items
                MyBase.Add(x)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As Object)
            MyBase.SetItem(index, item)
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Removes the item, also when it is only equal by value (e.g. a string from a DataRow).</summary>
        Public Shadows Function Remove(value As Object) As Boolean
            For i = 0 To Count - 1
                If Object.Equals(Item(i), value) OrElse Convert.ToString(Item(i)) = Convert.ToString(value) Then
                    RemoveAt(i)
                    Return True
                End If
            Next
            Return False
        End Function

        Public Shadows Function IndexOf(value As Object) As Integer
            If value Is Nothing Then Return -1
            For i = 0 To Count - 1
                If Object.Equals(Item(i), value) OrElse Convert.ToString(Item(i)) = Convert.ToString(value) Then Return i
            Next
            Return -1
        End Function
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New ComboBoxItemCollection
        ''' <summary>
        ''' Sorted and DropDownRows are stored but unused. DevExpress sorts the items when Sorted is
        ''' True and sizes the drop-down by DropDownRows.
        ''' </summary>
        Public Property Sorted As Boolean
        Public Property DropDownRows As Integer = 7
    End Class

    Public Class RepositoryItemToggleSwitch
        Inherits RepositoryItem
        Public Property OnText As String = "On"
        Public Property OffText As String = "Off"
        ''' <summary>
        ''' ShowText is ignored, so the switch always shows OnText or OffText. DevExpress hides
        ''' these texts when ShowText is False.
        ''' </summary>
        Public Property ShowText As Boolean = True
    End Class

    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemComboBox
    End Class

    Public Class RepositoryItemPopupGalleryEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Gallery As New DevExpress.XtraBars.Ribbon.Gallery.GalleryControlGallery
        Public Property ShowButtons As Boolean
        Public Property ShowPopupCloseButton As Boolean
        Public Property ShowSizeGrip As Boolean
    End Class

End Namespace
