' Drives the FX swap entry grid and the loading of an existing holding into the control. Grid
' edits force the buy/sell sign onto amounts, round them to two places, and derive the swap-side
' amounts from the rate boxes. GetFXSwapCalcMethod decides whether the rates multiply or divide
' those amounts. The list-holding button filters the rows picked in a holding dialog and checks
' that they share one settle rate, maturity date and derivative type. It then fills the header
' controls and rebinds DTFXS, and both the clear and failure paths reset the form through
' Initialise.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenServiceRef.FendarenServices

Imports System.Deployment
Imports System.Deployment.Application


Partial Public Class UcRPFXSwap
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Variable Declaration

    Private Sub gvFXSwap_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvFXSwap.CellValueChanged
        Try
            ' Recalculation only runs when the validation provider passes, so a failed validation
            ' leaves the edited row unchanged.
            If dvpFXSwap.Validate Then
                Dim RowIndex As Integer
                ' The data-source index is used rather than the visible row handle, so
                ' DTFXS(RowIndex) stays the edited row even when the grid is sorted or filtered.
                RowIndex = gvFXSwap.GetFocusedDataSourceRowIndex

                Dim iMode As Integer
                ' The sign comes from the buy/sell combo and not from what was typed: on SELL, an
                ' entry of 1000.456 becomes -1000.46.
                iMode = IIf(cmbBuySell.EditValue.ToString.ToUpper = "BUY", 1, -1)

                Dim iFXSCalc As Integer
                iFXSCalc = GetFXSwapCalcMethod()

                If e.Column.FieldName = "qFundCode" Then
                    Dim sErr As String

                    sErr = ""
                    Dim bVeto As Boolean
                    'Veto Checking
                    bVeto = VetoChecking(DTFXS(RowIndex).Item("qFundCode"), txtStockCode.Text, sErr)
                    ' The veto result and its message are kept on the row itself, next to the fund
                    ' it was checked against.
                    DTFXS(RowIndex).Item("Veto") = bVeto
                    DTFXS(RowIndex).Item("VetoErr") = sErr
                End If


                If e.Column.FieldName = "SCNetProceed" Then
                    DTFXS(RowIndex).Item("ScNetProceed") = iMode * Math.Abs(Math.Round(DTFXS(RowIndex).Item("ScNetProceed"), 2, MidpointRounding.AwayFromZero))

                    ' The face value is the negated net proceed, so a buy of 500 gives
                    ' UnitFaceValue -500.
                    DTFXS(RowIndex).Item("UnitFaceValue") = -Math.Round(DTFXS(RowIndex).Item("ScNetProceed"), 2, MidpointRounding.AwayFromZero)

                    ' With ScNetProceed 1000 and rate 1.25, method 1 gives SwapNetProceed -1250,
                    ' while the other method gives -800 and yields 0 instead of dividing by a zero
                    ' rate.
                    If iFXSCalc = 1 Then
                        DTFXS(RowIndex).Item("SwapNetProceed") = -Math.Round(DTFXS(RowIndex).Item("ScNetProceed") * txtRate.Text, 2, MidpointRounding.AwayFromZero)
                        ' SecondPrincipal applies the maturity rate to the face value:
                        ' UnitFaceValue -1000 at 1.3 gives 1300 under method 1.
                        DTFXS(RowIndex).Item("SecondPrincipal") = -Math.Round(DTFXS(RowIndex).Item("UnitFaceValue") * txtMaturityRate.Text, 2, MidpointRounding.AwayFromZero)
                    Else
                        If CDbl(txtRate.Text) <> 0 Then
                            DTFXS(RowIndex).Item("SwapNetProceed") = -Math.Round(DTFXS(RowIndex).Item("ScNetProceed") / txtRate.Text, 2, MidpointRounding.AwayFromZero)
                        Else
                            DTFXS(RowIndex).Item("SwapNetProceed") = 0
                        End If

                        If CDbl(txtMaturityRate.Text) <> 0 Then
                            DTFXS(RowIndex).Item("SecondPrincipal") = -Math.Round(DTFXS(RowIndex).Item("UnitFaceValue") / txtMaturityRate.Text, 2, MidpointRounding.AwayFromZero)
                        Else
                            DTFXS(RowIndex).Item("SecondPrincipal") = 0
                        End If

                    End If

                    ' Committing the edits leaves the row in the unchanged state, so the derived
                    ' values are not tracked as pending changes.
                    DTFXS.AcceptChanges()
                End If

                If e.Column.FieldName = "UnitFaceValue" Then
                    ' Editing the face value recomputes only SecondPrincipal; the two net proceed
                    ' columns keep their earlier values.
                    DTFXS(RowIndex).Item("UnitFaceValue") = iMode * Math.Abs(Math.Round(DTFXS(RowIndex).Item("UnitFaceValue"), 2, MidpointRounding.AwayFromZero))

                    If iFXSCalc = 1 Then
                        DTFXS(RowIndex).Item("SecondPrincipal") = -Math.Round(DTFXS(RowIndex).Item("UnitFaceValue") * txtMaturityRate.Text, 2, MidpointRounding.AwayFromZero)
                    Else
                        If CDbl(txtMaturityRate.Text) <> 0 Then
                            DTFXS(RowIndex).Item("SecondPrincipal") = -Math.Round(DTFXS(RowIndex).Item("UnitFaceValue") / txtMaturityRate.Text, 2, MidpointRounding.AwayFromZero)
                        Else
                            DTFXS(RowIndex).Item("SecondPrincipal") = 0
                        End If
                    End If

                    DTFXS.AcceptChanges()
                End If
            End If
        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown or only handled.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnListHolding_Click(sender As Object, e As EventArgs) Handles btnListHolding.Click
        Dim dtLastBizDate As Date
        Dim sParcelID As String = ""
        Dim sMasterID As String = ""
        Dim iLevel As Integer = 0
        Dim sStockCode As String = ""
        Dim sErrMsg As String = ""

        Try
            Dim iMode As Integer

            ' Both flags are cleared while a holding loads and are set again on the reset and
            ' completion paths further down.
            bCalc = False
            bNew = False

            HandleCtrlEnable()

            iMode = 1
            ' A sell transaction mode flips the sign applied to the loaded amounts in the copy
            ' loop below.
            If sTrnMode = "S" Then
                iMode = -1
            End If

            ' The grid is unbound first, so it never shows the old table while DTFXS is replaced.
            gcFXSwap.DataSource = Nothing

            Dim frm As New FormIRSHolding("FXS")

            Me.Cursor = Cursors.WaitCursor

            frm.ShowDialog()

            DTFXS = New DataTable
            DTFXS = frm.ReturnSelectedMethod(sParcelID, dtLastBizDate, sMasterID, iLevel, sStockCode)
            frm.Dispose()

            ' A Nothing result ends the load with the grid still unbound.
            If DTFXS Is Nothing Then

                Me.Cursor = Cursors.Default

                Exit Sub
            End If

            Me.Cursor = Cursors.Default

            If DTFXS.DefaultView.Count > 0 Then
                ' Level 0 keeps one parcel and level 1 keeps one master ID; any other level leaves
                ' the view unfiltered.
                Select Case iLevel
                    Case 0
                        DTFXS.DefaultView.RowFilter = String.Format("ParcelID ='{0}'", sParcelID)
                    Case 1
                        DTFXS.DefaultView.RowFilter = String.Format("qMasterID ='{0}'", sMasterID)
                End Select

                Dim DTSource As New DataTable
                ' ToTable copies only the rows that pass the filter, so later edits do not touch
                ' DTFXS.
                DTSource = DTFXS.DefaultView.ToTable

                Dim sCurrency As String = ""
                sCurrency = UtilityService.GetStockCurrency(sStockCode)

                RadarPortFolioService.IRSDTwithLimit(DTSource, sStockCode, sCurrency, "S", 0, dtBizDate, False)

                ' When no rows remain after the limit call, the form is reset as new instead of
                ' being loaded.
                If DTSource.Rows.Count = 0 Then
                    Initialise()

                    bNew = True

                    bCalc = True

                    Exit Sub
                End If

                txtStockCode.Text = sStockCode

                cmbCurr.SetMyValue(sCurrency)

                Dim sCPCode As String = UtilityService.GetDesc("qCPCode", "aaDerSecurityPdf", "qStockCode", sStockCode, "")

                ' An empty or "0" counterparty code aborts the load through the exception policy.
                If sCPCode = "" Or sCPCode = "0" Then
                    Throw New Exception(MYLanguage.Str_UnableToGetCP)
                End If

                cmbCounterParty.SetMyValue(sCPCode)

                If DTSource.Rows.Count > 0 Then
                    ' Comparing each adjacent pair is enough to prove every row matches: three
                    ' rows compare 0-1 and 1-2, and a single row skips the loop.
                    For i = 0 To DTSource.Rows.Count - 2
                        If DTSource.Rows(i).Item("fRefPrice") <> DTSource.Rows(i + 1).Item("fRefPrice") Then
                            sErrMsg = MYLanguage.Str_IRSDiffSettleRate
                            GoTo ErrIRSEndDate
                        End If

                        If DTSource.Rows(i).Item("MaturityDate") <> DTSource.Rows(i + 1).Item("MaturityDate") Then
                            sErrMsg = MYLanguage.Str_IRSDiffMaturityDate
                            GoTo ErrIRSEndDate
                        End If

                        If DTSource.Rows(i).Item("DerType") <> DTSource.Rows(i + 1).Item("DerType") Then
                            sErrMsg = MYLanguage.Str_IRSDiffCRSDerType
                            GoTo ErrIRSEndDate
                        End If
                    Next
                End If

                HandleCtrlEnable()
                HandleGridVisibility()

                ' The first row stands for all rows, because the loop above already proved they
                ' share DerType.
                Select Case CStr(DTSource.Rows(0).Item("DerType"))
                    Case "FS"
                        ' Setting txtRate raises its EditValueChanged handler, so Recalc runs
                        ' during the load.
                        txtRate.Text = UtilityService.GetDesc("TranPrice", "BoAAAPositionTrn", "qEventTrxID", DTSource.Rows(0).Item("qMasterID"), "")
                        rdgSwapType.SelectedIndex = 0

                        ' FS treats a negative face value as the first buy/sell entry; LFS uses
                        ' the opposite sign rule and leaves txtRate unchanged.
                        If DTSource.Rows(0).Item("UnitFaceValue") < 0 Then
                            cmbBuySell.SelectedIndex = 0
                        Else
                            cmbBuySell.SelectedIndex = 1
                        End If

                    Case "LFS"
                        rdgSwapType.SelectedIndex = 1

                        If DTSource.Rows(0).Item("UnitFaceValue") >= 0 Then
                            cmbBuySell.SelectedIndex = 0
                        Else
                            cmbBuySell.SelectedIndex = 1
                        End If
                End Select

                ' The shared settle rate becomes the maturity rate and also triggers Recalc.
                txtMaturityRate.Text = DTSource.Rows(0).Item("fRefPrice")
                cmbCurrencyPair.SetMyValue(UtilityService.GetDesc("qCurrencyPair", "aaDerSecurityPdf", "qStockCode", sStockCode, ""))
                cmbCurr.SetMyValue(UtilityService.GetDesc("qCurrencyCode", "aaDerSecurityPdf", "qStockCode", sStockCode, ""))
                txtSwapCurr.Text = UtilityService.GetDesc("qFloatCurrency", "aaDerSecurityPdf", "qStockCode", sStockCode, "")
                txtValCode.Text = DTSource.Rows(0).Item("ValCode")
                dtpDealDate.EditValue = DTSource.Rows(0).Item("PurchaseDate")
                dtpAccDate.EditValue = dtSpotDate
                dtpMaturityDate.EditValue = DTSource.Rows(0).Item("MaturityDate")

                For i = 0 To DTSource.Rows.Count - 1
                    DTSource.Rows(i).Item("FXExchgRate") = DTSource.Rows(0).Item("fRefPrice")
                    ' The proceeds copy the face values before the sign flip: in sell mode, a face
                    ' value of 1000 gives SCNetProceed 1000 and UnitFaceValue -1000.
                    DTSource.Rows(i).Item("SCNetProceed") = DTSource.Rows(i).Item("UnitFaceValue")
                    DTSource.Rows(i).Item("SwapNetProceed") = DTSource.Rows(i).Item("SecondPrincipal")
                    DTSource.Rows(i).Item("UnitFaceValue") = iMode * DTSource.Rows(i).Item("UnitFaceValue")
                    DTSource.Rows(i).Item("SecondPrincipal") = iMode * DTSource.Rows(i).Item("SecondPrincipal")
                Next

                DTFXS.Clear()
                ' DTFXS is replaced by a fresh copy of the adjusted rows, and that copy becomes
                ' the grid's data source.
                DTFXS = DTSource.DefaultView.ToTable
                gcFXSwap.DataSource = DTFXS

                gvFXSwap.BestFitColumns()
            End If

            bCalc = True

            ' The transaction type stays locked once a holding is loaded.
            cmbTranType.Enabled = False

            Exit Sub
' Each mismatch found in the row comparison lands here, shows its message with the parcel error,
' and resets the form as new.
ErrIRSEndDate:
            MessageBox.Show(sErrMsg & vbNewLine & MYLanguage.Str_IRSParcelError, MYLanguage.Hdr_Validation, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Initialise()

            bNew = True

            bCalc = True

            Exit Sub
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            ' Clearing sets swap type and transaction type back to their first entries before
            ' Initialise runs, then restores both flags.
            rdgSwapType.SelectedIndex = 0

            cmbTranType.SelectedIndex = 0

            Initialise()

            bNew = True
            bCalc = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub txt_EditValueChanged(sender As Object, e As EventArgs) Handles txtMaturityRate.EditValueChanged, txtRate.EditValueChanged
        Try
            ' Either rate box changing recomputes through Recalc, including changes made in code
            ' while a holding loads.
            Recalc()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
