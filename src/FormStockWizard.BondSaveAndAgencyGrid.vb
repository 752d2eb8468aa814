' Saves a bond from the stock creation wizard and runs its rating-agency grid. SaveBND reads the
' bond tab's controls into a bond security row and a general security row. It also copies the
' agency grid's rating rows into a second typed table and sends all three tables to the
' transaction service in one call. Mode index 1 edits rows fetched by stock code, while index 0
' builds new rows. In new mode, txtBndStockCode_TextChanged fills the grid with one rank-0 row per
' agency; gvAgency_CustomRowCellEdit limits the rank editor to the focused row's agency, and
' gvAgency_CellValueChanged fills the Rating column from the chosen rank, so SaveBND saves
' whatever ranks the grid then holds. Other handlers reformat the issued size and coupon, check
' whether the stock code is free, highlight the chosen agency's row, and seed missing rank-0
' ratings for a stock.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenServiceRef
Imports FendarenCommonLib

Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the final service call reports success. The result is set to False
    ''' first, so it stays False when NCD is earlier than LCD and when a handled exception is not
    ''' rethrown.
    ''' </summary>
    Private Function SaveBND() As Boolean

        Try

            SaveBND = False

            Dim tblBNDSec As New RS_SDFTran.dsSDFBond.aaBndSecurityPdfDataTable
            Dim rowBNDSec As RS_SDFTran.dsSDFBond.aaBndSecurityPdfRow

            Dim tblBNDRating As New RS_SDFBond.dsSDFBond.aaBNDSecurityRatingPDFDataTable
            Dim rowBNDRating() As RS_SDFBond.dsSDFBond.aaBNDSecurityRatingPDFRow

            ' In edit mode the row belongs to the table fetched by stock code and is changed in
            ' place, so it is not added again later. In new mode the row starts detached and is
            ' attached only after every field is set.
            If RadioGrpMode.SelectedIndex = 1 Then 'Edit
                tblBNDSec = FendarenServiceRef.FendarenServices.SDFTranService.GetBndSecurityByStockCode(txtBndStockCode.Text)
                rowBNDSec = tblBNDSec(0)
            Else
                rowBNDSec = tblBNDSec.NewaaBndSecurityPdfRow()
            End If
            rowBNDSec.qBndLink = txtBndStockCode.Text
            ' The grid's data source must be a bond rating table, such as the one
            ' txtBndStockCode_TextChanged builds in new mode, with ranks set through the grid.
            tblBNDRating = (gcAgency.DataSource)

            ' The agency chosen in the combo must have a row in the grid's table, and its rank
            ' becomes the bond's own rank. Quotes are doubled so an agency name with an apostrophe
            ' still forms a valid filter. With no match, indexing row 0 throws and the catch block
            ' handles it.
            rowBNDRating = tblBNDRating.Select("Agency='" & CmbBndRatingAgency.EditValue.ToString.Replace("'", "''") & "'")
            rowBNDSec.qRank = rowBNDRating(0).qRank

            Dim tblBondRatingPDF As New RS_SDFTran.dsSDFBond.aaBNDSecurityRatingPDFDataTable
            ' Rows are copied into the transaction dataset's rating type cell by cell, by column
            ' position, so both typed tables must keep the same column order. Every grid row
            ' becomes one row to save, rank-0 "N/A" rows included.
            For tbl As Integer = 0 To tblBNDRating.Rows.Count - 1 'copy from ratingpdf datatable to rank pdf datatable
                Dim RankRow As RS_SDFTran.dsSDFBond.aaBNDSecurityRatingPDFRow
                RankRow = tblBondRatingPDF.NewaaBNDSecurityRatingPDFRow
                For Ranframe As Integer = 0 To tblBNDRating.Columns.Count - 1 'copy dataframe for all columns
                    RankRow(Ranframe) = tblBNDRating(tbl)(Ranframe)
                Next
                tblBondRatingPDF.Rows.Add(RankRow)
            Next

            rowBNDSec.RatingAgency = CmbBndRatingAgency.EditValue.ToString
            ' Only the first 15 characters of the stock code are kept; a shorter code is kept
            ' whole.
            rowBNDSec.SingleIssue = Strings.Left(Me.txtBndStockCode.Text, 15)  '<--update from bndsecuritypdf 
            rowBNDSec.Frequency = txtBndFrequency.Text
            ' A coupon above 1 is read as a percent, so 5.25 is stored as 0.0525, while 0.8 or
            ' exactly 1 is stored unchanged. IIf evaluates both branches, so the text must convert
            ' to a number either way; empty text throws into the catch block.
            rowBNDSec.Coupon = IIf(txtBndCoupon.Text > 1, txtBndCoupon.Text / 100, CDbl(txtBndCoupon.Text))
            rowBNDSec.MaturityDate = dtBndMaturityDate.DateTime
            rowBNDSec.EffectiveMaturity = dtpEffectiveMaturity.DateTime
            rowBNDSec.ExcelBasis = CmbBndExcelBasis.SelectedIndex.ToString
            ' Holiday basis is stored one below the combo index: index 0 gives -1 and index 2
            ' gives 1.
            rowBNDSec.HolBasis = CShort(CmbBndHolidayBasis.SelectedIndex.ToString) - 1
            rowBNDSec.Spread = txtBndSpread.Text
            rowBNDSec.LCDAdj = txtBndLCDAdjustment.Text
            rowBNDSec.NCDAdj = txtBndNCDAdjustment.Text
            rowBNDSec.LCD = dtBndLCD.DateTime
            rowBNDSec.NCD = dtBndNCD.DateTime
            ' The date check runs after the fields are set. On failure the message is shown and
            ' the function returns False before any service call, so an edited table fetched above
            ' is simply dropped.
            If rowBNDSec.NCD < rowBNDSec.LCD Then
                MessageBox.Show(MYLanguage.Str_NCDLessThanLCD, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                SaveBND = False
                Exit Function
            End If
            rowBNDSec.MaturityDate4NCD = dtBndMaturityDateNCD.DateTime
            rowBNDSec.qBondType = CmbBndBondType.EditValue.ToString
            rowBNDSec.SpecialValuation = CmbBndSpecVal.SelectedIndex.ToString
            rowBNDSec.CreditScore = txtBndCreditScore.Text
            rowBNDSec.BndCustodian = CmbBndCustodian.EditValue.ToString
            rowBNDSec.ForeignStock = CmbBndForeignStock.SelectedIndex.ToString
            rowBNDSec.SecuredFlag = CmbBndSecuredFlag.SelectedIndex.ToString
            rowBNDSec.BndCustAdd1 = txtBndCustodianAdd.Text
            rowBNDSec.BndCustAdd2 = ""
            rowBNDSec.BndCustAdd3 = ""
            rowBNDSec.TrusteeOrArranger = CmbBndTrustee.EditValue.ToString
            rowBNDSec.CallableDate = dtBndCallableDate.DateTime

            ' Spaces are removed and the text is upper-cased, so "Fixed Rate" becomes "FIXEDRATE".
            ' The calc code is only upper-cased, and the variation type is trimmed and
            ' upper-cased.
            rowBNDSec.IndexType = CmbIndexType.EditValue.ToString.Replace(" ", "").ToUpper
            rowBNDSec.qIndexCode = CMBBndIndexCode.EditValue.ToString
            rowBNDSec.IndexCalcCode = CMBBNDIndexCalcCode.EditValue.ToString.ToUpper
            rowBNDSec.BaseIndexValue = TxtBNDBaseIVal.Text
            rowBNDSec.IssueDate = DtpBNDIssueDt.DateTime
            rowBNDSec.CouponVariationType = CmbVariationType.EditValue.ToString.Trim.ToUpper
            rowBNDSec.qBenchmarkCode = CmbBNDBenchmark.EditValue.ToString
            rowBNDSec.StECLRating = CmbStECLRating.EditValue.ToString
            ' ECL stage is one-based: combo index 0 gives stage 1.
            rowBNDSec.ECLStage = CmbECLStage.SelectedIndex + 1
            rowBNDSec.CollateralTypeID = CmbCollateralType.EditValue.ToString

            rowBNDSec.FacilityCode = txtBndFacilityCode.Text
            rowBNDSec.LocalStockCode = txtLocalStockCode.Text

            ' Only a new row is attached here, since an edit row already sits in its fetched
            ' table.
            If RadioGrpMode.SelectedIndex = 0 Then
                tblBNDSec.Rows.Add(rowBNDSec)
            End If

            Dim aaAAASecurity As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            Dim rowSDF As RS_SDFTran.dsSDFTran.aaAAASecuritySdfRow

            ' The general security row follows the same edit/new rule. The edit fetch expects the
            ' stock code to exist already in the transaction security table, because row 0 is read
            ' directly.
            If RadioGrpMode.SelectedIndex = 1 Then 'Edit
                aaAAASecurity = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityByStockCode(txtBndStockCode.Text)
                rowSDF = aaAAASecurity(0)
            Else
                rowSDF = aaAAASecurity.NewaaAAASecuritySdfRow()
            End If

            rowSDF.qStockCode = Trim(txtBndStockCode.Text)
            ' Only the bond link carries the stock code; every other product link is set to "N/A".
            rowSDF.qEqtLink = "N/A"
            rowSDF.qBndLink = Trim(txtBndStockCode.Text)
            rowSDF.qCshLink = "N/A"
            rowSDF.qDerLink = "N/A"
            rowSDF.qUTFLink = "N/A"
            rowSDF.ISINCode = txtBndISINCode.Text
            rowSDF.qAssetClass = CmbBndAssetClass.EditValue.ToString
            rowSDF.ComplianceAssetClass = CmbBndComplianceAssetClass.EditValue.ToString
            rowSDF.qCommAssetClass = CmbBndCommAssetClass.EditValue.ToString
            rowSDF.StockName = txtBndStockName.Text
            rowSDF.Description = txtBndDescription.Text
            rowSDF.qProductType = "BND"
            rowSDF.IssuedSize = TxtBndIssuedSize.EditValue
            rowSDF.qIssuerCode = CmbBndIssuerCode.EditValue.ToString
            rowSDF.qKLSESector = CmbBndKLSESector.EditValue.ToString
            rowSDF.qIntSector = CmbBndIntSector.EditValue.ToString
            rowSDF.qAssetAccType = CmbBndAccType.EditValue.ToString
            rowSDF.StockCurrency = CmbBndCurCode.EditValue.ToString
            rowSDF.qCountryID = CmbBndCountryID.EditValue.ToString
            ' A new stock created while approval is required is saved with Inactive set to 99.
            ' Every other case, including any edit, takes the Declare combo index.
            If RadioGrpMode.SelectedIndex = 0 And m_bStockCreationApproval = True Then
                rowSDF.Inactive = 99
            Else
                rowSDF.Inactive = CmbBndDeclare.SelectedIndex.ToString       'pending
            End If
            rowSDF.StockCycle = CmbBndStockCycle.EditValue.ToString
            rowSDF.LowCostMV = 0
            rowSDF.ListedFlag = CmbBndListedTrade.SelectedIndex.ToString
            rowSDF.IslamicFlag = CmbBndIslamicFlag.SelectedIndex.ToString
            rowSDF.KeyInDate = Now.Date
            rowSDF.KeyInBy = SecurityManager.CurrentUser.U_ID
            ' The rebatable flag is True only for combo index 1; any other index, including no
            ' selection, gives False.
            If CmbBndRebatableFlag.SelectedIndex = 1 Then
                rowSDF.RebatableFlag = True
            Else
                rowSDF.RebatableFlag = False
            End If

            rowSDF.RebateFeeRate = calBndRebatableRate.EditValue
            rowSDF.IDSource = CmbBndIDSource.EditValue.ToString
            rowSDF.ValMethod = CmbBndValMethod.EditValue.ToString

            If RadioGrpMode.SelectedIndex = 0 Then
                aaAAASecurity.Rows.Add(rowSDF)
            End If
            ' All three tables go in one call, together with dtMaturityDateb4Chg, the stock code
            ' and the mode index. The service's Boolean becomes the function result.
            SaveBND = FendarenServices.SDFTranService.AddBndStockSecurityWizard(tblBNDSec, aaAAASecurity, tblBondRatingPDF, dtMaturityDateb4Chg, Me.txtBndStockCode.EditValue.ToString, RadioGrpMode.SelectedIndex)

        Catch ex As Exception
            ' When the policy returns True the exception is rethrown; otherwise it is swallowed
            ' and SaveBND returns False.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Function

    Private Sub TxtBndIssuedSize_Leave(sender As Object, e As EventArgs) Handles TxtBndIssuedSize.Leave

        Try
            ' Empty text is skipped because FormatNumber cannot convert an empty string.
            ' Non-numeric text throws and goes to the catch block.
            If Me.TxtBndIssuedSize.Text.Length <> 0 Then
                ' Two decimals with digit grouping turn 1234567 into 1,234,567.00. The text is
                ' reformatted once the field is left, so typing is not interrupted.
                TxtBndIssuedSize.Text = FormatNumber(TxtBndIssuedSize.Text, 2, TriState.False, TriState.UseDefault, TriState.True)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    Private Sub txtBndStockCode_Validated(sender As Object, e As EventArgs) Handles txtBndStockCode.Validated

        Try

            ' An empty code is not checked, and the status label keeps whatever it showed last.
            If Not Me.txtBndStockCode.EditValue = Nothing Then
                Dim aaSecurity As New RS_SDFBond.dsSDFBond.aaBndSecurityPdfDataTable
                aaSecurity = FendarenServices.SDFBondService.GetBndSecurityByStockCode(Me.txtBndStockCode.Text)

                ' The code counts as taken if it exists in the bond table or, failing that, in the
                ' transaction security table. Either hit marks it unavailable in red and returns
                ' focus to the box; only a miss in both marks it available in green.
                If aaSecurity.Rows.Count > 0 Then
                    Me.LblBndNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                    Me.LblBndNewCodeStatus.ForeColor = Color.Red
                    Me.LblBndNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                    Me.txtBndStockCode.Focus()
                Else
                    'Check in TRAN
                    Dim aaTranSecurity As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
                    aaTranSecurity = FendarenServices.SDFTranService.GetSecurityByStockCode(Me.txtBndStockCode.Text)
                    If aaTranSecurity.Rows.Count > 0 Then
                        Me.LblBndNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                        Me.LblBndNewCodeStatus.ForeColor = Color.Red
                        Me.LblBndNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                        Me.txtBndStockCode.Focus()
                    Else
                        Me.LblBndNewCodeStatus.Text = MYLanguage.Str_Available
                        Me.LblBndNewCodeStatus.ForeColor = Color.Green
                        Me.LblBndNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_Yes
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
    ''' A converted value is at most 1, so running this again, or SaveBND's matching test, leaves it
    ''' as it is: 0.0525 stays 0.0525.
    ''' </summary>
    Private Sub txtBndCoupon_Validated(sender As Object, e As EventArgs) Handles txtBndCoupon.Validated

        Try
            ' A coupon typed as a percent is turned into its fraction once the box is left, so a
            ' value such as 5.25 can be typed in full first: 5.25 becomes 0.0525.
            If txtBndCoupon.Text > 1 Then
                txtBndCoupon.Text = txtBndCoupon.Text / 100
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub gvAgency_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gvAgency.CellValueChanged
        Try
            ' Only a change to the rank column triggers the lookup. Writing Rating below raises
            ' this event again for the Rating column, which this test ignores.
            If e.Column.FieldName = "qRank" Then
                Dim sRating As String = ""
                ' Agency and rank are read from the focused row, which is the edited row because
                ' the rank editor is only given to the focused row. The first matching rating row
                ' supplies the text, and no match throws into the catch block.
                sRating = CStr(FendarenServices.SDFBondService.GetBNDRatingByRankAgency(gvAgency.GetFocusedRowCellValue("Agency").ToString, gvAgency.GetFocusedRowCellValue("qRank")).Rows(0).Item("Rating"))
                gvAgency.SetRowCellValue(e.RowHandle, gvAgency.Columns("Rating"), sRating)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvAgency_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles gvAgency.CustomRowCellEdit
        Try
            ' Only the focused row's rank cell gets this editor; other rows keep the column's
            ' default one. The lookup loads qRank and Rating from aaBndRatingPdf for that row's
            ' agency, with quotes doubled in the filter, so the dropdown lists only ranks that
            ' agency defines. qRank serves as both display and value.
            If e.Column.FieldName = "qRank" And e.RowHandle = gvAgency.FocusedRowHandle Then
                Dim sRatingAgency As String = CStr(gvAgency.GetFocusedRowCellValue("Agency"))
                cmbRank.DataSource = FendarenServices.UtilityService.GetLookUpData("qRank|Rating", "aaBndRatingPdf", Nothing, " Agency ='" & Replace(sRatingAgency, "'", "''") & "'", Nothing, Nothing)
                cmbRank.DisplayMember = "qRank"
                cmbRank.ValueMember = "qRank"
                gcAgency.RepositoryItems.Add(cmbRank)
                e.RepositoryItem = cmbRank
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub txtBndStockCode_TextChanged(sender As Object, e As EventArgs) Handles txtBndStockCode.TextChanged
        Try
            Dim tblBNDRatingPDF As New RS_SDFBond.dsSDFBond.aaBndRatingAgencySdfDataTable
            tblBNDRatingPDF = FendarenServices.SDFBondService.GetAllAgency
            Dim tblBondRating As New RS_SDFBond.dsSDFBond.aaBNDSecurityRatingPDFDataTable
            ' This runs only in new mode. Each change to the code text rebuilds the grid from the
            ' full agency list at rank 0 with "N/A", so ranks picked earlier are lost once the
            ' code changes. Each row carries the trimmed current code, today's date as history
            ' date, the utility service's key-in time and the current user.
            If RadioGrpMode.SelectedIndex = 0 Then
                For tbl As Integer = 0 To tblBNDRatingPDF.Rows.Count - 1
                    Dim RankRow As RS_SDFBond.dsSDFBond.aaBNDSecurityRatingPDFRow
                    RankRow = tblBondRating.NewaaBNDSecurityRatingPDFRow
                    RankRow.HistoryDate = Now.Date
                    RankRow.qStockCode = Trim(txtBndStockCode.EditValue.ToString)
                    RankRow.Agency = CStr(tblBNDRatingPDF.Rows(tbl).Item("Agency"))
                    RankRow.qRank = 0
                    RankRow.Rating = "N/A"
                    RankRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                    RankRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                    tblBondRating.Rows.Add(RankRow)

                Next
                gcAgency.DataSource = tblBondRating
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvAgency_RowStyle(sender As Object, e As RowStyleEventArgs) Handles gvAgency.RowStyle
        Try
            Dim View As GridView = CType(sender, GridView)
            ' Negative row handles are skipped, so only data rows are styled.
            If (e.RowHandle >= 0) Then

                Dim Agency As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns.Item("Agency"))
                ' The row whose displayed agency equals the agency chosen in CmbBndRatingAgency
                ' gets a yellow-to-seashell background. This marks the agency whose rank SaveBND
                ' copies onto the bond.
                If CmbBndRatingAgency.EditValue <> Nothing Then
                    If Agency = CmbBndRatingAgency.EditValue.ToString Then
                        e.Appearance.BackColor = Color.Yellow
                        e.Appearance.BackColor2 = Color.SeaShell
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    'Issuer Profile - Rating Agency - pop up new agency in stock creation wizard
    Public Sub CheckNewAgencyForSecurityRating(ByVal sRatingAgency As String, ByVal iqRank As Double)
        ' Works through every agency from the service. Each agency that has no security rating for
        ' the stock in CmbStockCode gets one inserted.
        Try
            Dim tblBNDRatingPDF As New RS_SDFBond.dsSDFBond.aaBndRatingAgencySdfDataTable
            tblBNDRatingPDF = FendarenServices.SDFBondService.GetAllAgency

            Dim tblBondRating As New RS_SDFBond.dsSDFBond.aaBNDSecurityRatingPDFDataTable
            For rowBNDRatingPDF As Integer = 0 To tblBNDRatingPDF.Rows.Count - 1
                ' Only agencies for which the stock has no security rating yet are processed. When
                ' CmbStockCode is empty, the "%%" text is passed in place of a stock code.
                If FendarenServices.SDFBondService.GetSecurityRatingByAgencyByStock(tblBNDRatingPDF(rowBNDRatingPDF)("Agency"), IIf(CmbStockCode.EditValue = Nothing, "%%", CmbStockCode.EditValue)).Rows.Count = 0 Then
                    Dim tblBNDRatingPDFCreate As New RS_SDFBond.dsSDFBond.aaBndRatingPdfDataTable
                    tblBNDRatingPDFCreate = FendarenServices.SDFBondService.GetBNDRatingByRankAgency(tblBNDRatingPDF(rowBNDRatingPDF)("Agency"), 0)
                    ' When the agency has no rank-0 definition, one with "N/A" rating and standard
                    ' is saved first, so a rank-0 placeholder exists before it is used below.
                    If tblBNDRatingPDFCreate.Rows.Count = 0 Then
                        Dim RankRow As RS_SDFBond.dsSDFBond.aaBndRatingPdfRow
                        RankRow = tblBNDRatingPDFCreate.NewaaBndRatingPdfRow
                        RankRow.Agency = tblBNDRatingPDF(rowBNDRatingPDF).Item("Agency")
                        RankRow.qRank = 0
                        RankRow.Rating = "N/A"
                        RankRow.RatingStd = "N/A"
                        RankRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        RankRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                        tblBNDRatingPDFCreate.AddaaBndRatingPdfRow(RankRow)
                        FendarenServices.SDFBondService.UpdateaaBndRatingPdf(tblBNDRatingPDFCreate)
                    End If
                    ' The agency passed in gets the given rank, with its rating text looked up for
                    ' that rank; no match throws into the catch block. Every other missing agency
                    ' gets rank 0 with "N/A". An empty sRatingAgency sends every agency down the
                    ' rank-0 branch. Both inserts use fixed history, key-in and user values
                    ' instead of the current ones.
                    If tblBNDRatingPDF(rowBNDRatingPDF).Item("Agency") = sRatingAgency And sRatingAgency <> "" Then 'insert for stock wizard rating bond agency 
                        Dim dtBNDRatingByRankAgency As DataTable
                        dtBNDRatingByRankAgency = FendarenServices.SDFBondService.GetBNDRatingByRankAgency(sRatingAgency, iqRank)
                        FendarenServices.SDFBondService.InsertaaBNDSecurityRatingPDF("1-Jan-2000", CmbStockCode.EditValue, tblBNDRatingPDF(rowBNDRatingPDF).Item("Agency"), iqRank, dtBNDRatingByRankAgency.Rows(0).Item("Rating"), "1-Jan-2000", "admin")
                    Else
                        FendarenServices.SDFBondService.InsertaaBNDSecurityRatingPDF("1-Jan-2000", CmbStockCode.EditValue, tblBNDRatingPDF(rowBNDRatingPDF).Item("Agency"), 0, "N/A", "1-Jan-2000", "admin")
                    End If
                End If
            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
