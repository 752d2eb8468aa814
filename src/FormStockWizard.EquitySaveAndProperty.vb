' Partial form logic for the stock wizard that loads and saves equity and property securities,
' plus the initial setup for derivatives. The load methods fetch two rows by stock code, the
' general security row and the product-specific row, and copy their fields into the controls. The
' save methods reverse this: they fill both rows from the controls and send the two tables
' together in one service call. For equity, RadioGrpMode index 1 edits rows fetched from the
' service, while index 0 builds new rows and adds them to empty tables. Every method passes
' exceptions to ExceptionPolicy under "PresentationPolicy" and rethrows only when the policy asks
' for it.
Imports FendarenServiceRef


Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Methods Equity"
    'Equity
    Private Sub LoadEditEQTData()
        ' Fills the equity pages for the code shown in CmbStockCode. Fields are copied only when
        ' both the security table and the equity table return rows, and only the first row of each
        ' is used. Otherwise the controls keep whatever they already held.
        Try
            ' The new empty table is only a placeholder, because the service result replaces it on
            ' the next line.
            Dim dsCheckStock As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            dsCheckStock = FendarenServices.SDFTranService.GetSecurityByStockCode(Me.CmbStockCode.Text)

            Dim dsEqtSecurityPdf As New RS_SDFEquity.dsSDFEquity.aaEqtSecurityPdfDataTable
            dsEqtSecurityPdf = FendarenServices.SDFEquityService.GetEqtSecurityByStockCode(Me.CmbStockCode.Text)

            ' Because the operator is And, both row counts are always evaluated, and both must be
            ' positive.
            If dsEqtSecurityPdf.Rows.Count > 0 And dsCheckStock.Rows.Count > 0 Then
                ' The code box gets the stored equity link rather than the stock code, while the
                ' page captions further down use qStockCode.
                Me.txtEqtStockCode.Text = dsCheckStock(0).qEqtLink
                Me.cmbEqtValMethod.Text = dsCheckStock(0).ValMethod
                Me.txtEqtStockName.Text = dsCheckStock(0).StockName
                Me.txtEqtDescription.Text = dsCheckStock(0).Description
                Me.TxtEqtIssuedSize.Text = CStr(dsCheckStock(0).IssuedSize)
                Me.CmbEqtIssuerCode.SetMyValue(dsCheckStock(0).qIssuerCode)
                ' Numeric lookup keys such as sector, cycle and ID source are turned into strings
                ' before being handed to SetMyValue.
                Me.CmbEqtKLSESector.SetMyValue(CType(dsCheckStock(0).qKLSESector, String))
                Me.CmbEqtIntSector.SetMyValue(CType(dsCheckStock(0).qIntSector, String))
                Me.CmbEqtAccType.SetMyValue(dsCheckStock(0).qAssetAccType)
                Me.CmbEqtCurCode.SetMyValue(dsCheckStock(0).StockCurrency)
                Me.CmbEqtAssetClass.SetMyValue(dsCheckStock(0).qAssetClass)
                Me.CmbEqtComplianceAssetClass.SetMyValue(dsCheckStock(0).ComplianceAssetClass)
                Me.CmbEqtCommAssetClass.SetMyValue(dsCheckStock(0).qCommAssetClass)


                Me.CmbEqtStockType.SetMyValue(dsEqtSecurityPdf(0).qStockType)
                Me.CmbEqtStockCycle.SetMyValue(CType(dsCheckStock(0).StockCycle, String))
                Me.CmbEqtCountryID.SetMyValue(dsCheckStock(0).qCountryID)
                Me.CmbEqtIDSource.SetMyValue(CType(dsCheckStock(0).IDSource, String))
                Me.dtEqtMaturityDate.DateTime = dsEqtSecurityPdf(0).MaturityDate
                Me.txtEqtISINCode.Text = dsCheckStock(0).ISINCode
                ' Stored flag values are used directly as combo indexes, so a stored 1 selects the
                ' second item; the save path writes SelectedIndex back the same way.
                Me.CmbEqtListedTrade.SelectedIndex = dsCheckStock(0).ListedFlag
                Me.CmbEqtIslamicFlag.SelectedIndex = dsCheckStock(0).IslamicFlag
                ' A value of 99 is what SaveEQT writes for a new stock when
                ' m_bStockCreationApproval is set. In that case the status combo is cleared and
                ' locked; any other value, 0 to 2, becomes the selected index.
                If dsCheckStock(0).Inactive = 99 Then
                    CmbEqtDecla.Enabled = False
                    Me.CmbEqtDecla.SelectedIndex = -1
                Else
                    CmbEqtDecla.Enabled = True
                    Me.CmbEqtDecla.SelectedIndex = dsCheckStock(0).Inactive
                End If
                Me.txtEqtPaidUpCap.Text = CStr(dsEqtSecurityPdf(0).PaidUpCapital)
                ' The boolean flag maps to index 1 for True and 0 for False, and SaveEQT applies
                ' the reverse mapping.
                If dsCheckStock(0).RebatableFlag = True Then
                    Me.CmbEqtRebatableFlag.SelectedIndex = 1
                Else
                    Me.CmbEqtRebatableFlag.SelectedIndex = 0
                End If
                Me.calEqtRebatableRate.Text = dsCheckStock(0).RebateFeeRate.ToString

                ' Stored codes map to indexes EQT=0, UT=1 and IUT=2, and any unknown code falls
                ' back to 0. For example, a stored "IUT" selects 2, and SaveEQT's Else branch then
                ' writes "IUT" back.
                Select Case dsEqtSecurityPdf(0).UnitTrust
                    Case "EQT"
                        Me.CmbEqtUnitTrust.SelectedIndex = 0
                    Case "UT"
                        Me.CmbEqtUnitTrust.SelectedIndex = 1
                    Case "IUT"
                        Me.CmbEqtUnitTrust.SelectedIndex = 2
                    Case Else
                        Me.CmbEqtUnitTrust.SelectedIndex = 0
                End Select
                Me.CmbEqtBoard.SetMyValue(dsEqtSecurityPdf(0).Board)
                Me.txtEqtTranCall.Text = CType(dsEqtSecurityPdf(0).TranCall, String)

                Me.CmbEqtStockExchange.SetMyValue(dsEqtSecurityPdf(0).Exchange)
                Me.txtEqtOC1.Text = dsEqtSecurityPdf(0).OtherCode1
                Me.txtEqtOC2.Text = dsEqtSecurityPdf(0).OtherCode2

                Me.CmbEqtForeignStock.SelectedIndex = dsEqtSecurityPdf(0).ForeignStock

                Me.CmbEqtLowerCostMV.SelectedIndex = dsCheckStock(0).LowCostMV

                Me.calEqtExePrice.Text = CStr(dsEqtSecurityPdf(0).ExercisePrice)
                Me.TxtEqtLotRoundingOverwrite.Text = CStr(dsEqtSecurityPdf(0).LotRoundingOverwrite)
                ' Par value is shown with four decimals, so 0.5 displays as "0.5000", and SaveEQT
                ' parses this text back to Double.
                Me.txtEqtParValue.Text = FormatNumber(dsEqtSecurityPdf(0).ParVal, 4)
                Me.dtEqtExeDate.DateTime = dsEqtSecurityPdf(0).ExerciseDate
                Me.txtEqtCusAddDesc.EditValue = dsEqtSecurityPdf(0).EqtCustAddDesc

                ' Validation runs only after every field is filled. The code box is then disabled
                ' so an edit cannot change the key.
                Me.dvpEqtMain.Validate()
                Me.txtEqtStockCode.Enabled = False

                ' Both page captions show the localized title followed by the code and the name.
                Me.EquityMainPage.Text = MYLanguage.Str_EquitySecurity + " :    " + dsCheckStock(0).qStockCode + " - " + dsCheckStock(0).StockName
                Me.EquityP2.Text = MYLanguage.Str_EquitySecOtherDetails + " :    " + dsCheckStock(0).qStockCode + " - " + dsCheckStock(0).StockName

                BtnMapStock.Visible = True
            End If
        Catch ex As Exception
            ' The policy decides whether the error propagates; if it does not, the form simply
            ' stays partly filled.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Function SaveEQT() As Boolean
        Try
            ' The result stays False unless the service call at the end is reached, including when
            ' a handled exception skips that call.
            SaveEQT = False
            Dim dsEqtSecurityPdf As New RS_SDFTran.dsSDFEquity.aaEqtSecurityPdfDataTable
            Dim EqtPdfRow As RS_SDFTran.dsSDFEquity.aaEqtSecurityPdfRow
            ' In edit mode (index 1), the first existing equity row is fetched through
            ' SDFTranService and changed in place. In new mode, a detached row is created and only
            ' added to the table after all its fields are set.
            If Me.RadioGrpMode.SelectedIndex = 1 Then
                dsEqtSecurityPdf = FendarenServices.SDFTranService.GetEqtSecurityByStockCode(Me.txtEqtStockCode.Text)
                EqtPdfRow = dsEqtSecurityPdf(0)
            Else
                EqtPdfRow = dsEqtSecurityPdf.NewaaEqtSecurityPdfRow
            End If
            ' Combo values are read through EditValue.ToString, so each combo must have a value;
            ' text boxes are converted from their displayed text.
            EqtPdfRow.qEqtLink = Me.txtEqtStockCode.EditValue.ToString
            EqtPdfRow.PaidUpCapital = CType(Me.txtEqtPaidUpCap.Text, Double)
            ' This reverses the mapping in LoadEditEQTData. Every index other than 0 or 1,
            ' including -1 when nothing is selected, becomes "IUT".
            If Me.CmbEqtUnitTrust.SelectedIndex = 0 Then
                EqtPdfRow.UnitTrust = "EQT"
            ElseIf Me.CmbEqtUnitTrust.SelectedIndex = 1 Then
                EqtPdfRow.UnitTrust = "UT"
            Else
                EqtPdfRow.UnitTrust = "IUT"
            End If
            EqtPdfRow.qStockType = Me.CmbEqtStockType.EditValue.ToString
            EqtPdfRow.Board = Me.CmbEqtBoard.EditValue.ToString
            ' Text conversions here follow the column types: Int16 for TranCall, Decimal for lot
            ' rounding and Double for the capital, price and par values.
            EqtPdfRow.TranCall = CType(Me.txtEqtTranCall.Text, Int16)

            EqtPdfRow.Exchange = Me.CmbEqtStockExchange.EditValue.ToString
            EqtPdfRow.OtherCode1 = txtEqtOC1.Text
            EqtPdfRow.OtherCode2 = txtEqtOC2.Text
            EqtPdfRow.ForeignStock = CType(Me.CmbEqtForeignStock.SelectedIndex, Int16)

            EqtPdfRow.ExercisePrice = CType(Me.calEqtExePrice.EditValue, Double)
            EqtPdfRow.LotRoundingOverwrite = CType(Me.TxtEqtLotRoundingOverwrite.Text, Decimal)

            EqtPdfRow.ExerciseDate = Me.dtEqtExeDate.DateTime
            EqtPdfRow.ParVal = CType(Me.txtEqtParValue.Text, Double)

            EqtPdfRow.MaturityDate = Me.dtEqtMaturityDate.DateTime

            EqtPdfRow.EqtCustAddDesc = Me.txtEqtCusAddDesc.Text
            ' Only a new row needs adding, because a fetched row already belongs to its table.
            If Me.RadioGrpMode.SelectedIndex = 0 Then
                dsEqtSecurityPdf.Rows.Add(EqtPdfRow)
            End If

            ' The general security row follows the same pattern as the equity row: fetched and
            ' edited in mode 1, created and added in mode 0.
            Dim dsSecurity As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            Dim SecuRow As RS_SDFTran.dsSDFTran.aaAAASecuritySdfRow
            If Me.RadioGrpMode.SelectedIndex = 1 Then
                dsSecurity = FendarenServices.SDFTranService.GetSecurityByStockCode(Me.txtEqtStockCode.Text)
                SecuRow = dsSecurity(0)
            Else
                SecuRow = dsSecurity.NewaaAAASecuritySdfRow
            End If


            ' The stock code and the equity link are both the trimmed code. The bond, cash,
            ' derivative and unit trust links are set to "N/A", and the product type is "EQT".
            SecuRow.qStockCode = Trim(Me.txtEqtStockCode.EditValue.ToString)
            SecuRow.qEqtLink = Trim(Me.txtEqtStockCode.EditValue.ToString)
            SecuRow.qBndLink = "N/A"
            SecuRow.qCshLink = "N/A"
            SecuRow.qDerLink = "N/A"
            SecuRow.qUTFLink = "N/A"
            SecuRow.ISINCode = Me.txtEqtISINCode.Text
            SecuRow.qAssetClass = Me.CmbEqtAssetClass.EditValue.ToString
            SecuRow.ComplianceAssetClass = Me.CmbEqtComplianceAssetClass.EditValue.ToString
            SecuRow.qCommAssetClass = Me.CmbEqtCommAssetClass.EditValue.ToString

            SecuRow.StockName = Me.txtEqtStockName.EditValue.ToString
            SecuRow.Description = Me.txtEqtDescription.Text
            SecuRow.qProductType = "EQT"
            SecuRow.IssuedSize = CType(Me.TxtEqtIssuedSize.Text, Double)
            SecuRow.qIssuerCode = Me.CmbEqtIssuerCode.EditValue.ToString
            SecuRow.qKLSESector = CType(Me.CmbEqtKLSESector.EditValue, Int16)
            SecuRow.qIntSector = CType(Me.CmbEqtIntSector.EditValue, Int16)
            SecuRow.qAssetAccType = Me.CmbEqtAccType.EditValue.ToString
            SecuRow.StockCurrency = Me.CmbEqtCurCode.EditValue.ToString
            SecuRow.qCountryID = Me.CmbEqtCountryID.EditValue.ToString

            ' A new stock under creation approval gets 99, the value LoadEditEQTData treats as
            ' locked. Otherwise the status index 0 to 2 is stored. If nothing is selected, no
            ' value is assigned, so a fetched row keeps its old status.
            If Me.RadioGrpMode.SelectedIndex = 0 And m_bStockCreationApproval Then
                SecuRow.Inactive = 99
            ElseIf CmbEqtDecla.SelectedIndex = 0 Then
                SecuRow.Inactive = 0
            ElseIf CmbEqtDecla.SelectedIndex = 1 Then
                SecuRow.Inactive = 1
            ElseIf CmbEqtDecla.SelectedIndex = 2 Then
                SecuRow.Inactive = 2
            End If
            SecuRow.StockCycle = CType(Me.CmbEqtStockCycle.EditValue, Integer)
            ' Combo indexes are stored directly as flag values, matching how LoadEditEQTData sets
            ' SelectedIndex from them.
            SecuRow.LowCostMV = CType(Me.CmbEqtLowerCostMV.SelectedIndex, Integer)
            SecuRow.ListedFlag = CType(Me.CmbEqtListedTrade.SelectedIndex, Int16)
            SecuRow.IslamicFlag = CType(Me.CmbEqtIslamicFlag.SelectedIndex, Int16)
            ' Only the date part of the local clock is stored, whereas SaveProperty takes its
            ' timestamp from the utility service.
            SecuRow.KeyInDate = Now.Date
            SecuRow.KeyInBy = SecurityManager.CurrentUser.U_ID

            SecuRow.ValMethod = Me.cmbEqtValMethod.EditValue.ToString

            If Me.CmbEqtRebatableFlag.SelectedIndex = 1 Then
                SecuRow.RebatableFlag = True
            Else
                SecuRow.RebatableFlag = False
            End If
            SecuRow.RebateFeeRate = CType(Me.calEqtRebatableRate.EditValue, Decimal)
            ' The ID source key goes through its string form before conversion to Integer.
            SecuRow.IDSource = CInt(Me.CmbEqtIDSource.EditValue.ToString)
            If Me.RadioGrpMode.SelectedIndex = 0 Then
                dsSecurity.Rows.Add(SecuRow)
            End If
            ' Both tables go to the server in a single call, and its Boolean result becomes the
            ' method's result.
            SaveEQT = FendarenServices.SDFTranService.AddEqtStockSecurityWizard(dsEqtSecurityPdf, dsSecurity)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function


    Private Sub txtEqtStockCode_Validated(sender As Object, e As System.EventArgs) Handles txtEqtStockCode.Validated
        ' Checks whether a typed code is free. Nothing happens when EditValue is Nothing. A code
        ' found in the equity table, or failing that in the general security table, is shown as
        ' unavailable in red and focus returns to the box; otherwise it is shown as available in
        ' green.
        Try
            If Not Me.txtEqtStockCode.EditValue = Nothing Then
                Dim dsCheckEquity As New RS_SDFEquity.dsSDFEquity.aaEqtSecurityPdfDataTable
                dsCheckEquity = FendarenServices.SDFEquityService.GetEqtSecurityByStockCode(Me.txtEqtStockCode.EditValue.ToString)

                If dsCheckEquity.Rows.Count > 0 Then
                    Me.lblEQTNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                    Me.lblEQTNewCodeStatus.ForeColor = Color.Red
                    Me.lblEQTNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                    Me.txtEqtStockCode.Focus()
                Else
                    ' The general table is checked as well, so a code already used by any other
                    ' product type also blocks the new equity.
                    Dim dsCheckStock As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
                    dsCheckStock = FendarenServices.SDFTranService.GetSecurityByStockCode(Me.txtEqtStockCode.EditValue.ToString)

                    If dsCheckStock.Rows.Count > 0 Then
                        Me.lblEQTNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                        Me.lblEQTNewCodeStatus.ForeColor = Color.Red
                        Me.lblEQTNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                        Me.txtEqtStockCode.Focus()
                    Else
                        Me.lblEQTNewCodeStatus.Text = MYLanguage.Str_Available
                        Me.lblEQTNewCodeStatus.ForeColor = Color.Green
                        Me.lblEQTNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_Yes
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TxtEqtIssuedSize_EditValueChanged(sender As Object, e As System.EventArgs) Handles TxtEqtIssuedSize.EditValueChanged
        ' Reformats the text with two decimals and digit grouping, with no leading zero for
        ' fractions: "1234567" becomes "1,234,567.00" and "0.5" becomes ".50". An empty box is
        ' skipped rather than converted.
        Try
            If Me.TxtEqtIssuedSize.Text.Length <> 0 Then
                Me.TxtEqtIssuedSize.Text = FormatNumber(Me.TxtEqtIssuedSize.Text, 2, TriState.False, , TriState.True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub txtEqtPaidUpCap_EditValueChanged(sender As Object, e As System.EventArgs) Handles txtEqtPaidUpCap.EditValueChanged
        ' Uses the same formatting as the issued size field. SaveEQT later converts this formatted
        ' text back to Double.
        Try
            If Me.txtEqtPaidUpCap.Text.Length <> 0 Then
                Me.txtEqtPaidUpCap.Text = FormatNumber(Me.txtEqtPaidUpCap.Text, 2, TriState.False, , TriState.True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region


#Region "Property"
    Private Sub LoadProperty()
        ' Loading a property page only resets the controls; filling them for an edit is done
        ' separately by LoadEditPropertyData.
        Try
            InitializeProperty()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub InitializeProperty()
        ' Clears every property field and locks the code box. A SelectedIndex of -1 leaves the
        ' status combo with no item selected.
        Try
            Me.TxtProStockCode.Enabled = False
            Me.TxtProStockCode.Text = ""
            Me.TxtPropertyName.Text = ""
            Me.TxtProDesc.Text = ""
            Me.CmbProCountry.SetMyValue("")
            Me.CmbProCurrency.SetMyValue("")
            Me.CmbProType.SetMyValue("")
            Me.TxtProAddress.Text = ""
            Me.TxtProLocationCode.Text = ""
            Me.TxtProLocationRating.Text = ""
            Me.CmbProActive.SelectedIndex = -1
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadEditPropertyData()
        ' Works like LoadEditEQTData but for property. The property row comes from
        ' RadarPropertyService, and both it and the security row must exist before any field is
        ' copied.
        Try
            Dim dsCheckStock As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            dsCheckStock = FendarenServices.SDFTranService.GetSecurityByStockCode(Me.CmbStockCode.Text)

            Dim dsCheckProperty As New RS_RadarProperty.dsProProFo.aaProSecurityPdfDataTable
            dsCheckProperty = FendarenServices.RadarPropertyService.GetaaProSecurityPdfByStockCode(Me.CmbStockCode.Text)

            If dsCheckProperty.Rows.Count > 0 And dsCheckStock.Rows.Count > 0 Then
                Me.TxtProStockCode.Text = dsCheckProperty(0).qStockCode
                Me.TxtPropertyName.Text = dsCheckStock(0).StockName
                Me.TxtProDesc.Text = dsCheckStock(0).Description
                Me.CmbProCountry.SetMyValue(dsCheckStock(0).qCountryID)
                Me.CmbProCurrency.SetMyValue(dsCheckStock(0).StockCurrency)
                Me.CmbProType.SetMyValue(dsCheckProperty(0).qProType)
                Me.TxtProAddress.Text = dsCheckProperty(0).Address
                Me.TxtProLocationCode.Text = dsCheckProperty(0).LocationCode
                Me.TxtProLocationRating.Text = dsCheckProperty(0).LocationRating
                ' The stored status is used directly as the combo index, the reverse of how
                ' SaveProperty stores it.
                Me.CmbProActive.SelectedIndex = dsCheckStock(0).Inactive
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Function SaveProperty() As Boolean
        ' Always edits existing rows: both are fetched by the code in CmbStockCode, and the first
        ' of each is changed in place. Unlike SaveEQT, there is no branch that creates new rows.
        Try
            SaveProperty = False
            Dim dsProperty As New RS_SDFTran.dsProProFo.aaProSecurityPdfDataTable
            dsProperty = FendarenServices.SDFTranService.GetaaProSecurityPdfByStockCode(Me.CmbStockCode.Text)

            With dsProperty(0)
                ' The combos here are read through their displayed Text, not EditValue, so the
                ' display text is what gets stored.
                .qProType = Me.CmbProType.Text
                .Address = Me.TxtProAddress.Text
                .LocationCode = Me.TxtProLocationCode.Text
                .LocationRating = Me.TxtProLocationRating.Text
            End With

            Dim dsProSecurity As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            dsProSecurity = FendarenServices.SDFTranService.GetSecurityByStockCode(Me.CmbStockCode.Text)

            With dsProSecurity(0)
                .StockName = Me.TxtPropertyName.Text
                .Description = Me.TxtProDesc.Text
                .StockCurrency = Me.CmbProCurrency.Text
                .qCountryID = Me.CmbProCountry.Text
                ' The status is the selected index, which is -1 when nothing is chosen.
                .Inactive = CType(Me.CmbProActive.SelectedIndex, Int16)

                ' The save time comes from the utility service rather than the local clock, and it
                ' is stored unlike SaveEQT's date-only value.
                .KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                .KeyInBy = SecurityManager.CurrentUser.U_ID
            End With

            ' As with equity, both tables are saved in a single service call, whose result is
            ' returned.
            SaveProperty = FendarenServices.SDFTranService.AddProStockSecurityWizard(dsProperty, dsProSecurity)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

#End Region

#Region "Derivative"
    'Derivative
    Private Sub LoadDer()

        ' Resets the derivative controls first, then makes the code box editable and keeps the
        ' rebate rate disabled until something else enables it.
        Try
            InitializeDer()

            Me.txtDerStockCode.Properties.ReadOnly = False
            Me.calDerRebatableRate.Enabled = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

#End Region

End Class
