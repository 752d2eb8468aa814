' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.WizardControl, which shows one page at a time
' under a title and moves through its pages with Back, Next, Finish and Cancel buttons.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraWizard
    ''' <summary>
    ''' This stub builds its layout from stock WinForms panels, labels and buttons. The images,
    ''' image options, ImageWidth, Appearance and WizardStyle are only stored and never read. So
    ''' every style looks the same and no image is shown, unlike the real control, which draws them.
    ''' </summary>
    Public Class WizardControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly m_Header As New Panel()
        Private ReadOnly m_Title As New Label()
        Private ReadOnly m_Description As New Label()
        Private ReadOnly m_Buttons As New FlowLayoutPanel()
        Private ReadOnly m_Back As New Button()
        Private ReadOnly m_Next As New Button()
        Private ReadOnly m_Cancel As New Button()
        Private m_Selected As BaseWizardPage

        Public Sub New()
            Pages = New WizardPageCollection(Me)
            ' The wizard fills its parent whatever its Dock is set to.
            Dock = DockStyle.Fill
            m_Title.Dock = DockStyle.Top
            m_Title.Height = 22
            m_Title.Font = New Font(Font, FontStyle.Bold)
            m_Description.Dock = DockStyle.Fill
            m_Header.Dock = DockStyle.Top
            m_Header.Height = 50
            m_Header.Padding = New Padding(8, 4, 8, 4)
            m_Header.Controls.Add(m_Description)
            m_Header.Controls.Add(m_Title)
            m_Buttons.Dock = DockStyle.Bottom
            m_Buttons.Height = 36
            ' The buttons and their strip keep the size their captions need, whatever the form's scaling.
            m_Buttons.AutoSize = True
            For Each b In New Button() {m_Back, m_Next, m_Cancel}
                b.AutoSize = True
            Next
            m_Buttons.FlowDirection = FlowDirection.RightToLeft
            m_Buttons.Padding = New Padding(4)
            m_Buttons.Controls.AddRange(New Control() {m_Cancel, m_Next, m_Back})
            AddHandler m_Back.Click, Sub(s, e) PerformBack()
            AddHandler m_Next.Click, Sub(s, e) PerformNext()
            AddHandler m_Cancel.Click, Sub(s, e) PerformCancel()
            Controls.Add(m_Header)
            Controls.Add(m_Buttons)
        End Sub

        Public ReadOnly Property Pages As WizardPageCollection
        Public ReadOnly Property Appearance As New WizardAppearanceCollection()
        Public ReadOnly Property HeaderImageOptions As New WizardImageOptions()
        Public ReadOnly Property ImageOptions As New WizardImageOptions()
        Public Property HeaderImage As Image
        Public Property Image As Image
        Public Property ImageWidth As Integer
        Public Property WizardStyle As WizardStyle = WizardStyle.Wizard97
        Public Property UseAcceptButton As Boolean = True
        Public Property UseCancelButton As Boolean = True
        Public Property ShowBackButton As Boolean = True
        Public Property CancelText As String = "Cancel"
        Public Property FinishText As String = "&Finish"
        Public Property NextText As String = "&Next >"
        Public Property PreviousText As String = "< &Back"

        Public Event NextClick As WizardCommandButtonClickEventHandler
        Public Event PrevClick As WizardCommandButtonClickEventHandler
        Public Event FinishClick As CancelEventHandler
        Public Event CancelClick As CancelEventHandler
        Public Event SelectedPageChanging As WizardPageChangingEventHandler
        Public Event SelectedPageChanged As WizardPageChangedEventHandler

        Public Property SelectedPage As BaseWizardPage
            Get
                If m_Selected Is Nothing AndAlso Pages.Count > 0 Then Return Pages(0)
                Return m_Selected
            End Get
            Set(value As BaseWizardPage)
                If value Is Nothing OrElse value Is SelectedPage Then Return
                Dim prev As BaseWizardPage = SelectedPage
                Dim dir As Direction = If(Pages.IndexOf(value) < Pages.IndexOf(prev), Direction.Backward, Direction.Forward)
                ' A page chosen in code passes SelectedPageChanging too, which may turn it away or redirect it.
                Dim e As New WizardPageChangingEventArgs(value, dir)
                RaiseEvent SelectedPageChanging(Me, e)
                If e.Cancel OrElse e.Page Is Nothing OrElse e.Page Is prev Then Return
                ShowPage(e.Page)
                RaiseEvent SelectedPageChanged(Me, New WizardPageChangedEventArgs(e.Page, dir))
            End Set
        End Property

        Public Property SelectedPageIndex As Integer
            Get
                Return Pages.IndexOf(SelectedPage)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Pages.Count Then SelectedPage = Pages(value)
            End Set
        End Property

        Friend Sub PageAdded(page As BaseWizardPage)
            If Not Controls.Contains(page) Then Controls.Add(page)
            ShowPage(SelectedPage)
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is BaseWizardPage Then
                e.Control.Dock = DockStyle.Fill
                e.Control.BringToFront()
                e.Control.Visible = (e.Control Is SelectedPage)
            End If
        End Sub

        Private Sub ShowPage(page As BaseWizardPage)
            m_Selected = page
            For Each p In Pages
                p.Visible = (p Is page)
            Next
            UpdateCommands()
        End Sub

        Private Function IsLastPage() As Boolean
            Return TypeOf SelectedPage Is CompletionWizardPage OrElse SelectedPageIndex = Pages.Count - 1
        End Function

        ' Title, description and button states follow the shown page.
        Friend Sub UpdateCommands()
            Dim page As BaseWizardPage = SelectedPage
            m_Title.Text = If(page Is Nothing, "", page.Text)
            Dim wp As WizardPage = TryCast(page, WizardPage)
            m_Description.Text = If(wp Is Nothing, "", wp.DescriptionText)
            ' Welcome and completion pages show IntroductionText or FinishText as the header
            ' description here, and ProceedText is never shown. The real pages print these texts
            ' in their own bodies.
            If TypeOf page Is WelcomeWizardPage Then m_Description.Text = DirectCast(page, WelcomeWizardPage).IntroductionText
            If TypeOf page Is CompletionWizardPage Then m_Description.Text = DirectCast(page, CompletionWizardPage).FinishText
            m_Back.Text = PreviousText
            m_Cancel.Text = CancelText
            m_Next.Text = If(IsLastPage(), FinishText, NextText)
            m_Back.Visible = ShowBackButton AndAlso SelectedPageIndex > 0
            m_Back.Enabled = page Is Nothing OrElse page.AllowBack
            m_Next.Enabled = page Is Nothing OrElse IsLastPage() OrElse page.AllowNext
            Dim form As Form = FindForm()
            If form IsNot Nothing Then
                If UseAcceptButton Then form.AcceptButton = m_Next
                If UseCancelButton Then form.CancelButton = m_Cancel
            End If
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            UpdateCommands()
        End Sub

        ' Button texts set after construction (a form's own captions) show once the wizard is shown.
        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            UpdateCommands()
        End Sub

        Private Sub MoveTo(target As BaseWizardPage, dir As Direction)
            Dim current As BaseWizardPage = SelectedPage
            If target Is Nothing OrElse current Is Nothing Then Return
            Dim v As WizardPageValidatingEventArgs = current.ValidatePage(dir)
            If Not v.Valid Then
                If Not String.IsNullOrEmpty(v.ErrorText) Then MessageBox.Show(v.ErrorText, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            Dim e As New WizardPageChangingEventArgs(target, dir)
            RaiseEvent SelectedPageChanging(Me, e)
            If e.Cancel OrElse e.Page Is Nothing OrElse e.Page Is current Then Return
            ShowPage(e.Page)
            RaiseEvent SelectedPageChanged(Me, New WizardPageChangedEventArgs(e.Page, dir))
        End Sub

        Private Sub PerformNext()
            If IsLastPage() Then
                PerformFinish()
                Return
            End If
            Dim e As New WizardCommandButtonClickEventArgs(SelectedPage)
            RaiseEvent NextClick(Me, e)
            ' The wizard's own step goes on from the page shown now (a NextClick handler may have moved it).
            If e.Handled OrElse SelectedPageIndex + 1 >= Pages.Count Then Return
            MoveTo(Pages(SelectedPageIndex + 1), Direction.Forward)
        End Sub

        Private Sub PerformBack()
            Dim e As New WizardCommandButtonClickEventArgs(SelectedPage)
            RaiseEvent PrevClick(Me, e)
            If e.Handled OrElse SelectedPageIndex <= 0 Then Return
            MoveTo(Pages(SelectedPageIndex - 1), Direction.Backward)
        End Sub

        ' Shown modally, the wizard's form closes (DialogResult OK) once FinishClick has run without
        ' cancelling; shown otherwise, closing is left to the handler.
        Private Sub PerformFinish()
            Dim e As New CancelEventArgs()
            RaiseEvent FinishClick(Me, e)
            Dim form As Form = FindForm()
            If Not e.Cancel AndAlso form IsNot Nothing AndAlso form.Modal Then form.DialogResult = DialogResult.OK
        End Sub

        ' Cancel likewise closes a modal form (DialogResult Cancel), with nothing saved, unless CancelClick sets
        ' e.Cancel; with UseCancelButton the button is the form's CancelButton and closes it as such.
        Private Sub PerformCancel()
            Dim e As New CancelEventArgs()
            RaiseEvent CancelClick(Me, e)
            Dim form As Form = FindForm()
            If Not e.Cancel AndAlso form IsNot Nothing AndAlso form.Modal Then form.DialogResult = DialogResult.Cancel
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowPage(SelectedPage)
        End Sub
    End Class
End Namespace
