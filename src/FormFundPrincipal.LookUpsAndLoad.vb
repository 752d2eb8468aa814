' Fills the lookup combos of the fund principal form from the utility service, switches groups of
' detail and address controls on or off, and reacts to edits on principal codes and option combos.
' LoadCMBCtrl picks a data source from the combo's name. State and city combos are filtered by the
' current value of their parent combo, so a parent must hold a value before its child loads. The
' public setters only store what a caller passes into form fields, and the Load handler hands
' setup to Initialize. Every member catches exceptions and rethrows only when the
' "PresentationPolicy" exception policy asks for it.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef

Partial Public Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Method "

    ''' <summary>
    ''' Picks a lookup by the upper-cased control name, so the match ignores the case of the name; a
    ''' combo whose name is not listed is left unchanged. v_sKey is passed straight through to
    ''' GetLookUpData or QuickCMBLoad.
    ''' </summary>
    Private Sub LoadCMBCtrl(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Dim ObjProp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = v_ObjCmb.Properties
        Dim dtGeneral As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"
                    ' The three strings are pipe-separated and matched by position: qFundCode
                    ' shows as "Portfolio Fund Code" at width 100, and FundName shows as
                    ' "Portfolio Fund Name" at width 250.
                    Const sValueMember As String = "qFundCode|FundName"
                    Const sDisplayMember As String = "Portfolio Fund Code|Portfolio Fund Name"
                    Const sDisplayWidth As String = "100|250"
                    ' The left join with a null test keeps the funds that have no row in
                    ' aaAAAAMLAsdf, and the OR adds back the fund now in CmbFundCode so it stays
                    ' selectable. Single quotes are doubled, so O'Neil becomes O''Neil inside the
                    ' SQL literal, and Convert.ToString accepts a Nothing EditValue.
                    Dim sSourceTable As String = "( Select A.qFundCode, FundName from aaAAAFundSdf A left outer join aaAAAAMLAsdf B on A.qFundCode = B.qFundCode where B.qFundCode is NUll or A.qFundCode = '" & Replace(Convert.ToString(CmbFundCode.EditValue), "'", "''") & "') As FundAmla"

                    dtGeneral = FendarenServices.UtilityService.GetLookUpData(sValueMember, sSourceTable, v_sKey)
                    SetCMB(v_ObjCmb, dtGeneral, sValueMember, sDisplayMember, sDisplayWidth)

                ' Both tier combos share one list, restricted to rows whose qFieldName is
                ' AMLAClientTier, with "Sequence" passed as the last argument.
                Case "CMBCORPCLIENTTIER", "CMBINDCLIENTTIER"
                    Const sValueMember As String = "qValidGroup|Description"
                    Const sDisplayMember As String = "Tier|Description"
                    Const sDisplayWidth As String = "100|250"
                    Dim sSourceTable As String = "aaAAAGrpValidationSdf"

                    dtGeneral = FendarenServices.UtilityService.GetLookUpData(sValueMember, sSourceTable, v_sKey, "qFieldName = 'AMLAClientTier'", Nothing, "Sequence")
                    SetCMB(v_ObjCmb, dtGeneral, sValueMember, sDisplayMember, sDisplayWidth)


                ' Every country combo, whether main, mail, joint applicant, corporate, employer or
                ' birth, loads the same COUNTRYSDF list through QuickCMBLoad.
                Case "CMBCOUNTRY"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey)
                Case "CMBOTHERNATIONALITY"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey)
                Case "CMBMAILCOUNTRY"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey)
                Case "CMBJOINTAPPLICANTCOUNTRY"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey)
                Case "CMBJOINTAPPLICANTMAILCOUNTRY"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey)
                Case "CMBCORPORATECOUNTRY", "CMBCORPCOUNTRYOFREGISTRATION"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey)

                Case "CMBCORPORATEMAILCOUNTRY"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey)
                Case "CMBSTATE"
                    ' The state list is filtered by CmbCountry's value. If that combo is empty,
                    ' EditValue is Nothing and ToString throws, which the Catch passes to the
                    ' policy, so the country must be loaded and chosen first.
                    QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CmbCountry.EditValue.ToString)

                Case "CMBCITY"
                    ' Same parent rule one level down: the city list needs a chosen state.
                    QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, CmbState.EditValue.ToString)

                Case "CMBMAILSTATE"
                    ' The mail, joint applicant, corporate and employer addresses repeat the
                    ' country to state to city chain, each pair using its own parent combo.
                    QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CMBMailCountry.EditValue.ToString)
                Case "CMBMAILCITY"
                    QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, CmbMailState.EditValue.ToString)

                Case "CMBJOINTAPPLICANTSTATE"
                    QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CmbJointApplicantCountry.EditValue.ToString)
                Case "CMBJOINTAPPLICANTCITY"
                    QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, CmbJointApplicantState.EditValue.ToString)

                Case "CMBJOINTAPPLICANTMAILSTATE"
                    QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CmbJointApplicantMailCountry.EditValue.ToString)
                Case "CMBJOINTAPPLICANTMAILCITY"
                    QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, CmbJointApplicantMailState.EditValue.ToString)

                Case "CMBCORPORATESTATE"
                    QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CmbCorporateCountry.EditValue.ToString)
                Case "CMBCORPORATECITY"
                    QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, CmbCorporateState.EditValue.ToString)

                Case "CMBCORPORATEMAILSTATE"
                    QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CmbCorporateMailCountry.EditValue.ToString)
                Case "CMBCORPORATEMAILCITY"
                    QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, CmbCorporateMailState.EditValue.ToString)

                Case "CMBEMPLOYERCOUNTRY"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey)
                Case "CMBEMPLOYERSTATE"
                    QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CmbEmployerCountry.EditValue.ToString)
                Case "CMBEMPLOYERCITY"
                    QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, CmbEmployerState.EditValue.ToString)
                Case "CMBBIRTHCOUNTRY"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey)
                Case "CMBCOMPANYID", "CMBCORPCOMPANYID"
                    ' Both company combos read the same COMPANYSDF list.
                    QuickCMBLoad("COMPANYSDF", v_ObjCmb, v_sKey)
                Case "CMBNATIONALITY"
                    ' Nationality comes from UTFNATIONALITY, not from the country list used above.
                    QuickCMBLoad("UTFNATIONALITY", v_ObjCmb, v_sKey)

                Case "CMBBIRTHTOWN"
                    Const sValueMember As String = "qCityID|CityName"
                    Const sDisplayMember As String = "City ID | City Name"
                    Const sDisplayWidth As String = "50|100"
                    ' Birth town builds its own city query filtered by CmbBirthCountry. It uses
                    ' Convert.ToString with quote doubling, so an empty birth country does not
                    ' throw here, unlike the state and city cases that call ToString.
                    Dim sSourceTable As String = "( Select qCityID, CityName from aaAAACitySdf A where qCountryID = '" & Replace(Convert.ToString(CmbBirthCountry.EditValue), "'", "''") & "') As FundAmla"

                    dtGeneral = FendarenServices.UtilityService.GetLookUpData(sValueMember, sSourceTable, v_sKey)
                    SetCMB(v_ObjCmb, dtGeneral, sValueMember, sDisplayMember, sDisplayWidth)

            End Select
        Catch ex As Exception

            ' HandleException returns True when the policy wants the exception passed on; the bare
            ' Throw keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' v_sType names a group of controls to enable or disable together; a value not listed changes
    ''' nothing. The arrays are typed As Object, so setting Enabled relies on late binding.
    ''' </summary>
    Private Sub EnableControl(ByVal v_bEnable As Boolean, ByVal v_sType As String)
        Try

            Select Case v_sType

                Case "Corporate"
                    ' Corporate identity fields: registration number, name, department, entity
                    ' type, inception date, status and income source.
                    Dim ArrCtrl() As Object = {TxtCompanyRegNo, TxtCorporateName, TxtDepartment, CmbEntityType, dtInceptionDate, CmbCorpStatus, CmbCorpIncomeSource}
                    For Each Ctrl As Object In ArrCtrl
                        Ctrl.Enabled = v_bEnable
                    Next

                Case "Address"
                    ' Primary address group; the JAAddress and CorporateAddress cases below apply
                    ' the same five-field pattern to the joint applicant and corporate addresses.
                    Dim ArrCtrl() As Object = {TxtAddress, CmbCity, TxtPostcode, CmbState, CmbCountry}
                    For Each Ctrl As Object In ArrCtrl
                        Ctrl.Enabled = v_bEnable
                    Next

                Case "JAAddress"
                    Dim ArrCtrl() As Object = {TxtJointApplicantAddress, CmbJointApplicantCity, TxtJointApplicantPostcode, CmbJointApplicantState, CmbJointApplicantCountry}
                    For Each Ctrl As Object In ArrCtrl
                        Ctrl.Enabled = v_bEnable
                    Next

                Case "CorporateAddress"
                    Dim ArrCtrl() As Object = {TxtCorporateAddress, CmbCorporateCity, TxtCorporatePostcode, CmbCorporateState, CmbCorporateCountry}
                    For Each Ctrl As Object In ArrCtrl
                        Ctrl.Enabled = v_bEnable
                    Next

            End Select

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Stores the caller's fund code in m_Code and does nothing else.
    ''' </summary>
    Public Sub SetFundCode(ByVal v_Code As String)
        Try
            m_Code = v_Code
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Stores the principal code and the edit mode together in one call.
    ''' </summary>
    Public Sub SetPrincipalCode(ByVal v_PrincipalCode As String, ByVal s_EditMode As String)
        Try
            m_PrincipalCode = v_PrincipalCode
            m_EditMode = s_EditMode
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Stores the flag in bAmla.
    ''' </summary>
    Public Sub SetBAmla(ByVal v_Amla As Boolean)
        Try
            bAmla = v_Amla
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region " Control "

    ''' <summary>
    ''' All setup is done by Initialize, and any exception it raises goes through the same policy.
    ''' </summary>
    Private Sub FormFundPrincipal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Initialize()

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' The handler takes plain EventArgs, so it cannot cancel the focus change. Instead it blocks
    ''' the wizard by setting PgIndividual.AllowNext when the code is already in
    ''' aaAAAAmlaPrincipalSdf.
    ''' </summary>
    Private Sub TxtPrincipal_Validating(sender As Object, e As System.EventArgs) Handles TxtPrincipal.Validating
        Try

            If TxtPrincipal.Enabled = True Then

                ' Blank text skips the lookup and leaves AllowNext as it was.
                If TxtPrincipal.Text = "" Then
                Else
                    Dim sData As String = TxtPrincipal.EditValue.ToString
                    Dim bValidation As Boolean = FendarenServices.UtilityService.CheckRecExist("Principal", sData, "aaAAAAmlaPrincipalSdf")

                    If bValidation = True Then
                        MessageBox.Show("Principal Code Already Exist", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        PgIndividual.AllowNext = False
                        ' Clearing the text means the next pass finds it blank and skips the
                        ' check, so AllowNext stays False until a new code passes.
                        TxtPrincipal.Text = ""
                        Exit Sub
                    Else
                        PgIndividual.AllowNext = True
                    End If
                End If
            End If

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TxtJointApplicantPrincipal_Validating(sender As Object, e As System.EventArgs) Handles TxtJointApplicantPrincipal.Validating
        Try

            If TxtJointApplicantPrincipal.Enabled = True Then

                If TxtJointApplicantPrincipal.Text = "" Then
                Else
                    Dim sData As String = TxtJointApplicantPrincipal.EditValue.ToString
                    ' Also rejects a joint applicant code equal to the main principal's: with both
                    ' set to "P001", the code is refused even if the table lacks it. Or evaluates
                    ' both sides, so the service is always called.
                    Dim bValidation As Boolean = FendarenServices.UtilityService.CheckRecExist("Principal", sData, "aaAAAAmlaPrincipalSdf") Or (sData = TxtPrincipal.Text)

                    If bValidation = True Then
                        MessageBox.Show("Principal Code Already Exist", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' A failure here blocks PgIndividual3, the page that holds the joint
                        ' applicant fields.
                        PgIndividual3.AllowNext = False
                        TxtJointApplicantPrincipal.Text = ""
                        Exit Sub
                    Else
                        PgIndividual3.AllowNext = True
                    End If
                End If
            End If

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TxtCorporatePrincipal_Validating(sender As Object, e As System.EventArgs) Handles TxtCorporatePrincipal.Validating
        Try

            If TxtCorporatePrincipal.Enabled = True Then

                If TxtCorporatePrincipal.Text = "" Then
                Else
                    Dim sData As String = TxtCorporatePrincipal.EditValue.ToString
                    ' The corporate code gets the same existence check, gating PgCorporate.
                    Dim bValidation As Boolean = FendarenServices.UtilityService.CheckRecExist("Principal", sData, "aaAAAAmlaPrincipalSdf")

                    If bValidation = True Then
                        MessageBox.Show("Principal Code Already Exist", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        PgCorporate.AllowNext = False
                        TxtCorporatePrincipal.Text = ""
                        Exit Sub
                    Else
                        PgCorporate.AllowNext = True
                    End If
                End If
            End If

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 enables the related-person name and relationship. Any other index disables both and
    ''' clears them, so stale values are not kept.
    ''' </summary>
    Private Sub RadioGroup1_EditValueChanged(sender As Object, e As EventArgs) Handles RadioGroup1.EditValueChanged
        Try


            Select Case RadioGroup1.SelectedIndex
                Case 0
                    TxtRelatedName.Enabled = True
                    CmbRelatedRelationship.Enabled = True

                Case Else
                    TxtRelatedName.Enabled = False
                    CmbRelatedRelationship.Enabled = False
                    TxtRelatedName.Text = ""
                    CmbRelatedRelationship.Text = ""

            End Select

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbTaxDeclare_EditValueChanged(sender As Object, e As EventArgs) Handles CmbTaxDeclare.EditValueChanged
        Try

            ' Indices 1 and 3 enable GridControl1 and every other index disables it; for example
            ' index 2 disables it. The grid's rows are left as they are either way.
            Select Case CmbTaxDeclare.SelectedIndex
                Case 1, 3
                    GridControl1.Enabled = True

                Case Else
                    GridControl1.Enabled = False
            End Select

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbTaxDeclareJointApplicant_EditValueChanged(sender As Object, e As EventArgs) Handles CmbTaxDeclareJointApplicant.EditValueChanged
        Try

            ' The joint applicant tax combo drives GridControl3, not GridControl2, under the same
            ' 1-or-3 rule.
            Select Case CmbTaxDeclareJointApplicant.SelectedIndex
                Case 1, 3
                    GridControl3.Enabled = True

                Case Else
                    GridControl3.Enabled = False
            End Select

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbTaxDeclareCorporate_EditValueChanged(sender As Object, e As EventArgs) Handles CmbTaxDeclareCorporate.EditValueChanged
        Try

            ' The corporate tax combo drives GridControl2.
            Select Case CmbTaxDeclareCorporate.SelectedIndex
                Case 1, 3
                    GridControl2.Enabled = True

                Case Else
                    GridControl2.Enabled = False
            End Select

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbCorpIncomeSource_EditValueChanged(sender As Object, e As EventArgs) Handles CmbCorpIncomeSource.EditValueChanged
        Try

            ' Index 3 enables the free-text "others" box and shows a yellow background. Any other
            ' index disables it, clears it and turns it gray.
            Select Case CmbCorpIncomeSource.SelectedIndex
                Case 3
                    TxtCorporateOthers.Enabled = True
                    TxtCorporateOthers.BackColor = Color.LightGoldenrodYellow

                Case Else
                    TxtCorporateOthers.Enabled = False
                    TxtCorporateOthers.Text = ""
                    TxtCorporateOthers.BackColor = Color.LightGray
            End Select

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region


End Class
