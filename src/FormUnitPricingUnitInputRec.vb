' Dialog for entering or editing one unit pricing input record for a fund, value date and
' settlement date, holding units and dollar amounts for creation, reinvestment, redemption and
' bonus, plus three flags and the equal credit and contingent redemption figures. Init sets the
' unit masks and zeroes every field, and when a fund code is passed it locks the dates and fills
' the controls through LoadData. The sLimit field, set by Init, makes both LoadData and SaveData
' use either the standard input table or the Limit table. While values are typed, checkPrice
' divides amount by units and writes a warning to the memo when the result differs from the stored
' buy price. The Save button validates, calls SaveData and closes the form.
Imports System.ComponentModel
Imports CrystalDecisions.Shared
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UnitPricing
Imports FendarenMultilingual

Public Class FormUnitPricingUnitInputRec
    ''' <summary>
    ''' Value date received by Init.
    ''' </summary>
    Private dtValDate As Date = Nothing
    ''' <summary>
    ''' Fund code received by Init; when it is non-empty, Init treats the form as editing an
    ''' existing record.
    ''' </summary>
    Private sFundCode As String = ""
    ''' <summary>
    ''' Only the exact text "Limit" sends LoadData and SaveData to the Limit table; any other value,
    ''' including the empty default, uses the standard input table.
    ''' </summary>
    Private sLimit As String = ""

#Region "Event Handler"

    ''' <summary>
    ''' Saving runs only when the validation provider passes. The form closes after SaveData
    ''' returns, even when the user declined the overwrite prompt there or SaveData handled an
    ''' exception without rethrowing.
    ''' </summary>
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Try
            If dvpUPInput.Validate Then
                SaveData()
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Shared handler for all eight unit and dollar editors. The memo is cleared first, so a
    ''' warning from an earlier edit goes away once the values no longer trigger one.
    ''' </summary>
    Private Sub checkPrice(ByVal sender As Object, ByVal e As EventArgs) Handles CalcEditUnitsCreated.EditValueChanged,
                                                                                 CalcEditUnitsBonus.EditValueChanged,
                                                                                 CalcEditUnitsRedeem.EditValueChanged,
                                                                                 CalcEditUnitsReInvest.EditValueChanged,
                                                                                 CalcEditDollarCreated.EditValueChanged,
                                                                                 CalcEditDollarBonus.EditValueChanged,
                                                                                 CalcEditDollarRedeem.EditValueChanged,
                                                                                 CalcEditDollarReInvest.EditValueChanged

        MemoEdit1.Text = ""
        Dim sCtrlName As String
        Dim sValDate As String
        Dim sMthdCalc As String
        Dim dt As Data.DataTable
        Dim dBuyPrice As Decimal
        Dim sWarningMSG As String
        Dim iRound As Integer
        ' The database is queried only when at least one category has both a nonzero amount and
        ' nonzero units. Otherwise the memo stays empty.
        If (CalcEditDollarCreated.EditValue <> 0 And CalcEditUnitsCreated.EditValue <> 0) Or
            (CalcEditDollarBonus.EditValue <> 0 And CalcEditUnitsBonus.EditValue <> 0) Or
            (CalcEditDollarRedeem.EditValue <> 0 And CalcEditUnitsRedeem.EditValue <> 0) Or
            (CalcEditDollarReInvest.EditValue <> 0 And CalcEditUnitsReInvest.EditValue <> 0) Then
            ' The name of the control that raised the event decides which single category is
            ' checked below.
            sCtrlName = DirectCast(sender, CalcEdit).Name
            ' The value date is formatted as text because it is compared as a literal inside the
            ' SQL string below.
            sValDate = Convert.ToDateTime(DateEditValueDate.EditValue).ToString("dd/MMM/yyyy")

            ' The company setting is read as text, and "0" becomes "False" so that it matches the
            ' literal tested by the CASE expression in the query.
            sMthdCalc = FendarenServices.UtilityService.GetCompanySetting("UPInputTm1CrMthdA")
            If sMthdCalc = "0" Then
                sMthdCalc = "False"
            End If

            dt = New Data.DataTable
            ' Selects pricing rows for the chosen fund, with single quotes in the fund code
            ' doubled. Rows whose creation method is not 'A' must match on qValDate. Rows with
            ' method 'A' match on LastValDate when the setting is 'False', for example a stored
            ' "0", and on qValDate otherwise.
            dt = FendarenServices.UtilityService.GetDynamicData("select * from boaaaupricingtrn where qFundCode='" & Replace(Convert.ToString(cmbFund.EditValue), "'", "''") & "' and ((qValDate='" & sValDate & "' And UnitCreationMethod <> 'A') or (Case When '" & sMthdCalc & "' = 'False' then LastValDate else qValDate End = '" & sValDate & "' And UnitCreationMethod = 'A'))")

            ' When no pricing row matches, the handler returns with the memo left empty, so no
            ' comparison is made.
            If dt.Rows.Count > 0 Then
                dt.NewRow()
                ' Only the first matching row is used. PubPriceRnding gives the number of decimal
                ' places, and both the buy price and each amount-per-unit ratio are rounded to it
                ' before they are compared.
                Dim dr As Data.DataRow = dt.Rows(0)
                iRound = dr("PubPriceRnding")
                dBuyPrice = Decimal.Round(dr("BuyPrice"), iRound)
            Else
                Exit Sub
            End If

            ' Example: amount 1000 and units 800 with a rounding of 4 give 1.2500. This matches a
            ' buy price of 1.25, but against 1.2400 it sets the warning. The units are confirmed
            ' nonzero before the division runs, so it cannot divide by zero.
            If (sCtrlName = "CalcEditUnitsCreated" Or sCtrlName = "CalcEditDollarCreated") AndAlso
                        (CalcEditDollarCreated.EditValue <> 0 And CalcEditUnitsCreated.EditValue <> 0) AndAlso
                        Decimal.Round(CalcEditDollarCreated.EditValue / CalcEditUnitsCreated.EditValue, iRound) <> dBuyPrice Then
                sWarningMSG = " Amount / Unit = NAV Price is greater / lesser than BuyPrice (" & dBuyPrice & ") for Creation"
            End If

            ' Same test as above for bonus, reached only when a bonus editor raised the event.
            If (sCtrlName = "CalcEditUnitsBonus" Or sCtrlName = "CalcEditDollarBonus") AndAlso
                        (CalcEditDollarBonus.EditValue <> 0 And CalcEditUnitsBonus.EditValue <> 0) AndAlso
                        Decimal.Round(CalcEditDollarBonus.EditValue / CalcEditUnitsBonus.EditValue, iRound) <> dBuyPrice Then
                sWarningMSG = " Amount / Unit = NAV Price is greater / lesser than BuyPrice (" & dBuyPrice & ") for Bonus"
            End If

            ' Same test for redemption. The ratio is still compared with BuyPrice, not with any
            ' other price column.
            If (sCtrlName = "CalcEditUnitsRedeem" Or sCtrlName = "CalcEditDollarRedeem") AndAlso
                        (CalcEditDollarRedeem.EditValue <> 0 And CalcEditUnitsRedeem.EditValue <> 0) AndAlso
                        Decimal.Round(CalcEditDollarRedeem.EditValue / CalcEditUnitsRedeem.EditValue, iRound) <> dBuyPrice Then
                sWarningMSG = " Amount / Unit = NAV Price is greater / lesser than BuyPrice (" & dBuyPrice & ") for Redeem"
            End If

            ' Same test for reinvestment. Only one of these four blocks can match a given sender
            ' name, so at most one message is produced.
            If (sCtrlName = "CalcEditUnitsReInvest" Or sCtrlName = "CalcEditDollarReInvest") AndAlso
                        (CalcEditDollarReInvest.EditValue <> 0 And CalcEditUnitsReInvest.EditValue <> 0) AndAlso
                        Decimal.Round(CalcEditDollarReInvest.EditValue / CalcEditUnitsReInvest.EditValue, iRound) <> dBuyPrice Then
                sWarningMSG = " Amount / Unit = NAV Price is greater / lesser than BuyPrice (" & dBuyPrice & ") for Reinvestment"
            End If


            ' When no block set a message, sWarningMSG is still Nothing and the memo ends up
            ' empty.
            MemoEdit1.Text = sWarningMSG
        End If
    End Sub

    ''' <summary>
    ''' The ellipsis button reloads the lookup with the "%%" pattern and no "Top" option, then opens
    ''' the popup through a late-bound call on the sender.
    ''' </summary>
    Private Sub cmbFundCode_ButtonPressed(sender As Object, e As ButtonPressedEventArgs) Handles cmbFund.ButtonPressed
        If e.Button.Kind = ButtonPredefines.Ellipsis Then
            LoadcmbFundCode("%%", "")
            sender.showpopup()
        End If
    End Sub

    ''' <summary>
    ''' Typed text that is not in the list reloads the lookup filtered by that text with the "Top"
    ''' option. Empty text is ignored, so the list is left unchanged.
    ''' </summary>
    Private Sub cmbFundCode_ProcessNewValue(sender As Object, e As EventArgs) Handles cmbFund.ProcessNewValue
        If cmbFund.Text = "" Then
            Exit Sub
        End If
        LoadcmbFundCode(cmbFund.Text.ToString, "Top")
        sender.showpopup()
    End Sub

