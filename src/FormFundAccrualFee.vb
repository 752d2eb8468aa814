' Lets a user maintain the fee accrual settings of one fund, or of all funds at once, through a
' DevExpress entry panel and a grid. The constructor wires shared lookup handlers to the combo
' boxes, and LoadCMB fills each combo's popup from the utility service according to the control's
' name. Choosing a fund loads its fee rows into DTFee, which is bound to the grid. Add sends the
' entered values to the service and replaces DTFee with the result. Double-clicking a row moves it
' back into the editors, and Save posts DTFee to the accounting service. The bEditMode and bFWMode
' flags decide which editors Initialise enables after each step.
Imports ObreRo.MainMdl
Imports ObreRo.MdlGlobalVariable
Imports ObreRo.ModClientUtility
Imports FendarenServiceRef

Public Class FormFundAccrualFee
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' The fee rows shown in gcFee and passed to UpdateFeeAccrualList on save; btnAdd_Click
    ''' replaces it with a new table each time.
    ''' </summary>
    Private DTFee As New RS_SDFAccounting.dsSDFAccounting.BoAAAFeeAccrualSdfDataTable
    ''' <summary>
    ''' Snapshot of DTFee taken when a row is double-clicked for editing; it is empty otherwise and
    ''' is cleared again by btnAdd_Click.
    ''' </summary>
    Private DTTempFee As RS_SDFAccounting.dsSDFAccounting.BoAAAFeeAccrualSdfDataTable
    ''' <summary>
    ''' Fund whose fees are loaded; "%%" when all funds are chosen.
    ''' </summary>
    Private sFundCode As String
    ''' <summary>
    ''' True once a fund is chosen, which lets Initialise enable the fee editors; False leaves only
    ''' the fund code editable.
    ''' </summary>
    Private bEditMode As Boolean
    ''' <summary>
    ''' Set once by the constructor; in this mode the form opens on the given fund, returns to edit
    ''' mode on Clear and closes after Save.
    ''' </summary>
    Private bFWMode As Boolean
    ''' <summary>
    ''' Controls whose dvpFee errors are cleared by RemoveControlError.
    ''' </summary>
    Private objValidate As Object()
    ''' <summary>
    ''' sFields holds the field list returned by the formula designer; tempFields keeps a copy so it
    ''' can be restored when sFields becomes Nothing; sFeeType receives GetExistFeeType's result
    ''' when the fee type lookup is built.
    ''' </summary>
    Private sFields, sFeeType, tempFields As String

#Region "Public Sub New"
    Public Sub New(ByVal v_sFundCode As String, ByVal v_bFWMode As Boolean)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.CenterToScreen()
        ' In FW mode the form starts in edit mode on the fund passed in; otherwise it starts with
        ' an empty fund code.
        sFundCode = v_sFundCode
        bFWMode = v_bFWMode
        If bFWMode = True Then
            bEditMode = True
        Else
            bEditMode = False
        End If
        objValidate = New Object() {cmbFundCode, cmbFeeType, cmbFeeCalcMethod, cmbCycle, cmbFrequency, cmbLeapYrMethod}

        ' Captions are applied and the editors reset before the lookup handlers are attached and
        ' the grid is loaded.
        ApplyUIText()
        Initialise()

        ' Every lookup combo shares the same two handlers; LoadCMB tells them apart by control
        ' name.
        AddHandler cmbFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue


        AddHandler cmbFeeType.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFeeType.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbFeeCalcMethod.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFeeCalcMethod.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbBaseValue.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbBaseValue.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbSettleCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbSettleCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbCycle.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCycle.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbFrequency.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFrequency.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbLeapYrMethod.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbLeapYrMethod.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbCurrency.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCurrency.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbIndex.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbIndex.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        ' Fills the grid only when Initialise has left a fund code in cmbFundCode, which happens
        ' in FW mode.
        LoadFeeDetailsByFund()
    End Sub
#End Region

#Region "Private Method"
    ''' <summary>
    ''' Resets the entry panel. In add mode only the fund code is editable and the grid is unbound;
    ''' in edit mode the fee editors are enabled on the current sFundCode. In both cases every value
    ''' is cleared, and currency, index, asset class and the formula button stay disabled until the
    ''' base value or calculation method handlers turn them on.
    ''' </summary>
    Private Sub Initialise()

        LoadAssetClassList()

        ' Clears the fee type list kept from the last fee type lookup.
        sFeeType = ""

        If bEditMode = False Then
            cmbFundCode.SetMyValue("")
            cmbFundCode.Enabled = True

            cmbFeeType.Enabled = False
            cmbFeeCalcMethod.Enabled = False
            cmbBaseValue.Enabled = False
            cmbAssetClass.Enabled = False
            cmbSettleCode.Enabled = False
            cmbCycle.Enabled = False
            cmbFrequency.Enabled = False
            cmbLeapYrMethod.Enabled = False

            cmbCurrency.Enabled = False
            cmbIndex.Enabled = False

            gcFee.DataSource = Nothing
        Else

            cmbFundCode.SetMyValue(sFundCode)
            cmbFundCode.Enabled = True

            cmbCurrency.Enabled = False
            cmbIndex.Enabled = False

            cmbFeeType.Enabled = True
            cmbFeeCalcMethod.Enabled = True
            cmbBaseValue.Enabled = True
            cmbAssetClass.Enabled = True
            cmbSettleCode.Enabled = True
            cmbCycle.Enabled = True
            cmbFrequency.Enabled = True
            cmbLeapYrMethod.Enabled = True
        End If
        cmbFeeType.SetMyValue("")
        cmbFeeCalcMethod.SetMyValue("")
        cmbBaseValue.SetMyValue("")
        cmbAssetClass.EditValue = ""
        cmbSettleCode.SetMyValue("")
        cmbCycle.SetMyValue("")
        cmbFrequency.SetMyValue("")
        cmbLeapYrMethod.SetMyValue("")

        cmbCurrency.SetMyValue("")
        cmbIndex.SetMyValue("")

        mmFormula.Text = ""

        ' Asset class is enabled only by cmbBaseValue_EditValueChanged when the base value is
        ' "MV", so the edit-mode branch above is overridden here.
        cmbAssetClass.Enabled = False

        btnFormula.Enabled = False
        RemoveControlError()

    End Sub
    ''' <summary>
    ''' Loads every caption, column header and tooltip from the current language resource, so
    ''' nothing visible on the form is hard-coded.
    ''' </summary>
    Private Sub ApplyUIText()

        With MainMdl.MYLanguage

            Me.Text = .Hdr_FundAccrualFeeSetting
            grpEntry.Text = .Hdr_Entry

            grpFeeDetails.Text = .Hdr_FundFeeDetails

            lblFundCode.Text = .Lbl_FundCode

            lblFeeType.Text = .Lbl_FeeType
            lblFeeCalcMethod.Text = .Lbl_FeeCalcMethod
            lblBaseValue.Text = .Lbl_BaseValue
            lblAssetClass.Text = .Lbl_AssetClass
            lblSettleCode.Text = .Lbl_SettlementCode
            lblCloseCycle.Text = .Lbl_Cycle
            lblFrequency.Text = .Lbl_Frequency
            lblLeapYrMethod.Text = .Lbl_LeapYearMethod
            lblFormula.Text = .Lbl_Formula

            lblCurrency.Text = .Lbl_Currency
            lblIndex.Text = .Lbl_IndexBenchmark
            LblApplyAll.Text = .Str_ApplyToAllFund

            gccFundCode.Caption = .Col_FundCode
            gccFeeType.Caption = .Col_FeeType
            gccFeeCalcMethod.Caption = .Col_FeeCalcMethod
            gccBaseValue.Caption = .Col_BaseValue
            gccAssetClass.Caption = .Col_AssetClass

            gccSettleCode.Caption = .Col_SettlementCode
            gccCloseCycle.Caption = .Col_Cycle
            gccFrequency.Caption = .Col_Frequency
            gccLeapYrMethod.Caption = .Col_LeapYrMethod
            gccFormula.Caption = .Col_Formula


            gccCurrencyCode.Caption = .Col_Currency
            gccIndexBenchmark.Caption = .Col_Benchmark

            btnAdd.Text = .Btn_Add
            btnClear.Text = .Btn_Clear
            btnSave.Text = .Btn_Save
            btnFormula.Text = .Btn_Formula


            Me.cmbFundCode.SuperTip = GetSuperTips(.Stt_FundCode, .Stc_FundCode)
            Me.cmbFeeType.SuperTip = GetSuperTips(.Stt_FeeType, .Stc_FeeType)
            Me.cmbFeeCalcMethod.SuperTip = GetSuperTips(.Stt_AFeeCalcMethod, .Stc_AFeeCalcMethod)
            Me.cmbBaseValue.SuperTip = GetSuperTips(.Stt_BaseValue, .Stc_BaseValue)
            Me.cmbAssetClass.SuperTip = GetSuperTips(.Stt_AssetClasses, .Stc_AFeeAssetClass)
            Me.cmbSettleCode.SuperTip = GetSuperTips(.Stt_SettlementCode, .Stc_SettlementCode)
            Me.cmbCycle.SuperTip = GetSuperTips(.Stt_Cycle, .Stc_AFeeCycle)
            Me.cmbFrequency.SuperTip = GetSuperTips(.Stt_Frequency, .Stc_FrequencyFeePosting)
            Me.cmbLeapYrMethod.SuperTip = GetSuperTips(.Stt_LeapYearMethod, .Stc_LeapYearMethod)
            Me.cmbCurrency.SuperTip = GetSuperTips(.Stt_CurrencyCode, .Stc_CurrencyCode)
            Me.cmbIndex.SuperTip = GetSuperTips(.Stt_BenchmarkCode, .Stc_BenchmarkCode)

            Me.btnAdd.SuperTip = GetSuperTips(.Stt_Add, .Stc_AddDetails2Grid)
            Me.btnSave.SuperTip = GetSuperTips(.Stt_Save, .Stc_Save)
            Me.btnClear.SuperTip = GetSuperTips(.Stt_Clear, .Stc_Clear)
        End With

    End Sub
    ''' <summary>
    ''' Ellipsis loads the complete list for the pressed combo before opening its popup; Plus opens
    ''' the new-record wizard, but only for the fee type combo. The sender is an untyped Object, so
    ''' name and ShowPopup are resolved at run time.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                    LoadCMB(sender)
                    sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then

                Select Case UCase(sender.name)
                    Case "CMBFEETYPE"
                        AutoWizard.ShowNewRecord("IBoAAAFeeAccrualTypeSdf")
                End Select


            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the user types a value that is not in the list; the typed text is sent to LoadCMB
    ''' as the lookup key so the popup shows only matching rows. Empty text does nothing.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the lookup source by the upper-cased control name and fills the combo. Field, header
    ''' and width strings are pipe-delimited with one entry per column, so "qFeeType|Description"
    ''' with "100|250" gives a 100-wide code column and a 250-wide description column. Only the fund
    ''' code and settle code cases pass v_sCriteria on; the others build their own filter.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing, Optional ByVal v_sCriteria As String = Nothing)
        Try
            Dim DT As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            Dim v_Name As String = v_ObjCmb.name
            ' Falls back to the editor's Properties name when the control itself has no name.
            If Len(v_Name) = 0 Then v_Name = v_ObjCmb.properties.name
            Dim sField, sHeader, sWidth, sTable As String
            Select Case UCase(v_Name)
                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, v_sCriteria, "qFundCode|FundName", "Fund Code|Name", Nothing, 0, 0)
                Case "CMBFEETYPE"
                    ' Collects the fee types already on the fund before the fee type list is
                    ' built.
                    sFeeType = GetExistFeeType()
                    sField = "qFeeType|Description"
                    sHeader = "Fee Type|Description"
                    sWidth = "100|250"
                    sTable = "BoAAAFeeAccrualTypeSdf"
                    ' Fee types whose codes start with EOM or ADHOC are excluded from this lookup.
                    DT = FendarenServices.UtilityService.GetLookUpData(sField, sTable, v_sKey, "NOT (qFeeType LIKE 'EOM%' OR qFeeType LIKE 'ADHOC%')", Nothing, Nothing)
                    SetCMB(v_ObjCmb, DT, sField, sHeader, sWidth, 0, 0)
                Case "CMBFEECALCMETHOD"
                    sField = "qValidGroup|Description"
                    sHeader = "Calc. Method|Description"
                    sWidth = "100|250"
                    sTable = "aaAAAGrpValidationSdf"
                    ' The validation table holds lists for several fields; qFieldName picks the
                    ' list and Sequence sets the display order.
                    DT = FendarenServices.UtilityService.GetLookUpData(sField, sTable, v_sKey, "qFieldName = 'FeeCalcMethod'", Nothing, "Sequence")
                    SetCMB(v_ObjCmb, DT, sField, sHeader, sWidth, 0, 0)

                Case "CMBBASEVALUE"
                    sField = "qValidGroup|Description"
                    sHeader = "Base|Description"
                    sWidth = "100|250"
                    sTable = "aaAAAGrpValidationSdf"
                    ' For the UK company only base values whose first four letters, in upper case,
                    ' are BANK are offered.
                    If g_CurrentCompanyID = "UK" Then
                        DT = FendarenServices.UtilityService.GetLookUpData(sField, sTable, v_sKey, "qFieldName = 'FeeCalcBase' and upper(left(qValidGroup,4))='BANK'", Nothing, "Sequence")
                    Else
                        DT = FendarenServices.UtilityService.GetLookUpData(sField, sTable, v_sKey, "qFieldName = 'FeeCalcBase'", Nothing, "Sequence")
                    End If

                    SetCMB(v_ObjCmb, DT, sField, sHeader, sWidth, 0, 0)
                Case "CMBSETTLECODE"
                    QuickCMBLoad("FEEACCRUALCODESDF", v_ObjCmb, v_sKey, v_sCriteria, "qSettleCode|Description", "Settle Code|Description", Nothing, 0, 0)
                Case "CMBCYCLE"
                    sField = "qCycle|Description"
                    sHeader = "Cycle|Description"
                    sWidth = "100|250"
                    sTable = "_aaAAACycleSdf"
                    ' An empty filter returns the whole cycle table.
                    DT = FendarenServices.UtilityService.GetLookUpData(sField, sTable, v_sKey, "", Nothing, Nothing)
                    SetCMB(v_ObjCmb, DT, sField, sHeader, sWidth, 0, 0)
                Case "CMBFREQUENCY"
                    sField = "qValidGroup|Description"
                    sHeader = "Frequency|Description"
                    sWidth = "100|250"
                    sTable = "aaAAAGrpValidationSdf"
                    DT = FendarenServices.UtilityService.GetLookUpData(sField, sTable, v_sKey, "qFieldName = 'FeeCalcFrequency'", Nothing, "Sequence")
                    SetCMB(v_ObjCmb, DT, sField, sHeader, sWidth, 0, 0)
                Case "CMBLEAPYRMETHOD"
                    sField = "qValidGroup|Description"
                    sHeader = "Leap Yr. Method|Description"
                    sWidth = "100|250"
                    sTable = "aaAAAGrpValidationSdf"
                    DT = FendarenServices.UtilityService.GetLookUpData(sField, sTable, v_sKey, "qFieldName = 'FeeCalcLeapYr'", Nothing, "Sequence")
                    SetCMB(v_ObjCmb, DT, sField, sHeader, sWidth, 0, 0)
                Case "CMBCURRENCY"
                    sField = "qCurrencyCode|CurrencyName"
                    sHeader = "CurrencyCode|CurrencyName"
                    sWidth = "100|250"
                    sTable = "aaAAACurrencySdf"
                    DT = FendarenServices.UtilityService.GetLookUpData(sField, sTable, v_sKey, "", Nothing, Nothing)
                    SetCMB(v_ObjCmb, DT, sField, sHeader, sWidth, 0, 0)
                Case "CMBINDEX"
                    sField = "qIndexBenchmark|Description"
                    sHeader = "IndexBenchmark|Description"
                    sWidth = "100|250"
                    sTable = "BoAAAIndexSdf"
                    DT = FendarenServices.UtilityService.GetLookUpData(sField, sTable, v_sKey, "", Nothing, Nothing)
                    SetCMB(v_ObjCmb, DT, sField, sHeader, sWidth, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fills the asset class checked list with the qAssetClass value of each row from the
    ''' accounting service, clearing it first so that repeated calls do not duplicate items.
    ''' </summary>
    Private Sub LoadAssetClassList()
        Try
            Dim DT As New RS_SDFAccounting.dsSDFAccounting.aaAAAAssetClassSdfDataTable
            DT = FendarenServices.SDFAccoutingService.GetAssetClass()
            cmbAssetClass.Properties.Items.Clear()
            For i As Integer = 0 To DT.Rows.Count - 1
                cmbAssetClass.Properties.Items.Add(String.Format("{0}", DT(i)("qAssetClass")))
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Loads the fee rows of sFundCode, not of the combo's value, so callers must set sFundCode
    ''' first. The list is fetched a second time and cleared so that DTTempFee starts empty with the
    ''' same schema as DTFee. Nothing happens while the fund code is empty.
    ''' </summary>
    Private Sub LoadFeeDetailsByFund()
        If cmbFundCode.EditValue <> "" Then
            gcFee.DataSource = Nothing
            DTFee = FendarenServices.SDFAccoutingService.GetFeeAccrualListByFund(sFundCode)
            DTTempFee = FendarenServices.SDFAccoutingService.GetFeeAccrualListByFund(sFundCode)
            DTTempFee.Clear()
            gcFee.DataSource = DTFee
            gvFee.BestFitColumns()
            cmbFeeType.Focus()
        End If



    End Sub

    ''' <summary>
    ''' Clears the error marks of all three validation providers; dvpBaseValue covers both the base
    ''' value and the settle code combos.
    ''' </summary>
    Private Sub RemoveControlError()

        For Each Ctrl In objValidate
            dvpFee.RemoveControlError(Ctrl)
        Next
        dvpFormula.RemoveControlError(mmFormula)
        dvpBaseValue.RemoveControlError(cmbBaseValue)
        dvpBaseValue.RemoveControlError(cmbSettleCode)
    End Sub

    ''' <summary>
    ''' Joins the fee types of the rows in DTFee with "','" between them, so rows FEE1 and FEE2 give
    ''' FEE1','FEE2, which becomes the quoted list 'FEE1','FEE2' once wrapped in outer quotes. Rows
    ''' marked Deleted are skipped because their current values cannot be read. An empty table
    ''' returns "".
    ''' </summary>
    Private Function GetExistFeeType() As String
        Dim sFeeType As String = ""
        For i As Integer = 0 To DTFee.Rows.Count - 1
            If DTFee(i).RowState = DataRowState.Deleted Then Continue For
            If sFeeType = "" Then
                sFeeType = DTFee(i)("qFeeType")
            Else
                sFeeType = sFeeType & "','" & DTFee(i)("qFeeType")
            End If

        Next
        Return sFeeType
    End Function

