' Lets the user pick a custodian code, loads that custodian's settlement-leg flag for each
' transaction code into a grid, and saves the edited flags back through the matching engine
' service. Choosing a code raises EditValueChanged, which fills the grid. The lookup's item list
' is filled only when its button is pressed or text is typed. The form-level DT table is both the
' grid's data source and the input to saving, and a successful save resets the form.
Imports FendarenControls
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_MatchingEngine
Imports FendarenCommonLib

Public Class FormPHMSettLegSetting

#Region "Declaration"

    ''' <summary>
    ''' Replaced by the service result on every load, so grid edits always land in the table that is
    ''' currently bound.
    ''' </summary>
    Dim DT As New dsSDFSystem.pBoAAAPHMSettLegSelectByCPCodeDataTable

#End Region

#Region "Method"

    Public Sub New()

        InitializeComponent()

        ' The lookup starts without items; these handlers fill it on demand.
        AddHandler CmbCPCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler CmbCPCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        Dim objLanguage As Class_EN_US = MainMdl.MYLanguage

        Me.Text = objLanguage.Hdr_PHMCustSettLeg
        grpCust.Text = objLanguage.Hdr_FilterInformation

        LblTitle.Text = objLanguage.Hdr_PHMCustSettLeg

        lblCPCode.Text = objLanguage.Lbl_CustodianCode
        lblRemarks.Text = objLanguage.Str_PHMSettLegRemark

        GVColTranCode.Caption = objLanguage.Col_TranCode
        GVColTrnDesc.Caption = objLanguage.Col_TranDescription
        GVColSettLeg.Caption = objLanguage.Col_SettlementLegFlag

        BtnSave.Text = objLanguage.Btn_Save
        BtnSave.SuperTip = GetSuperTips(objLanguage.Stt_Save, objLanguage.Stc_Save)

        objLanguage = Nothing
    End Sub

    Private Sub Initialise()
        ' LoadCPSettLeg ignores an empty code, so this reset does not fetch any rows.
        CmbCPCode.SetMyValue("")

        GridSettLeg.DataSource = Nothing

        DT.Clear()
    End Sub

    Private Sub LoadCPSettLeg()
        If CmbCPCode.EditValue <> "" Then
            GridSettLeg.DataSource = Nothing

            DT.Clear()

            ' The cleared table is discarded and DT now points at the returned table, which the
            ' grid is then bound to.
            DT = FendarenServices.MatchingEngineService.GetPHMSettLegByCPCode(CmbCPCode.EditValue)

            GridSettLeg.DataSource = DT
            GridViewSettLeg.BestFitColumns()
        End If
    End Sub

    Private Sub SaveCPSettLeg()
        Dim dt_Save As New dsSDFSystem.BoAAAPHMSettleLegSdfDataTable
        Dim dr_Save As dsSDFSystem.BoAAAPHMSettleLegSdfRow

        ' Commits pending grid edits before copying. Every row is copied, edited or not, so the
        ' full list for the custodian is sent.
        DT.AcceptChanges()

        For i As Integer = 0 To DT.Rows.Count - 1
            dr_Save = dt_Save.NewBoAAAPHMSettleLegSdfRow()

            dr_Save.qCPCode = CmbCPCode.EditValue
            dr_Save.qTrnCode = DT(i).qTrnCode
            dr_Save.SettleLeg = DT(i).SettLeg

            ' Each row gets the same custodian code, a time from the utility service and the
            ' current user's ID.
            dr_Save.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
            dr_Save.KeyInBy = SecurityManager.CurrentUser.U_ID

            dt_Save.Rows.Add(dr_Save)
        Next

        ' The custodian code is passed with the table so the service can apply the whole set for
        ' that custodian.
        FendarenServices.MatchingEngineService.UpdatePHMSettLeg(CmbCPCode.EditValue, dt_Save)
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        ' The control name is compared in upper case; controls other than CMBCPCODE load nothing.
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBCPCODE"
                QuickCMBLoad("CP_CUSTODIAN_TRUSTEE", v_ObjCmb, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0)
        End Select
    End Sub

#End Region

#Region "Event"

    Private Sub cmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            LoadCMB(sender)

            sender.ShowPopup()
        Catch ex As Exception
            ' The exception is rethrown only when the policy reports that it should be.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                ' The typed text is passed as the key, but LoadCMB does not use it.
                LoadCMB(sender, sender.text)

                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbCPCode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbCPCode.EditValueChanged
        Try
            LoadCPSettLeg()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Nothing is saved unless the custodian-code validator passes. After the confirmation
            ' message, Initialise clears the selection and the grid.
            If dvpCPCode.Validate() = True Then
                SaveCPSettLeg()

                MessageBox.Show(MYLanguage.Str_Done + "!", MYLanguage.Str_Saving, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Call Initialise()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
