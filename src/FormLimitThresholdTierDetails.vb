' Shows one threshold tier for viewing, editing or creation, and writes it back through the
' compliance service. A caller sets the tier ID with Set_Parameter before the form loads. Load
' then fills the controls from the matching row, or leaves them blank when the ID is empty or no
' row is found. Save looks up that same ID again: a found row is updated in place. Otherwise a new
' row is built from the inputs and sent only after ValidationBeforeSave confirms the typed ID is
' not taken.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCompliance
Imports FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance

Public Class FormLimitThresholdTierDetails
    Private m_sTierID As String = ""
    ''' <summary>
    ''' Set by ValidationBeforeSave when its lookup throws, so BtnSave_Click can tell a failed check
    ''' from a duplicate ID.
    ''' </summary>
    Private m_bLookupFailed As Boolean = False
    ''' <summary>
    ''' Must be called before the form loads, since Load reads m_sTierID only once; left empty, the
    ''' form opens blank for a new tier.
    ''' </summary>
    Public Sub Set_Parameter(v_sTierID As String)
        m_sTierID = v_sTierID
    End Sub
    Public Sub New()
        InitializeComponent()
        Call ApplyUIText()
    End Sub
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_ThresholdTierDetails

        LblTitle.Text = MYLanguage.Str_ThresholdTierDetails
        GrpTier.Text = MYLanguage.Str_ThresholdTierDetails
        LblTierID.Text = MYLanguage.Lbl_TierID
        LblAmount.Text = MYLanguage.Lbl_Amount
        LblTriggered.Text = MYLanguage.Lbl_Triggered
        LblActive.Text = MYLanguage.Lbl_Active
        BtnSave.Text = MYLanguage.Btn_Save

        TxtTierID.SuperTip = GetSuperTips(MYLanguage.Stt_TierID, MYLanguage.Stc_TierID)
        TxtAmount.SuperTip = GetSuperTips(MYLanguage.Stt_Amount, MYLanguage.Stc_Amount)
    End Sub
    Private Sub FormLimitThresholdTierDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'retrieve Tier Details
            If m_sTierID.Length > 0 Then
                Dim dtTierDetails As New dsSDFCompliance.aaAAAThresholdTierSdfDataTable
                dtTierDetails = FendarenServices.SDFComplianceService.GetaaAAAThresholdTierSdfByTierID(m_sTierID)
                If dtTierDetails.Rows.Count > 0 Then
                    TxtTierID.Text = dtTierDetails(0).qTierID
                    ' Locking an existing tier's ID keeps the save path, which is keyed on
                    ' m_sTierID, pointed at the same row.
                    TxtTierID.Enabled = False
                    TxtAmount.Text = dtTierDetails(0).Amount
                    ' Reuses the leave handler so a loaded amount gets the same two-decimal format
                    ' as typed input.
                    TxtAmount_Leave(TxtAmount, EventArgs.Empty)
                    ChkTriggered.Checked = dtTierDetails(0).TriggerFlag
                    ChkActive.Checked = dtTierDetails(0).ActiveFlag
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtAmount_Leave(sender As Object, e As EventArgs) Handles TxtAmount.Leave
        Try
            If TxtAmount.Text.Length > 0 Then
                ' This runs when the box loses focus, so typing is not reformatted mid-entry.
                ' For example, "1234.5" becomes "1,234.50" under an en-US culture.
                TxtAmount.Text = FormatNumber(TxtAmount.Text, 2, TriState.False, TriState.UseDefault, TriState.True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Nothing is fetched or saved unless the DvpTier validation passes.
            If DvpTier.Validate = True Then

                Dim dtTierDetails As New dsSDFCompliance.aaAAAThresholdTierSdfDataTable
                ' Re-reading by m_sTierID, not the text box, decides between update and insert.
                dtTierDetails = FendarenServices.SDFComplianceService.GetaaAAAThresholdTierSdfByTierID(m_sTierID)
                If dtTierDetails.Rows.Count > 0 Then
                    dtTierDetails(0).Amount = TxtAmount.Text
                    dtTierDetails(0).TriggerFlag = ChkTriggered.Checked
                    dtTierDetails(0).ActiveFlag = ChkActive.Checked
                    dtTierDetails(0).KeyInDate = Date.Now
                    dtTierDetails(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                    FendarenServices.SDFComplianceService.UpdateaaAAAThresholdTierSdf(dtTierDetails)
                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                Else

                    ' The new row goes into the empty table the lookup returned, so the same
                    ' update call that saves edits also inserts it.
                    Dim dtNewTier As aaAAAThresholdTierSdfRow = dtTierDetails.NewaaAAAThresholdTierSdfRow
                    dtNewTier.qTierID = TxtTierID.Text
                    dtNewTier.Amount = TxtAmount.Text
                    dtNewTier.TriggerFlag = ChkTriggered.Checked
                    dtNewTier.ActiveFlag = ChkActive.Checked
                    dtNewTier.KeyInDate = Date.Now
                    dtNewTier.KeyInBy = SecurityManager.CurrentUser.U_ID
                    dtTierDetails.Rows.Add(dtNewTier)

                    ' Checks the typed ID, which for a new tier can differ from m_sTierID.
                    If ValidationBeforeSave() = True Then
                        FendarenServices.SDFComplianceService.UpdateaaAAAThresholdTierSdf(dtTierDetails)
                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    ElseIf Not m_bLookupFailed Then
                        MessageBox.Show(MYLanguage.Str_RecordExist, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when no tier has the typed ID; if the lookup throws and the policy does
    ''' not rethrow, it returns the default False.
    ''' </summary>
    Private Function ValidationBeforeSave() As Boolean
        ' Reset on each call so a failure from an earlier save attempt cannot hide the
        ' record-exists message.
        m_bLookupFailed = False
        Try
            Dim dtExist As New dsSDFCompliance.aaAAAThresholdTierSdfDataTable
            dtExist = FendarenServices.SDFComplianceService.GetaaAAAThresholdTierSdfByTierID(TxtTierID.Text)
            If dtExist.Rows.Count > 0 Then Return False Else Return True
        Catch ex As Exception
            m_bLookupFailed = True
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function
End Class
