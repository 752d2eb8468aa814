' Edits equity broker settings, each keyed by a counterparty (broker) code, a fund code and an
' exchange code, along with a brokerage code and an account number. The caller passes the record's
' keys through the three setters before the form loads, and Load fetches the matching record into
' the combos. The five lookup combos fill on demand: the dropdown button and typed text both go
' through LoadCMB, which picks a lookup list by control name. Save has three exclusive paths:
' apply to every broker, apply to every fund (optionally limited to one company), or insert or
' update a single record, with a prompt before overwriting.
Imports FendarenControls
Imports FendarenServiceRef
Imports DevExpress.XtraEditors.Controls

Public Class FormEQTBroker
    ''' <summary>
    ''' Empty means a new entry: Load then skips the fetch. When it is set, it and the other two key
    ''' fields locate the record that a single save edits.
    ''' </summary>
    Private m_strCPCode As String = ""
    Private m_strFundCode As String = ""
    Private m_strExchange As String = ""
    ''' <summary>
    ''' Replaced rather than reused. Load assigns the fetched table here, and the single-record save
    ''' re-fetches into it before writing.
    ''' </summary>
    Private DTEQTBroker As RS_SDFEquity.dsSDFEquity.FoEqtBrokerPdfDataTable = New RS_SDFEquity.dsSDFEquity.FoEqtBrokerPdfDataTable

    Private Sub ApplyUIText()
        ' Reads every caption from MYLanguage. The constructor calls this after
        ' InitializeComponent, because the controls must exist first.
        Me.Text = MYLanguage.Str_FOEQTBroker.ToUpper
        LblTitle.Text = MYLanguage.Str_FOEQTBroker.ToUpper
        GrpEQTBroker.Text = MYLanguage.Str_EquityBrokerInformation
        lblFundCode.Text = MYLanguage.Lbl_FundCode
        ChkAllFund.Text = MYLanguage.Str_ApplyToAllFund
        lblBroker.Text = MYLanguage.Lbl_Broker
        ChkAllBroker.Text = MYLanguage.Str_ApplyToAllBroker
        lblExchange.Text = MYLanguage.Lbl_Exchange
        lblBrokerageCode.Text = MYLanguage.Lbl_BrokerageCode
        lblAccNo.Text = MYLanguage.Lbl_AccNo
        BtnSave.Text = MYLanguage.Btn_Save
        lblFundCompanyID.Text = MYLanguage.Lbl_CompanyId

        'SuperTips
        CmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        CmbBroker.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Broker, MYLanguage.Stc_Broker)
        CmbExchange.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Exchange, MYLanguage.Stc_Exchange)
        CmbBrokerageCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_BrokerageCode, MYLanguage.Stc_BrokerageCode)
        TxtAccNo.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_AccNo, MYLanguage.Stc_AccNo)
        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        cmbFundCompanyID.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CompanyCode, MYLanguage.Stc_CompanyCode)
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ApplyUIText()

        ' All five combos share one pair of handlers. LoadCMB tells them apart by control name, so
        ' renaming a combo in the designer stops its list from loading.
        AddHandler CmbBroker.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbFundCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbExchange.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbBrokerageCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler cmbFundCompanyID.ButtonPressed, AddressOf ComboControl_ButtonPressed

        AddHandler CmbBroker.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbFundCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbExchange.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbBrokerageCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler cmbFundCompanyID.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub

