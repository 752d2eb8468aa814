' A dialog that creates or edits one mapping row, keyed by stock code and external manager cash
' counterparty code, which holds a local counterparty code, full name and Bloomberg ticker. The
' caller passes both key values through SetStockCode before the form loads. Load then fetches the
' matching row, fills the fields and locks the key fields. The two lookup combos fill their lists
' only on demand, through LoadCMB. Save fetches the row again by the on-screen keys, either
' updates it or adds a new one, sends the table to the service and closes the form.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFGeneral

Public Class FormEFMMapCashCPSDF
    ''' <summary>
    ''' Both keys start empty, so Load skips the lookup unless SetStockCode supplied both of them
    ''' first.
    ''' </summary>
    Private m_sStockCode As String = ""
    Private m_sExtMgrCPCode As String = ""

    Private Sub ApplyUIText()

        Me.Text = MYLanguage.Str_EFMCashCPMapping
        LblSubTitle.Text = MYLanguage.Str_EFMCashCPMapping
        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblCPCode.Text = MYLanguage.Lbl_LocalCPCode
        LblEFMCashCPCode.Text = MYLanguage.Lbl_ExtCPCode
        LblCPFullName.Text = MYLanguage.Lbl_CounterPartyName
        LblBBGTicker.Text = MYLanguage.Lbl_BloombergTicker

        BtnSave.Text = MYLanguage.Btn_Save

        'group
        GrpContain.Text = MYLanguage.Str_MappingInformation

        '-----------Super Tips---------------
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        CmbCPCode.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyCode, MYLanguage.Stc_CounterPartyCode)
        TxtEFMCashCPCode.SuperTip = GetSuperTips(MYLanguage.Stt_EFMCashCPCode, MYLanguage.Stc_EFMCashCPCode)
        TxtCPFullName.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyName, MYLanguage.Stc_CounterPartyName)
        TxtBBGTicker.SuperTip = GetSuperTips(MYLanguage.Stt_BloombergTicker, MYLanguage.Stc_BloombergTicker)
    End Sub

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler CmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCPCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCPCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

    End Sub

    ''' <summary>
    ''' The lookup source is chosen by the control's upper-cased name, so a renamed combo no longer
    ''' loads any list. v_sKey carries typed text as a filter and is Nothing when the list is opened
    ''' from the button.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSTOCKCODE"
                    QuickCMBLoad("CSHSECURITYPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCPCODE"
                    QuickCMBLoad("CP_BROKER_FI", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' When the exception policy returns True, the original exception is rethrown.
            ' Otherwise it ends here and the form carries on.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button reloads the list, and it loads it unfiltered.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                ' sender is typed Object, so ShowPopup and Text are late-bound calls on the
                ' LookUpEdit.
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Comparing to Nothing treats an empty string as Nothing, so empty text triggers no
            ' reload.
            If sender.Text <> Nothing Then
                LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' This only stores the keys. Load is what reads them, so this must be called before the form
    ''' is shown.
    ''' </summary>
    Public Sub SetStockCode(ByVal v_sStockCode As String, ByVal v_sExtMgrCPCode As String)
        Try
            m_sStockCode = v_sStockCode
            m_sExtMgrCPCode = v_sExtMgrCPCode

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormEFMMapFundSDF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If m_sStockCode.Length > 0 And m_sExtMgrCPCode.Length > 0 Then

                Dim dt As dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable = FendarenServices.SDFGeneralService.GetaaAAAMngExtMapCashCPPdfByStockCodeExtMgrCPCode(m_sStockCode, m_sExtMgrCPCode)

                ' With no matching row, the fields stay blank and editable, and Save will insert a
                ' new row.
                If dt.Rows.Count > 0 Then

                    CmbStockCode.SetMyValue(m_sStockCode)
                    ' The local code comes from the stored row, while the stock code comes from
                    ' the caller's value.
                    CmbCPCode.SetMyValue(dt(0).qCPCode)

                    ' Save finds the row by the stock code and external code text. Locking the
                    ' stock code and external code keeps the save on the loaded row.
                    CmbStockCode.Enabled = False
                    TxtEFMCashCPCode.Text = m_sExtMgrCPCode
                    TxtEFMCashCPCode.Enabled = False
                    TxtCPFullName.Text = dt(0).FullCPName
                    TxtBBGTicker.Text = dt(0).BBGTicker
                End If

            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            ' Nothing is fetched or saved unless every rule on the dvpSave provider passes.
            If dvpSave.Validate Then

                ' The lookup uses the on-screen text, not the stored keys. For an edit, the locked
                ' fields still hold the loaded keys, so the same row comes back. For a new pair,
                ' no row is found and the Else branch inserts one.
                Dim dt As dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable = FendarenServices.SDFGeneralService.GetaaAAAMngExtMapCashCPPdfByStockCodeExtMgrCPCode(CmbStockCode.Text, TxtEFMCashCPCode.Text)

                If dt.Rows.Count > 0 Then

                    dt(0).qCPCode = CmbCPCode.Text
                    ' This writes back the same external code that was used to find the row.
                    dt(0).qExtMgrCPCode = TxtEFMCashCPCode.Text
                    dt(0).FullCPName = TxtCPFullName.Text
                    dt(0).BBGTicker = TxtBBGTicker.Text
                    ' The audit stamp uses the local clock and the signed-in user's ID, both on
                    ' update and on insert.
                    dt(0).KeyInDate = DateTime.Now
                    dt(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                Else

                    Dim dr As dsSDFGeneral.aaAAAMngExtMapCashCPPdfRow = dt.NewaaAAAMngExtMapCashCPPdfRow
                    dr.qStockCode = CmbStockCode.Text
                    dr.qCPCode = CmbCPCode.Text
                    dr.qExtMgrCPCode = TxtEFMCashCPCode.Text
                    dr.FullCPName = TxtCPFullName.Text
                    dr.BBGTicker = TxtBBGTicker.Text
                    dr.KeyInDate = DateTime.Now
                    dr.KeyInBy = SecurityManager.CurrentUser.U_ID
                    dt.Rows.Add(dr)
                End If

                ' At this point the table holds either the one fetched row with changes or one
                ' newly added row, and the whole table is sent.
                FendarenServices.SDFGeneralService.Update_aaAAAMngExtMapCashCPPdf(dt)
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The form closes only after a successful update. An exception skips this line and
                ' leaves the form open.
                Me.Close()

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


End Class
