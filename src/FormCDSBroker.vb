' Provides a dialog that creates or edits a record linking a CDS account, a counterparty code and
' a fund code. Callers pass an existing key through the three setters and then call Init. With no
' account number, Init leaves the form in new-record mode. With one, Init fetches the stored
' record into DTCDSBroker, fills the combos and locks the account combo. The combos fill their
' lists on demand through shared handlers that route by control name to LoadCMB. Saving rejects
' any combination already stored, then inserts or updates through UpdateCDSBroker and closes the
' form.
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef.RS_SDFEquity.dsSDFEquity
Imports FendarenServiceRef

Public Class FormCDSBroker
    ''' <summary>
    ''' An empty value means new-record mode and any other value means edit mode, both in Init and
    ''' in BtnSave_Click, so it must be set before Init is called.
    ''' </summary>
    Private m_strAccNo As String = ""
    Private m_strFundCode As String = ""
    Private m_strCPCode As String = ""
    ''' <summary>
    ''' In edit mode Init replaces this table with the query result, and saving edits row 0 in
    ''' place. In new mode it is cleared and holds only the single row being inserted.
    ''' </summary>
    Private DTCDSBroker As New aaAAACDSBrokerSdfDataTable

    Public Sub New()
        ' This call is required by the Windows Form Designer
        InitializeComponent()

        ApplyUIText()

        ' All three combos share one handler per event. LoadCMB tells them apart only by control
        ' Name, so renaming a combo breaks its list loading.
        AddHandler Me.CMBCDSAcc.ButtonPressed, AddressOf Me.ComboControl_ButtonPressed
        AddHandler Me.CMBCounterPartyCode.ButtonPressed, AddressOf Me.ComboControl_ButtonPressed
        AddHandler Me.CMBFundCode.ButtonPressed, AddressOf Me.ComboControl_ButtonPressed

        AddHandler Me.CMBCDSAcc.ProcessNewValue, AddressOf Me.ComboControl_ProcessNewValue
        AddHandler Me.CMBCounterPartyCode.ProcessNewValue, AddressOf Me.ComboControl_ProcessNewValue
        AddHandler Me.CMBFundCode.ProcessNewValue, AddressOf Me.ComboControl_ProcessNewValue
    End Sub

#Region "LOAD UI Language"
    Private Sub ApplyUIText()
        Me.LabelControl1.Text = MYLanguage.Lbl_CDSAccount
        Me.LabelControl3.Text = MYLanguage.Lbl_FundCode
        Me.LabelControl2.Text = MYLanguage.Lbl_CounterPartyCode
        Me.btnSave.Text = MYLanguage.Btn_Save

        Me.btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveCDS)
        Me.CMBCDSAcc.SuperTip = GetSuperTips(MYLanguage.Stt_CMBCDSAcc, MYLanguage.Stc_CMBCDSAcc)
        Me.CMBFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_CMBFundCode, MYLanguage.Stc_CMBFundCode)
        Me.CMBCounterPartyCode.SuperTip = GetSuperTips(MYLanguage.Stt_CMBCounterPartyCode, MYLanguage.Stc_CMBCounterPartyCode)

        Me.GrpCDS.Text = MYLanguage.Hdr_GrpCDS
        Me.LblTitle.Text = MYLanguage.Hdr_GrpCDS
        Me.Text = MYLanguage.Hdr_CDSListTitle
    End Sub

#End Region

