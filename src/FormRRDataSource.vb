' Sets the data source wizard form's caption and each page's title, description and button texts
' from MYLanguage strings, after the designer has built the controls.
Imports FendaRenDto
Imports FendaRenDto.FendaRenServiceRef
Public Class FormRRDataSource

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIext()
    End Sub

    ''' <summary>
    ''' Must run after InitializeComponent, which creates the wizard page controls this method
    ''' writes to.
    ''' </summary>
    Private Sub ApplyUIext()
        ' VB names ignore case, so this sets the form's own Text caption.
        text = MYLanguage.Hdr_DataSourceWizard
        ' Intro Page
        WizPg0.Text = MYLanguage.Hdr_WizPg0
        WizPg0.IntroductionText = MYLanguage.Str_WizPg0Text
        WizPg0.ProceedText = MYLanguage.Str_NextPage
        WizPg1.Text = MYLanguage.Str_WizPg1Text
        WizPg1.DescriptionText = MYLanguage.Str_WizPg1Desc
        WizardPage1.Text = MYLanguage.Str_WizardPageText
        WizardPage1.DescriptionText = MYLanguage.Str_WizardPageDesc
        ' Completion
        CompletionWizardPage1.Text = MYLanguage.Hdr_CompletionWizardPage
        CompletionWizardPage1.ProceedText = MYLanguage.Str_UserReportFinalProceed
        CompletionWizardPage1.FinishText = MYLanguage.Str_CompletionWizardPageFinishText
    End Sub

End Class
