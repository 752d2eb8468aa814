' Windows form for entering the unit ratio of a multi-class fund against its base fund on a value
' date. Picking a base fund stores its code, enables the multi-class combo and ratio box, and
' filters the multi-class lookup by that stored code. Picking a multi-class fund or changing the
' date fetches any existing transaction, which fills the ratio and enables Delete. Save and Delete
' call the unit pricing service and reset the form through Initialise when the returned message is
' blank. Each handler passes exceptions to the "PresentationPolicy" policy and rethrows only when
' the policy asks for it.
Imports FendarenServiceRef


Public Class FormUnitPricingMultiClassCur

    ''' <summary>
    ''' Holds the current base fund selection, or "" when none is chosen. LoadCmbCtrl embeds it in
    ''' the multi-class lookup query, so it must be set before that combo loads.
    ''' </summary>
    Dim sBaseFundCode As String = ""
    ''' <summary>
    ''' Controls whose validation errors Initialise clears.
    ''' </summary>
    Private objValidate() As Object

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler cmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbMultiClassFund.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbMultiClassFund.ButtonPressed, AddressOf comboControl_ButtonPressed
        ' Must be built before Initialise runs, because Initialise loops over it.
        objValidate = New Object() {cmbFundCode, cmbMultiClassFund, txtUnitRatio}
        Initialise()
        CenterToParent()
    End Sub

    Sub ApplyUIText()
        With MainMdl.MYLanguage
            Me.LblTitle.Text = "Multi Class Currency Unit Prices"
            Me.grpDetails.Text = "Key in Multi Class Currency Unit Prices"
            Me.Text = "Radar Unit Pricing"
            lblValueDate.Text = .Lbl_ValueDate
            lblFundCode.Text = .Lbl_BaseFund
            lblMultiClassFund.Text = .Lbl_MultiClassFundCode
            lblUnitRatio.Text = "Unit Ratio"
            btnSave.Text = .Btn_Save
            btnClear.Text = .Btn_Clear
            btnDelete.Text = .Btn_Delete


            dtpValueDate.SuperTip = GetSuperTips(.Stt_ValueDate, .Stc_ValueDate)
            cmbFundCode.SuperTip = GetSuperTips("Base Fund Code", "Please Select Base Fund Code")
            cmbMultiClassFund.SuperTip = GetSuperTips("Multi Class Fund Code", "Please Select Multi Class Fund Code")
            txtUnitRatio.SuperTip = GetSuperTips("Unit Ratio", "Please Key in Unit Ratio")
            btnSave.SuperTip = GetSuperTips(.Stt_Save, .Stc_Save)
            btnClear.SuperTip = GetSuperTips(.Stt_Clear, .Stc_Clear)
            btnDelete.SuperTip = GetSuperTips(.Stt_Delete, .Stc_Delete)

        End With
    End Sub

    Sub Initialise()

        ' The value date defaults to the business date returned by the utility service.
        dtpValueDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        cmbFundCode.SetMyValue("")
        cmbMultiClassFund.SetMyValue("")
        txtUnitRatio.Text = ""
        ' The multi-class combo and ratio box stay disabled until cmbFundCode_EditValueChanged
        ' sees a base fund. Delete is enabled only when an existing record is loaded.
        btnDelete.Enabled = False
        cmbMultiClassFund.Enabled = False
        txtUnitRatio.Enabled = False

        For Each objCtrl In objValidate
            dvpUP.RemoveControlError(objCtrl)
        Next
    End Sub

    ''' <summary>
    ''' v_skey is the typed search text. It is Nothing when the dropdown button is pressed, so that
    ''' path loads without a text filter.
    ''' </summary>
    Private Sub LoadCmbCtrl(v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional v_skey As String = Nothing)
        Dim prop As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        prop = v_ObjCtrl.Properties
        Dim dsItem As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        dsItem = New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Dim sTableName As String
        Try
            ' Upper-casing the name makes the match case-insensitive. Any other control falls
            ' through and loads nothing.
            Select Case UCase(v_ObjCtrl.Name)
                Case "CMBFUNDCODE"
                    ' Base fund choices are limited to funds with UTFlag 1 and UPMultiClassType 3.
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCtrl, v_skey, "UTFlag = 1 And UPMultiClassType = 3", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBMULTICLASSFUND"
                    ' The subquery joins funds to the multi-class mapping for the chosen base fund
                    ' and drops shadow funds. Quotes are doubled, so a code such as A'B is written
                    ' as 'A''B' inside the literal.
                    sTableName = "(SELECT A.qFundCode, A.FundName FROM aaAAAFundSdf A INNER JOIN BoAAAUPricingMultiClassSdf B ON A.qFundCode = B.qFundCode AND BaseFundCode = '" & Replace(sBaseFundCode, "'", "''") & "' AND A.ShadowFlag = 0) AS Fund"
                    dsItem = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", sTableName, v_skey, "", Nothing, Nothing)
                    ' Shows the code and name columns at widths 100 and 250.
                    ModClientUtility.SetCMB(v_ObjCtrl, dsItem, "qFundCode|FundName", "Fund Code|Fund Name", "100|250", 0, 0)
            End Select
        Catch ex As Exception
            ' A True result from the policy means the exception is rethrown to the caller.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the dropdown arrow button triggers a reload; other editor buttons are ignored.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCmbCtrl(sender)
                ' sender is typed Object, so this call is resolved late at run time.
                sender.showpopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Loads only when text was typed, using that text as the lookup filter.
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnClear_Click(sender As System.Object, e As System.EventArgs) Handles btnClear.Click
        Try
            Initialise()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Dim sStatus, sMessage As String
        Try
            ' Stops before any service call if the validation provider reports errors.
            If dvpUP.Validate() = False Then Exit Sub
            ' The ratio is sent as raw text. Success needs both a True return and a blank message;
            ' a non-blank message is shown as an error and the form keeps its values.
            If FendarenServices.UnitPricingService.CreateMCCurUPTrn(cmbFundCode.EditValue, CDate(dtpValueDate.EditValue), cmbMultiClassFund.EditValue, txtUnitRatio.Text, sStatus, sMessage) Then
                If Trim(sMessage) = "" Then
                    MsgBox("Done!", MsgBoxStyle.Information, "Create/Modify Transaction")
                    Initialise()
                Else
                    MsgBox(sMessage, MsgBoxStyle.Critical, "Create/Modify Transaction")
                End If
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Runs on a multi-class fund or date change but not on a base fund change, which has its own
    ''' handler below.
    ''' </summary>
    Private Sub cmb_EditValueChanged(sender As Object, e As EventArgs) Handles cmbMultiClassFund.EditValueChanged, dtpValueDate.EditValueChanged
        Try
            btnDelete.Enabled = False
            ' A lookup runs only when both funds are chosen.
            If cmbMultiClassFund.EditValue <> "" And cmbFundCode.EditValue <> "" Then
                Dim dttUPTrn As New DataTable
                ' The existing transaction is looked up by multi-class fund and date only.
                dttUPTrn = FendarenServices.UnitPricingService.GetUnitPricingTrnByDateByFund(cmbMultiClassFund.EditValue, CDate(dtpValueDate.EditValue))
                If dttUPTrn.Rows.Count > 0 Then
                    ' Only the first returned row's UnitRatio is shown.
                    txtUnitRatio.Text = dttUPTrn(0).Item("UnitRatio")
                    btnDelete.Enabled = True
                Else
                    ' No record exists, so the ratio is cleared and Delete stays disabled.
                    txtUnitRatio.Text = ""
                End If
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        Dim sStatus, sMessage As String
        Try
            If MsgBox("Are you sure to DELETE the record?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "DELETE") = MsgBoxResult.Yes Then
                ' The delete is keyed by multi-class fund and value date, matching the lookup in
                ' cmb_EditValueChanged.
                If FendarenServices.UnitPricingService.DeleteMCCurUPTrn(cmbMultiClassFund.EditValue, CDate(dtpValueDate.EditValue), sStatus, sMessage) Then
                    If Trim(sMessage) = "" Then
                        MsgBox("Done!", MsgBoxStyle.Information, "DELETE Record")
                        Initialise()
                    Else
                        MsgBox(sMessage, MsgBoxStyle.Critical, "DELETE Record")
                    End If
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        Try
            btnDelete.Enabled = False
            ' Either branch clears the multi-class selection and ratio, because the valid
            ' multi-class choices depend on the base fund.
            If cmbFundCode.EditValue <> "" Then
                sBaseFundCode = CStr(cmbFundCode.EditValue)
                cmbMultiClassFund.Enabled = True
                txtUnitRatio.Enabled = True
                txtUnitRatio.Text = ""
                cmbMultiClassFund.SetMyValue("")
            Else
                sBaseFundCode = ""
                cmbMultiClassFund.Enabled = False
                txtUnitRatio.Enabled = False
                txtUnitRatio.Text = ""
                cmbMultiClassFund.SetMyValue("")
                Exit Sub
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
End Class