#Region "Control Button Clicked"
    Private Sub ComboControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The ellipsis button loads the whole list, since no key is passed, before opening the
            ' popup. The plus button opens the new-record wizard only for the account combo, and
            ' the other combos ignore it.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                Call LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Plus Then
                Select Case UCase(sender.Name)
                    Case "CMBCDSACC"
                        AutoWizard.ShowNewRecord("IaaAAACDSSdf")
                End Select
            End If


        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it; otherwise it is
            ' swallowed and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' This runs for typed text not yet in the list. Comparing with Nothing treats Nothing
            ' as an empty string, so blank text skips loading, and any other text is used as the
            ' key to narrow the list.
            If sender.Text <> Nothing Then
                Call LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw

            End If
        End Try
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try

            ' UCase makes the name match case-insensitive, and a name matching no case loads
            ' nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBCDSACC"
                    Call QuickCMBLoad("CDSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFUNDCODE"
                    Call QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCOUNTERPARTYCODE"
                    Call QuickCMBLoad("BROKERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' This and the two setters below only store the key. They have no effect until Init runs.
    ''' </summary>
    Public Sub SetAccNo(ByVal v_strAccNo As String)
        Try
            m_strAccNo = v_strAccNo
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

    Public Sub SetCPCode(ByVal v_strCPCode As String)
        Try
            m_strCPCode = v_strCPCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim strConfirmation As DialogResult = Nothing
            Dim DT As New aaAAACDSBrokerSdfDataTable
            Dim DR As aaAAACDSBrokerSdfRow


            ' Failed validation stops the save before the confirmation prompt.
            If dvpCDSBroker.Validate = False Then
                Exit Sub
            End If

            strConfirmation = MessageBox.Show(MYLanguage.Str_ConfirmSaveCDSBroker, MYLanguage.Str_Saved, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If strConfirmation = DialogResult.Yes Then

                ' An empty combo leaves EditValue as Nothing, so ToString throws and the Catch
                ' below handles it. The same check also runs in edit mode, so saving with all
                ' three values unchanged finds the loaded record itself and stops.
                DT = FendarenServices.SDFEquityService.GetCDSBrokerByCDSCPFund(Me.CMBCDSAcc.EditValue.ToString, Me.CMBCounterPartyCode.EditValue.ToString, Me.CMBFundCode.EditValue.ToString)
                If DT.Rows.Count > 0 Then 'validate duplicate data
                    MessageBox.Show(MYLanguage.Str_CDSBrokerExist, MYLanguage.Str_RecordFound, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                If m_strAccNo = "" Then

                    'key in function
                    DTCDSBroker.Clear()
                    DR = DTCDSBroker.NewaaAAACDSBrokerSdfRow
                    DR.qCDSAcc = Me.CMBCDSAcc.EditValue.ToString
                    DR.qCPCode = Me.CMBCounterPartyCode.EditValue.ToString
                    DR.qFundCode = Me.CMBFundCode.EditValue.ToString
                    DR.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    DR.KeyInBy = SecurityManager.CurrentUser.U_ID

                    DTCDSBroker.Rows.Add(DR)
                    FendarenServices.SDFEquityService.UpdateCDSBroker(DTCDSBroker)
                    MessageBox.Show(MYLanguage.Str_NewCDSBrokerAdded, MYLanguage.Str_Added, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                Else

                    ' Row 0 comes from Init. The account is not rewritten because its combo is
                    ' disabled in edit mode, so only fund, counterparty and stamp fields change.
                    DTCDSBroker(0).qFundCode = Me.CMBFundCode.EditValue.ToString
                    DTCDSBroker(0).qCPCode = Me.CMBCounterPartyCode.EditValue.ToString
                    DTCDSBroker(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    DTCDSBroker(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                    FendarenServices.SDFEquityService.UpdateCDSBroker(DTCDSBroker)
                    MessageBox.Show(MYLanguage.Str_CDSBrokerChangesSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()

                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub Init()
        Try
            If m_strAccNo = "" Then
                Me.CMBCDSAcc.Enabled = True
            Else
                ' The setter values are the lookup key, so all three should be set before this
                ' call.
                DTCDSBroker = FendarenServices.SDFEquityService.GetCDSBrokerByCDSCPFund(m_strAccNo, m_strCPCode, m_strFundCode)
                Call LoadCDSBroker()
                Me.CMBCDSAcc.Enabled = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadCDSBroker()
        Try
            ' An empty result leaves the combos blank while the account combo is still disabled.
            If DTCDSBroker.Rows.Count > 0 Then
                Me.CMBCDSAcc.SetMyValue(DTCDSBroker(0).qCDSAcc.ToString)
                Me.CMBCounterPartyCode.SetMyValue(DTCDSBroker(0).qCPCode.ToString)
                Me.CMBFundCode.SetMyValue(DTCDSBroker(0).qFundCode.ToString)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
