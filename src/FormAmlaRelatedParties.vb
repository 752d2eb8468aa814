' Edits one related-party record, identified by a principal, a related-party type and a full name.
' The constructor stores those keys and, for an existing record, fetches matching rows from the
' service into DT and fills the editors from the first row. A failed load only sets a flag, which
' the Shown handler reads to close the form. Save validates the editors, copies their values into
' DT (row 0 or a new row) and sends the table back to the service. The combo handlers fill
' dropdown lists on demand through LoadCMB.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef.RS_CALSAVOTran.dsCALSAVOTran

Public Class FormAmlaRelatedParties

    ''' <summary>
    ''' Takes captions and tooltips from the MYLanguage resource object, so the text follows the
    ''' current UI language.
    ''' </summary>
    Private Sub ApplyUIText()

        LblFullname.Text = MYLanguage.Lbl_GSTNo
        LblNRIC.Text = MYLanguage.Lbl_GSTRate
        LblDesignation.Text = MYLanguage.Lbl_Country
        LblEffectiveDate.Text = MYLanguage.lbl_EffectiveDate
        LblShareHeld.Text = MYLanguage.Col_WithholdingTax


        Me.Text = MYLanguage.Hdr_GSTRateWizard
        LblTitle.Text = MYLanguage.Str_GSTRateWizard


        RPInformation.Text = MYLanguage.Hdr_GSTRateInformation


        BtnSave.Text = MYLanguage.Btn_Save

        '--Tooltips--*

        txtDesignation.SuperTip = GetSuperTips(MYLanguage.Stt_GSTRate, MYLanguage.Stc_GSTRate)
        TxtFullname.SuperTip = GetSuperTips(MYLanguage.Stt_Country, MYLanguage.Stc_Country)
        TxtNRIC.SuperTip = GetSuperTips(MYLanguage.Stt_GSTNo, MYLanguage.Stc_GSTNo)

        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)


    End Sub


    ''' <summary>
    ''' Keys passed in by the caller: all three select the record to load, and a new row gets the
    ''' principal and type written into it.
    ''' </summary>
    Private _principal As String
    Private _rpType As String
    Private _fullName As String
    ''' <summary>
    ''' Decides whether the constructor loads data and which branch BtnSave_Click takes.
    ''' </summary>
    Private _isNewRecord As Boolean
    ''' <summary>
    ''' Set by LoadExistingRecord when nothing could be loaded, and read once in the Shown handler.
    ''' </summary>
    Private _loadFailed As Boolean

    ''' <summary>
    ''' DT is shared between load and save: row 0 is the record being edited, and the save sends the
    ''' whole table back.
    ''' </summary>
    Private DT As New FendarenServiceRef.RS_CALSAVOTran.dsCALSAVOTran.aaAAAAmlaRelatedPartiesDataTable

    Public Sub New(ByVal principal As String, ByVal rpType As String, ByVal fullName As String, Optional ByVal isNewRecord As Boolean = True)
        InitializeComponent()
        _principal = principal
        _rpType = rpType
        _fullName = fullName
        _isNewRecord = isNewRecord

        ' Loading runs after InitializeComponent because it writes into the editors, and any
        ' failure is only flagged here.
        If Not _isNewRecord Then
            LoadExistingRecord()
        End If
    End Sub


    Private Sub LoadExistingRecord()
        Try
            Me.DT = FendarenServiceRef.FendarenServices.CALSAVOTranService.GetAmlaRelatedPartiesByPrincipalRpTypeFullname(_principal, _rpType, _fullName)

            ' Only the first returned row is shown, and zero rows counts as a failed load.
            If DT.Rows.Count > 0 Then

                Dim drParty As aaAAAAmlaRelatedPartiesRow = DT.Rows(0)

                TxtFullname.Text = drParty.Fullname
                TxtNRIC.Text = drParty.nric
                txtDesignation.Text = drParty.Designation
                dtEffectiveDate.EditValue = drParty.EffectiveDate
                txtShareHeld.EditValue = drParty.ShareHeld


            Else
                MessageBox.Show("Record not found.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                _loadFailed = True
            End If

        Catch ex As Exception
            MessageBox.Show("Error loading record: " & ex.Message, "Load Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
            _loadFailed = True
        End Try
    End Sub

    ''' <summary>
    ''' Closing waits for Shown because the load ran in the constructor, before the form was
    ''' displayed.
    ''' </summary>
    Private Sub FormAmlaRelatedParties_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If _loadFailed Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Fills the list only when the dropdown button is pressed, then opens the popup. The sender is
    ''' late-bound and needs Name and ShowPopup.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Down Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            ' When the policy returns True, the original exception is rethrown.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' When typed text is not in the list, reloads the list filtered by that text. Empty text skips
    ''' the reload.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(sender As Object, e As Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Chooses the lookup source by the control name, compared in upper case. Any other name loads
    ''' nothing.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try

            Select Case UCase(v_ObjCmb.Name)

                Case "CMBCOUNTRY"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)


            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try

            If Not dvpAmlaRelatedParties.Validate() Then
                Return
            End If

            ' Populate or update the related party details
            If Not _isNewRecord Then
                ' This path relies on a successful load having left row 0 in DT. Principal and
                ' RpType keep their loaded values.
                DT(0).Fullname = TxtFullname.EditValue
                DT(0).nric = TxtNRIC.EditValue
                DT(0).Designation = IIf(txtDesignation.EditValue Is Nothing, "", txtDesignation.EditValue)
                ' Empty editors get fallbacks: a blank designation, the date string 1-1-1900 and
                ' zero shares.
                DT(0).EffectiveDate = IIf(dtEffectiveDate.EditValue Is Nothing, "1-1-1900", dtEffectiveDate.EditValue)
                DT(0).ShareHeld = IIf(txtShareHeld.EditValue Is Nothing, 0, txtShareHeld.EditValue)

            Else
                ' Reuses row 0 if the table has one, otherwise creates a detached row that is
                ' added below only when the table is empty.
                Dim DR As aaAAAAmlaRelatedPartiesRow = If(DT.Rows.Count > 0, DT(0), DT.NewaaAAAAmlaRelatedPartiesRow())

                DR.Principal = _principal
                DR.RpType = _rpType
                ' ToString here needs the name and NRIC editors to hold a value.
                DR.Fullname = TxtFullname.EditValue.ToString()
                DR.nric = TxtNRIC.EditValue.ToString()
                DR.Designation = IIf(txtDesignation.EditValue Is Nothing, "", txtDesignation.EditValue)
                DR.EffectiveDate = IIf(dtEffectiveDate.EditValue Is Nothing, "1-1-1900", dtEffectiveDate.EditValue)
                DR.ShareHeld = IIf(txtShareHeld.EditValue Is Nothing, 0, txtShareHeld.EditValue)

                If DT.Rows.Count = 0 Then
                    DT.Rows.Add(DR)
                End If
            End If

            ' Every row in DT goes in one call, and the form closes only after it returns without
            ' an exception.
            FendarenServiceRef.FendarenServices.CALSAVOTranService.UpdateAmlaRelatedParties(DT)

            MessageBox.Show("Record saved successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub




End Class
