' Stand-in for DevExpress WinForms (DevExpress.XtraBars.Navigation): the accordion is drawn as a tree whose
' nodes are its elements; clicking one raises ElementClick.
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Navigation

    Public Enum ElementStyle
        [Default]
        Group
        Item
    End Enum

    Public Class ElementClickEventArgs
        Inherits EventArgs

        Public Sub New(element As AccordionControlElement)
            Me.Element = element
        End Sub

        Public ReadOnly Property Element As AccordionControlElement
    End Class

    Public Delegate Sub ElementClickEventHandler(sender As Object, e As ElementClickEventArgs)

    Public Class AccordionElementAppearances
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Hovered As New AppearanceObject
        Public ReadOnly Property Pressed As New AppearanceObject
        Public ReadOnly Property Disabled As New AppearanceObject
    End Class

    Public Class AccordionControlElementCollection
        Inherits ObjectModel.Collection(Of AccordionControlElement)

        Private ReadOnly _owner As AccordionControlElement
        Friend Event ListChanged As EventHandler

        Friend Sub New(owner As AccordionControlElement)
            _owner = owner
        End Sub

        Public Sub AddRange(elements As AccordionControlElement())
            For Each element In elements
                Add(element)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As AccordionControlElement)
            item.OwnerElement = _owner
            MyBase.InsertItem(index, item)
            AddHandler item.Changed, AddressOf OnListChanged
            OnListChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            RemoveHandler Item(index).Changed, AddressOf OnListChanged
            MyBase.RemoveItem(index)
            OnListChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each element In Me
                RemoveHandler element.Changed, AddressOf OnListChanged
            Next
            MyBase.ClearItems()
            OnListChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub OnListChanged(sender As Object, e As EventArgs)
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>An element of the accordion (a group or an item), holding child Elements.</summary>
    Public Class AccordionControlElement
        Inherits Component

        Private _text As String = ""
        Private _visible As Boolean = True

        Public Event Click As EventHandler
        Friend Event Changed As EventHandler

        Public Sub New()
            Elements = New AccordionControlElementCollection(Me)
            AddHandler Elements.ListChanged, AddressOf OnChanged
            AddHandler Appearance.Normal.Changed, AddressOf OnChanged
        End Sub

        Public Sub New(style As ElementStyle)
            Me.New()
            Me.Style = style
        End Sub

        Private Sub OnChanged(sender As Object, e As EventArgs)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public ReadOnly Property Elements As AccordionControlElementCollection
        Public ReadOnly Property Appearance As New AccordionElementAppearances
        ''' <summary>The element this one is a child of (Nothing at the top level).</summary>
        Public Property OwnerElement As AccordionControlElement
        Public Property Name As String
        Public Property Tag As Object
        Public Property Hint As String
        Public Property Style As ElementStyle
        Public Property Expanded As Boolean = True
        Public Property Image As Image

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                OnChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                OnChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>The accordion: a tree of its elements; a click on a node raises ElementClick for its element.</summary>
    Public Class AccordionControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _tree As New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False, .FullRowSelect = True, .ShowLines = False}
        Private _building As Boolean

        Public Event ElementClick As ElementClickEventHandler

        Public Sub New()
            Size = New Size(200, 300)
            Controls.Add(_tree)
            Elements = New AccordionControlElementCollection(Nothing)
            AddHandler Elements.ListChanged, Sub() BuildTree()
            AddHandler _tree.NodeMouseClick, Sub(s, e) PerformClick(DirectCast(e.Node.Tag, AccordionControlElement))
        End Sub

        Public ReadOnly Property Elements As AccordionControlElementCollection
        Public ReadOnly Property Appearance As New AccordionElementAppearances
        ''' <summary>
        ''' AllowItemSelection and ExpandElementMode are only stored here. In DevExpress they
        ''' control item highlighting and how groups expand.
        ''' </summary>
        Public Property AllowItemSelection As Boolean
        Public Property ExpandElementMode As Integer

        ''' <summary>The tree that shows the elements.</summary>
        Public ReadOnly Property Tree As TreeView
            Get
                Return _tree
            End Get
        End Property

        ''' <summary>Raises the element's Click and this control's ElementClick, as a click on its node does.</summary>
        Public Sub PerformClick(element As AccordionControlElement)
            If element Is Nothing Then Return
            element.RaiseClick()
            RaiseEvent ElementClick(Me, New ElementClickEventArgs(element))
        End Sub

        Private Sub BuildTree()
            If _building Then Return
            _building = True
            _tree.BeginUpdate()
            _tree.Nodes.Clear()
            AddNodes(_tree.Nodes, Elements)
            ' ExpandAll opens every node, so an element's Expanded value has no effect here. In
            ' DevExpress, Expanded = False keeps a group collapsed.
            _tree.ExpandAll()
            _tree.EndUpdate()
            _building = False
        End Sub

        Private Shared Sub AddNodes(nodes As TreeNodeCollection, elements As AccordionControlElementCollection)
            For Each element In elements
                If Not element.Visible Then Continue For
                Dim node = nodes.Add(element.Text)
                node.Name = element.Name
                node.Tag = element
                ' Of an element's appearance, only Appearance.Normal.ForeColor reaches the tree.
                ' Hovered, Pressed and Disabled appearances, the control's own Appearance, Image
                ' and Hint have no effect in this stub, while DevExpress draws them.
                If Not element.Appearance.Normal.ForeColor.IsEmpty Then node.ForeColor = element.Appearance.Normal.ForeColor
                AddNodes(node.Nodes, element.Elements)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
