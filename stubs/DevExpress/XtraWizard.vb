' Stand-in for DevExpress WinForms (DevExpress.XtraWizard): the wizard shows one page at a time with Back,
' Next and Cancel buttons below; stepping raises SelectedPageChanged.

Namespace DevExpress.XtraWizard

    Public Enum Direction
        Forward
        Backward
    End Enum

    Public Class WizardPageChangedEventArgs
        Inherits EventArgs

        Public Sub New(prevPage As BaseWizardPage, page As BaseWizardPage, direction As Direction)
            Me.PrevPage = prevPage
            Me.Page = page
            Me.Direction = direction
        End Sub

        Public ReadOnly Property PrevPage As BaseWizardPage
        Public ReadOnly Property Page As BaseWizardPage
        Public ReadOnly Property Direction As Direction
    End Class

    Public Delegate Sub WizardPageChangedEventHandler(sender As Object, e As WizardPageChangedEventArgs)

    Public Class WizardPageChangingEventArgs
        Inherits WizardPageChangedEventArgs

        Public Sub New(prevPage As BaseWizardPage, page As BaseWizardPage, direction As Direction)
            MyBase.New(prevPage, page, direction)
        End Sub

        Public Property Cancel As Boolean
    End Class

    Public Delegate Sub WizardPageChangingEventHandler(sender As Object, e As WizardPageChangingEventArgs)

    ''' <summary>A page of the wizard: a panel of its own controls.</summary>
    Public Class BaseWizardPage
        Inherits Panel
        Public Property DescriptionText As String
        ''' <summary>
        ''' AllowNext and AllowBack are read only when a page is shown or EndInit runs, so changing
        ''' them on the visible page leaves the buttons as they were; DevExpress updates the buttons
        ''' as soon as these properties change.
        ''' </summary>
        Public Property AllowNext As Boolean = True
        Public Property AllowBack As Boolean = True
    End Class

    Public Class WizardPage
        Inherits BaseWizardPage
    End Class

    Public Class WelcomeWizardPage
        Inherits BaseWizardPage
        Public Property IntroductionText As String
    End Class

    Public Class CompletionWizardPage
        Inherits BaseWizardPage
        Public Property FinishText As String
        Public Property ProceedText As String
    End Class

    Public Class WizardPageCollection
        Inherits List(Of BaseWizardPage)
    End Class

    ''' <summary>The wizard: the selected page fills the area above the buttons; Back and Next step through
    ''' Pages, Next on the last page is Finish.</summary>
    Public Class WizardControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft, .Padding = New Padding(4)}
        Private ReadOnly _cancel As New Button With {.Text = "Cancel", .Name = "CancelButton"}
        Private ReadOnly _next As New Button With {.Text = "Next >", .Name = "NextButton"}
        Private ReadOnly _back As New Button With {.Text = "< Back", .Name = "BackButton"}
        Private _selected As BaseWizardPage

        Public Event SelectedPageChanged As WizardPageChangedEventHandler
        Public Event SelectedPageChanging As WizardPageChangingEventHandler
        ''' <summary>
        ''' NextClick and PrevClick are plain EventHandler events raised before the step and cannot
        ''' stop it; in DevExpress their arguments carry Handled, which cancels the navigation when
        ''' set.
        ''' </summary>
        Public Event NextClick As EventHandler
        Public Event PrevClick As EventHandler
        Public Event FinishClick As CancelEventHandler
        Public Event CancelClick As CancelEventHandler

        Public Sub New()
            _buttons.Controls.AddRange({_cancel, _next, _back})
            Controls.Add(_buttons)
            AddHandler _next.Click, Sub() SelectNextPage()
            AddHandler _back.Click, Sub() SelectPrevPage()
            AddHandler _cancel.Click, Sub() RaiseEvent CancelClick(Me, New CancelEventArgs)
        End Sub

        Public ReadOnly Property Pages As New WizardPageCollection

        Public ReadOnly Property NextButton As Button
            Get
                Return _next
            End Get
        End Property

        Public ReadOnly Property BackButton As Button
            Get
                Return _back
            End Get
        End Property

        Public ReadOnly Property CancelButton As Button
            Get
                Return _cancel
            End Get
        End Property
        Public Property Image As Image
        Public Property Title As String

        Public Property SelectedPage As BaseWizardPage
            Get
                Return _selected
            End Get
            Set(value As BaseWizardPage)
                SelectPage(value, Direction.Forward)
            End Set
        End Property

        Public Property SelectedPageIndex As Integer
            Get
                Return Pages.IndexOf(_selected)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Pages.Count Then SelectedPage = Pages(value)
            End Set
        End Property

        ''' <summary>Steps to the next page, or raises FinishClick on the last one.</summary>
        Public Sub SelectNextPage()
            RaiseEvent NextClick(Me, EventArgs.Empty)
            Dim i = Pages.IndexOf(_selected)
            If i < Pages.Count - 1 Then
                SelectPage(Pages(i + 1), Direction.Forward)
            Else
                RaiseEvent FinishClick(Me, New CancelEventArgs)
            End If
        End Sub

        ''' <summary>Steps to the previous page.</summary>
        Public Sub SelectPrevPage()
            RaiseEvent PrevClick(Me, EventArgs.Empty)
            Dim i = Pages.IndexOf(_selected)
            If i > 0 Then SelectPage(Pages(i - 1), Direction.Backward)
        End Sub

        Private Sub SelectPage(page As BaseWizardPage, dir As Direction)
            If page Is _selected Then Return
            Dim prev = _selected
            Dim changing As New WizardPageChangingEventArgs(prev, page, dir)
            RaiseEvent SelectedPageChanging(Me, changing)
            If changing.Cancel Then Return
            _selected = page
            ShowSelected()
            RaiseEvent SelectedPageChanged(Me, New WizardPageChangedEventArgs(prev, page, dir))
        End Sub

        Private Sub ShowSelected()
            For Each p In Pages
                p.Visible = p Is _selected
                If p Is _selected Then
                    p.Dock = DockStyle.Fill
                    p.BringToFront()
                End If
            Next
            Dim i = Pages.IndexOf(_selected)
            _back.Enabled = i > 0 AndAlso (_selected Is Nothing OrElse _selected.AllowBack)
            _next.Enabled = _selected Is Nothing OrElse _selected.AllowNext
            _next.Text = If(i = Pages.Count - 1, "Finish", "Next >")
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _selected Is Nothing AndAlso Pages.Count > 0 Then _selected = Pages(0)
            ShowSelected()
        End Sub
    End Class

End Namespace
