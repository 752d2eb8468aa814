' Copies an existing security, chosen in CmbStockCode, under a new code typed in TxtDupNewCode.
' There is one routine each for equity, cash, derivative and UTF securities. Each routine fetches
' four things through service calls for the source code: the main security row, its type-specific
' row, its report attribute rows and its compliance limit rows. It rebuilds them in fresh typed
' tables carrying the new code, then hands all four tables to a single service call that stores
' them and reports success as a Boolean. Equity, derivative and UTF work runs inside a
' TransactionScope that is completed only on success, while cash runs without one. Exceptions go
' to ExceptionPolicy under "PresentationPolicy" and are rethrown only when the policy asks.
Imports System.Windows.Forms
Imports FendarenServiceRef
Imports Ionic.Zip
Imports FendarenServiceRef.RS_SDFGeneral
Imports FendarenServiceRef.RS_SDFTran
Imports System.Math
Imports FendarenControls
Imports System.Transactions
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors

Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the service reports the equity copy stored. It returns False when the
    ''' new code already exists in the equity table, and also when an exception is handled without
    ''' being rethrown.
    ''' </summary>
    Private Function DuplicateEquity() As Boolean

        ' Stays False on every path except a successful service call, so early returns and
        ' swallowed exceptions report failure.
        Dim blnDupEqt As Boolean = False
        'start implementing transactionScope

        Dim ts As New TransactionScope()
        ' The Using block disposes the scope on every exit, including the early Return below. Any
        ' ambient-transaction work is rolled back unless ts.Complete() ran first.
        Using ts

            Try

                ' Each of the four lookups keys on the text shown in the combo box. If the source
                ' code has no security or equity row, the (0) indexing further down throws, and
                ' control passes to the Catch.
                Dim dtaSecurityCopy As RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable = FendarenServices.SDFTranService.GetSecurityByStockCode(CmbStockCode.Text)
                Dim dtaEquityCopy As RS_SDFEquity.dsSDFEquity.aaEqtSecurityPdfDataTable = FendarenServices.SDFEquityService.GetEqtSecurityByStockCode(CmbStockCode.Text)
                Dim dtaGenCopy As RS_SDFGeneral.dsClReportWizard.aaAAARptAttributeSdfDataTable = FendarenServices.SDFGeneralService.GetReportAttributeByStockCode(CmbStockCode.Text)
                Dim dtaComCopy As RS_SDFCompliance.dsSDFCompliance._Limit_StockAttributeDataTable = FendarenServices.SDFComplianceService.GetStockAttributeByStockCode(CmbStockCode.Text)
                ' The destination tables are new, empty tables of the RS_SDFTran types that the
                ' DupEqtStockSecurityWizard call accepts. They are not the tables the lookups
                ' returned.
                Dim dtaSecurity As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
                Dim dtaEquity As New RS_SDFTran.dsSDFEquity.aaEqtSecurityPdfDataTable
                Dim dtaGen As New RS_SDFTran.dsClReportWizard.aaAAARptAttributeSdfDataTable
                Dim dtaCom As New RS_SDFTran.dsSDFCompliance._Limit_StockAttributeDataTable


                Dim dr As RS_SDFTran.dsSDFTran.aaAAASecuritySdfRow
                Dim dr2 As RS_SDFTran.dsSDFEquity.aaEqtSecurityPdfRow
                Dim i As Integer

                dr = dtaSecurity.NewaaAAASecuritySdfRow
                ' ItemArray copies every column of the source row, and the lines after it
                ' overwrite the identity fields. Columns not overwritten, such as the other type
                ' links, keep the source values. For example, a source of "ABC" and a typed " XYZ
                ' " give qStockCode "XYZ", and the other columns stay as in ABC.
                dr.ItemArray = dtaSecurityCopy(0).ItemArray
                dr.qStockCode = Trim(TxtDupNewCode.Text)
                dr.qEqtLink = Trim(TxtDupNewCode.Text)
                dr.StockName = TxtDupNewName.Text
                dr.Description = TxtDupNewDesc.Text
                ' Each new row is stamped with the local time and the signed-in user, not with the
                ' source row's audit values.
                dr.KeyInDate = Date.Now
                dr.KeyInBy = SecurityManager.CurrentUser.U_ID
                dtaSecurity.Rows.Add(dr)

                ' The existence check runs after the security row is built but before anything is
                ' sent to the service. A duplicate code therefore leaves the database untouched.
                Dim StrStockCode As String = FendarenServices.UtilityService.GetDesc("qEqtLink", "aaEqtSecurityPdf", "qEqtLink", Trim(TxtDupNewCode.Text), "")
                ' Any result other than "0" is taken to mean the code is already present in the
                ' equity table.
                If StrStockCode <> "0" Then
                    MessageBox.Show(MYLanguage.Str_StrategyStockCodeExist, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return blnDupEqt
                End If
                dr2 = dtaEquity.NewaaEqtSecurityPdfRow
                ' The equity row copies all source columns. Only the equity link is changed, to
                ' the trimmed new code, so it matches qEqtLink on the security row.
                dr2.ItemArray = dtaEquityCopy(0).ItemArray
                dr2.qEqtLink = Trim(TxtDupNewCode.Text)
                dtaEquity.Rows.Add(dr2)

                ' Copies each report attribute row field by field under the new code. A source
                ' with zero attribute rows yields an empty table, which is still passed to the
                ' service.
                For i = 0 To dtaGenCopy.Rows.Count - 1
                    Dim drGen As RS_SDFTran.dsClReportWizard.aaAAARptAttributeSdfRow

                    drGen = dtaGen.NewaaAAARptAttributeSdfRow
                    drGen.qRptAttGrp = dtaGenCopy(i).qRptAttGrp
                    drGen.qStockCode = Trim(TxtDupNewCode.Text)
                    drGen.qFundCode = dtaGenCopy(i).qFundCode
                    drGen.Attribute = dtaGenCopy(i).Attribute
                    drGen.Value = dtaGenCopy(i).Value
                    drGen.KeyInDate = Date.Now
                    drGen.KeyInBy = SecurityManager.CurrentUser.U_ID
                    dtaGen.Rows.Add(drGen)
                Next
                ' Only LimitType and Attribute are carried over from each compliance row. Every
                ' other column of the new row keeps its table default.
                For i = 0 To dtaComCopy.Rows.Count - 1
                    Dim drCom As RS_SDFTran.dsSDFCompliance._Limit_StockAttributeRow

                    drCom = dtaCom.New_Limit_StockAttributeRow
                    drCom.qStockCode = Trim(Me.TxtDupNewCode.Text)
                    drCom.LimitType = dtaComCopy(i).LimitType
                    drCom.Attribute = dtaComCopy(i).Attribute

                    drCom.KeyInDate = Date.Now
                    drCom.KeyInBy = SecurityManager.CurrentUser.U_ID
                    dtaCom.Rows.Add(drCom)
                Next

                ' All four tables travel in one service call, and its Boolean result alone decides
                ' whether the scope is completed.
                blnDupEqt = FendarenServices.SDFTranService.DupEqtStockSecurityWizard(dtaSecurity, dtaEquity, dtaGen, dtaCom)
                ' Without Complete, disposing the scope at End Using rolls back the enlisted work,
                ' so a False from the service stores nothing through this scope.
                If blnDupEqt Then ts.Complete()
            Catch ex As Exception
                ' Disposing here ends the scope uncompleted before the policy runs, so the
                ' transaction is already rolled back when the error is reported.
                ts.Dispose()
                ' If the policy returns True the original exception is rethrown with its stack
                ' trace. Otherwise execution falls through and the method returns False.
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                    Throw
                End If
            End Try

            ' The value is read before the Using block disposes the scope. A successful path has
            ' already called Complete, so that disposal commits.
            Return blnDupEqt
        End Using
    End Function
    ''' <summary>
    ''' Duplicates a cash security without a TransactionScope, so it relies on the service call
    ''' alone for atomicity. The security row is assembled field by field instead of through
    ''' ItemArray, so any column not listed here gets its table default, not the source value.
    ''' </summary>
    Private Function DuplicateCash() As Boolean

        Dim blnDupCsh As Boolean = False
        Try

            ' A source code with no security or cash row makes the (0) indexing below throw, and
            ' control passes to the Catch.
            Dim dtaSecurityCopy As RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable = FendarenServices.SDFTranService.GetSecurityByStockCode(CmbStockCode.Text)
            Dim dtaCashCopy As RS_SDFCash.dsSDFCash.aaCshSecurityPdfDataTable = FendarenServices.SDFCashService.GetCshSecurityByStockCode(CmbStockCode.Text)
            Dim dtaGenCopy As RS_SDFGeneral.dsClReportWizard.aaAAARptAttributeSdfDataTable = FendarenServices.SDFGeneralService.GetReportAttributeByStockCode(CmbStockCode.Text)
            Dim dtaComCopy As RS_SDFCompliance.dsSDFCompliance._Limit_StockAttributeDataTable = FendarenServices.SDFComplianceService.GetStockAttributeByStockCode(CmbStockCode.Text)

            Dim dtaSecurity As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            Dim dtaCash As New RS_SDFTran.dsSDFCash.aaCshSecurityPdfDataTable
            Dim dtaGen As New RS_SDFTran.dsClReportWizard.aaAAARptAttributeSdfDataTable
            Dim dtaCom As New RS_SDFTran.dsSDFCompliance._Limit_StockAttributeDataTable

            Dim dr As RS_SDFTran.dsSDFTran.aaAAASecuritySdfRow
            Dim dr2 As RS_SDFTran.dsSDFCash.aaCshSecurityPdfRow
            Dim i As Integer

            dr = dtaSecurity.NewaaAAASecuritySdfRow
            dr.qStockCode = Trim(TxtDupNewCode.Text)
            ' The equity, bond, derivative and UTF links are copied from the source, while
            ' qCshLink takes the new code.
            dr.qEqtLink = dtaSecurityCopy(0).qEqtLink
            dr.qBndLink = dtaSecurityCopy(0).qBndLink
            dr.qCshLink = Trim(TxtDupNewCode.Text)
            dr.qDerLink = dtaSecurityCopy(0).qDerLink
            dr.qUTFLink = dtaSecurityCopy(0).qUTFLink
            dr.ISINCode = dtaSecurityCopy(0).ISINCode
            dr.qAssetClass = dtaSecurityCopy(0).qAssetClass
            dr.ComplianceAssetClass = dtaSecurityCopy(0).ComplianceAssetClass
            dr.qCommAssetClass = dtaSecurityCopy(0).qCommAssetClass
            dr.StockName = TxtDupNewName.Text
            dr.Description = TxtDupNewDesc.Text
            dr.qProductType = dtaSecurityCopy(0).qProductType
            dr.IssuedSize = dtaSecurityCopy(0).IssuedSize
            dr.qIssuerCode = dtaSecurityCopy(0).qIssuerCode
            dr.qKLSESector = dtaSecurityCopy(0).qKLSESector
            dr.qIntSector = dtaSecurityCopy(0).qIntSector
            dr.qAssetAccType = dtaSecurityCopy(0).qAssetAccType
            ' The currency comes from the form's cash currency combo, not from the source row, so
            ' a cash copy can differ in currency.
            dr.StockCurrency = cmbDupNewCshCurr.EditValue
            dr.qCountryID = dtaSecurityCopy(0).qCountryID
            dr.Inactive = dtaSecurityCopy(0).Inactive
            dr.StockCycle = dtaSecurityCopy(0).StockCycle
            dr.LowCostMV = dtaSecurityCopy(0).LowCostMV
            dr.ListedFlag = dtaSecurityCopy(0).ListedFlag
            dr.IslamicFlag = dtaSecurityCopy(0).IslamicFlag
            dr.RebatableFlag = dtaSecurityCopy(0).RebatableFlag
            dr.RebateFeeRate = dtaSecurityCopy(0).RebateFeeRate
            dr.IDSource = dtaSecurityCopy(0).IDSource
            dr.KeyInDate = Date.Now
            dr.KeyInBy = SecurityManager.CurrentUser.U_ID
            dr.ValMethod = dtaSecurityCopy(0).ValMethod

            dtaSecurity.Rows.Add(dr)

            ' The cash row starts empty. Only the fields set below receive values, and the rest
            ' keep their column defaults.
            dr2 = dtaCash.NewaaCshSecurityPdfRow
            ' qCshLink takes the trimmed text, the same value as qStockCode and qCshLink on the
            ' security row.
            dr2.qCshLink = Trim(TxtDupNewCode.Text)
            ' IIf evaluates both branches before choosing. An empty counterparty selection is
            ' stored as "N/A", and any other selection is stored as chosen.
            dr2.qCPCode = IIf(cmbDupNewCshCP.EditValue = "", "N/A", cmbDupNewCshCP.EditValue)
            ' The cash type comes from the form, while the bank, basis, tax and upfront-rate
            ' fields come from the source cash row.
            dr2.qCshType = cmbDupNewCshType.EditValue
            dr2.ForeignBnk = dtaCashCopy(0).ForeignBnk
            dr2.Basis = dtaCashCopy(0).Basis

            dr2.WithHoldingTax = dtaCashCopy(0).WithHoldingTax
            dr2.UpfrontRate = dtaCashCopy(0).UpfrontRate
            dtaCash.Rows.Add(dr2)


            ' Report attributes are copied exactly as in the other routines: same group, fund,
            ' attribute and value, under the new code with fresh audit fields.
            For i = 0 To dtaGenCopy.Rows.Count - 1
                Dim drGen As RS_SDFTran.dsClReportWizard.aaAAARptAttributeSdfRow

                drGen = dtaGen.NewaaAAARptAttributeSdfRow
                drGen.qRptAttGrp = dtaGenCopy(i).qRptAttGrp
                drGen.qStockCode = Trim(TxtDupNewCode.Text)
                drGen.qFundCode = dtaGenCopy(i).qFundCode
                drGen.Attribute = dtaGenCopy(i).Attribute
                drGen.Value = dtaGenCopy(i).Value
                drGen.KeyInDate = Date.Now
                drGen.KeyInBy = SecurityManager.CurrentUser.U_ID
                dtaGen.Rows.Add(drGen)
            Next
            ' Compliance rows carry only LimitType and Attribute, with the new code and a fresh
            ' audit stamp.
            For i = 0 To dtaComCopy.Rows.Count - 1
                Dim drCom As RS_SDFTran.dsSDFCompliance._Limit_StockAttributeRow

                drCom = dtaCom.New_Limit_StockAttributeRow
                drCom.qStockCode = Trim(Me.TxtDupNewCode.Text)
                drCom.LimitType = dtaComCopy(i).LimitType
                drCom.Attribute = dtaComCopy(i).Attribute

                drCom.KeyInDate = Date.Now
                drCom.KeyInBy = SecurityManager.CurrentUser.U_ID
                dtaCom.Rows.Add(drCom)
            Next

            ' The service result becomes the return value directly. No transaction scope is
            ' involved in this method.
            blnDupCsh = FendarenServices.SDFTranService.DupCshStockSecurityWizard(dtaSecurity, dtaCash, dtaGen, dtaCom)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


        ' Returns False if a handled exception was not rethrown.
        Return blnDupCsh

    End Function

    ''' <summary>
    ''' Declared without an As clause, so the Boolean result is returned boxed as an Object.
    ''' </summary>
    Private Function DuplicateDerivative()
        Dim blnDupDer As Boolean = False
        ' Follows the same scope pattern as the equity routine: work is committed only when the
        ' service returns True.
        Dim ts As New TransactionScope()
        Using ts
            Try

                ' All four lookups use the combo box text as the source code. A missing security
                ' or derivative row makes the (0) indexing throw.
                Dim dtaSecurityCopy As RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable = FendarenServices.SDFTranService.GetSecurityByStockCode(CmbStockCode.Text)
                Dim dtaDerCopy As RS_SDFDer.dsSDFDer.aaDerSecurityPdfDataTable = FendarenServices.SDFDerService.GetDerSecurityByStockCode(CmbStockCode.Text)
                Dim dtaGenCopy As RS_SDFGeneral.dsClReportWizard.aaAAARptAttributeSdfDataTable = FendarenServices.SDFGeneralService.GetReportAttributeByStockCode(CmbStockCode.Text)
                Dim dtaComCopy As RS_SDFCompliance.dsSDFCompliance._Limit_StockAttributeDataTable = FendarenServices.SDFComplianceService.GetStockAttributeByStockCode(CmbStockCode.Text)

                Dim dtaSecurity As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
                Dim dtaDer As New RS_SDFTran.dsSDFDer.aaDerSecurityPdfDataTable
                Dim dtaGen As New RS_SDFTran.dsClReportWizard.aaAAARptAttributeSdfDataTable
                Dim dtaCom As New RS_SDFTran.dsSDFCompliance._Limit_StockAttributeDataTable
                Dim dr As RS_SDFTran.dsSDFTran.aaAAASecuritySdfRow
                Dim dr2 As RS_SDFTran.dsSDFDer.aaDerSecurityPdfRow
                Dim i As Integer
                dr = dtaSecurity.NewaaAAASecuritySdfRow
                ' Copies every column of the source security row, then sets qStockCode and
                ' qDerLink to the trimmed new code so that both point at the new derivative row.
                dr.ItemArray = dtaSecurityCopy(0).ItemArray
                dr.qStockCode = Trim(TxtDupNewCode.Text)
                dr.qDerLink = Trim(TxtDupNewCode.Text)
                dr.StockName = TxtDupNewName.Text
                dr.Description = TxtDupNewDesc.Text
                dr.KeyInDate = Date.Now
                dr.KeyInBy = SecurityManager.CurrentUser.U_ID
                dtaSecurity.Rows.Add(dr)

                dr2 = dtaDer.NewaaDerSecurityPdfRow
                ' The derivative row holds both a derivative link and a stock code. Both are set
                ' to the new code so they agree with the security row.
                dr2.ItemArray = dtaDerCopy(0).ItemArray
                dr2.qDerLink = Trim(TxtDupNewCode.Text)
                dr2.qStockCode = Trim(TxtDupNewCode.Text)
                dtaDer.Rows.Add(dr2)

                ' Copies each report attribute row under the new code. Zero source rows give an
                ' empty table.
                For i = 0 To dtaGenCopy.Rows.Count - 1
                    Dim drGen As RS_SDFTran.dsClReportWizard.aaAAARptAttributeSdfRow

                    drGen = dtaGen.NewaaAAARptAttributeSdfRow
                    drGen.qRptAttGrp = dtaGenCopy(i).qRptAttGrp
                    drGen.qStockCode = Trim(TxtDupNewCode.Text)
                    drGen.qFundCode = dtaGenCopy(i).qFundCode
                    drGen.Attribute = dtaGenCopy(i).Attribute
                    drGen.Value = dtaGenCopy(i).Value
                    drGen.KeyInDate = Date.Now
                    drGen.KeyInBy = SecurityManager.CurrentUser.U_ID
                    dtaGen.Rows.Add(drGen)
                Next
                ' Only LimitType and Attribute are copied from each compliance row, with a new
                ' audit stamp.
                For i = 0 To dtaComCopy.Rows.Count - 1
                    Dim drCom As RS_SDFTran.dsSDFCompliance._Limit_StockAttributeRow

                    drCom = dtaCom.New_Limit_StockAttributeRow
                    drCom.qStockCode = Trim(Me.TxtDupNewCode.Text)
                    drCom.LimitType = dtaComCopy(i).LimitType
                    drCom.Attribute = dtaComCopy(i).Attribute

                    drCom.KeyInDate = Date.Now
                    drCom.KeyInBy = SecurityManager.CurrentUser.U_ID
                    dtaCom.Rows.Add(drCom)
                Next

                ' One call stores all four tables, and Complete runs only if it returns True.
                blnDupDer = FendarenServices.SDFTranService.DupDerStockSecurityWizard(dtaSecurity, dtaDer, dtaGen, dtaCom)
                If blnDupDer Then ts.Complete()

            Catch ex As Exception
                ' Ends the scope uncompleted before the exception policy decides whether to
                ' rethrow.
                ts.Dispose()
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                    Throw
                End If
            End Try
            Return blnDupDer
        End Using
    End Function
    ''' <summary>
    ''' Duplicates a UTF security inside a TransactionScope. It rejects a new code that already
    ''' exists in the UTF table.
    ''' </summary>
    Private Function DuplicateUTF() As Boolean
        ' Despite its name, this variable holds the UTF result. It stays False on the early return
        ' and on handled exceptions.
        Dim blnDupEqt As Boolean = False
        Dim ts As New TransactionScope
        Using ts
            Try

                ' The source code is read from EditValue rather than Text. If nothing is selected,
                ' EditValue is Nothing, the ToString call throws, and the Catch handles it.
                Dim dtaSecurityCopy As RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable = FendarenServices.SDFTranService.GetSecurityByStockCode(CmbStockCode.EditValue.ToString)
                Dim dtaUTFCopy As RS_RadarUTF.DsProUTFFo.aaUTFSecurityPdfDataTable = FendarenServices.RadarUTFService.getUTFSecurity(CmbStockCode.EditValue.ToString)
                Dim dtaGenCopy As RS_SDFGeneral.dsClReportWizard.aaAAARptAttributeSdfDataTable = FendarenServices.SDFGeneralService.GetReportAttributeByStockCode(CmbStockCode.EditValue.ToString)
                Dim dtaComCopy As RS_SDFCompliance.dsSDFCompliance._Limit_StockAttributeDataTable = FendarenServices.SDFComplianceService.GetStockAttributeByStockCode(CmbStockCode.EditValue.ToString)
                Dim dtaSecurity As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
                Dim dtaUTF As New RS_SDFTran.DsProUTFFo.aaUTFSecurityPdfDataTable
                Dim dtaGen As New RS_SDFTran.dsClReportWizard.aaAAARptAttributeSdfDataTable
                Dim dtaCom As New RS_SDFTran.dsSDFCompliance._Limit_StockAttributeDataTable

                Dim dr As RS_SDFTran.dsSDFTran.aaAAASecuritySdfRow
                Dim dr2 As RS_SDFTran.DsProUTFFo.aaUTFSecurityPdfRow
                Dim i As Integer

                dr = dtaSecurity.NewaaAAASecuritySdfRow
                ' Copies all source columns, then points qStockCode and qUTFLink at the trimmed
                ' new code.
                dr.ItemArray = dtaSecurityCopy(0).ItemArray
                dr.qStockCode = Trim(TxtDupNewCode.Text)
                dr.qUTFLink = Trim(TxtDupNewCode.Text)
                dr.StockName = TxtDupNewName.Text
                dr.Description = TxtDupNewDesc.Text
                dr.KeyInDate = Date.Now
                dr.KeyInBy = SecurityManager.CurrentUser.U_ID

                dtaSecurity.Rows.Add(dr)

                ' The check runs against the UTF table's link column. It happens after the
                ' security row is built and before anything is sent.
                Dim StrStockCode As String = FendarenServices.UtilityService.GetDesc("qUTFLink", "aaUTFSecurityPdf", "qUTFLink", Trim(TxtDupNewCode.Text), "")

                ' Any result other than "0" counts as an existing code. The Return exits inside
                ' the Using, so the scope is disposed without Complete.
                If StrStockCode <> "0" Then
                    MessageBox.Show(MYLanguage.Str_StrategyStockCodeExist, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return blnDupEqt
                End If

                dr2 = dtaUTF.NewaaUTFSecurityPdfRow
                ' Copies every column of the source UTF row before overriding the link and the
                ' audit fields.
                dr2.ItemArray = dtaUTFCopy(0).ItemArray
                dr2.qUTFLink = Trim(TxtDupNewCode.Text)
                ' The UTF row's key-in date comes from the service's system time, while the
                ' security, attribute and compliance rows use the local Date.Now.
                dr2.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                dr2.KeyInBy = SecurityManager.CurrentUser.U_ID
                dtaUTF.Rows.Add(dr2)

                ' Copies each report attribute row under the new code with a local audit stamp.
                For i = 0 To dtaGenCopy.Rows.Count - 1
                    Dim drGen As RS_SDFTran.dsClReportWizard.aaAAARptAttributeSdfRow

                    drGen = dtaGen.NewaaAAARptAttributeSdfRow
                    drGen.qRptAttGrp = dtaGenCopy(i).qRptAttGrp
                    drGen.qStockCode = Trim(TxtDupNewCode.Text)
                    drGen.qFundCode = dtaGenCopy(i).qFundCode
                    drGen.Attribute = dtaGenCopy(i).Attribute
                    drGen.Value = dtaGenCopy(i).Value
                    drGen.KeyInDate = Date.Now
                    drGen.KeyInBy = SecurityManager.CurrentUser.U_ID
                    dtaGen.Rows.Add(drGen)
                Next
                ' Only LimitType and Attribute are taken from each compliance row.
                For i = 0 To dtaComCopy.Rows.Count - 1
                    Dim drCom As RS_SDFTran.dsSDFCompliance._Limit_StockAttributeRow

                    drCom = dtaCom.New_Limit_StockAttributeRow
                    drCom.qStockCode = Trim(TxtDupNewCode.Text)
                    drCom.LimitType = dtaComCopy(i).LimitType
                    drCom.Attribute = dtaComCopy(i).Attribute

                    drCom.KeyInDate = Date.Now
                    drCom.KeyInBy = SecurityManager.CurrentUser.U_ID
                    dtaCom.Rows.Add(drCom)
                Next

                ' The UTF variant of the service call takes the same four-table shape as the other
                ' routines.
                blnDupEqt = FendarenServices.SDFTranService.DupUTFStockSecurityWizard(dtaSecurity, dtaUTF, dtaGen, dtaCom)
                If blnDupEqt Then ts.Complete()

            Catch ex As Exception
                ' Ends the scope uncompleted so the enlisted work is rolled back before the policy
                ' runs.
                ts.Dispose()
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                    Throw
                End If
            End Try
            ' Read before disposal. The scope commits on disposal only if Complete was called
            ' after a True result.
            Return blnDupEqt
        End Using
    End Function

End Class
