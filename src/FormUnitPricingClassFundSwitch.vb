' Records a switch of holdings between two class funds that share one base fund, on one value
' date. Init resets the editors and then either loads a stored switch, when all three fund codes
' are given and the key fields are locked, or starts a blank entry. LoadData fills the editors
' from the service, and SaveData sends one row built from them. The fund lookups are filtered by
' sBaseFundCode, which the base fund combo maintains, and the currency pair lookup uses the two
' fund currencies recorded when the from or to fund changes. Editing the rate or the amount from
' recomputes the amount to, and a saved edit closes the form.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports FendarenCommonLib
Imports FendarenControls
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_SDFCommon
Imports FendarenServiceRef.RS_UnitPricing
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral

Public Class FormUnitPricingClassFundSwitch

    ''' <summary>
    ''' Value date from the last Init call; btnClear_Click reuses it, so it follows the date kept
    ''' after each save.
    ''' </summary>
    Dim dtValDate As Date = Nothing
    Dim sFundCodeTo As String = ""
    Dim sFundCodeFrom As String = ""
    ''' <summary>
    ''' Also rewritten by cmbBaseFundCode_EditValueChanged, and LoadCmb filters both fund lookups by
    ''' it.
    ''' </summary>
    Dim sBaseFundCode As String = ""
    ''' <summary>
    ''' Fund currencies, kept empty until a fund is picked; they drive the currency pair filter, the
    ''' N/A rule and the direction of the rate.
    ''' </summary>
    Dim sFundCodeToCurr As String = ""
    Dim sFundCodeFromCurr As String = ""
    ''' <summary>
    ''' In edit mode Clear is disabled and a successful save closes the form.
    ''' </summary>
    Dim bEdit As Boolean = False
    ''' <summary>
    ''' Set only by SaveData; it stays False when the save fails and the exception policy swallows
    ''' the error.
    ''' </summary>
    Dim bSaved As Boolean = False

    Public Sub New()
        'This call is required by the Windows Form Designer
        InitializeComponent()
        ' The captions are set after InitializeComponent because the labels and editors must
        ' already exist.
        ApplyUIText()

        StartPosition = FormStartPosition.CenterParent

    End Sub
    
    ''' <summary>
    ''' Some captions and tooltips come from MYLanguage; the rest are fixed English strings.
    ''' </summary>
    Private Sub ApplyUIText()
        Dim frmInfo As Class_EN_US = MYLanguage
        LblValueDate.Text = frmInfo.Lbl_ValueDate

        LblFundCodeFrom.Text = "Port. Fund From:"
        LblFundCodeTo.Text = "Port. Fund To:"
        LblUnitFrom.Text = "Units From:"
        LblUnitTo.Text = "Units To:"
        LblAmountFrom.Text = "Amount From:"
        LblAmountTo.Text = "Amount To:"

        LblBaseFundCode.Text = "Base Port. Fund Code:"

        LblCurrencyPair.Text = frmInfo.Lbl_CurrencyPair
        LblSwitchExRate.Text = "Switch Rate:"

        'footer
        BtnOk.Text = frmInfo.Btn_Save
        btnClear.Text = frmInfo.Btn_Clear


        Text = "Multi Class Funds Switching"
        LblTitle.Text = "Multi Class Funds Switching Screen"


        grpUPTDetails.Text = "Switching Transaction Details"
        grpSwitchDetails.Text = "Switch Details"


        BtnOk.SuperTip = GetSuperTips(frmInfo.Stt_Save, frmInfo.Stc_Save)

        DateEditValueDate.SuperTip = GetSuperTips(frmInfo.Stt_ValueDate, frmInfo.Stc_ValueDate)

        cmbBaseFundCode.SuperTip = GetSuperTips("Base Fund Code", "Please Enter Base Fund Code")
        cmbFundCodeFrom.SuperTip = GetSuperTips("Fund From", "Swicth From this Fund")
        cmbFundCodeTo.SuperTip = GetSuperTips("Fund To", "Switch To this Fund")
        CalcEditUnitFrom.SuperTip = GetSuperTips("Units From", "Please Enter Total Units Switch Out")
        CalcEditAmountFrom.SuperTip = GetSuperTips("Amount From", "Please Enter Total Amount Switch Out")
        CalcEditUnitTo.SuperTip = GetSuperTips("Units To", "Please Enter Total Units Switch In")
        CalcEditAmountTo.SuperTip = GetSuperTips("Amount To", "Please Enter Total Amount Switch In")

        cmbCurrPair.SuperTip = GetSuperTips(frmInfo.Stt_CurrencyPair, frmInfo.Stc_CurrencyPair)
        calcSwitchExRate.SuperTip = GetSuperTips("Switch Exchange Rate", "Please Enter Switch Exchange Rate")


        btnClear.SuperTip = ModClientUtility.GetSuperTips(frmInfo.Stt_Clear, frmInfo.Stc_Clear)

        frmInfo = Nothing
    End Sub

    ''' <summary>
    ''' BtnOk and Clear call this with only two arguments, so the fund codes fall back to empty and
    ''' the form takes the blank-entry path.
    ''' </summary>
    Public Sub Init(Optional ByVal v_bEdit As Boolean = False, Optional ByVal v_dtValDate As Date = Nothing, Optional ByVal v_sFundCodeFrom As String = "", Optional ByVal v_sFundCodeTo As String = "", Optional ByVal v_sBaseFundCode As String = "")

        bEdit = v_bEdit
        dtValDate = v_dtValDate
        sFundCodeTo = v_sFundCodeTo
        sFundCodeFrom = v_sFundCodeFrom
        sBaseFundCode = v_sBaseFundCode

        ' The unit editors get "f" plus this setting as their mask; a setting of "4" gives "f4",
        ' four decimals. The amount editors are left with their own masks.
        Dim sPreDecimal As String = UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "UPUICRndDecimal", "").ToString.Trim

        CType(CalcEditUnitFrom.Properties, RepositoryItemTextEdit).Mask.EditMask = "f" + sPreDecimal
        CType(CalcEditUnitTo.Properties, RepositoryItemTextEdit).Mask.EditMask = "f" + sPreDecimal

        CalcEditUnitFrom.EditValue = "0"
        CalcEditUnitTo.EditValue = "0"
        ' Setting the amount from also fires calc_EditValueChanged, which recomputes the amount to
        ' only when both fund currencies are known.
        CalcEditAmountFrom.EditValue = "0"
        CalcEditAmountTo.EditValue = "0"

        txtCurFundFrom.Text = ""
        txtCurFundTo.Text = ""

        ' All three codes must be non-empty to load a stored record; any empty code gives a new
        ' entry.
        If sFundCodeTo <> "" And sFundCodeFrom <> "" And sBaseFundCode <> "" Then
            ' These fields identify the stored switch, so they stay locked while it is edited.
            DateEditValueDate.Enabled = False
            cmbFundCodeTo.Enabled = False
            cmbFundCodeFrom.Enabled = False
            cmbBaseFundCode.Enabled = False
            LoadData(v_dtValDate, sFundCodeFrom, sFundCodeTo, sBaseFundCode)

        Else

            ' When this changes the combo's value, cmbBaseFundCode_EditValueChanged clears and
            ' disables the two fund combos.
            cmbBaseFundCode.SetMyValue("")
            DateEditValueDate.EditValue = v_dtValDate

        End If


        ' Clear would call Init(False, ...) and turn the edit into a new entry.
        If bEdit Then
            btnClear.Enabled = False
        Else
            btnClear.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Only the first returned row is used; an empty result raises an index error, which goes to
    ''' the exception policy. The order matters: the base fund is set before from and to because its
    ''' change handler clears them, and from and to are set before the pair because their handler
    ''' resets the pair and the rate. AmountTo is assigned last, so the stored value replaces
    ''' whatever calc_EditValueChanged worked out when the rate and the amount from were set.
    ''' </summary>
    Private Sub LoadData(v_dtValDate As Date, v_sFundCodeFrom As String, v_sFundCodeTo As String, v_sBaseFundCode As String)

        Try

            Dim dt As New DsProGenUp.BoAAAUPricingSwitchTrnDataTable
            dt = UnitPricingService.GetUPSwithcTrnByFundNDate(v_dtValDate, v_sFundCodeFrom, v_sFundCodeTo, v_sBaseFundCode)

            DateEditValueDate.DateTime = dt(0).qValDate
            cmbBaseFundCode.SetMyValue(dt(0).RefFundCode)
            cmbFundCodeFrom.SetMyValue(dt(0).FundFrom)
            cmbFundCodeTo.SetMyValue(dt(0).FundTo)
            cmbCurrPair.SetMyValue(dt(0).qCurrencyPair)



            calcSwitchExRate.EditValue = dt(0).SwitchExRate
            CalcEditUnitFrom.EditValue = dt(0).UnitFrom
            CalcEditUnitTo.EditValue = dt(0).UnitTo
            CalcEditAmountFrom.EditValue = dt(0).AmountFrom
            CalcEditAmountTo.EditValue = dt(0).AmountTo

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' bSaved is cleared first, so the caller sees False unless the service call returns normally.
    ''' </summary>
    Private Sub SaveData()

        bSaved = False
        Try

            Dim dt As New DsProGenUp.BoAAAUPricingSwitchTrnDataTable
            Dim tr As DsProGenUp.BoAAAUPricingSwitchTrnRow

            ' Editor values are assigned to typed columns by implicit conversion.
            tr = dt.NewRow()
            tr.qValDate = DateEditValueDate.DateTime

            tr.RefFundCode = cmbBaseFundCode.EditValue
            tr.qCurrencyPair = cmbCurrPair.EditValue
            tr.SwitchExRate = calcSwitchExRate.EditValue
            tr.FundFrom = cmbFundCodeFrom.EditValue
            tr.FundTo = cmbFundCodeTo.EditValue
            tr.UnitFrom = CalcEditUnitFrom.EditValue
            tr.UnitTo = CalcEditUnitTo.EditValue
            tr.AmountFrom = CalcEditAmountFrom.EditValue
            tr.AmountTo = CalcEditAmountTo.EditValue

            tr.KeyInDate = UtilityService.g_dtSysNow
            tr.KeyInBy = SecurityManager.CurrentUser.U_ID
            dt.AddBoAAAUPricingSwitchTrnRow(tr)

            ' The service's reply is shown as is in a message box.
            MsgBox(UnitPricingService.UpdateUPricingSwitchTrn(dt))
            bSaved = True

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub cmb_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbFundCodeTo.ButtonPressed, cmbFundCodeFrom.ButtonPressed, cmbBaseFundCode.ButtonPressed, cmbCurrPair.ButtonPressed
        Try

            ' The ellipsis loads the full list with the "%%" key and no row limit, then opens the
            ' popup.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCmb(sender, "%%", "")

                sender.showpopup()

            ElseIf e.Button.Kind = ButtonPredefines.Plus Then
                ' Only the currency pair combo reacts to the plus button; it opens the currency
                ' pair maintenance form.
                Select Case UCase(sender.Name)
                    Case "CMBCURRPAIR"
                        Using frm As New FormCurrencyPairSdf
                            frm.ShowDialog()
                        End Using
                End Select
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub cmb_ProcessNewValue(sender As Object, e As EventArgs) Handles cmbFundCodeTo.ProcessNewValue, cmbFundCodeFrom.ProcessNewValue, cmbBaseFundCode.ProcessNewValue, cmbCurrPair.ProcessNewValue

        Try
            ' A typed value reloads the list filtered by that text with the "Top" limit; empty
            ' text does nothing.
            If Not sender.Text = "" Then
                LoadCmb(sender, sender.Text.ToString, "Top")
                sender.showpopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadCmb(sender As Object, v_sKey As String, v_sTop As String)
        Try
            Dim sWhere As String

            ' The control name picks the query; a name that matches no case leaves the list
            ' untouched.
            Select Case UCase(sender.name)
                Case "CMBFUNDCODETO"
                    ' Only non-shadow funds linked to the current base fund in the multi-class
                    ' table are listed. Quotes are doubled, so a base code of AB'C is sent as
                    ' 'AB''C'.
                    sWhere = "(SELECT A.qFundCode, A.FundName FROM aaAAAFundSdf A INNER JOIN BoAAAUPricingMultiClassSdf B ON A.qFundCode = B.qFundCode AND BaseFundCode = '" & Replace(sBaseFundCode, "'", "''") & "' AND A.ShadowFlag = 0) AS Fund"
                    Dim dtFund As GeneralLookUpDataTable = UtilityService.GetLookUpData("qFundCode|FundName", sWhere, v_sKey, "")
                    ModClientUtility.SetCMB(sender, dtFund, "qFundCode|FundName", "Fund Code|Fund Name", "100|250")
                Case "CMBFUNDCODEFROM"
                    sWhere = "(SELECT A.qFundCode, A.FundName FROM aaAAAFundSdf A INNER JOIN BoAAAUPricingMultiClassSdf B ON A.qFundCode = B.qFundCode AND BaseFundCode = '" & Replace(sBaseFundCode, "'", "''") & "' AND A.ShadowFlag = 0) AS Fund"
                    Dim dtFund As GeneralLookUpDataTable = UtilityService.GetLookUpData("qFundCode|FundName", sWhere, v_sKey, "")
                    ModClientUtility.SetCMB(sender, dtFund, "qFundCode|FundName", "Fund Code|Fund Name", "100|250")
                Case "CMBBASEFUNDCODE"
                    Dim dt As dsSDFCommon.pDynamicLookUpDataTable


                    ' Base funds are non-shadow funds with UTFlag 1 and UPMultiClassType 4.
                    dt = FendarenServices.SDFCommonService.GetLookUpDataDynamically("aaAAAFundSdf", "qFundCode", "FundName", "", v_sKey, "UTFlag = 1 AND UPMultiClassType = 4 AND ShadowFlag = 0", v_sTop)

                    ModClientUtility.SetCMB(sender, dt, "qFundCode|FundName", "Fund Code|Fund Name", "100|250")

                Case "CMBCURRPAIR"
                    Dim sToCurr As String = Replace(sFundCodeToCurr, "'", "''")
                    Dim sFromCurr As String = Replace(sFundCodeFromCurr, "'", "''")
                    ' Both directions are accepted. A from currency AAA and a to currency BBB
                    ' allow 'BBB/AAA' and 'AAA/BBB'.
                    ModClientUtility.QuickCMBLoad("CURRENCYPAIRSDF", sender, v_sKey, "qCurrencyPair IN ('" & sToCurr & "/" & sFromCurr & "','" & sFromCurr & "/" & sToCurr & "')")


            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The save runs only if dvpSW validates. A new entry is then reset with the same value date,
    ''' while an edit closes the form.
    ''' </summary>
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Try

            If dvpSW.Validate Then
                SaveData()
                If Not bSaved Then Exit Sub

                If bEdit = False Then
                    Init(False, DateEditValueDate.DateTime)

                Else
                    Close()

                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub cmbFundCodeFrom_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCodeFrom.EditValueChanged, cmbFundCodeTo.EditValueChanged
        Try

            Select Case UCase(sender.name)
                Case "CMBFUNDCODETO"
                    ' An empty selection clears the currency; otherwise the fund's currency is
                    ' read from the fund table.
                    If sender.EditValue = "" Then
                        txtCurFundTo.Text = ""
                    Else
                        txtCurFundTo.Text = UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", sender.EditValue, "")
                    End If
                    sFundCodeToCurr = txtCurFundTo.Text

                Case "CMBFUNDCODEFROM"

                    If sender.EditValue = "" Then
                        txtCurFundFrom.Text = ""
                    Else
                        txtCurFundFrom.Text = UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", sender.EditValue, "")
                    End If
                    sFundCodeFromCurr = txtCurFundFrom.Text

            End Select

            ' Equal currencies, including both empty, fix the pair at N/A and the rate at 1.
            ' Different currencies clear the pair and set the rate to 0, so a pair and a rate must
            ' be entered. Setting the rate also fires calc_EditValueChanged.
            If sFundCodeFromCurr = sFundCodeToCurr Then
                cmbCurrPair.Enabled = False
                cmbCurrPair.SetMyValue("N/A")
                calcSwitchExRate.Value = 1
                calcSwitchExRate.Enabled = False
            Else
                cmbCurrPair.Enabled = True
                calcSwitchExRate.Value = 0
                calcSwitchExRate.Enabled = True
                cmbCurrPair.SetMyValue("")
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbBaseFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbBaseFundCode.EditValueChanged
        Try
            ' A new base fund invalidates the chosen funds, pair and rate, so they are cleared.
            ' The fund combos are re-enabled only outside edit mode.
            If cmbBaseFundCode.EditValue <> "" Then
                sBaseFundCode = cmbBaseFundCode.EditValue
                cmbFundCodeFrom.SetMyValue("")
                cmbFundCodeTo.SetMyValue("")
                cmbCurrPair.SetMyValue("")
                calcSwitchExRate.EditValue = 0

                If bEdit = False Then
                    cmbFundCodeFrom.Enabled = True
                    cmbFundCodeTo.Enabled = True
                End If
            Else
                ' With no base fund, the fund lookups would have nothing to filter on, so the fund
                ' combos are disabled.
                sBaseFundCode = ""
                cmbFundCodeFrom.SetMyValue("")
                cmbFundCodeTo.SetMyValue("")
                cmbCurrPair.SetMyValue("")
                calcSwitchExRate.EditValue = 0

                cmbFundCodeFrom.Enabled = False
                cmbFundCodeTo.Enabled = False

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            ' Always returns to a new entry, keeping the value date from the last Init call.
            Init(False, dtValDate)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub calc_EditValueChanged(sender As Object, e As EventArgs) Handles calcSwitchExRate.EditValueChanged, CalcEditAmountFrom.EditValueChanged
        Try

            ' Nothing is computed until both currencies are known and the rate is non-zero, which
            ' avoids dividing by zero.
            If sFundCodeFromCurr <> "" And sFundCodeToCurr <> "" Then
                If calcSwitchExRate.EditValue <> 0 Then

                    Dim dSwitchRate As Double = calcSwitchExRate.EditValue

                    ' A pair that starts with the from currency means multiply; any other pair
                    ' means divide. With AAA as the from currency, a rate of 1.25 and 1000 units
                    ' of amount from, AAA/BBB gives 1250.00 and BBB/AAA gives 800.00. With equal
                    ' currencies the pair is N/A, so the code divides by 1 and the amounts match.
                    If sFundCodeFromCurr = Strings.Left(cmbCurrPair.EditValue, 3) Then

                        ' Results are rounded to 2 places away from zero, so 0.125 becomes 0.13.
                        ' Unit fields are never derived here.
                        CalcEditAmountTo.EditValue = Math.Round(CalcEditAmountFrom.EditValue * dSwitchRate, 2, MidpointRounding.AwayFromZero)
                    Else
                        CalcEditAmountTo.EditValue = Math.Round(CalcEditAmountFrom.EditValue / dSwitchRate, 2, MidpointRounding.AwayFromZero)

                    End If


                End If
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
