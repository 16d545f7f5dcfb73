' Stand-in for DevComponents.DotNetBar's Wizard: one page at a time with Back, Next, Finish and
' Cancel, raising the page-changing, finish and cancel events that a form handles.
Namespace DevComponents.DotNetBar

    Public Class WizardPage
        Inherits Panel
        Public Property NextButtonEnabled As Boolean = True
        Public Property FinishButtonEnabled As Boolean
    End Class

    Public Enum eWizardPageChangeSource
        BackButton
        NextButton
    End Enum

    Public Class WizardCancelPageChangeEventArgs
        Inherits CancelEventArgs
        Public Property OldPage As WizardPage
        Public Property NewPage As WizardPage
        Public Property PageChangeSource As eWizardPageChangeSource
    End Class

    Public Delegate Sub WizardCancelPageChangeEventHandler(ByVal sender As Object, ByVal e As WizardCancelPageChangeEventArgs)

    Public Class Wizard
        Inherits Panel

        ''' <summary>
        ''' This stub raises only the cancellable WizardPageChanging event before a switch; unlike
        ''' DotNetBar's Wizard, it raises no WizardPageChanged event once the new page is shown.
        ''' </summary>
        Public Event WizardPageChanging As WizardCancelPageChangeEventHandler
        Public Event FinishButtonClick As CancelEventHandler
        Public Event CancelButtonClick As CancelEventHandler

        Private ReadOnly _pages As New Panel With {.Dock = DockStyle.Fill}
        Private ReadOnly _bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
        Private ReadOnly _history As New Stack(Of WizardPage)
        Private _selectedPage As WizardPage
        Public ReadOnly ButtonBack As New Button With {.Text = "< Back"}
        Public ReadOnly ButtonNext As New Button With {.Text = "Next >"}
        Public ReadOnly ButtonFinish As New Button With {.Text = "Finish"}
        Public ReadOnly ButtonCancel As New Button With {.Text = "Cancel"}

        Public Sub New()
            _bar.Controls.AddRange(New Control() {ButtonCancel, ButtonFinish, ButtonNext, ButtonBack})
            Me.Controls.Add(_pages)
            Me.Controls.Add(_bar)
            AddHandler _pages.ControlAdded, Sub() Me.ShowPage(If(_selectedPage, CType(_pages.Controls(0), WizardPage)))
            AddHandler ButtonBack.Click, Sub() Me.NavigateBack()
            AddHandler ButtonNext.Click, Sub() Me.NavigateNext()
            AddHandler ButtonFinish.Click, Sub() RaiseEvent FinishButtonClick(Me, New CancelEventArgs())
            AddHandler ButtonCancel.Click, Sub() RaiseEvent CancelButtonClick(Me, New CancelEventArgs())
        End Sub

        Public ReadOnly Property WizardPages As Control.ControlCollection
            Get
                Return _pages.Controls
            End Get
        End Property

        ''' <summary>The page shown alone; the first page added until another is chosen.</summary>
        Public Property SelectedPage As WizardPage
            Get
                Return _selectedPage
            End Get
            Set(ByVal value As WizardPage)
                If Me.SelectedPage IsNot Nothing AndAlso Me.SelectedPage IsNot value Then _history.Push(Me.SelectedPage)
                Me.ShowPage(value)
            End Set
        End Property

        Private Sub ShowPage(ByVal page As WizardPage)
            _selectedPage = page
            For Each other As Control In _pages.Controls
                other.Visible = other Is page
            Next
            Dim index As Integer = _pages.Controls.IndexOf(page)
            ButtonBack.Enabled = _history.Count > 0
            ButtonNext.Enabled = page.NextButtonEnabled AndAlso index < _pages.Controls.Count - 1
            ButtonFinish.Enabled = page.FinishButtonEnabled
        End Sub

        Private Function Changing(ByVal newPage As WizardPage, ByVal source As eWizardPageChangeSource) As Boolean
            Dim e As New WizardCancelPageChangeEventArgs With {.OldPage = Me.SelectedPage, .NewPage = newPage, .PageChangeSource = source}
            RaiseEvent WizardPageChanging(Me, e)
            Return Not e.Cancel
        End Function

        Public Sub NavigateNext()
            Dim index As Integer = _pages.Controls.IndexOf(Me.SelectedPage)
            If Not ButtonNext.Enabled OrElse index + 1 >= _pages.Controls.Count Then Return
            Dim target As WizardPage = CType(_pages.Controls(index + 1), WizardPage)
            If Me.Changing(target, eWizardPageChangeSource.NextButton) Then Me.SelectedPage = target
        End Sub

        Public Sub NavigateBack()
            If _history.Count = 0 Then Return
            Dim target As WizardPage = _history.Peek()
            If Not Me.Changing(target, eWizardPageChangeSource.BackButton) Then Return
            _history.Pop()
            Me.ShowPage(target)
        End Sub
    End Class

End Namespace
