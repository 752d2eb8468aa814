' Drives the bond pages of the stock wizard. For a new security it blanks every bond editor to
' defaults; for an existing one it fills them from the bond service using the code in
' CmbStockCode. LoadBnd runs InitializeBond and then unlocks the stock code. LoadEditBondData also
' reads the top holding and the latest rating per agency, and saves the loaded maturity, LCD, NCD
' and callable dates in form-level fields. Event handlers keep the valuation method in step with
' the bond type and the rebate rate in step with the rebatable flag. Each routine sends exceptions
' to ExceptionPolicy under "PresentationPolicy" and rethrows only when the policy returns True.
Imports DevExpress.Printing.Core.Native
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGauges.Core.Model
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFBond
Imports FendarenServiceRef.RS_RadarBond
Imports FendarenCommonLib

Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Control"

    ''' <summary>
    ''' sender is typed Object, so Text, ShowPopup and the LoadCMB argument are late-bound. When the
    ''' user has typed text, this hands the combo and that text to LoadCMB and reopens the
    ''' drop-down.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)

        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text, Nothing)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Prepares the form for entering a new bond.
    ''' </summary>
    Private Sub LoadBnd()

        Try
            InitializeBond()

            txtBndStockCode.Properties.ReadOnly = False
            ' The rate stays disabled until the rebatable flag reaches index 1 in the handler at
            ' the end of this class.
            calBndRebatableRate.Enabled = False ' True if Rebatable = TRUE

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Clears each bond editor. Code fields get "N/A", numeric fields 0, dates Today and flag
    ''' combos -1, which means no selection.
    ''' </summary>
    Private Sub InitializeBond()

        Try
            txtBndStockCode.Enabled = True
            txtBndStockCode.Text = ""
            txtBndStockName.Text = ""
            txtBndDescription.Text = ""
            CmbBndIssuerCode.EditValue = ""
            TxtBndIssuedSize.EditValue = ""
            CmbBndAccType.EditValue = ""
            CmbBndKLSESector.EditValue = ""
            CmbBndIntSector.EditValue = ""
            CmbBndCurCode.EditValue = ""
            CmbBndAssetClass.EditValue = ""
            CmbBndComplianceAssetClass.EditValue = ""
            CmbBndCommAssetClass.EditValue = ""
            CmbBndCountryID.EditValue = ""
            CmbBndIDSource.EditValue = ""
            txtLocalStockCode.Text = "N/A"
            txtBndFacilityCode.Text = "N/A"
            txtBndISINCode.Text = ""
            CmbBndListedTrade.SelectedIndex = -1
            CmbBndIslamicFlag.SelectedIndex = -1
            CmbBndRebatableFlag.SelectedIndex = -1
            calBndRebatableRate.EditValue = ""
            txtBndFrequency.Text = 0
            txtBndCoupon.Text = 0
            dtBndMaturityDate.DateTime = Today
            dtpEffectiveMaturity.DateTime = Today
            txtBndLCDAdjustment.Text = 0
            txtBndNCDAdjustment.Text = 0
            dtBndLCD.DateTime = Today
            dtBndNCD.DateTime = Today
            dtBndLCD.Enabled = True
            dtBndNCD.Enabled = True
            dtBndMaturityDateNCD.DateTime = Today
            dtBndCallableDate.DateTime = Today
            CmbBndStockCycle.EditValue = ""
            txtBndCustodianAdd.Text = ""
            txtBndSpread.Text = 0
            CmbBndHolidayBasis.SelectedIndex = -1
            CmbBndExcelBasis.SelectedIndex = -1
            txtBndCreditScore.Text = 0
            CmbBndSpecVal.SelectedIndex = -1
            CmbBndForeignStock.SelectedIndex = -1
            CmbBndRatingAgency.EditValue = ""
            CmbBndSecuredFlag.SelectedIndex = -1
            CmbBndBondType.EditValue = ""
            CmbBndCustodian.EditValue = ""
            CmbBndTrustee.EditValue = ""
            ' Bond type was just set to "", so this looks up the "BND" valuation method for an
            ' empty type. The bond type handler ignores empty text, so only this call sets the
            ' default.
            CmbBndValMethod.SetMyValue(FendarenServices.SDFTranService.GetValuationMethod("BND", CmbBndBondType.EditValue.ToString))
            ' Index 1 is the "COUPONONLY" entry, matching the mapping used in LoadEditBondData.
            CmbIndexType.SelectedIndex = 1
            CMBBndIndexCode.SetMyValue("N/A")
            CMBBNDIndexCalcCode.SelectedIndex = 0
            TxtBNDBaseIVal.Text = 0
            ' 1-Jan-1900 marks "no issue date", the same value LoadEditBondData uses when
            ' IssueDate is DBNull.
            DtpBNDIssueDt.DateTime = ClassCommonLib.ConvertStrToDate("1-Jan-1900")
            CmbVariationType.SelectedIndex = 0
            txtBndSpread.Text = 0
            CmbBNDBenchmark.SetMyValue("N/A")
            CmbStECLRating.EditValue = 0
            CmbStECLRating.SetMyValue("4")
            CmbCollateralType.SetMyValue("N/A")
            txtLocalStockCode.Text = "N/A"

            'Finally Release The Flag - True: Can modify False: Can Not modify
            txtBndStockCode.Properties.ReadOnly = False

            ' When mode index 0 runs with stock creation approval on, the declare combo is locked
            ' and keeps its current selection. Otherwise it is unlocked and cleared.
            If RadioGrpMode.SelectedIndex = 0 And m_bStockCreationApproval = True Then
                CmbBndDeclare.Enabled = False
            Else
                CmbBndDeclare.Enabled = True
                CmbBndDeclare.SelectedIndex = -1
            End If

            CmbECLStage.SelectedIndex = -1

            ' Resets the tab captions to plain text; edit loading appends the stock code to them.
            BondMainPage.Text = MYLanguage.Str_BondSecurity
            BondP2.Text = MYLanguage.Str_BondSecOtherDetails
            BondP3.Text = MYLanguage.Str_BondSecOtherMoreDetails
            BondP4.Text = MYLanguage.Str_BondSecAgencyRatingDetails


        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Uses the displayed Text, not EditValue, to look up the valuation method for the chosen bond
    ''' type.
    ''' </summary>
    Private Sub CmbBndBondType_EditValueChanged(sender As Object, e As EventArgs) _
            Handles CmbBndBondType.EditValueChanged
        Try
            If CmbBndBondType.Text.Length <> 0 Then
                CmbBndValMethod.SetMyValue(FendarenServices.SDFTranService.GetValuationMethod("BND", CmbBndBondType.Text.ToString))
            End If


        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try

    End Sub

#End Region

#Region "Method - Load Data For Edit"

    ''' <summary>
    ''' Loads the bond view row for the selected stock. If the view returns no rows, the first (0)
    ''' index raises an exception before any editor is touched, and the catch handles it.
    ''' </summary>
    Private Sub LoadEditBondData()

        Try
            ' The New instances are replaced by the service results. The position table is only
            ' checked for whether it has any row.
            Dim myBNDSdf As New dsSDFBond.viewaaBNDSecuritySDFDataTable
            myBNDSdf = FendarenServices.SDFBondService.GetBndSecuritysByStockCodeView(CmbStockCode.EditValue.ToString)
            Dim myBndPos As New dsProBndFo.BoAAAPositionMstHstDataTable
            myBndPos = FendarenServices.RadarBondService.GetTop1HoldingbyStock(CmbStockCode.EditValue.ToString)

            Dim myBndRatingPDF As New dsSDFBond.aaBNDSecurityRatingPDFDataTable
            Dim myBndRatingPDFNew As New dsSDFBond.aaBNDSecurityRatingPDFDataTable

            Dim myAgency As New dsSDFBond.aaBndRatingAgencySdfDataTable

            'check if new ratingagency is input through import
            CheckNewAgencyForSecurityRating(myBNDSdf(0).RatingAgency, myBNDSdf(0).qRank)

            myAgency = FendarenServices.SDFBondService.GetAllAgency()
            ' Each agency's latest-date ratings for this stock are merged into one grid table. For
            ' example, three agencies returning one row each gives three grid rows.
            For i = 0 To myAgency.Rows.Count - 1
                myBndRatingPDFNew = FendarenServices.SDFBondService.GetLatestDateRatingByStockCodeNAgency(CmbStockCode.EditValue.ToString, myAgency.Rows(i).Item("Agency"))
                myBndRatingPDF.Merge(myBndRatingPDFNew)
            Next

            gcAgency.DataSource = myBndRatingPDF

            txtBndStockCode.Text = myBNDSdf(0).qStockCode
            txtBndStockName.Text = myBNDSdf(0).StockName
            txtBndDescription.Text = myBNDSdf(0).Description
            CmbBndIssuerCode.SetMyValue(myBNDSdf(0).qIssuerCode.ToString)
            TxtBndIssuedSize.EditValue = myBNDSdf(0).IssuedSize
            CmbBndAccType.SetMyValue(myBNDSdf(0).qAssetAccType.ToString)
            CmbBndKLSESector.SetMyValue(myBNDSdf(0).qKLSESector.ToString)
            CmbBndIntSector.SetMyValue(myBNDSdf(0).qIntSector.ToString)
            CmbBndCurCode.SetMyValue(myBNDSdf(0).StockCurrency.ToString)
            CmbBndAssetClass.SetMyValue(myBNDSdf(0).qAssetClass.ToString)
            CmbBndComplianceAssetClass.SetMyValue(myBNDSdf(0).ComplianceAssetClass)
            CmbBndCommAssetClass.SetMyValue(myBNDSdf(0).qCommAssetClass)
            CmbBndCountryID.SetMyValue(myBNDSdf(0).qCountryID.ToString)
            CmbBndIDSource.SetMyValue(myBNDSdf(0).IDSource.ToString)
            txtBndFacilityCode.Text = myBNDSdf(0).FacilityCode
            txtBndISINCode.Text = myBNDSdf(0).ISINCode
            txtLocalStockCode.Text = myBNDSdf(0).LocalStockCode
            ' Stored flag values are used directly as combo indexes, so they must match the item
            ' order.
            CmbBndListedTrade.SelectedIndex = myBNDSdf(0).ListedFlag
            CmbBndIslamicFlag.SelectedIndex = myBNDSdf(0).IslamicFlag

            ' Inactive = 99 locks and blanks the declare combo. Any other value becomes the
            ' selected index.
            If myBNDSdf(0).Inactive = 99 Then
                CmbBndDeclare.Enabled = False
                CmbBndDeclare.SelectedIndex = -1
            Else
                CmbBndDeclare.Enabled = True
                CmbBndDeclare.SelectedIndex = myBNDSdf(0).Inactive
            End If

            ' The flag is set before the rate is loaded. If the change handler zeroes the rate for
            ' index 0, the stored rate assigned next still wins.
            If myBNDSdf(0).RebatableFlag = True Then
                CmbBndRebatableFlag.SelectedIndex = 1
            Else
                CmbBndRebatableFlag.SelectedIndex = 0
            End If
            calBndRebatableRate.EditValue = myBNDSdf(0).RebateFeeRate
            txtBndFrequency.Text = myBNDSdf(0).Frequency
            txtBndCoupon.EditValue = myBNDSdf(0).Coupon
            dtBndMaturityDate.DateTime = myBNDSdf(0).MaturityDate
            dtBndCallableDate.DateTime = myBNDSdf(0).CallableDate
            dtpEffectiveMaturity.DateTime = myBNDSdf(0).EffectiveMaturity
            ' The loaded dates are kept here apart from the editors, which the user can change.
            dtMaturityDateb4Chg = myBNDSdf(0).EffectiveMaturity

            txtBndLCDAdjustment.Text = myBNDSdf(0).LCDAdj
            txtBndNCDAdjustment.Text = myBNDSdf(0).NCDAdj
            dtBndLCD.DateTime = myBNDSdf(0).LCD
            dtLCDb4Change = myBNDSdf(0).LCD

            dtBndNCD.DateTime = myBNDSdf(0).NCD
            dtNCDb4Change = myBNDSdf(0).NCD

            ' Once the top-holding query returns any row, LCD and NCD are locked.
            If myBndPos.Rows.Count > 0 Then
                dtBndLCD.Enabled = False
                dtBndNCD.Enabled = False
            Else
                dtBndLCD.Enabled = True
                dtBndNCD.Enabled = True
            End If

            dtBndMaturityDateNCD.DateTime = myBNDSdf(0).MaturityDate4NCD
            dtCallableDateb4Chg = myBNDSdf(0).CallableDate
            txtBndCustodianAdd.Text = myBNDSdf(0).BndCustAdd1
            txtBndSpread.Text = myBNDSdf(0).Spread
            CmbBndStockCycle.SetMyValue(myBNDSdf(0).StockCycle.ToString)

            ' HolBasis is stored one lower than the combo index: -1 selects index 0 and 0 selects
            ' index 1.
            CmbBndHolidayBasis.SelectedIndex = myBNDSdf(0).HolBasis + 1
            CmbBndExcelBasis.SelectedIndex = myBNDSdf(0).ExcelBasis

            txtBndCreditScore.Text = myBNDSdf(0).CreditScore
            ' Int rounds the stored value down to a whole number before it is used as an index.
            CmbBndSpecVal.SelectedIndex = Int(myBNDSdf(0).SpecialValuation)
            CmbBndForeignStock.SelectedIndex = myBNDSdf(0).ForeignStock
            CmbBndRatingAgency.SetMyValue(myBNDSdf(0).RatingAgency.ToString)

            CmbBndSecuredFlag.SelectedIndex = myBNDSdf(0).SecuredFlag
            CmbBndBondType.SetMyValue(myBNDSdf(0).qBondType)
            CmbBndCustodian.SetMyValue(myBNDSdf(0).BndCustodian)
            CmbBndTrustee.SetMyValue(myBNDSdf(0).TrusteeOrArranger)

            ' Takes the method from the general security record, not the bond view. Because it
            ' runs after the bond type is set, any default lookup that setting the type triggers
            ' is overwritten by the stored method.
            CmbBndValMethod.SetMyValue(FendarenServices.SDFTranService.GetSecurityByStockCode(CmbStockCode.EditValue.ToString)(0).ValMethod)

            ' The comparison ignores case. Any other text, including empty, selects index 0.
            If myBNDSdf(0).IndexType.ToUpper = "COUPONONLY" Then
                CmbIndexType.SelectedIndex = 1
            Else
                CmbIndexType.SelectedIndex = 0
            End If
            CMBBndIndexCode.SetMyValue(myBNDSdf(0).qIndexCode)
            CMBBNDIndexCalcCode.Text = myBNDSdf(0).IndexCalcCode
            TxtBNDBaseIVal.Text = CDbl(myBNDSdf(0).BaseIndexValue)
            ' Falls back to 1-Jan-1900 when IssueDate is DBNull.
            DtpBNDIssueDt.DateTime = IIf(IsDBNull(myBNDSdf(0).IssueDate), ClassCommonLib.ConvertStrToDate("1-Jan-1900"), myBNDSdf(0).IssueDate)
            CmbVariationType.Text = myBNDSdf(0).CouponVariationType
            CmbBNDBenchmark.SetMyValue(myBNDSdf(0).qBenchmarkCode)

            CmbStECLRating.SetMyValue(myBNDSdf(0).StECLRating)

            ' ECLStage is stored 1-based: stage 1 selects index 0, and 0 gives -1, meaning no
            ' selection.
            CmbECLStage.SelectedIndex = myBNDSdf(0).ECLStage - 1

            CmbCollateralType.SetMyValue(myBNDSdf(0).CollateralTypeID)

            ' Runs the validation provider over the just-loaded values.
            dvpBndMain.Validate()

            ' An existing bond's code cannot be changed while editing.
            txtBndStockCode.Enabled = False


            ' Captions gain the code and name. For example, code B1 named Alpha gives "<caption> :
            ' B1 - Alpha".
            BondMainPage.Text = MYLanguage.Str_BondSecurity & " :  " & myBNDSdf(0).qStockCode & " - " & myBNDSdf(0).StockName
            BondP2.Text = MYLanguage.Str_BondSecOtherDetails & " :    " & myBNDSdf(0).qStockCode
            BondP3.Text = MYLanguage.Str_BondSecOtherMoreDetails & " :    " & myBNDSdf(0).qStockCode
            BondP4.Text = MYLanguage.Str_BondSecAgencyRatingDetails & " :    " & myBNDSdf(0).qStockCode


        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try

    End Sub

#End Region

#Region "Method- Enable/Disable Rebatable Rate"
    ''' <summary>
    ''' Ties the rebate rate editor to the rebatable flag, where index 1 means rebatable.
    ''' </summary>
    Private Sub CmbBndRebatableFlag_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles CmbBndRebatableFlag.SelectedIndexChanged

        Try
            If CmbBndRebatableFlag.SelectedIndex = 1 Then
                calBndRebatableRate.Enabled = True ' True if Rebatable = TRUE
            Else
                calBndRebatableRate.Enabled = False ' True if Rebatable = TRUE
                ' Any other index, including -1 after InitializeBond, disables the rate and zeroes
                ' it.
                calBndRebatableRate.EditValue = 0
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try


    End Sub
#End Region

End Class