#End Region

#Region "PublicSub"
    ''' <summary>
    ''' Stores the arguments in the fields and reads the number of decimal places for units from the
    ''' _Setting row named UPUICRndDecimal. For example, an S_Value of "4" produces the mask "f4".
    ''' Only the four unit editors get this mask; the dollar editors keep their designer settings.
    ''' </summary>
    Public Sub Init(Optional ByVal v_dtValDate As Date = Nothing, Optional ByVal v_sFundCode As String = "", Optional ByVal v_sLimit As String = "", Optional ByVal v_dtSettleDate As Date = Nothing)
        Dim sRound As String
        sLimit = v_sLimit
        dtValDate = v_dtValDate
        sFundCode = v_sFundCode
        sRound = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "UPUICRndDecimal", "").ToString.Trim

        CalcEditUnitsCreated.Properties.Mask.EditMask = "f" & sRound
        CalcEditUnitsReInvest.Properties.Mask.EditMask = "f" & sRound
        CalcEditUnitsRedeem.Properties.Mask.EditMask = "f" & sRound
        CalcEditUnitsBonus.Properties.Mask.EditMask = "f" & sRound

        ' Every figure is reset to zero and every flag to false, so a reused form does not carry
        ' over earlier input. Because all values are zero, checkPrice stops at its both-nonzero
        ' test if it runs during these assignments.
        CalcEditUnitsCreated.EditValue = "0"
        CalcEditUnitsReInvest.EditValue = "0"
        CalcEditUnitsRedeem.EditValue = "0"
        CalcEditUnitsBonus.EditValue = "0"
        CheckSplit.EditValue = False
        CheckUnitOnly.EditValue = False
        CheckRedeemUnitOnly.EditValue = False

        CalcEditDollarCreated.EditValue = "0"
        CalcEditDollarReInvest.EditValue = "0"
        CalcEditDollarRedeem.EditValue = "0"
        CalcEditDollarBonus.EditValue = "0"
        CalcEqualCreditAmt.EditValue = "0"
        CalcEqualCreditUnit.EditValue = "0"
        CalcContRedeemAmt.EditValue = "0"
        CalcContRedeemUnit.EditValue = "0"
        MemoEdit1.Text = ""
        ' With a fund code the dates are locked, because fund, value date and settlement date
        ' together identify the record that LoadData reads. Without a fund code the value date
        ' comes from the argument and the settlement date is set to 1-1-3000, which the remarks
        ' label describes as "use the default settlement lag".
        If sFundCode <> "" Then
            DateEditValueDate.Enabled = False
            DateEditSettleDate.Enabled = False
            LoadData(v_dtValDate, v_sFundCode, v_dtSettleDate)
        Else
            DateEditValueDate.EditValue = v_dtValDate
            DateEditSettleDate.EditValue = "1-1-3000"

        End If

    End Sub
#End Region

#Region "PrivateSub"

    ''' <summary>
    ''' Builds the fund lookup from a derived table named UPTranFund. Its first part lists fund
    ''' master rows with UTFlag 1, ShadowFlag 0 and a multi-class type outside 1, 3 and 4. Its
    ''' second part lists distinct pricing fund codes that are absent from the fund master, have
    ''' UPMethod 2 and a different RefFundCode, and shows the referenced fund's name. UNION ALL
    ''' keeps any duplicates.
    ''' </summary>
    Private Sub LoadcmbFundCode(v_sFundCode As String, v_sTop As String)

        Try
            Dim dsCMB As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            Dim sColName As String
            Dim sColCap As String
            Dim sColWid As String
            Dim sSQL As String
            ' Column names, captions and widths are pipe-delimited lists that line up by position,
            ' so all three must change together.
            sColName = "qFundCode|FundName"
            sColCap = "Fund Code|Fund Name"
            sColWid = "100|250"
            sSQL =
                "(SELECT Fund.qFundCode, Fund.FundName " &
                "FROM aaAAAFundSdf Fund " &
                "WHERE UTFlag = 1 AND NOT UPMultiClassType IN (1,3,4) AND ShadowFlag = 0 " &
                "UNION ALL " &
                "SELECT DISTINCT UP.qFundCode, Fund.FundName " &
                "FROM BoAAAUPricingTrn UP " &
                "INNER JOIN aaAAAFundSdf Fund ON UP.RefFundCode = Fund.qFundCode " &
                "WHERE NOT EXISTS (SELECT qFundCode FROM aaAAAFundSdf WHERE qFundCode = UP.qFundCode) AND UPMethod = 2 AND UP.qFundCode <> UP.RefFundCode ) as UPTranFund"
            ' The pattern and the Top option are passed straight to the lookup service, and the
            ' result is bound to cmbFund.
            dsCMB = FendarenServices.UtilityService.GetLookUpData(sColName, sSQL, v_sFundCode, "", Nothing, Nothing)
            ModClientUtility.SetCMB(cmbFund, dsCMB, sColName, sColCap, sColWid, 0, 0)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fills every control from the first row returned for the given keys. The standard lookup uses
    ''' fund, value date and settlement date. The Limit lookup takes the date before the fund and
    ''' does not use the settlement date.
    ''' </summary>
    Private Sub LoadData(ByVal v_dtValDate As Date, ByVal v_sFundCode As String, v_dtSettleDt As Date)
        Try
            If sLimit <> "Limit" Then
                Dim dtdbDB As New DsProGenUp.BoAAAUPricingInputTrnDataTable
                ' If no row comes back, dtdbDB(0) throws. ExceptionPolicy then handles it, and the
                ' controls keep the zeros set by Init.
                dtdbDB = FendarenServices.UnitPricingService.GetUnitPricingInputTrnByFundValNSettleDate(v_sFundCode, v_dtValDate, v_dtSettleDt)
                DateEditValueDate.DateTime = dtdbDB(0).qValDate
                cmbFund.SetMyValue(dtdbDB(0).qFundCode)
                CalcEditUnitsCreated.EditValue = dtdbDB(0).UnitsCreated
                CalcEditUnitsReInvest.EditValue = dtdbDB(0).UnitsReInvest
                CalcEditUnitsRedeem.EditValue = dtdbDB(0).UnitsRedeem
                CalcEditUnitsBonus.EditValue = dtdbDB(0).UnitsBonus
                CheckSplit.EditValue = dtdbDB(0).FlagUnitBonus
                CheckUnitOnly.EditValue = dtdbDB(0).FlagUnitOnly
                CheckRedeemUnitOnly.EditValue = dtdbDB(0).FlagRedeemUnitOnly

                CalcEditDollarCreated.EditValue = dtdbDB(0).DollarCreated
                CalcEditDollarReInvest.EditValue = dtdbDB(0).DollarReinvest
                CalcEditDollarRedeem.EditValue = dtdbDB(0).DollarRedeem
                CalcEditDollarBonus.EditValue = dtdbDB(0).DollarBonus
                DateEditSettleDate.DateTime = dtdbDB(0).SettleDate
                CalcEqualCreditAmt.EditValue = dtdbDB(0).EqualCreditAmt
                CalcEqualCreditUnit.EditValue = dtdbDB(0).EqualCreditUnit
                CalcContRedeemAmt.EditValue = dtdbDB(0).ContRedeemAmt
                CalcContRedeemUnit.EditValue = dtdbDB(0).ContRedeemUnit
            Else
                ' Limit branch: identical field mapping against the Limit table, whose reinvest
                ' units column is spelled UnitsReinvest.
                Dim dtdbDB As New DsProGenUp.BoAAAUPricingInputTrnLimitDataTable
                dtdbDB = FendarenServices.UnitPricingService.GetUnitPricingInputTrnLimitByFundByDate(v_dtValDate, v_sFundCode)
                DateEditValueDate.DateTime = dtdbDB(0).qValDate
                cmbFund.SetMyValue(dtdbDB(0).qFundCode)
                CalcEditUnitsCreated.EditValue = dtdbDB(0).UnitsCreated
                CalcEditUnitsReInvest.EditValue = dtdbDB(0).UnitsReinvest
                CalcEditUnitsRedeem.EditValue = dtdbDB(0).UnitsRedeem
                CalcEditUnitsBonus.EditValue = dtdbDB(0).UnitsBonus
                CheckSplit.EditValue = dtdbDB(0).FlagUnitBonus
                CheckUnitOnly.EditValue = dtdbDB(0).FlagUnitOnly
                CheckRedeemUnitOnly.EditValue = dtdbDB(0).FlagRedeemUnitOnly

                CalcEditDollarCreated.EditValue = dtdbDB(0).DollarCreated
                CalcEditDollarReInvest.EditValue = dtdbDB(0).DollarReinvest
                CalcEditDollarRedeem.EditValue = dtdbDB(0).DollarRedeem
                CalcEditDollarBonus.EditValue = dtdbDB(0).DollarBonus
                DateEditSettleDate.DateTime = dtdbDB(0).SettleDate
                CalcEqualCreditAmt.EditValue = dtdbDB(0).EqualCreditAmt
                CalcEqualCreditUnit.EditValue = dtdbDB(0).EqualCreditUnit
                CalcContRedeemAmt.EditValue = dtdbDB(0).ContRedeemAmt
                CalcContRedeemUnit.EditValue = dtdbDB(0).ContRedeemUnit
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    ''' <summary>
    ''' Writes the form as a single-row table. The standard path first looks for an existing record.
    ''' If one exists, the user is asked before overwriting, the update is sent and the service's
    ''' reply is shown. If none exists, the row is added and a fixed message is shown. The Limit
    ''' path has no existence check and always sends an update.
    ''' </summary>
    Private Sub SaveData()
        Try
            If sLimit <> "Limit" Then
                Dim dtdbDB As New DsProGenUp.BoAAAUPricingInputTrnDataTable
                Dim dtdbrowDB As DsProGenUp.BoAAAUPricingInputTrnRow
                Dim dtExist As New DsProGenUp.BoAAAUPricingInputTrnDataTable

                ' The fund key is taken from cmbFund.Text rather than EditValue. The dates make a
                ' round trip through ToString and CDate before the lookup.
                dtExist = FendarenServices.UnitPricingService.GetUnitPricingInputTrnByFundValNSettleDate(cmbFund.Text, CDate(DateEditValueDate.EditValue.ToString), CDate(DateEditSettleDate.EditValue.ToString))
                If dtExist.Rows.Count <> 0 Then
                    ' Answering No saves nothing, but BtnOk_Click still closes the form
                    ' afterwards.
                    If MessageBox.Show("Record already exists and will be overwritten when save", MYLanguage.Str_RecordExist, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then
                        ' NewRow returns an untyped DataRow, and each editor value is converted
                        ' implicitly when it is assigned to the typed columns. A value that cannot
                        ' be converted throws and goes to the policy handler.
                        dtdbrowDB = dtdbDB.NewRow
                        dtdbrowDB.qValDate = DateEditValueDate.DateTime
                        dtdbrowDB.qFundCode = cmbFund.Text
                        dtdbrowDB.UnitsCreated = CalcEditUnitsCreated.EditValue
                        dtdbrowDB.UnitsReInvest = CalcEditUnitsReInvest.EditValue
                        dtdbrowDB.UnitsRedeem = CalcEditUnitsRedeem.EditValue
                        dtdbrowDB.UnitsBonus = CalcEditUnitsBonus.EditValue
                        dtdbrowDB.FlagUnitBonus = CheckSplit.EditValue
                        dtdbrowDB.FlagUnitOnly = CheckUnitOnly.EditValue
                        dtdbrowDB.FlagRedeemUnitOnly = CheckRedeemUnitOnly.EditValue

                        dtdbrowDB.DollarCreated = CalcEditDollarCreated.EditValue
                        dtdbrowDB.DollarReinvest = CalcEditDollarReInvest.EditValue
                        dtdbrowDB.DollarRedeem = CalcEditDollarRedeem.EditValue
                        dtdbrowDB.DollarBonus = CalcEditDollarBonus.EditValue
                        dtdbrowDB.SettleDate = DateEditSettleDate.DateTime
                        dtdbrowDB.EqualCreditAmt = CalcEqualCreditAmt.EditValue
                        dtdbrowDB.EqualCreditUnit = CalcEqualCreditUnit.EditValue
                        dtdbrowDB.ContRedeemAmt = CalcContRedeemAmt.EditValue
                        dtdbrowDB.ContRedeemUnit = CalcContRedeemUnit.EditValue

                        ' Audit stamp: the key-in time comes from the utility service's
                        ' g_dtSysNow, and the user ID comes from the current security principal.
                        dtdbrowDB.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        dtdbrowDB.KeyInBy = SecurityManager.CurrentUser.U_ID

                        dtdbDB.AddBoAAAUPricingInputTrnRow(dtdbrowDB)
                        MsgBox(FendarenServices.UnitPricingService.UpdateUnitPricingInputTrn(dtdbDB))
                    End If
                Else
                    ' New record: the same field mapping as the overwrite branch. Any new field
                    ' must be added to all three row builders in this method.
                    dtdbrowDB = dtdbDB.NewRow
                    dtdbrowDB.qValDate = DateEditValueDate.DateTime
                    dtdbrowDB.qFundCode = cmbFund.Text
                    dtdbrowDB.UnitsCreated = CalcEditUnitsCreated.EditValue
                    dtdbrowDB.UnitsReInvest = CalcEditUnitsReInvest.EditValue
                    dtdbrowDB.UnitsRedeem = CalcEditUnitsRedeem.EditValue
                    dtdbrowDB.UnitsBonus = CalcEditUnitsBonus.EditValue
                    dtdbrowDB.FlagUnitBonus = CheckSplit.EditValue
                    dtdbrowDB.FlagUnitOnly = CheckUnitOnly.EditValue
                    dtdbrowDB.FlagRedeemUnitOnly = CheckRedeemUnitOnly.EditValue

                    dtdbrowDB.DollarCreated = CalcEditDollarCreated.EditValue
                    dtdbrowDB.DollarReinvest = CalcEditDollarReInvest.EditValue
                    dtdbrowDB.DollarRedeem = CalcEditDollarRedeem.EditValue
                    dtdbrowDB.DollarBonus = CalcEditDollarBonus.EditValue
                    dtdbrowDB.SettleDate = DateEditSettleDate.DateTime
                    dtdbrowDB.EqualCreditAmt = CalcEqualCreditAmt.EditValue
                    dtdbrowDB.EqualCreditUnit = CalcEqualCreditUnit.EditValue
                    dtdbrowDB.ContRedeemAmt = CalcContRedeemAmt.EditValue
                    dtdbrowDB.ContRedeemUnit = CalcContRedeemUnit.EditValue

                    dtdbrowDB.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    dtdbrowDB.KeyInBy = SecurityManager.CurrentUser.U_ID

                    dtdbDB.AddBoAAAUPricingInputTrnRow(dtdbrowDB)
                    ' The add call's return value is ignored, and the fixed message is shown as
                    ' soon as the call returns without throwing.
                    FendarenServices.UnitPricingService.AddUnitPricingInput(dtdbDB)
                    MsgBox("Unit Prcing Input Record Added")
                End If
            Else
                Dim dtdbDB As New DsProGenUp.BoAAAUPricingInputTrnLimitDataTable
                Dim dtdbrowDB As DsProGenUp.BoAAAUPricingInputTrnLimitRow

                ' Limit row: same mapping and audit stamp, always sent through the Limit update
                ' call, which replaces the existing row or creates it.
                dtdbrowDB = dtdbDB.NewRow
                dtdbrowDB.qValDate = DateEditValueDate.DateTime
                dtdbrowDB.qFundCode = cmbFund.Text
                dtdbrowDB.UnitsCreated = CalcEditUnitsCreated.EditValue
                dtdbrowDB.UnitsReinvest = CalcEditUnitsReInvest.EditValue
                dtdbrowDB.UnitsRedeem = CalcEditUnitsRedeem.EditValue
                dtdbrowDB.UnitsBonus = CalcEditUnitsBonus.EditValue
                dtdbrowDB.FlagUnitBonus = CheckSplit.EditValue
                dtdbrowDB.FlagUnitOnly = CheckUnitOnly.EditValue
                dtdbrowDB.FlagRedeemUnitOnly = CheckRedeemUnitOnly.EditValue

                dtdbrowDB.DollarCreated = CalcEditDollarCreated.EditValue
                dtdbrowDB.DollarReinvest = CalcEditDollarReInvest.EditValue
                dtdbrowDB.DollarRedeem = CalcEditDollarRedeem.EditValue
                dtdbrowDB.DollarBonus = CalcEditDollarBonus.EditValue
                dtdbrowDB.SettleDate = DateEditSettleDate.DateTime
                dtdbrowDB.EqualCreditAmt = CalcEqualCreditAmt.EditValue
                dtdbrowDB.EqualCreditUnit = CalcEqualCreditUnit.EditValue
                dtdbrowDB.ContRedeemAmt = CalcContRedeemAmt.EditValue
                dtdbrowDB.ContRedeemUnit = CalcContRedeemUnit.EditValue
                dtdbrowDB.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                dtdbrowDB.KeyInBy = SecurityManager.CurrentUser.U_ID

                dtdbDB.AddBoAAAUPricingInputTrnLimitRow(dtdbrowDB)
                MsgBox(FendarenServices.UnitPricingService.UpdateUnitPricingInputTrnLimit(dtdbDB))
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


#End Region


    ''' <summary>
    ''' ApplyUIText must run after InitializeComponent, because it sets text on controls that
    ''' InitializeComponent creates.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.

        lblFundCodeDesc.Text = ""
    End Sub

    ''' <summary>
    ''' Applies captions and super tips from the language object. The remarks label and the
    ''' settlement date tip body are fixed English text that describe the 01-Jan-3000 settlement
    ''' date convention.
    ''' </summary>
    Private Sub ApplyUIText()
        Dim dtMyLang As Class_EN_US = MYLanguage
        LblValueDate.Text = dtMyLang.Lbl_ValueDate
        LblFundCode.Text = dtMyLang.Lbl_FundCode
        LblUnitsCreated.Text = dtMyLang.Lbl_UnitsCreated
        LblUnitsReInvest.Text = dtMyLang.Lbl_UnitsReInvest
        LblUnitsRedeem.Text = dtMyLang.Lbl_UnitsRedeem
        LblUnitsBonus.Text = dtMyLang.Lbl_UnitsBonus

        LblDollarCreated.Text = dtMyLang.Lbl_DollarCreated
        LblDollarReInvest.Text = dtMyLang.Lbl_DollarReinvest
        LblDollarRedeem.Text = dtMyLang.Lbl_DollarRedeem
        LblDollarBonus.Text = dtMyLang.Lbl_DollarBonus

        lblRemarks.Text = "(+) sign units and amount: Default sign for ALL Creation/Reinvest/Redeem/Bonus" & vbCrLf & "(-) sign units and amount: Reversal for ALL Creation/Reinvest/Redeem/Bonus" &
           vbCrLf & "* Settlement Date: Set as 01-Jan-3000 if Settlement Date follows default Units Creation/Cancellatiion Settlement Lag setting in Parameter Tab"
        LblSettleDt.Text = dtMyLang.Lbl_SettleDate

        LblEqualCreditAmt.Text = dtMyLang.Lbl_EqualCreditAmt
        LblEqualCreditUnit.Text = dtMyLang.Lbl_EqualCreditUnit
        LblContRedeemAmt.Text = dtMyLang.Lbl_ContRedeemAmt
        LblContRedeemUnit.Text = dtMyLang.Lbl_ContRedeemUnit

        BtnOk.Text = dtMyLang.Btn_Save

        Me.Text = dtMyLang.Hdr_UnitPricingTranInput
        LblTitle.Text = dtMyLang.Hdr_UnitPricingTranInput

        grpUPTDetails.Text = dtMyLang.Hdr_UnitPricingTrnDet
        GrpControlUnits.Text = dtMyLang.Hdr_Units
        GrpControlDollar.Text = dtMyLang.Hdr_Dollar

        CheckSplit.Text = dtMyLang.Str_BonusSplit
        CheckUnitOnly.Text = dtMyLang.Str_UnitOnly
        CheckRedeemUnitOnly.Text = dtMyLang.Str_RedeemUnitOnly

        BtnOk.SuperTip = GetSuperTips(dtMyLang.Stt_Save, dtMyLang.Stc_Save)
        DateEditValueDate.SuperTip = GetSuperTips(dtMyLang.Stt_ValueDate, dtMyLang.Stc_ValueDate)
        cmbFund.SuperTip = GetSuperTips(dtMyLang.Stt_FundCode, dtMyLang.Stc_FundCode)
        CalcEditUnitsCreated.SuperTip = GetSuperTips(dtMyLang.Stt_UnitsCreated, dtMyLang.Stc_UnitCreated)
        CalcEditUnitsReInvest.SuperTip = GetSuperTips(dtMyLang.Stt_UnitReInvest, dtMyLang.Stc_UnitReInvest)
        CalcEditUnitsRedeem.SuperTip = GetSuperTips(dtMyLang.Stt_UnitRedeem, dtMyLang.Stc_UnitRedeem)
        CalcEditUnitsBonus.SuperTip = GetSuperTips(dtMyLang.Stt_UnitBonus, dtMyLang.Stc_UnitBonus)

        CalcEditDollarCreated.SuperTip = GetSuperTips(dtMyLang.Stt_DollarCreated, dtMyLang.Stc_DollarCreated)
        CalcEditDollarReInvest.SuperTip = GetSuperTips(dtMyLang.Stt_DollarReInvest, dtMyLang.Stc_DollarReInvest)
        CalcEditDollarRedeem.SuperTip = GetSuperTips(dtMyLang.Stt_DollarRedeem, dtMyLang.Stc_DollarRedeem)
        CalcEditDollarBonus.SuperTip = GetSuperTips(dtMyLang.Stt_DollarBonus, dtMyLang.Stc_DollarBonus)

        CalcEqualCreditAmt.SuperTip = GetSuperTips(dtMyLang.Stt_EqualCreditAmt, dtMyLang.Stc_EqualCreditAmt)
        CalcEqualCreditUnit.SuperTip = GetSuperTips(dtMyLang.Stt_EqualCreditUnit, dtMyLang.Stc_EqualCreditUnit)
        CalcContRedeemAmt.SuperTip = GetSuperTips(dtMyLang.Stt_ContRedeemAmt, dtMyLang.Stc_ContRedeemAmt)
        CalcContRedeemUnit.SuperTip = GetSuperTips(dtMyLang.Stt_ContRedeemUnit, dtMyLang.Stc_ContRedeemUnit)

        CheckSplit.SuperTip = GetSuperTips(dtMyLang.Stt_BonusSplit, dtMyLang.Stc_BonusSplit)
        CheckUnitOnly.SuperTip = GetSuperTips(dtMyLang.Stt_UnitOnly, dtMyLang.Stc_UnitOnly)
        CheckRedeemUnitOnly.SuperTip = GetSuperTips(dtMyLang.Stt_UnitOnly, dtMyLang.Stc_UnitOnly)

        DateEditSettleDate.SuperTip = GetSuperTips(dtMyLang.Stt_SettlementDate, "Actual Settlement Date for Creation/Cancellation." & vbCrLf & "Set as 01-01-3000 such that settlement date will be automated based on default Units Creation/Cancellation Settlement Lag setting in Parameter tab.")
        ' Clearing the local variable only drops this method's reference to the language object.
        dtMyLang = Nothing
    End Sub

    ''' <summary>
    ''' Shared by both check boxes. Unit-only zeroes the created, reinvest and bonus amounts but not
    ''' the redeem amount. Redeem-unit-only zeroes the reinvest, redeem and bonus amounts.
    ''' </summary>
    Private Sub CheckUnitOnly_CheckedChanged(sender As Object, e As EventArgs) Handles CheckUnitOnly.CheckedChanged, CheckRedeemUnitOnly.CheckedChanged
        Try
            If CheckUnitOnly.EditValue = True Then

                CalcEditDollarCreated.EditValue = 0.0F
                CalcEditDollarReInvest.EditValue = 0.0F

                CalcEditDollarBonus.EditValue = 0.0F
                ' Only the unit-only box re-enables the dollar group. The redeem block runs after
                ' it, so with unit-only off and redeem-unit-only on the group ends up disabled,
                ' and it is enabled only when both boxes are clear.
                GrpControlDollar.Enabled = False
            Else
                GrpControlDollar.Enabled = True
            End If

            If CheckRedeemUnitOnly.EditValue = True Then


                CalcEditDollarReInvest.EditValue = 0.0F
                CalcEditDollarRedeem.EditValue = 0.0F
                CalcEditDollarBonus.EditValue = 0.0F
                GrpControlDollar.Enabled = False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Shows the selected fund code in the description label. The label is cleared when the value
    ''' is empty or Nothing, because in Visual Basic Nothing compares equal to an empty string.
    ''' </summary>
    Private Sub cmbFund_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFund.EditValueChanged
        Try

            If cmbFund.EditValue <> "" And Not cmbFund.EditValue Is Nothing Then
                lblFundCodeDesc.Text = cmbFund.EditValue
            Else
                lblFundCodeDesc.Text = ""
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
