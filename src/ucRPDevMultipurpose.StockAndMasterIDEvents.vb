' Code-behind event handlers for a derivatives transaction entry screen, supporting opening (DO)
' and closing (DC, DG) trades. Picking a stock code loads security, currency, multiplier and the
' coupon period for the trade date from remote services, then decides which controls are usable.
' Picking a master or parcel ID loads existing positions into the DTDevMP grid table and stores
' their total cost and units in form fields. Changes to price, units, fee or long/short recompute
' gross and net proceeds, then call ReCalcGrid to refresh the grid. The transaction code decides
' which of these paths are open.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenBo
Imports FendarenServiceRef.RS_SDFTran.dsSDFTran
Imports DevExpress.XtraEditors
Imports System.Math
Imports DevExpress.XtraBars


Partial Public Class ucRPDevMultipurpose
    Inherits XtraUserControl

    ''' <summary>
    ''' Runs when the stock code changes and fills the header fields from the derivative and
    ''' security tables. Each lookup assumes at least one row. If a table is empty, indexing row 0
    ''' throws and the Catch block handles it.
    ''' </summary>
    Private Sub cmbStockCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbStockCode.EditValueChanged
        Try

            If cmbStockCode.EditValue <> "" Then 'this must be below showing up ready current holding etc
                Dim aaDerSecurityTable As New RS_SDFDer.dsSDFDer.aaDerSecurityPdfDataTable
                aaDerSecurityTable = FendarenServices.SDFDerService.GetDerSecurityByStockCode(cmbStockCode.EditValue)

                Dim aaAAASecurityTable As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable

                aaAAASecurityTable = FendarenServices.SDFTranService.GetSecurityByStockCode(cmbStockCode.EditValue)

                ' sCallPut is a form-level field, so the put/call flag stays set for other
                ' handlers after this one returns.
                sCallPut = aaDerSecurityTable(0).vaOptType_PutCall
                dtpMaturityDate.DateTime = aaDerSecurityTable(0).MaturityDate
                txtCurrency.Text = aaAAASecurityTable(0).StockCurrency
                txtMultiplier.Text = aaDerSecurityTable(0).fPriceMultiple

                txtxDerType.Text = aaDerSecurityTable(0).qDerType

                ' Only opening trades copy the derivative description into the remarks box.
                ' Closing trades keep whatever the user typed.
                If RadioTrnCode.EditValue = "DO" Then
                    meRemarks.EditValue = aaDerSecurityTable(0).DerDescription
                End If

                btnSetUL.Enabled = True
                Dim aaDerUnderlyingTable As New RS_SDFDer.dsSDFDer.aaDerUnderlyingSdfDataTable
                aaDerUnderlyingTable = FendarenServices.SDFDerService.GetDerUnderlyingByStockCode(cmbStockCode.EditValue)

                Dim aaCouponEventMngtTable As New RS_SDFDer.dsSDFDer.aaDerCouponEventMngtSdfDataTable
                aaCouponEventMngtTable = FendarenServices.SDFDerService.GetDerCpnEvtMngtByStockCode(cmbStockCode.EditValue)

                ' With no underlying set up, an opening trade is blocked: the user is told, master
                ' ID stays disabled and the handler exits. A closing trade instead goes to
                ' EnableCtrl(False) and the master ID picker, where the user chooses an existing
                ' position.
                If aaDerUnderlyingTable.Rows.Count = 0 Then
                    EnableCtrl(True)
                    gvDevMP.OptionsBehavior.Editable = False
                    If RadioTrnCode.EditValue = "DO" Then

                        MessageBox.Show("Please setup " & cmbStockCode.EditValue & " Event and Underlying Data before proceed!", MYLanguage.Str_ValidatingData, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        cmbMasterID.Enabled = False
                        Exit Sub
                    Else
                        EnableCtrl(False)
                        cmbMasterID.Enabled = True
                    End If
                Else

                    Dim dlDerUnderlyingTable As DataTable
                    ' Picks the coupon period for the trade date. A trade dated before the
                    ' earliest StartDate falls back to the first period (PeriodNo <= 1). Otherwise
                    ' it takes the period where StartDate <= trade date < EndDate. Example:
                    ' periods run 1 Jan to 1 Jul and 1 Jul to 1 Jan, and the trade date is 1 Jul.
                    ' The second period matches, because EndDate is exclusive.
                    If aaCouponEventMngtTable.Rows.Count > 0 Then
                        Dim minstartdate As Date
                        minstartdate = aaCouponEventMngtTable.Compute("Min(StartDate)", "")
                        If dtpTradeDate.EditValue < minstartdate Then
                            aaCouponEventMngtTable.DefaultView.RowFilter = "PeriodNo <= 1"
                        Else
                            ' The filter puts the trade date into the filter text as a quoted
                            ' string. Matching therefore depends on how that date converts to
                            ' text.
                            aaCouponEventMngtTable.DefaultView.RowFilter = "StartDate <= '" & dtpTradeDate.EditValue & _
                                                                           "' AND EndDate > '" & dtpTradeDate.EditValue & "'"
                        End If
                        ' If no period matches, the coupon fields keep their previous values.
                        If aaCouponEventMngtTable.DefaultView.Count > 0 Then
                            txtCouponRate.Text = aaCouponEventMngtTable.DefaultView.Item(0)("CouponRate")
                            dtpStartDate.EditValue = aaCouponEventMngtTable.DefaultView.Item(0)("StartDate")
                            dtpEndDate.EditValue = aaCouponEventMngtTable.DefaultView.Item(0)("EndDate")
                            txtCpnPeriod.Text = aaCouponEventMngtTable.DefaultView.Item(0)("PeriodNo")


                        End If

                    End If
                    EnableCtrl(True)
                    gvDevMP.OptionsBehavior.Editable = True

                    txtxDerType.Text = aaDerSecurityTable(0).qDerType
                    ' DCN derivatives default the price to 1.0 and all others to 0.0. Setting
                    ' TxtPrice raises Txt_EditValueChanged, which recomputes proceeds straight
                    ' away.
                    Select Case txtxDerType.Text
                        Case "DCN"
                            TxtPrice.Text = 1.0
                        Case Else
                            TxtPrice.Text = 0.0
                    End Select

                    ' Same split as the no-underlying branch: opening trades keep master ID
                    ' disabled, closing trades go through the master ID selection instead.
                    If RadioTrnCode.EditValue = "DO" Then
                        cmbMasterID.Enabled = False
                    Else
                        EnableCtrl(False)
                        cmbMasterID.Enabled = True
                    End If

                End If
            Else
                ' A cleared stock code only disables the underlying setup button. Every other
                ' field keeps its last value.
                btnSetUL.Enabled = False
                Exit Sub
            End If
        Catch ex As Exception
            ' The named exception policy decides whether the exception is rethrown. A True result
            ' means it goes up to the caller; otherwise it is swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Try
            ' Reset leaves all clearing of the form to Init.
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub dtpAccDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpAccDate.EditValueChanged
    End Sub


    ''' <summary>
    ''' Recomputes proceeds when price, units, other fee or long/short changes. It exits quietly
    ''' until units, price, fee and multiplier all have text, so partial input never raises an
    ''' error.
    ''' </summary>
    Private Sub Txt_EditValueChanged(sender As Object, e As EventArgs) Handles TxtPrice.EditValueChanged, RadioLongShort.EditValueChanged, txtUnit.EditValueChanged, TxtOtherFee.EditValueChanged
        Try
            If txtUnit.Text.Trim = "" Then Exit Sub
            If TxtPrice.Text.Trim = "" Then Exit Sub
            If TxtOtherFee.Text.Trim = "" Then Exit Sub
            If txtMultiplier.Text.Trim = "" Then Exit Sub

            Dim qSignFlag As Integer
            ' The sign comes from direction and transaction code together. Long opens and short
            ' closes (DC or DG) get +1. Every other combination gets -1.
            If (RadioLongShort.Text = "L" And RadioTrnCode.EditValue = "DO") _
                OrElse (RadioLongShort.Text = "S" And RadioTrnCode.EditValue = "DC") _
                OrElse (RadioLongShort.Text = "S" And RadioTrnCode.EditValue = "DG") Then
                qSignFlag = 1
            Else
                qSignFlag = -1
            End If

            Dim dAvgPrice As Double = TxtPrice.EditValue
            ' Abs removes any sign the user typed, so the unit sign always comes only from
            ' qSignFlag.
            Dim dUnitFaceValue As Double = qSignFlag * Abs(CDbl(txtUnit.EditValue))
            Dim dTotalOtherFee As Double = TxtOtherFee.EditValue
            Dim dMult As Double = txtMultiplier.EditValue
            Dim dResult As Double
            Dim dUnit As Double
            Dim dPrice As Double


            If RadioTrnCode.EditValue = "DO" Then
                If Not String.IsNullOrEmpty(dAvgPrice.ToString) AndAlso
                    Not String.IsNullOrEmpty(dUnitFaceValue.ToString) AndAlso
                    Not String.IsNullOrEmpty(dTotalOtherFee.ToString) Then

                    ' The double values are turned into text and parsed back into dPrice and
                    ' dUnit. Those parsed copies are what go into the formula.
                    If Double.TryParse(dAvgPrice, dPrice) AndAlso Double.TryParse(dUnitFaceValue, dUnit) Then

                        ' Gross proceeds are minus multiplier times price times signed units,
                        ' rounded to 2 places with halves away from zero. Example: long DO, 100
                        ' units, price 2.5, multiplier 10. Units become +100, gross is -2500.00,
                        ' and with an other fee of 15 the net is -2515.00.
                        dResult = Math.Round(dMult * dPrice * dUnit * -1, 2, MidpointRounding.AwayFromZero)

                        ' Writing txtUnit back raises this handler again. The value is already
                        ' signed, so the second pass produces the same results instead of flipping
                        ' the sign.
                        txtUnit.EditValue = dUnitFaceValue
                        txtGrossProceed.EditValue = dResult


                        txtSCNetProceed.EditValue = CDbl(txtGrossProceed.EditValue) - CDbl(TxtOtherFee.EditValue)
                    End If
                End If
            End If

            ' Closing codes use the same formula. Example: a long position closed with DC gives
            ' qSignFlag -1. For 100 units at 2.5 with multiplier 10 the gross is +2500.00, and
            ' with a fee of 15 the net is 2485.00.
            If RadioTrnCode.EditValue = "DC" Or RadioTrnCode.EditValue = "DG" Then
                If Not String.IsNullOrEmpty(dAvgPrice.ToString) AndAlso
                    Not String.IsNullOrEmpty(dUnitFaceValue.ToString) AndAlso
                    Not String.IsNullOrEmpty(dTotalOtherFee.ToString) Then

                    If Double.TryParse(dAvgPrice, dPrice) AndAlso Double.TryParse(dUnitFaceValue, dUnit) Then

                        dResult = Math.Round(dPrice * dMult * dUnit * -1, 2, MidpointRounding.AwayFromZero)

                        txtUnit.EditValue = dUnitFaceValue
                        txtGrossProceed.EditValue = dResult
                        txtSCNetProceed.EditValue = CDbl(txtGrossProceed.EditValue) - CDbl(TxtOtherFee.EditValue)
                    End If
                End If

            End If
            ' ReCalcGrid runs after every change, even when neither formula branch applied.
            ReCalcGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub RadioTrnCode_EditValueChanged(sender As Object, e As EventArgs) Handles RadioTrnCode.EditValueChanged
        Try
            ' Only opening trades may choose long or short. Closing trades take direction from the
            ' selected position, pick a master or parcel ID instead, and show the current holding
            ' column.
            If RadioTrnCode.Text = "DO" Then
                cmbMasterID.Enabled = False
                RadioCloseBy.Enabled = False
                RadioLongShort.Enabled = True
                gccCurrentHolding.Visible = False
            Else
                cmbMasterID.Enabled = True
                RadioCloseBy.Enabled = True
                RadioLongShort.Enabled = False
                gccCurrentHolding.Visible = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Loads the positions chosen by master ID or parcel ID into DTDevMP. One grid row is filled
    ''' per position row, so the grid and the position table stay row-aligned by index.
    ''' </summary>
    Private Sub cmbMasterID_EditValueChanged(sender As Object, e As EventArgs) Handles cmbMasterID.EditValueChanged
        Try
            Dim sFundName As String
            sFundName = cmbMasterID.Text.Trim
            Dim aaFundTable As New RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable

            If Not String.IsNullOrEmpty(sFundName) Then
                Dim aaPositionMstHstTable As New RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable
                Dim DtPositionClosed As New RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable
                ' Index 0 of RadioCloseBy loads by master ID straight from the service. Any other
                ' index loads holdings for the stock and filters them by ParcelID.
                If RadioCloseBy.SelectedIndex = 0 Then  'select by masterID
                    aaPositionMstHstTable = FendarenServices.RadarPortFolioService.GetBoaaaPositionMstHstByMasterFlagMasterID(1, sFundName)
                Else  'ParcelID
                    DtPositionClosed = FendarenServices.RadarPortFolioService.GetMultiPurposeHolding("01-JAN-3000", "%%", cmbStockCode.EditValue)
                    DtPositionClosed.DefaultView.RowFilter = "ParcelID = '" & cmbMasterID.EditValue & "'"
                    ' Rows are copied by ItemArray. This needs the holding table's columns to
                    ' match the BoAAAPositionMstHst layout in both order and type.
                    For Each drvOne As DataRow In DtPositionClosed.DefaultView.ToTable.Rows
                        Dim drOne As BoAAAPositionMstHstRow = aaPositionMstHstTable.NewBoAAAPositionMstHstRow
                        drOne.ItemArray = drvOne.ItemArray
                        aaPositionMstHstTable.Rows.Add(drOne)
                    Next
                End If
                ' Direction comes from the sign of the first position only. Setting RadioLongShort
                ' also raises Txt_EditValueChanged. If nothing matched, row 0 does not exist and
                ' the Catch block handles it.
                If aaPositionMstHstTable(0).UnitFaceValue > 0 Then
                    RadioLongShort.EditValue = "L"
                Else
                    RadioLongShort.EditValue = "S"
                End If

                DTDevMP.Clear()


                ' AddNewGridRow is asked for exactly as many rows as positions, so the index i can
                ' address DTDevMP directly.
                AddNewGridRow(aaPositionMstHstTable.Rows.Count)
                For i As Integer = 0 To aaPositionMstHstTable.Rows.Count - 1
                    aaFundTable = New RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable
                    aaFundTable = FendarenServices.SDFTranService.GetFundByCode(aaPositionMstHstTable(i).qFundCode)

                    DTDevMP(i)("qFundCode") = aaPositionMstHstTable(i).qFundCode
                    DTDevMP(i)("FundName") = aaFundTable(0).qFundCode
                    DTDevMP(i)("CurrentHolding") = aaPositionMstHstTable(i).UnitFaceValue
                    ' A DC close fills each row's units with the negated holding, closing it out
                    ' in full. Any other code starts at 0 for the user to enter. Example: a
                    ' holding of 500 becomes -500 for DC.
                    DTDevMP(i)("UnitFaceValue") = IIf(RadioTrnCode.EditValue = "DC", -1 * aaPositionMstHstTable(i).UnitFaceValue, 0)

                    DTDevMP(i)("GrossProceed") = 0
                    ' The exchange rate converts between the fund's currency and the security
                    ' currency as of the accounting date, using the fund's own FX source.
                    DTDevMP(i)("ExchgRateSF") = FendarenServices.UtilityService.GetExchangeRate(dtpAccDate.EditValue,
                                                                                        aaFundTable(0).FundCurrency,
                                                                                        txtCurrency.Text, 1, "T", 2, "", "",
                                                                                        aaFundTable(0).FXSource)
                    DTDevMP(i)("TotalComm") = 0
                    DTDevMP(i)("OtherFee") = 0
                    DTDevMP(i)("NetProceed") = 0
                    DTDevMP(i)("qMasterID") = aaPositionMstHstTable(i).qMasterID
                    DTDevMP(i)("ParcelID") = aaPositionMstHstTable(i).ParcelID
                Next

                ' The header unit total is the negated sum of all loaded positions for DC.
                ' Example: holdings 300 and 200 give -500.
                txtUnit.EditValue = IIf(RadioTrnCode.EditValue = "DC", -1 * aaPositionMstHstTable.Compute("Sum(UnitFaceValue)", ""), 0)
                txtRefPrice.EditValue = aaPositionMstHstTable(0).fRefPrice
                dtpMaturityDate.DateTime = aaPositionMstHstTable(0).MaturityDate
                txtGrossProceed.EditValue = 0
                ' dMstCost and dMstUnit are form-level fields, so these totals stay available to
                ' other members after loading.
                dMstCost = aaPositionMstHstTable.Compute("Sum(CostSC)", "")
                dMstUnit = aaPositionMstHstTable.Compute("Sum(UnitFaceValue)", "")
                Me.gcDevMP.DataSource = DTDevMP
                Me.gvDevMP.BestFitColumns()

                ' Direction is locked once a position is loaded, because it now follows the
                ' position's sign.
                RadioLongShort.Enabled = False

                EnableCtrl(True)

            Else
                ' An empty selection disables the other controls but leaves master ID enabled, so
                ' the user can pick again.
                EnableCtrl(False)
                cmbMasterID.Enabled = True
                Exit Sub
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Opens the event and underlying setup dialog modally. Afterwards it re-reads the underlying
    ''' data for the current stock, so controls unlock as soon as setup exists.
    ''' </summary>
    Private Sub btnSetUL_Click(sender As Object, e As EventArgs) Handles btnSetUL.Click
        Try
            Dim DevEUL As New FormDevEvtNUnderlyingSdf()
            DevEUL.ShowDialog()

            Dim sStockCode As String = cmbStockCode.EditValue
            Dim aaDerUnderlyingTable As New RS_SDFDer.dsSDFDer.aaDerUnderlyingSdfDataTable
            aaDerUnderlyingTable = FendarenServices.SDFDerService.GetDerUnderlyingByStockCode(sStockCode)
            If aaDerUnderlyingTable.Rows.Count = 0 Then
                EnableCtrl(False)
                gvDevMP.OptionsBehavior.Editable = False
            Else
                EnableCtrl(True)
                gvDevMP.OptionsBehavior.Editable = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Grid keyboard handling applies only to opening trades. The handler is attached to both KeyUp
    ''' and KeyDown.
    ''' </summary>
    Private Sub gvDevMP_KeyUp(sender As Object, e As KeyEventArgs) Handles gvDevMP.KeyUp, gvDevMP.KeyDown
        Try
            If RadioTrnCode.EditValue = "DO" Then
                If e.KeyCode = Keys.Enter Then
                    With Me.gvDevMP

                        ' Enter adds a row only when the last row has a nonzero amount and a fund
                        ' code. This stops empty rows from piling up.
                        Dim row As Integer = .RowCount - 1

                        Dim TempFundCode As String = .GetRowCellValue(row, gccFundCode)
                        If Not .GetRowCellValue(row, gccAmount) = 0 And .GetRowCellValue(row, gccFundCode) <> "" Then
                            AddNewGridRow(1)
                            e.Handled = True
                        End If
                    End With
                End If
                If e.KeyCode = Keys.Insert Then
                    With Me.gvDevMP

                        Dim row As Integer = .RowCount - 1

                        ' Insert on an empty grid always adds the first row. Otherwise it applies
                        ' the same completeness check as Enter.
                        If .RowCount = 0 Then
                            AddNewGridRow(1)
                            e.Handled = True
                        Else
                            Dim TempFundCode As String = .GetRowCellValue(row, gccFundCode)
                            If Not .GetRowCellValue(row, gccAmount) = 0 And .GetRowCellValue(row, gccFundCode) <> "" Then
                                AddNewGridRow(1)
                                e.Handled = True
                            End If
                        End If

                    End With
                End If

                If e.KeyCode = Keys.Delete Then
                    ' Delete removes the focused row, not the last one, and only after the user
                    ' confirms.
                    If MessageBox.Show(MYLanguage.Str_ConfirmDelete & "?", MYLanguage.Str_Confirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        Me.gvDevMP.DeleteRow(Me.gvDevMP.FocusedRowHandle)
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub gcDevMP_Click(sender As Object, e As EventArgs) Handles gcDevMP.Click
        Try
            ' The grid becomes editable on click only when the validation provider passes and a
            ' stock code is chosen. Otherwise it is made read-only.
            If DxVMultipurposeTrn.Validate And cmbStockCode.EditValue <> "" Then
                gvDevMP.OptionsBehavior.Editable = True
            Else
                gvDevMP.OptionsBehavior.Editable = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