#End Region


    ''' <summary>
    ''' The Delete key removes the selected grid rows through the bound DTFee, which is the table
    ''' btnSave sends to the service.
    ''' </summary>
    Private Sub gvFee_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gvFee.KeyUp
        Try

            Select Case e.KeyCode

                Case Keys.Delete
                    gvFee.DeleteSelectedRows()

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Checks the main rules first, then either the formula rules, when the calculation method is
    ''' "F", or the base value rules. The service builds the fee list from the entered values, and
    ''' its result replaces DTFee before the panel is reset.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            If dvpFee.Validate() Then

                If cmbFeeCalcMethod.EditValue = "F" Then
                    If Not dvpFormula.Validate() Then
                        Exit Sub
                    End If
                ElseIf Not dvpBaseValue.Validate() Then
                    Exit Sub
                End If

                ' Drops any double-click snapshot, so an edited row is not merged back later as
                ' well.
                If Not DTTempFee Is Nothing Then
                    DTTempFee.Clear()
                End If


                Dim DtResult As DataTable

                ' With Apply to all funds checked the fund code is sent as "%%" instead of the
                ' combo's value.
                If ChkAllFund.Checked Then
                    MessageBox.Show("Please wait. Applying changes to all portfolio funds may take some time.", "Added", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    DtResult = FendarenServices.RadarUTFService.AddFeeAccrualToGrid("%%", cmbFeeType.EditValue, cmbFeeCalcMethod.EditValue, cmbBaseValue.EditValue, cmbAssetClass.EditValue, cmbSettleCode.EditValue, mmFormula.Text, sFields, cmbCycle.EditValue, cmbFrequency.EditValue, cmbLeapYrMethod.EditValue, cmbCurrency.EditValue, cmbIndex.EditValue)
                Else
                    DtResult = FendarenServices.RadarUTFService.AddFeeAccrualToGrid(cmbFundCode.EditValue, cmbFeeType.EditValue, cmbFeeCalcMethod.EditValue, cmbBaseValue.EditValue, cmbAssetClass.EditValue, cmbSettleCode.EditValue, mmFormula.Text, sFields, cmbCycle.EditValue, cmbFrequency.EditValue, cmbLeapYrMethod.EditValue, cmbCurrency.EditValue, cmbIndex.EditValue)
                End If

                ' A fresh typed table is filled from the service result;
                ' MissingSchemaAction.Ignore drops any result columns the typed schema lacks.
                DTFee = New RS_SDFAccounting.dsSDFAccounting.BoAAAFeeAccrualSdfDataTable
                DTFee.Merge(DtResult, False, MissingSchemaAction.Ignore)

                ' Initialise runs before the grid is rebound, so the panel is cleared while the
                ' new list is shown.
                Initialise()
                ChkAllFund.Checked = False
                gcFee.DataSource = DTFee
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Builds one fee row from the editors for the given fund and adds it to DTFee, first removing
    ''' any row with the same fund, fee type, currency and base value.
    ''' </summary>
    Private Sub AddToGrid(ByVal v_sFundCode As String)
        Dim sCurrencyCode As String

        ' "%%" means all-fund mode, so the currency is looked up for each fund instead of being
        ' taken from the combo.
        If cmbCurrency.EditValue = "%%" Then
            sCurrencyCode = FendarenServices.UtilityService.GetFundCurrency(v_sFundCode)
        Else
            sCurrencyCode = cmbCurrency.EditValue
        End If

        Dim drNew As RS_SDFAccounting.dsSDFAccounting.BoAAAFeeAccrualSdfRow = Me.DTFee.NewBoAAAFeeAccrualSdfRow
        Dim r() As DataRow = DTFee.Select("qFundCode= '" & v_sFundCode & "' AND qFeeType = '" & cmbFeeType.EditValue & "' AND qCurrencyCode = '" & sCurrencyCode & "' AND BaseValue = '" & cmbBaseValue.EditValue & "'")

        If r.Length > 0 Then
            For Each row As DataRow In r
                row.Delete()
            Next
            ' Deleted rows are removed at once rather than left marked Deleted; this also commits
            ' every other pending change in DTFee.
            DTFee.AcceptChanges()
        End If


        drNew.qFundCode = v_sFundCode
        drNew.qFeeType = cmbFeeType.EditValue
        drNew.FeeCalcMethod = cmbFeeCalcMethod.EditValue
        drNew.Formula = mmFormula.Text
        If mmFormula.Text = "" Then
            drNew.FormulaField = ""
        Else
            drNew.FormulaField = sFields
        End If

        drNew.BaseValue = cmbBaseValue.EditValue
        ' The checked list returns a comma-separated value; it is stored with "|" as separator, so
        ' "EQ,FI" becomes "EQ|FI", and gvFee_DoubleClick reverses this.
        If cmbAssetClass.EditValue = "" Then
            drNew.AssetClass = ""
        Else
            drNew.AssetClass = Replace(cmbAssetClass.EditValue, ",", "|")
        End If

        drNew.qSettleCode = cmbSettleCode.EditValue
        drNew.CloseCycle = cmbCycle.EditValue
        drNew.Frequency = cmbFrequency.EditValue
        drNew.LeapYearMethod = cmbLeapYrMethod.EditValue
        drNew.qCurrencyCode = sCurrencyCode

        drNew.qIndexBenchmark = cmbIndex.EditValue

        drNew.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
        drNew.KeyInBy = SecurityManager.CurrentUser.U_ID

        DTFee.AddBoAAAFeeAccrualSdfRow(drNew)
        ' Marks the new row as Unchanged instead of Added.
        drNew.AcceptChanges()
    End Sub
    ''' <summary>
    ''' Asset classes apply only to the "MV" base; a base containing "BANK" enables currency and
    ''' index and presets the currency to the fund's currency, or to "%%" in all-fund mode; any
    ''' other base clears and disables all three.
    ''' </summary>
    Private Sub cmbBaseValue_EditValueChanged(sender As Object, e As EventArgs) Handles cmbBaseValue.EditValueChanged
        Try
            If cmbBaseValue.EditValue = "MV" Then
                cmbAssetClass.EditValue = ""
                cmbAssetClass.Enabled = True
            ElseIf Not cmbBaseValue.EditValue Is Nothing AndAlso cmbBaseValue.EditValue.ToString.Contains("BANK") Then
                Dim sCurrencyCode As String
                If ChkAllFund.Checked Then
                    sCurrencyCode = "%%"
                Else
                    sCurrencyCode = FendarenServices.UtilityService.GetFundCurrency(cmbFundCode.EditValue)
                End If
                cmbCurrency.SetMyValue(sCurrencyCode)
                cmbCurrency.Enabled = True
                cmbIndex.Enabled = True
            Else
                cmbAssetClass.EditValue = ""
                cmbAssetClass.Enabled = False
                cmbCurrency.Enabled = False
                cmbIndex.Enabled = False
                cmbCurrency.SetMyValue("")
                cmbIndex.SetMyValue("")
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Moves the focused grid row into the editors for changing. The row's index is taken before
    ''' any merge, and editing is refused while no single fund is chosen.
    ''' </summary>
    Private Sub gvFee_DoubleClick(sender As Object, e As EventArgs) Handles gvFee.DoubleClick
        Try

            Dim row As Integer = DTFee.Rows.IndexOf(gvFee.GetDataRow(gvFee.FocusedRowHandle))

            If cmbFundCode.EditValue = "%%" Or cmbFundCode.EditValue = "" Then
                MessageBox.Show("Please select the fund code for the editing process.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else

                If row >= 0 Then

                    ' A snapshot left by an earlier double-click, not yet used by Add, is merged
                    ' back into DTFee.
                    If DTTempFee.Rows.Count > 0 Then
                        DTFee.Merge(DTTempFee)
                    End If

                    With gvFee
                        cmbFundCode.SetMyValue(DTFee(row).qFundCode)
                        cmbFeeType.SetMyValue(DTFee(row).qFeeType)
                        cmbFeeCalcMethod.SetMyValue(DTFee(row).FeeCalcMethod)
                        mmFormula.Text = DTFee(row).Formula
                        sFields = DTFee(row).FormulaField
                        cmbBaseValue.SetMyValue(DTFee(row).BaseValue)

                        cmbAssetClass.EditValue = Replace(DTFee(row).AssetClass, "|", ",")
                        cmbSettleCode.SetMyValue(DTFee(row).qSettleCode)
                        cmbCycle.SetMyValue(DTFee(row).CloseCycle)
                        cmbFrequency.SetMyValue(DTFee(row).Frequency)
                        cmbLeapYrMethod.SetMyValue(DTFee(row).LeapYearMethod)
                        cmbCurrency.SetMyValue(DTFee(row).qCurrencyCode)

                        cmbIndex.SetMyValue(DTFee(row).qIndexBenchmark)

                        ' Saves the whole list before the row is taken out, so a later
                        ' double-click can restore it if Add is not used.
                        DTTempFee.Clear()
                        DTTempFee.Merge(DTFee)

                        'remove from list
                        DTFee.RemoveBoAAAFeeAccrualSdfRow(DTFee(row))
                    End With


                    ' Fee type, base value and fund code identify the row, so they stay locked
                    ' while it is edited.
                    cmbFeeType.Enabled = False
                    cmbBaseValue.Enabled = False
                    cmbFundCode.Enabled = False


                    ' Currency and index are editable only for a base that contains "BANK", as in
                    ' cmbBaseValue_EditValueChanged.
                    If cmbBaseValue.EditValue.ToString.Contains("BANK") Then

                        cmbCurrency.Enabled = True
                        cmbIndex.Enabled = True
                    Else
                        cmbCurrency.Enabled = False
                        cmbIndex.Enabled = False
                    End If
                    RemoveControlError()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Resets the entry panel to the form's starting mode; DTFee and the grid are left as they are.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try

            If bFWMode Then
                bEditMode = True
            Else
                bEditMode = False
            End If
            Initialise()
            ChkAllFund.Checked = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Choosing a fund switches to edit mode and reloads its fees. sFundCode must be set before
    ''' LoadFeeDetailsByFund and Initialise, because both read it; Initialise then writes the same
    ''' fund code back into the combo. Clearing the combo does nothing.
    ''' </summary>
    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        Try
            If cmbFundCode.EditValue <> "" Then
                bEditMode = True
                sFundCode = cmbFundCode.EditValue
                LoadFeeDetailsByFund()
                Initialise()

                ' Choosing any single fund leaves all-fund mode; "%%" keeps the box as it is.
                If cmbFundCode.EditValue <> "%%" Then
                    ChkAllFund.Checked = False
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation the whole DTFee table goes to the service. In FW mode the form closes;
    ''' otherwise it returns to add mode, where Initialise unbinds the grid.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If MessageBox.Show("Confirm Save?", MainMdl.MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                FendarenServices.SDFAccoutingService.UpdateFeeAccrualList(DTFee)
                MessageBox.Show(MainMdl.MYLanguage.Str_Done, MainMdl.MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                If bFWMode Then
                    Me.Close()
                Else
                    bEditMode = False
                    Initialise()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Method "F" uses a formula, so the base value is cleared and the settle code is fixed at
    ''' "N/A" with both locked, which makes btnAdd check the formula rules instead of the base value
    ''' rules. Any other method drops the formula and its field list and unlocks both combos.
    ''' </summary>
    Private Sub cmbFeeCalcMethod_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFeeCalcMethod.EditValueChanged
        Try
            If cmbFeeCalcMethod.EditValue = "F" Then
                btnFormula.Enabled = True
                cmbBaseValue.Enabled = False
                cmbSettleCode.Enabled = False
                cmbBaseValue.SetMyValue("")
                cmbSettleCode.SetMyValue("N/A")
            Else
                btnFormula.Enabled = False
                mmFormula.Text = ""
                sFields = ""
                cmbBaseValue.Enabled = True
                cmbSettleCode.Enabled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Opens the formula designer on the current formula and field list. When sFields is Nothing it
    ''' is restored from tempFields; otherwise tempFields takes a copy. The designer's formula and
    ''' fields are read back however the dialog closes, and it is disposed only afterwards.
    ''' </summary>
    Private Sub btnFormula_Click(sender As Object, e As EventArgs) Handles btnFormula.Click
        Try
            Dim dlg As New FormAccEngineFormulaDesigner()

            If sFields Is Nothing Then
                sFields = ""
                If Not tempFields Is Nothing Then
                    sFields = tempFields
                End If
            Else
                tempFields = sFields
            End If

            dlg.PRE_SET(mmFormula.Text, sFields)
            dlg.ShowDialog()
            mmFormula.Text = dlg.GrabFormula
            sFields = dlg.GrabFormulaFields
            dlg.Dispose()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Checking the box sets the fund to "%%", switches to edit mode and resets the editors.
    ''' Unchecking it keeps a real fund code; when the fund is empty or still "%%", the grid is
    ''' unbound and the fund code cleared.
    ''' </summary>
    Private Sub ChkAllFund_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAllFund.CheckedChanged
        If ChkAllFund.Checked Then
            cmbFundCode.Enabled = False
            cmbFundCode.SetMyValue("%%")
            bEditMode = True
            Initialise()
        Else
            cmbFundCode.Enabled = True
            If cmbFundCode.EditValue <> "" And cmbFundCode.EditValue <> "%%" Then
            Else
                gcFee.DataSource = Nothing
                cmbFundCode.SetMyValue("")

            End If
        End If
    End Sub

End Class