#Region "##-------------COMBO CONTROL EVENT CLICK---------------##"
    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            ' Only the dropdown arrow reloads the list. Passing Nothing as the key loads it
            ' unfiltered. Any other button kind is ignored.
            If e.Button.Kind = ButtonPredefines.Combo Then
                LoadCMB(sender, Nothing)
                ' sender is typed Object, so ShowPopup here and Text below are late-bound calls
                ' resolved at run time.
                sender.ShowPopup()
            End If
        Catch ex As Exception
            ' The policy's return value decides the outcome: True rethrows to the caller, and
            ' False leaves the exception handled here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            ' VB compares a String with Nothing as an empty string, so both blank and Nothing text
            ' skip the reload. Non-empty text is passed as the key that filters the list.
            If sender.Text <> Nothing Then
                LoadCMB(sender, CStr(sender.text))
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

    Private Sub LoadCMB(v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Try

            ' UCase makes the match ignore the casing of designer names. A name that matches no
            ' case leaves the combo untouched. Each case passes only a lookup key, the combo and
            ' the typed key, with the remaining arguments left empty.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBBROKER"
                    ModClientUtility.QuickCMBLoad("BROKERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBEXCHANGE"
                    ModClientUtility.QuickCMBLoad("EXCHANGESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBBROKERAGECODE"
                    ModClientUtility.QuickCMBLoad("BROKERAGEFEECODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFUNDCOMPANYID"
                    ModClientUtility.QuickCMBLoad("COMPANYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' These setters only store values. They must run before the form's Load event, which reads
    ''' them.
    ''' </summary>
    Public Sub SetCPCode(ByVal v_strCPCode As String)
        Try
            m_strCPCode = v_strCPCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub SetFundCode(ByVal v_strFundCode As String)
        Try
            m_strFundCode = v_strFundCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub SetExchangeCode(ByVal v_strExchange As String)
        Try
            m_strExchange = v_strExchange
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormEQTBroker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only the first returned row fills the controls. If no row matches, the combos keep
            ' whatever they held.
            If m_strCPCode <> "" Then
                DTEQTBroker = FendarenServices.SDFEquityService.GetEQTBrokerByCPFundExchange(m_strCPCode, m_strFundCode, m_strExchange)
                If DTEQTBroker.Rows.Count > 0 Then
                    CmbBroker.SetMyValue(DTEQTBroker(0).qCPCode)
                    CmbFundCode.SetMyValue(DTEQTBroker(0).qFundCode)
                    CmbExchange.SetMyValue(DTEQTBroker(0).qExchgCode)
                    ' VetoValues carries the brokerage code both ways: it loads into
                    ' CmbBrokerageCode here, and every save path writes it back from that combo.
                    CmbBrokerageCode.SetMyValue(DTEQTBroker(0).VetoValues)
                    TxtAccNo.Text = DTEQTBroker(0).AccNo
                End If
            Else
                TxtAccNo.Text = ""
            End If
            ' The company selector is shown only while ChkAllFund is checked. It is reset to "ALL"
            ' so a single-record save never depends on it.
            lblFundCompanyID.Visible = False
            cmbFundCompanyID.Visible = False
            cmbFundCompanyID.SetMyValue("ALL")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        ' The "-" placeholders set by the two checkbox handlers are what let validation pass while
        ' the broker or fund combo is disabled.
        If dvpEQTBroker.Validate Then
            If MessageBox.Show(MYLanguage.Str_ConfirmSave, MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If ChkAllBroker.Checked = True Then
                    Try
                        'Delete first then insert
                        FendarenServices.SDFEquityService.DeletAllByFund_Exchange(CmbFundCode.Text, CmbExchange.Text)

                        Dim DT_CPBroker As RS_SDFCP.dsSDFCP.aaAAACounterPartySdfDataTable = New RS_SDFCP.dsSDFCP.aaAAACounterPartySdfDataTable
                        ' Each counterparty returned here becomes one broker row. The two
                        ' arguments select which counterparty types are included.
                        DT_CPBroker = FendarenServices.SDFCPService.GetCounterPartyBy2Type(1S, 3S) ' GetBrokerCode
                        Dim dtNewEQTBroker As New RS_SDFEquity.dsSDFEquity.FoEqtBrokerPdfDataTable

                        ' For example, 12 returned counterparties give 12 new rows. They differ
                        ' only in qCPCode and share the fund, exchange, brokerage code, account
                        ' number and log fields.
                        For i = 0 To DT_CPBroker.Rows.Count - 1
                            Dim dr As RS_SDFEquity.dsSDFEquity.FoEqtBrokerPdfRow = dtNewEQTBroker.NewFoEqtBrokerPdfRow

                            dr.qCPCode = DT_CPBroker(i).qCPCode
                            dr.qFundCode = CmbFundCode.Text
                            dr.qExchgCode = CmbExchange.Text
                            dr.VetoValues = CmbBrokerageCode.Text
                            dr.AccNo = TxtAccNo.Text
                            dr.KeyInDate = FendarenServices.UtilityService.g_dtSysNow 'Log Date
                            dr.KeyInBy = SecurityManager.CurrentUser.U_ID 'Log User

                            dtNewEQTBroker.Rows.Add(dr)
                        Next

                        ' The whole table is sent in one call. The form closes only after that
                        ' call and the confirmation succeed.
                        FendarenServices.SDFEquityService.UpdateFoEqtBrokerPdf(dtNewEQTBroker)
                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Close()
                    Catch ex As Exception
                        If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                            Throw
                        End If
                    End Try
                Else
                    If ChkAllFund.Checked = True Then
                        Try
                            Dim DS_All As New System.Data.DataSet
                            Dim DT_All As New System.Data.DataTable
                            Dim v_strSQL = ""
                            Dim v_CmbCPCode As String
                            ' "ALL" or an empty selection becomes "%%", which LIKE matches against
                            ' any company. Any other ID matches exactly, and quotes are doubled
                            ' for the SQL literal: O'X becomes 'O''X'.
                            If cmbFundCompanyID.EditValue = "ALL" OrElse cmbFundCompanyID.EditValue = "" Then
                                v_CmbCPCode = "%%"
                            Else
                                v_CmbCPCode = cmbFundCompanyID.EditValue
                            End If
                            ' Only funds with Inactive = 0 and ShadowFlag = 0 are included. The
                            ' first column of each result row supplies the fund code.
                            v_strSQL = "SELECT qFundcode FROM aaAAAFundSdf WHERE Inactive =0 AND ShadowFlag = 0 AND qCompanyID LIKE '" & v_CmbCPCode.Replace("'", "''") & "'"
                            DT_All = FendarenServices.CommonService.RunQuery(v_strSQL).Tables(0)

                            'Delete first then insert when every company is chosen; otherwise update or insert per fund
                            If v_CmbCPCode = "%%" Then
                                FendarenServices.SDFEquityService.DeletAllByBroker_Exchange(CmbBroker.Text, CmbExchange.Text)
                            End If

                            Dim dtNewEQTBroker As New RS_SDFEquity.dsSDFEquity.FoEqtBrokerPdfDataTable

                            For i = 0 To DT_All.Rows.Count - 1
                                Dim dtOld As RS_SDFEquity.dsSDFEquity.FoEqtBrokerPdfDataTable = Nothing
                                If v_CmbCPCode <> "%%" Then
                                    ' In the "%%" path dtOld stays Nothing, so every fund gets a
                                    ' new row, which matches the delete above.
                                    dtOld = FendarenServices.SDFEquityService.GetEQTBrokerByCPFundExchange(CmbBroker.Text, DT_All(CInt(i))(0).ToString, CmbExchange.Text)
                                End If
                                Dim dr As RS_SDFEquity.dsSDFEquity.FoEqtBrokerPdfRow
                                If dtOld IsNot Nothing AndAlso dtOld.Rows.Count > 0 Then
                                    dr = dtOld(0)
                                Else
                                    dr = dtNewEQTBroker.NewFoEqtBrokerPdfRow
                                End If

                                dr.qCPCode = CmbBroker.Text
                                dr.qFundCode = DT_All(CInt(i))(0).ToString
                                dr.qExchgCode = CmbExchange.Text
                                dr.VetoValues = CmbBrokerageCode.Text
                                dr.AccNo = TxtAccNo.Text
                                dr.KeyInDate = FendarenServices.UtilityService.g_dtSysNow 'Log Date
                                dr.KeyInBy = SecurityManager.CurrentUser.U_ID 'Log User

                                ' A new row is Detached and can be added directly. A fetched row
                                ' still belongs to dtOld and cannot be added to a second table, so
                                ' ImportRow copies it with its Modified state, and the service
                                ' sees an update instead of an insert.
                                If dr.RowState = System.Data.DataRowState.Detached Then
                                    dtNewEQTBroker.Rows.Add(dr)
                                Else
                                    dtNewEQTBroker.ImportRow(dr)
                                End If
                            Next

                            FendarenServices.SDFEquityService.UpdateFoEqtBrokerPdf(dtNewEQTBroker)
                            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Catch ex As Exception
                            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                                Throw
                            End If
                        End Try
                        ' Close sits outside the Try, so the form also closes after an exception
                        ' that the policy marks as handled.
                        Close()
                    Else
                        ' Single path: this first finds the record the form was opened for, by its
                        ' original keys. It is edited even if the combos now hold different keys.
                        DTEQTBroker = FendarenServices.SDFEquityService.GetEQTBrokerByCPFundExchange(m_strCPCode, m_strFundCode, m_strExchange)
                        Dim dr As RS_SDFEquity.dsSDFEquity.FoEqtBrokerPdfRow
                        If DTEQTBroker.Rows.Count > 0 Then
                            dr = DTEQTBroker(0)
                        Else
                            ' No original record was found, so this checks whether the keys chosen
                            ' in the combos already exist. The user is asked before that existing
                            ' row is overwritten.
                            DTEQTBroker = FendarenServices.SDFEquityService.GetEQTBrokerByCPFundExchange(CmbBroker.Text, CmbFundCode.Text, CmbExchange.Text)
                            If DTEQTBroker.Rows.Count > 0 Then
                                If MessageBox.Show(MYLanguage.Str_RecordFound_Overwrite, MYLanguage.Str_RecordFound, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                    dr = DTEQTBroker(0)
                                Else
                                    ' Declining leaves the form open with nothing saved.
                                    Exit Sub
                                End If
                            Else
                                ' Reached only when DTEQTBroker is empty, so the new row comes
                                ' from that same table.
                                dr = DTEQTBroker.NewFoEqtBrokerPdfRow
                            End If
                        End If
                        dr.qCPCode = CmbBroker.Text
                        dr.qFundCode = CmbFundCode.Text
                        dr.qExchgCode = CmbExchange.Text
                        dr.VetoValues = CmbBrokerageCode.Text
                        dr.AccNo = TxtAccNo.Text
                        dr.KeyInDate = FendarenServices.UtilityService.g_dtSysNow 'Log Date
                        dr.KeyInBy = SecurityManager.CurrentUser.U_ID 'Log User
                        ' Only a newly created row needs adding. A fetched row is already in the
                        ' table, and editing it marks it Modified.
                        If DTEQTBroker.Rows.Count = 0 Then
                            DTEQTBroker.Rows.Add(dr)
                        End If
                        FendarenServices.SDFEquityService.UpdateFoEqtBrokerPdf(DTEQTBroker)
                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Close()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub CheckAllBrokers_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAllBroker.CheckedChanged
        ' All-broker mode disables the broker combo and the all-fund checkbox, so the two
        ' apply-to-all modes can never be checked together. Unchecking clears the placeholder so a
        ' real broker must be chosen.
        If ChkAllBroker.Checked Then
            CmbBroker.Enabled = False
            ChkAllFund.Enabled = False
            CmbBroker.SetMyValue("-")  ' To avoid validation error above
        Else
            CmbBroker.Enabled = True
            ChkAllFund.Enabled = True
            CmbBroker.SetMyValue("")
        End If
    End Sub

    Private Sub CheckAllFunds_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAllFund.CheckedChanged
        ' Mirrors the broker handler and also shows the company filter, reset to "ALL". That
        ' default makes the all-fund save cover every company unless the user narrows it.
        If ChkAllFund.Checked Then
            CmbFundCode.Enabled = False
            ChkAllBroker.Enabled = False
            CmbFundCode.SetMyValue("-")  'DONT CHANGE THIS TO nothing to avoid validator error
            lblFundCompanyID.Visible = True
            cmbFundCompanyID.Visible = True
            cmbFundCompanyID.SetMyValue("ALL")
        Else
            CmbFundCode.Enabled = True
            ChkAllBroker.Enabled = True
            CmbFundCode.SetMyValue("")
            lblFundCompanyID.Visible = False
            cmbFundCompanyID.Visible = False
            cmbFundCompanyID.SetMyValue("ALL")
        End If
    End Sub
End Class
