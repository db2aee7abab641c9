' Stand-in for the DevExpress WinForms controls (no registry serves them): the wizard shows one page
' at a time with its title, and Back, Next and Finish buttons.
Imports DevExpress.Utils

Namespace XtraWizard

    Public Enum Direction
        Forward
        Backward
    End Enum

    Public Class WizardPageValidatingEventArgs
        Inherits EventArgs

        Public Sub New(direction As Direction)
            Me.Direction = direction
        End Sub

        Public ReadOnly Property Direction As Direction
        Public Property Valid As Boolean = True
        Public Property ErrorText As String
        Public Property ErrorIconType As MessageBoxIcon = MessageBoxIcon.Error
    End Class

    Public Class BaseWizardPage
        Inherits Panel

        Public Event PageValidating As EventHandler(Of WizardPageValidatingEventArgs)
        Public Event PageInit As EventHandler

        ''' <summary>Whether the wizard goes through this page; a page whose Visible is False is skipped.</summary>
        Public Shadows Property Visible As Boolean = True

        Friend Function Validate(direction As Direction) As WizardPageValidatingEventArgs
            Dim xArgs As New WizardPageValidatingEventArgs(direction)
            RaiseEvent PageValidating(Me, xArgs)
            Return xArgs
        End Function

        Friend Sub Init()
            RaiseEvent PageInit(Me, EventArgs.Empty)
        End Sub

    End Class

    Public Class WizardPage
        Inherits BaseWizardPage
    End Class

    Public Class WelcomeWizardPage
        Inherits BaseWizardPage
    End Class

    Public Class CompletionWizardPage
        Inherits BaseWizardPage
    End Class

    Public Class WizardControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly xTitle As New Label With {.Dock = DockStyle.Top, .Height = 30, .Font = New Font(Control.DefaultFont, FontStyle.Bold), .TextAlign = ContentAlignment.MiddleLeft}
        ''' <summary>
        ''' The bar has only Back and Next, and Next turns into Finish on the last shown page. The
        ''' DevExpress wizard also shows a Cancel button.
        ''' </summary>
        Private ReadOnly xBar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
        Private ReadOnly xNext As New Button With {.Text = "Siguiente >", .Width = 90}
        Private ReadOnly xBack As New Button With {.Text = "< Atrás", .Width = 90}
        Private xPage As BaseWizardPage

        Public Event FinishClick As CancelEventHandler

        Public ReadOnly Property Pages As New ItemCollection(Of BaseWizardPage)

        Public Sub New()
            xBar.Controls.AddRange({xNext, xBack})
            Controls.AddRange({xTitle, xBar})
            AddHandler xNext.Click, Sub() MovePage(Direction.Forward)
            AddHandler xBack.Click, Sub() MovePage(Direction.Backward)
        End Sub

        Private Function Shown() As List(Of BaseWizardPage)
            Return Pages.Where(Function(x) x.Visible).ToList()
        End Function

        ''' <summary>Leaves the page (when it validates) for the next or previous shown page; Next on the last page is Finish.</summary>
        Private Sub MovePage(direction As Direction)
            Dim xShown As List(Of BaseWizardPage) = Shown()
            Dim xIndex As Integer = xShown.IndexOf(xPage) + If(direction = Direction.Forward, 1, -1)
            If xIndex >= xShown.Count Then
                RaiseEvent FinishClick(Me, New CancelEventArgs)
                Return
            End If
            Dim xArgs As WizardPageValidatingEventArgs = xPage.Validate(direction)
            If Not xArgs.Valid Then
                MessageBox.Show(xArgs.ErrorText, FindForm().Text, MessageBoxButtons.OK, xArgs.ErrorIconType)
            ElseIf xIndex >= 0 Then
                ShowPage(xShown(xIndex))
            End If
        End Sub

        Private Sub ShowPage(page As BaseWizardPage)
            If xPage IsNot Nothing Then DirectCast(xPage, Control).Visible = False
            xPage = page
            DirectCast(page, Control).Visible = True
            page.Dock = DockStyle.Fill
            page.BringToFront()
            xTitle.Text = page.Text
            Dim xShown As List(Of BaseWizardPage) = Shown()
            xBack.Enabled = xShown.IndexOf(page) > 0
            xNext.Text = If(xShown.IndexOf(page) = xShown.Count - 1, "Finalizar", "Siguiente >")
            page.Init()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Shows the first page once the Designer has added them all.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each xPage As Control In Pages
                xPage.Visible = False
            Next
            If Pages.Count > 0 Then ShowPage(Pages(0))
        End Sub

    End Class

End Namespace
