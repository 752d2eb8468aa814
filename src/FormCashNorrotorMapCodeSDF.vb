' Creates or edits a mapping from an external stock code to a local stock code and its source. A
' caller may pass an external code through SetExtCode before the form loads; the Load handler then
' fetches that mapping from the matching engine service, fills the fields and locks the external
' code box. Saving validates the inputs, fetches the mapping again by the entered external code,
' updates the row it finds or adds a new one, sends the table back to the service and closes the
' form.
Imports DevExpress.XtraEditors

Public Class FormCashNorrotorMapCodeSDF

    ''' <summary>
    ''' An empty value makes the Load handler skip the lookup, so the form opens blank for adding a
    ''' mapping.
    ''' </summary>
    Private m_sExtCode As String = ""

#Region "Text Language"
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_NomCodeMap
        LblSubTitle.Text = MYLanguage.Str_NomCodeMap

        LblLocalCode.Text = MYLanguage.Lbl_LocalStockCode
        LblExtCode.Text = MYLanguage.Lbl_ExtStockCode
        LblSource.Text = MYLanguage.Lbl_Source

        BtnSave.Text = MYLanguage.Btn_Save

        GrpContain.Text = MYLanguage.Str_MappingInformation

        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        txtStockCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        TxtExtCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CTMExtFundCode, MYLanguage.Stc_CTMExtFundCode)
        TxtSource.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Source, MYLanguage.Stc_Source)
    End Sub
#End Region
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub

    ''' <summary>
    ''' Takes effect only if called before the form is shown, because the value is read only in the
    ''' Load handler.
    ''' </summary>
    Public Sub SetExtCode(ByVal v_sExtCode As String)
        m_sExtCode = v_sExtCode
    End Sub

    Private Sub FormEFMMapFundSDF_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If m_sExtCode.Length > 0 Then
                Dim dtMap As FendarenServiceRef.RS_MatchingEngine.DsProGenFo.FoCTMMapStockPdfDataTable
                dtMap = FendarenServiceRef.FendarenServices.MatchingEngineService.GetFoCTMMapStockByExtCode(m_sExtCode)
                ' If no mapping is found, the fields stay empty and the external code box stays
                ' editable, so saving creates a new mapping.
                If dtMap.Rows.Count > 0 Then
                    TxtExtCode.Text = m_sExtCode
                    txtStockCode.Text = dtMap.Item(0).qLocalCode
                    TxtSource.Text = dtMap.Item(0).SourceType
                    ' Locking the key keeps a save pointed at the mapping that was loaded.
                    TxtExtCode.Enabled = False

                End If
            End If
        Catch ex As Exception
            ' The error is rethrown only when the presentation policy asks for it.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            'Validate if save process ok
            If dvpSave.Validate Then

                Dim dtResultProGen As FendarenServiceRef.RS_MatchingEngine.DsProGenFo.FoCTMMapStockPdfDataTable = Nothing
                Dim drProGen As FendarenServiceRef.RS_MatchingEngine.DsProGenFo.FoCTMMapStockPdfRow = Nothing
                ' The lookup uses the text box rather than m_sExtCode, so a typed code that
                ' already exists updates that mapping instead of adding another row.
                dtResultProGen = FendarenServiceRef.FendarenServices.MatchingEngineService.GetFoCTMMapStockByExtCode(TxtExtCode.Text)

                If dtResultProGen.Rows.Count > 0 Then
                    drProGen = dtResultProGen.Item(0)
                    drProGen.qLocalCode = txtStockCode.Text
                    drProGen.SourceType = TxtSource.Text
                    drProGen.KeyInDate = DateTime.Now
                    drProGen.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                Else
                    ' The new row is added to the fetched table so the same update call sends it
                    ' to the service.
                    drProGen = dtResultProGen.NewFoCTMMapStockPdfRow
                    drProGen.qExtCode = TxtExtCode.Text
                    drProGen.qLocalCode = txtStockCode.Text
                    drProGen.SourceType = TxtSource.Text
                    drProGen.KeyInDate = DateTime.Now
                    drProGen.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                    dtResultProGen.Rows.Add(drProGen)
                End If

                FendarenServiceRef.FendarenServices.MatchingEngineService.UpdateFoCTMMapStockPdf(dtResultProGen)

                'Inform User with successfully message
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                'Close this form as task completed.
                Me.Close()

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
