' Creates or edits one UTF trailer commission record, keyed by effective date, agent commission
' category and UTF commission category. For an edit, setCode supplies that key; for a new record,
' Load defaults the date to the back-office business date and zeroes the amounts. The record holds
' two parallel sets of base flag, trailer rate, threshold and threshold trailer rate: a main set
' and an EPF set. While chkEPFSetting is ticked, the change handlers copy each main value into its
' EPF twin. Save checks for a duplicate key, fills a typed table and sends it to
' UpdateAgentUTFTrailerComm.
Imports FendarenCommonLib
Imports FendarenServiceRef
Imports DevExpress.XtraEditors

Public Class FormRAGUTFTrailerCommSDF

    ''' <summary>
    ''' These three fields together are the record's key, and all empty means a new record. A Date
    ''' set to Nothing holds Date.MinValue, which is the value Save compares against.
    ''' </summary>
    Dim m_AgentCommCat As String = ""
    Dim m_EffectiveDate As Date = Nothing
    Dim m_UTFCommCat As String = ""

    ''' <summary>
    ''' Fetched once, while the form object is being constructed, and used as the default effective
    ''' date for a new record.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    ''' <summary>
    ''' Must be called before the form loads. Load switches to edit mode when the agent commission
    ''' category alone is non-empty, whereas Save takes the add path only when all three values are
    ''' empty.
    ''' </summary>
    Public Sub setCode(ByVal v_sAgentCommCat As String, ByVal v_dtEffectiveDate As Date, v_sUTFCommCat As String)
        'set variable value
        m_AgentCommCat = v_sAgentCommCat
        m_EffectiveDate = v_dtEffectiveDate
        m_UTFCommCat = v_sUTFCommCat
    End Sub

    ''' <summary>
    ''' Matches on the control name in upper case, so mixed casing such as CmbAgentCom or
    ''' cmbUTFCommCat still matches. Each name maps to one QuickCMBLoad key, v_sKey passes the typed
    ''' text through, and any other name does nothing.
    ''' </summary>
    Sub LoadCmb(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = "")

        Try
            Select Case v_ObjCmb.Name.ToString.ToUpper
                Case "CMBAGENTCOM"
                    QuickCMBLoad("AGENTCOMMCAT", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBTRAILERCOMTYPE"
                    QuickCMBLoad("TRAILERCOMMTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBUTFCOMMCAT"
                    QuickCMBLoad("UTFCOMMISSIONSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw

            End If
        End Try

    End Sub

    ''' <summary>
    ''' A handled spin leaves the selection unchanged, so the wheel or the arrow keys cannot pick a
    ''' value without opening the list.
    ''' </summary>
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' The two buttons are told apart by kind. The ellipsis button reloads and opens the list. The
    ''' plus button opens the new-record entry for the dictionary matching the combo's name.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            'checking click over button using parameter e of the event 
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                'Load Combobox List
                Call LoadCmb(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                'Add New Record in Dictionary

                Select Case sender.Name.ToString.ToUpper
                    Case "CMBAGENTCOM"
                        ShowNewRecord("I_AgentComCategoryCalsavo")
                    Case "CMBTRAILERCOMTYPE"
                        ShowNewRecord("I_AgentUTFTrailerComTypeCalsavo")
                    Case "CMBRANK"
                        ShowNewRecord("I_AgentRankCalsavo")
                    Case "CMBUTFCOMMCAT"
                        ShowNewRecord("IaaUTFComCategoryCalsavo")
                End Select

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw

            End If
        End Try
    End Sub

    ''' <summary>
    ''' Typed text that matches no item becomes the lookup key; the list is reloaded with it and the
    ''' popup reopens.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        If sender.Text IsNot Nothing Then
            'Load Combobox List
            Call LoadCmb(sender, sender.text)
            sender.ShowPopup()
        End If
    End Sub
    ''' <summary>
    ''' The handlers are attached only after InitializeComponent, because the combos exist only once
    ''' it has run. All three combos share one set of handlers, which dispatch on control name.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' combobox click button
        AddHandler CmbAgentCom.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAgentCom.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAgentCom.Spin, AddressOf CmbControl_Spin

        AddHandler CmbTrailerComType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbTrailerComType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbTrailerComType.Spin, AddressOf CmbControl_Spin

        AddHandler cmbUTFCommCat.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFCommCat.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFCommCat.Spin, AddressOf CmbControl_Spin

        ' Captions are applied last so that they replace the designer's text.
        ApplyUIText()

    End Sub

    ''' <summary>
    ''' Takes captions and tooltips from MainMdl.MYLanguage. The EPF labels reuse the main strings
    ''' with an "EPF " prefix; the threshold fields and the UTF category use fixed English text.
    ''' </summary>
    Private Sub ApplyUIText()

        With MainMdl.MYLanguage

            Me.Text = .Hdr_TrailerCommCALSAVO
            LblTitle.Text = .Hdr_TrailerCommCALSAVO

            lblEffectiveDate.Text = .lbl_EffectiveDate
            LblAgentCommCat.Text = .Lbl_AgentComCat
            LblTrailerCommType.Text = .Lbl_TrailerCommType
            lblUTFCommCat.Text = "UTF Commission Category:"
            LblBaseFlag.Text = .Lbl_BaseFlag
            LblTrailerRate.Text = .Lbl_TrailerRate

            lblThreshold.Text = "Threshold:"
            lblThTrailerRate.Text = "Threshold Trailer Rate:"

            LblEPFBaseFlag.Text = "EPF " & .Lbl_BaseFlag
            LblEPFTrailerRate.Text = "EPF " & .Lbl_TrailerRate
            lblEPFThreshold.Text = "EPF Threshold:"
            lblEPFThTrailerRate.Text = "EPF Threshold Trailer Rate:"

            btnSave.Text = .Btn_Save

            ' GetSuperTips takes a title and a body for each control's hover tip. The EPF controls
            ' reuse the tips of their main counterparts.
            dtpEffectiveDate.SuperTip = GetSuperTips(.Col_EffectiveDate, .Stc_EffectiveDate)
            CmbAgentCom.SuperTip = GetSuperTips(.Stt_AgentComCat, .Stc_AgentComCat)
            CmbTrailerComType.SuperTip = GetSuperTips(.Stt_TrailerCommType, .Stc_TrailerCommType)
            cmbBaseFlag.SuperTip = GetSuperTips(.Stt_BaseFlag, .Stc_BaseFlag)
            TxtTrailerRate.SuperTip = GetSuperTips(.Stt_TrailerRate, .Stc_TrailerRate)
            TxtThTrailerRate.SuperTip = GetSuperTips("Threshold Tailer Rate", "Please Enter Threshold Trailer Rate (%)")
            txtThreshold.SuperTip = GetSuperTips("Threshold", "Please Enter Threshold Amount")
            btnSave.SuperTip = GetSuperTips(.Stt_SaveAGDetails, .Stc_SaveAGDetails)
            cmbUTFCommCat.SuperTip = GetSuperTips("UTF Commission Category", "Please Select UTF Commission Category")

            cmbEPFBaseFlag.SuperTip = GetSuperTips(.Stt_BaseFlag, .Stc_BaseFlag)
            TxtEPFTrailerRate.SuperTip = GetSuperTips(.Stt_TrailerRate, .Stc_TrailerRate)
            TxtEPFThTrailerRate.SuperTip = GetSuperTips("Threshold Tailer Rate", "Please Enter Threshold Trailer Rate (%)")
            txtEPFThreshold.SuperTip = GetSuperTips("Threshold", "Please Enter Threshold Amount")
        End With


    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' Nothing is saved unless every rule of the validation provider passes.
            If dvpData.Validate Then
                Dim UTFTrailerCommCalsavoDt As RS_SDFCP.DsProAgyBo._AgentUTFTrailerCommSdfDataTable
                Dim UTFTrailerCommCalsavoRw As RS_SDFCP.DsProAgyBo._AgentUTFTrailerCommSdfRow

                UTFTrailerCommCalsavoDt = New RS_SDFCP.DsProAgyBo._AgentUTFTrailerCommSdfDataTable
                ' Adds only when all three key fields are empty; a single non-empty value from
                ' setCode sends Save down the edit path.
                If m_AgentCommCat = "" And m_EffectiveDate = Nothing And m_UTFCommCat = "" Then
                    'add new
                    UTFTrailerCommCalsavoDt = FendarenServices.SDFCPService.GetUTFTrailerCommByDateAgentCommNUTFComm(CDate(dtpEffectiveDate.EditValue), CmbAgentCom.EditValue, cmbUTFCommCat.EditValue)
                    If UTFTrailerCommCalsavoDt.Rows.Count >= 1 Then
                        ' In the format string, {4} is the line break between entries and {5} is
                        ' the date in dd-MMM-yyyy form; arguments 0 and 1 are not referenced.
                        MessageBox.Show(String.Format("Effective Date : {5}{4}Agent Comm Category : {2}{4}Rank : {3}{4}UTF Comm Category : {6}{4}", "", "", CmbAgentCom.EditValue, 0, vbNewLine, dtpEffectiveDate.DateTime.ToString("dd-MMM-yyyy"), cmbUTFCommCat.EditValue) + "already exist in the system!", "Unable to Save!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    Else
                        UTFTrailerCommCalsavoRw = UTFTrailerCommCalsavoDt.New_AgentUTFTrailerCommSdfRow

                        UTFTrailerCommCalsavoRw.EffectiveDate = dtpEffectiveDate.EditValue
                        UTFTrailerCommCalsavoRw.qAgentComCategory = CmbAgentCom.EditValue
                        UTFTrailerCommCalsavoRw.qTrailerComType = CmbTrailerComType.EditValue
                        UTFTrailerCommCalsavoRw.qUTFComCategory = cmbUTFCommCat.EditValue
                        ' Both base flags are stored as the combo's index: 0 disables the matching
                        ' threshold fields and 1 enables them, as the SelectedIndexChanged
                        ' handlers show.
                        UTFTrailerCommCalsavoRw.BaseFlag = cmbBaseFlag.SelectedIndex
                        UTFTrailerCommCalsavoRw.TrailerRate = TxtTrailerRate.EditValue
                        UTFTrailerCommCalsavoRw.Threshold = txtThreshold.EditValue
                        UTFTrailerCommCalsavoRw.ThTrailerRate = TxtThTrailerRate.EditValue

                        UTFTrailerCommCalsavoRw.EPF_BaseFlag = cmbEPFBaseFlag.SelectedIndex
                        UTFTrailerCommCalsavoRw.EPF_TrailerRate = TxtEPFTrailerRate.EditValue
                        UTFTrailerCommCalsavoRw.EPF_Threshold = txtEPFThreshold.EditValue
                        UTFTrailerCommCalsavoRw.EPF_ThTrailerRate = TxtEPFThTrailerRate.EditValue

                        ' Every save, on either path, stamps the current user and the service's
                        ' clock.
                        UTFTrailerCommCalsavoRw.KeyInBy = SecurityManager.CurrentUser.U_ID
                        UTFTrailerCommCalsavoRw.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                        UTFTrailerCommCalsavoDt.Rows.Add(UTFTrailerCommCalsavoRw)
                    End If
                Else
                    'edit
                    UTFTrailerCommCalsavoDt = FendarenServices.SDFCPService.GetUTFTrailerCommByDateAgentCommNUTFComm(m_EffectiveDate, m_AgentCommCat, m_UTFCommCat)
                    For Each rw In UTFTrailerCommCalsavoDt
                        rw.qTrailerComType = CmbTrailerComType.EditValue
                        rw.BaseFlag = cmbBaseFlag.SelectedIndex
                        rw.TrailerRate = TxtTrailerRate.EditValue
                        rw.Threshold = txtThreshold.EditValue
                        rw.ThTrailerRate = TxtThTrailerRate.EditValue

                        rw.EPF_BaseFlag = cmbEPFBaseFlag.SelectedIndex
                        rw.EPF_TrailerRate = TxtEPFTrailerRate.EditValue
                        rw.EPF_Threshold = txtEPFThreshold.EditValue
                        rw.EPF_ThTrailerRate = TxtEPFThTrailerRate.EditValue

                        rw.KeyInBy = SecurityManager.CurrentUser.U_ID
                        rw.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                    Next

                End If
                ' One update call serves both paths. The form closes only after it returns, so a
                ' failure keeps the entered values on screen.
                FendarenServices.SDFCPService.UpdateAgentUTFTrailerComm(UTFTrailerCommCalsavoDt)
                MessageBox.Show(MYLanguage.Str_RecordsSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.Close()

            End If
        Catch ex As Exception
            ' The error is rethrown only when the policy returns True; otherwise it counts as
            ' handled and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw

            End If
        End Try
    End Sub


    Private Sub FormCALSAVOCommissionChart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' New mode: EPF mirroring starts ticked, so entering the main values also fills the
            ' EPF ones.
            If m_AgentCommCat = "" Then

                dtpEffectiveDate.EditValue = dtBoBizDate
                chkEPFSetting.Checked = True

                txtThreshold.EditValue = 0.0
                TxtThTrailerRate.EditValue = 0.0
                TxtTrailerRate.EditValue = 0.0

                TxtEPFThTrailerRate.EditValue = 0.0
                TxtEPFTrailerRate.EditValue = 0.0
                txtEPFThreshold.EditValue = 0.0

            Else
                'disable field date,agencom, rank and uftaganci
                CmbAgentCom.Enabled = False
                dtpEffectiveDate.Enabled = False
                cmbUTFCommCat.Enabled = False

                Dim _AgentCommCalsavoDt As RS_SDFCP.DsProAgyBo._AgentUTFTrailerCommSdfDataTable
                _AgentCommCalsavoDt = New RS_SDFCP.DsProAgyBo._AgentUTFTrailerCommSdfDataTable
                _AgentCommCalsavoDt = FendarenServices.SDFCPService.GetUTFTrailerCommByDateAgentCommNUTFComm(CDate(m_EffectiveDate), CStr(m_AgentCommCat), CStr(m_UTFCommCat))

                ' Order matters here. Each base flag is set before its threshold fields, because
                ' changing the index fires SelectedIndexChanged, which resets both threshold
                ' fields to 0.0; the stored values are written afterwards and survive. The EPF
                ' fields come after the main ones, so if mirroring is still ticked, the stored EPF
                ' values overwrite the copies.
                For Each FillCom In _AgentCommCalsavoDt
                    dtpEffectiveDate.EditValue = FillCom.EffectiveDate
                    CmbAgentCom.SetMyValue(FillCom.qAgentComCategory)
                    CmbTrailerComType.SetMyValue(FillCom.qTrailerComType)
                    cmbUTFCommCat.SetMyValue(FillCom.qUTFComCategory)
                    TxtTrailerRate.EditValue = FillCom.TrailerRate
                    cmbBaseFlag.SelectedIndex = FillCom.BaseFlag
                    TxtThTrailerRate.EditValue = FillCom.ThTrailerRate
                    txtThreshold.EditValue = FillCom.Threshold

                    TxtEPFTrailerRate.EditValue = FillCom.EPF_TrailerRate
                    cmbEPFBaseFlag.SelectedIndex = FillCom.EPF_BaseFlag
                    TxtEPFThTrailerRate.EditValue = FillCom.EPF_ThTrailerRate
                    txtEPFThreshold.EditValue = FillCom.EPF_Threshold

                    ' Mirroring is switched off for an existing record, so its EPF values, which
                    ' may differ from the main ones, are kept when the user edits the main fields.
                    chkEPFSetting.Checked = False
                Next

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw

            End If
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 means no threshold: both threshold fields are disabled and greyed. Index 1 enables
    ''' them in yellow. In both cases both fields reset to 0.0, so any change of base flag clears
    ''' the threshold and the threshold trailer rate. An index of -1 changes nothing.
    ''' </summary>
    Private Sub cmbBaseFlag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBaseFlag.SelectedIndexChanged
        Try

            Select Case cmbBaseFlag.SelectedIndex
                Case 0
                    txtThreshold.Enabled = False
                    txtThreshold.BackColor = Color.WhiteSmoke
                    txtThreshold.EditValue = 0.0

                    TxtThTrailerRate.Enabled = False
                    TxtThTrailerRate.BackColor = Color.WhiteSmoke
                    TxtThTrailerRate.EditValue = 0.0
                Case 1
                    txtThreshold.Enabled = True
                    txtThreshold.BackColor = Color.LightGoldenrodYellow
                    txtThreshold.EditValue = 0.0

                    TxtThTrailerRate.Enabled = True
                    TxtThTrailerRate.BackColor = Color.LightGoldenrodYellow
                    TxtThTrailerRate.EditValue = 0.0
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw

            End If
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same rule as cmbBaseFlag_SelectedIndexChanged to the EPF threshold fields.
    ''' </summary>
    Private Sub cmbEPFBaseFlag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEPFBaseFlag.SelectedIndexChanged
        Try
            Select Case cmbEPFBaseFlag.SelectedIndex
                Case 0


                    txtEPFThreshold.Enabled = False
                    txtEPFThreshold.BackColor = Color.WhiteSmoke
                    txtEPFThreshold.EditValue = 0.0

                    TxtEPFThTrailerRate.Enabled = False
                    TxtEPFThTrailerRate.BackColor = Color.WhiteSmoke
                    TxtEPFThTrailerRate.EditValue = 0.0
                Case 1


                    txtEPFThreshold.Enabled = True
                    txtEPFThreshold.BackColor = Color.LightGoldenrodYellow
                    txtEPFThreshold.EditValue = 0.0

                    TxtEPFThTrailerRate.Enabled = True
                    TxtEPFThTrailerRate.BackColor = Color.LightGoldenrodYellow
                    TxtEPFThTrailerRate.EditValue = 0.0

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw

            End If
        End Try

    End Sub

    ''' <summary>
    ''' While mirroring is ticked, the EPF base flag follows the main one. When that changes the EPF
    ''' index, the EPF threshold fields are cleared as well.
    ''' </summary>
    Private Sub cmbBaseFlag_EditValueChanged(sender As Object, e As EventArgs) Handles cmbBaseFlag.EditValueChanged
        Try
            If chkEPFSetting.Checked = True Then
                cmbEPFBaseFlag.SelectedIndex = cmbBaseFlag.SelectedIndex
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw

            End If
        End Try
    End Sub

    ''' <summary>
    ''' This handler and the two below copy each main value into its EPF twin while mirroring is
    ''' ticked. When it is unticked, the EPF fields are edited independently.
    ''' </summary>
    Private Sub TxtTrailerRate_editValueChanged(sender As Object, e As EventArgs) Handles TxtTrailerRate.EditValueChanged
        Try
            If chkEPFSetting.Checked = True Then
                TxtEPFTrailerRate.EditValue = TxtTrailerRate.EditValue
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw

            End If
        End Try
    End Sub

    Private Sub TxtThTrailerRate_editValueChanged(sender As Object, e As EventArgs) Handles TxtThTrailerRate.EditValueChanged
        Try
            If chkEPFSetting.Checked = True Then
                TxtEPFThTrailerRate.EditValue = TxtThTrailerRate.EditValue
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw

            End If
        End Try
    End Sub

    Private Sub txtThreshold_editValueChanged(sender As Object, e As EventArgs) Handles txtThreshold.EditValueChanged
        Try
            If chkEPFSetting.Checked = True Then
                txtEPFThreshold.EditValue = txtThreshold.EditValue
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw

            End If
        End Try
    End Sub

    ''' <summary>
    ''' Ticking copies all four main values to the EPF set at once. The base flag goes first: if its
    ''' index changes, the EPF SelectedIndexChanged handler clears the EPF thresholds, and the
    ''' threshold copies that follow replace those zeros. Unticking leaves the EPF values as they
    ''' are.
    ''' </summary>
    Private Sub chkEPFSetting_CheckedChanged(sender As Object, e As EventArgs) Handles chkEPFSetting.CheckedChanged
        Try
            If chkEPFSetting.Checked = True Then
                cmbEPFBaseFlag.SelectedIndex = cmbBaseFlag.SelectedIndex
                TxtEPFTrailerRate.EditValue = TxtTrailerRate.EditValue
                txtEPFThreshold.EditValue = txtThreshold.EditValue
                TxtEPFThTrailerRate.EditValue = TxtThTrailerRate.EditValue
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw

            End If
        End Try
    End Sub
End Class
