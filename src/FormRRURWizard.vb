''' <summary>
''' Hosts a report wizard whose page sequence and embedded panel depend on the chosen report type.
''' Picking a type in the radio group stores a code in sRptType and reruns Init. Init shows the
''' matching panel and builds arCtrl, the ordered page list. The page-changing handler then sends
''' Next and Back through arCtrl instead of the wizard's own page order, so Init must have filled
''' arCtrl before paging. Enter presses seen by ProcessCmdKey are tracked so the Next handler can
''' swallow them.
''' </summary>
Public Class FormRRURWizard
    Private sRptID As String
    Private sRptType As String
    Private arCtrl() As Control
    Private Sub Init()
        UCRRWizard.Visible = False
        UcrrReportWiz.Visible = False
        ' Both panels are hidden first, so an unrecognised code, including the unset value at
        ' Load, leaves neither panel shown and leaves arCtrl as it was.
        Select Case UCase(sRptType)
            Case "CR", "EX", "DX"
                UCRRWizard.Visible = True
                UCRRWizard.Dock = DockStyle.Fill
        End Select
        Select Case UCase(sRptType)
            Case "UR"
                UcrrReportWiz.Init()
                UcrrReportWiz.Visible = True
                UcrrReportWiz.Dock = DockStyle.Fill
                UcrrusParamSetting.Init()
        End Select
        ' The two lists differ only in the third page: user reports go through WizPg2 and the
        ' other types through WizPg3, so each type skips the other's page.
        Select Case UCase(sRptType)
            Case "UR"
                arCtrl = New Control() {WizPg0, WizPg1, WizPg2, WizPgFinal}
            Case "EX", "CR", "DX"
                arCtrl = New Control() {WizPg0, WizPg1, WizPg3, WizPgFinal}
        End Select

    End Sub
    Private Sub WizUR_FinishClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizUR.CancelClick, WizUR.FinishClick
        Me.Close()
    End Sub
    Private Sub WizUR_SelectedPageChanging(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles WizUR.SelectedPageChanging
        Dim i As Integer = 0
        If e.Direction = DevExpress.XtraWizard.Direction.Forward Then
            ' Forward finds the current page in arCtrl and picks the entry after it; for CR,
            ' leaving WizPg1 (index 1) gives WizPg3. The search starts at index 1, so from WizPg0
            ' the wizard's default next page is kept.
            For i = 1 To arCtrl.Length - 1
                If arCtrl(i) Is WizUR.SelectedPage Then
                    e.Page = arCtrl(i + 1)
                    Exit For
                End If
            Next
        Else
            ' Backward picks the entry before the current one, so for EX, leaving WizPg3 (index 2)
            ' gives WizPg1. Index 0 is never matched, so from WizPg0 the default is kept.
            For i = arCtrl.Length - 1 To 1 Step -1
                If arCtrl(i) Is WizUR.SelectedPage Then
                    e.Page = arCtrl(i - 1)
                    Exit For
                End If
            Next
        End If
    End Sub
    Private Sub RGRptType_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RGRptType.EditValueChanged
        ' An empty selection falls back to CR.
        sRptType = "CR"
        If Len(sender.EditValue) > 0 Then
            sRptType = RGRptType.EditValue
        End If
        Init()
    End Sub
    Private Sub FormRRURWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Init()
    End Sub
    Private bEnterPress As Boolean = False
    ''' <summary>
    ''' A Next that follows an Enter key routed through ProcessCmdKey is swallowed. Only Enter sets
    ''' the flag; any other key or this handler clears it.
    ''' </summary>
    Private Sub WizUR_NextClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizUR.NextClick
        If bEnterPress Then
            e.Handled = True
        End If
        bEnterPress = False
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Records whether this key was Enter, then passes it to the base handler unchanged, so
        ' other command keys keep their normal behaviour.
        bEnterPress = (keyData = Keys.Enter)
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' ApplyUIText must run after InitializeComponent because it writes into the controls that call
    ''' creates.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub
    Private Sub ApplyUIText()

        Me.Text = MYLanguage.Hdr_UserReportWizard
        WizPg0.Text = MYLanguage.Hdr_WelcomeToUserReportWizard
        WizPg0.IntroductionText = MYLanguage.Str_UserReportWizPg0Text
        LabelControl1.Text = MYLanguage.Str_SelectReport
        WizPg0.ProceedText = MYLanguage.Str_NextPage

        WizPg1.Text = MYLanguage.Str_UserReportWizPg1Text
        WizPg1.DescriptionText = MYLanguage.Str_UserReportWizPg1Desc

        WizPg2.Text = MYLanguage.Str_UserReportWizPg2Text
        WizPg2.DescriptionText = MYLanguage.Str_UserReportWizPg2Desc

        WizPg3.Text = MYLanguage.Str_UserReportWizPg3Text
        WizPg3.DescriptionText = MYLanguage.Str_UserReportWizPg3Desc

        WizPgFinal.Text = MYLanguage.Str_CompletingTheWizard
        WizPgFinal.ProceedText = MYLanguage.Str_UserReportFinalProceed
        WizPgFinal.FinishText = MYLanguage.Str_CompletionWizardPageFinishText

        ' Assumes the radio group holds at least three items, in the order Crystal, Excel and user
        ' report.
        RGRptType.Properties.Items.Item(0).Description = MYLanguage.Str_CrystalReport
        RGRptType.Properties.Items.Item(1).Description = MYLanguage.Str_ExcelReport
        RGRptType.Properties.Items.Item(2).Description = MYLanguage.Str_UserReport

        WizUR.CancelText = MYLanguage.Btn_Cancel
        WizUR.PreviousText = MYLanguage.Btn_WizBack
        WizUR.NextText = MYLanguage.Btn_WizNext

    End Sub

End Class
