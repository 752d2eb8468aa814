' Event handlers for a DevExpress user control that records transactions against grid rows, one
' row per fund. The type combo picks a mode. Mode 0 is new entry with positive sign. Mode 1 loads
' existing holdings through a dialog and uses negative sign. Other indexes open the list and
' reverse buttons. The holdings button fills DTUPT and the header fields, checks that the picked
' rows agree, then splits proceeds and expenses across the rows. Save validates the entry, runs
' limit checks, signs the units and passes everything to GENEvent. These handlers share the class
' fields DTUPT, iSign, sTrnCode, sTrnMode, bNew, bVeto, bLimitCheck, bCalc, bStockCodeCreated and
' sParcelID.
Imports FendarenServiceRef
Imports FendarenCommonLib
Imports FendarenControls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports ObreRo.MainMdl
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.ServiceModel
Imports DevExpress.XtraEditors.Mask
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls

Partial Public Class UcRPUniversalProductTran
    Inherits XtraUserControl


    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim sError As String = ""
            ' ValidateEntry fills sError with the message shown when it fails.
            If ValidateEntry(sError) = False Then
                MessageBox.Show(sError, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim DtTempPT As New DataTable
            DTUPT = CType(gcUPT.DataSource, DataTable)
            ' Blank grid lines are dropped, so a row is kept if it has a fund code or a non-zero
            ' amount. A row with an empty fund code and amount 0 is left out. The filter stays set
            ' on DTUPT's default view after the copy is taken.
            DTUPT.DefaultView.RowFilter = "qFundCode <> '' or " & gccAmount.FieldName & " <> 0"
            DtTempPT = DTUPT.DefaultView.ToTable
            ' Limits are checked only when the accounting date is on or after dtBizDate. Backdated
            ' entries skip the loop and count as passed.
            If dtpAccDate.DateTime >= dtBizDate Then
                bLimitCheck = True
                For iLoop1 As Integer = 0 To DtTempPT.Rows.Count - 1
                    If DtTempPT(iLoop1)("UnitFaceValue") <> 0 Then

                        ' Only rows with non-zero units are checked, and NetProceed is passed
                        ' negated. VetoandLimitChecking is read through bVeto and bLimitCheck, and
                        ' the loop stops at the first row after which both are True.
                        VetoandLimitChecking(DtTempPT(iLoop1)("Veto"), DtTempPT(iLoop1)("NetProceed") * -1, DtTempPT(iLoop1)("MaxLimitAdj"), DtTempPT(iLoop1)("Threshold"))
                        If bVeto = True And bLimitCheck = True Then
                            Exit For
                        End If
                    End If
                Next
            Else
                bLimitCheck = True
            End If

            ' A failed limit check does not block the save; the user can choose to continue or
            ' cancel.
            If bLimitCheck = False Then
                If MsgBox(MYLanguage.Str_TrnBreachContinue, vbOKCancel, MYLanguage.Str_BreachDetected) = vbCancel Then
                    Exit Sub
                End If
            End If

            If bNew = True Then
                CheckSecCodeExist()
            End If

            ' The parcel ID is generated once with prefix "PCL" and reused while sParcelID stays
            ' non-empty.
            If sParcelID = "" Then
                sParcelID = FendarenServices.UtilityService.GetFendarenRunNo("PCL")
            End If

            ' The sign is applied to the copy only, after the limit checks, so those checks saw
            ' unsigned units. With iSign -1, 100 units are sent as -100.
            For iLoop1 As Integer = 0 To DtTempPT.Rows.Count - 1
                DtTempPT(iLoop1)("UnitFaceValue") = iSign * DtTempPT(iLoop1)("UnitFaceValue")
            Next

            ' An empty payment formula is sent as 0. IIf evaluates both branches before choosing
            ' one.
            FendarenServices.RadarDerivativeService.GENEvent(DtTempPT, sParcelID, sTrnCode, txtNewStockCode.Text, cmbDerType.EditValue, dtpTradeDate.EditValue, dtpAccDate.EditValue, dtpSettleDate.EditValue, dtpMaturityDate.EditValue, dtPurchaseDate, cmbRiskCP.EditValue, cmbTradeCP.EditValue, cmbCurrency.EditValue, cmbAssetAccType.EditValue, cmbParcelAve.EditValue, cmbValMethod.EditValue, cmbInvType.EditValue, txtPrice.Text, txtYield.Text, cmbExcelBasis.SelectedIndex, txtInterestRate.Text, txtFrequency.Text, dtpLCD.EditValue, dtpNCD.EditValue, dtpFirstPmtDate.EditValue, IIf(cmbPmtFormula.EditValue = "", 0, cmbPmtFormula.EditValue), mmRemarks.Text, "")
            XtraMessageBox.Show(MYLanguage.Str_Saved, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Setting index 0 raises SelectedIndexChanged if the index changes, and that handler
            ' calls Initialise too. The explicit call covers the case where the index was already
            ' 0.
            cmbTranType.SelectedIndex = 0
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbTranType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTranType.SelectedIndexChanged
        Try
            Initialise()
            ' Index 0 is editable new entry with sign 1 and mode "B". Index 1 locks the header and
            ' grid until holdings are loaded, with sign -1 and mode "S".
            If cmbTranType.SelectedIndex = 0 Then
                sTrnCode = "GO"
                btnHolding.Enabled = False
                btnTrnList.Enabled = False
                btnReverse.Enabled = False
                iSign = 1
                chkNew.Enabled = True
                sTrnMode = "B"
                bNew = True
                ControlEnable(objOptionalCtrl, True)
                ControlEnable(objComCtrl, True)
                gcUPT.Enabled = True
            ElseIf cmbTranType.SelectedIndex = 1 Then
                sTrnCode = "GC"
                btnHolding.Enabled = True
                btnTrnList.Enabled = False
                btnReverse.Enabled = False
                iSign = -1
                chkNew.Enabled = False
                sTrnMode = "S"
                bNew = False
                ControlEnable(objOptionalCtrl, False)
                ControlEnable(objComCtrl, False)
                gcUPT.Enabled = False
            Else
                btnHolding.Enabled = False
                btnTrnList.Enabled = True
                btnReverse.Enabled = True
                bNew = False
                chkNew.Enabled = False
                ControlEnable(objOptionalCtrl, False)
                ControlEnable(objComCtrl, False)
                gcUPT.Enabled = False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnHolding_Click(sender As Object, e As EventArgs) Handles btnHolding.Click
        Try
            ' bCalc stays False on every early exit. Only the normal path at the end sets it True.
            bCalc = False
            Dim sError As String = ""
            Dim sVetoErr As String
            Dim sMasterID As String = ""
            ' This local sParcelID hides the class field. The parcel picked here only drives the
            ' filter and the label, and save still uses the field.
            Dim sParcelID As String = ""
            Dim dMatureDate As Date
            Dim iModeID As Integer = 0
            Dim sStockCode As String = ""
            gcUPT.DataSource = Nothing
            Dim oFrmGENHolding As New FormGENHolding
            Cursor = Cursors.WaitCursor
            oFrmGENHolding.ShowDialog()

            If DTUPT IsNot Nothing Then DTUPT.Rows.Clear()
            ' The ByRef-style arguments are read after this call to pick the filter mode and set
            ' the stock code.
            Dim dtPicked As DataTable = oFrmGENHolding.ReturnSelectedMethod(sParcelID, dMatureDate, sMasterID, iModeID, sStockCode)
            oFrmGENHolding.Dispose()
            ' No selection in the holdings dialog leaves the table empty.
            If dtPicked Is Nothing Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            DTUPT = dtPicked


            Cursor = Cursors.Default
            If DTUPT.DefaultView.Count > 0 Then
                ' Mode 0 narrows the rows to one parcel and mode 1 to one master ID. Any other
                ' mode adds no filter here.
                Select Case iModeID
                    Case 0
                        DTUPT.DefaultView.RowFilter = String.Format("ParcelID ='{0}'", sParcelID)
                        lblID.Text = MYLanguage.Col_ParcelID & ": " & sParcelID
                    Case 1
                        DTUPT.DefaultView.RowFilter = String.Format("qMasterID ='{0}'", sMasterID)
                        lblID.Text = MYLanguage.Col_MasterID & ": " & sMasterID
                End Select
                Dim DtTemp As New DataTable
                DtTemp = DTUPT.DefaultView.ToTable
                Call AddDefaultColumns(DtTemp)

                ' Each adjacent pair is compared, so all rows must share these terms. With 3 rows,
                ' pairs (0,1) and (1,2) are checked. A single row skips the loop. The first
                ' mismatch jumps to EndofSub.
                If DtTemp.Rows.Count > 0 Then
                    For iLoop As Integer = 0 To DtTemp.Rows.Count - 2
                        If DtTemp(iLoop)("iCalcMethod") <> DtTemp(iLoop + 1)("iCalcMethod") Then
                            sError = "Difference Payment Formula detected"
                            GoTo EndofSub
                        ElseIf DtTemp(iLoop)("ValMethod") <> DtTemp(iLoop + 1)("ValMethod") Then
                            sError = "Difference Valuation Method detected"
                            GoTo EndofSub
                        ElseIf DtTemp(iLoop)("Basis") <> DtTemp(iLoop + 1)("Basis") Then
                            sError = MYLanguage.Str_IRSDiffDayCountBasis
                            GoTo EndofSub
                        ElseIf DtTemp(iLoop)("Frequency") <> DtTemp(iLoop + 1)("Frequency") Then
                            sError = MYLanguage.Str_IRSDiffFrequency
                            GoTo EndofSub
                        ElseIf DtTemp(iLoop)("LCD") <> DtTemp(iLoop + 1)("LCD") Then
                            sError = MYLanguage.Str_IRSDiffFixingDate
                            GoTo EndofSub
                        ElseIf DtTemp(iLoop)("NCD") <> DtTemp(iLoop + 1)("NCD") Then
                            sError = MYLanguage.Str_IRSDiffFixingDate
                            GoTo EndofSub
                        ElseIf DtTemp(iLoop)("MaturityDate") <> DtTemp(iLoop + 1)("MaturityDate") Then
                            sError = MYLanguage.Str_IRSDiffMaturityDate
                            GoTo EndofSub
                        ElseIf DtTemp(iLoop)("fIntRate") <> DtTemp(iLoop + 1)("fIntRate") Then
                            sError = "Difference Interest Rate detected"
                            GoTo EndofSub
                        ElseIf DtTemp(iLoop)("qInvType") <> DtTemp(iLoop + 1)("qInvType") Then
                            sError = "Difference Investment Type detected"
                            GoTo EndofSub
                        End If
                    Next
                End If


                ' txtUnit holds the total units across the picked rows. It is the divisor for the
                ' expense split below.
                txtUnit.Text = DtTemp.Compute("Sum(UnitFaceValue)", "")
                cmbStockCode.SetMyValue(sStockCode)
                ' Header fields come from the first row, which matches the others on the compared
                ' columns. PurchaseDate and StockCurrency are not compared.
                cmbExcelBasis.SelectedIndex = DtTemp(0)("Basis")
                txtFrequency.Text = DtTemp(0)("Frequency")
                cmbValMethod.SetMyValue(DtTemp(0)("ValMethod"))
                cmbInvType.SetMyValue(DtTemp(0)("qInvType"))
                dtpLCD.EditValue = DtTemp(0)("LCD")
                dtpNCD.EditValue = DtTemp(0)("NCD")
                dtPurchaseDate = DtTemp(0)("PurchaseDate")
                dtpMaturityDate.EditValue = DtTemp(0)("MaturityDate")
                cmbCurrency.SetMyValue(DtTemp(0)("StockCurrency"))

                For iLoop As Integer = 0 To DtTemp.Rows.Count - 1
                    ' The non-zero guard avoids dividing by a zero total. Example with iSign -1,
                    ' units 40 of 100, price 1.5 and expenses 10: gross = round(40*1.5, 2) = 60,
                    ' expenses = round(40/100*10, 2) = 4, net = 56.
                    If txtUnit.Text <> 0 Then
                        DtTemp(iLoop)("GrossProceed") = (iSign * -1) * Math.Round(DtTemp(iLoop)("UnitFaceValue") * CDbl(txtPrice.Text), 2, MidpointRounding.AwayFromZero)
                        DtTemp(iLoop)("Expenses") = Math.Round(DtTemp(iLoop)("UnitFaceValue") / CDbl(txtUnit.Text) * CDbl(txtExpenses.Text), 2, MidpointRounding.AwayFromZero)
                        DtTemp(iLoop)("NetProceed") = DtTemp(iLoop)("GrossProceed") - DtTemp(iLoop)("Expenses")
                    End If
                    ' The veto result and message are stored on each row. AssignLimit gets the
                    ' whole table and the row index.
                    bVeto = VetoChecking(DtTemp(iLoop)("qFundCode"), DtTemp(iLoop)("qStockCode"), sVetoErr)
                    DtTemp(iLoop)("Veto") = bVeto
                    DtTemp(iLoop)("VetoErr") = sVetoErr
                    AssignLimit(DtTemp, DtTemp(iLoop), sTrnMode, iLoop)

                Next
                ' The rows are marked unchanged before DTUPT is replaced with a fresh copy bound
                ' to the grid.
                DtTemp.AcceptChanges()
                DTUPT.Clear()
                DTUPT = DtTemp.DefaultView.ToTable
                gcUPT.DataSource = DTUPT
                ControlEnable(objClose, True)
                CType(gcUPT.MainView, GridView).BestFitColumns()
            End If
            gcUPT.Enabled = True
            bCalc = True
            bStockCodeCreated = True
            Exit Sub
' Reached only through GoTo from the consistency check. It shows the reason and resets the form.
EndofSub:
            MessageBox.Show(sError & vbCrLf & MYLanguage.Str_IRSParcelError, MYLanguage.Hdr_Validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            RefreshVetoCheck()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub gvUPT_ShowingEditor(sender As Object, e As CancelEventArgs) Handles gvUPT.ShowingEditor
        Try
            ' No cell can be edited unless dvpGEN validates.
            If dvpGEN.Validate Then
                ' In new mode the first edit runs CheckSecCodeExist once. The flag stops it from
                ' repeating here, though save calls it again while bNew is True.
                If bNew = True And bStockCodeCreated = False Then
                    CheckSecCodeExist()
                    bStockCodeCreated = True
                End If
                ' In mode 1 the fund column stays read-only because rows come from the holdings
                ' dialog.
                If cmbTranType.SelectedIndex = 1 And (gvUPT.FocusedColumn.FieldName = "qFundCode") Then
                    e.Cancel = True
                End If
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles gvUPT.DoubleClick
        Try
            ' sender is late-bound as Object, so these members are resolved at run time.
            If sender.FocusedColumn.FieldName = "MaxLimitAdj" Then
                Dim frm As New FormLimitDetails
                ' Limit details open for the focused row's fund and the new stock code under the
                ' current mode.
                frm.Set_Parameters(sender.GetFocusedRowCellValue("qFundCode").ToString, txtNewStockCode.Text, sTrnMode, "A", 0, 1, 0.0)
                frm.ShowDialog()
                frm.Dispose()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub gvUPT_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles gvUPT.InvalidRowException
        Try
            ' NoAction stops the grid from showing its own error dialog for an invalid row.
            e.ExceptionMode = ExceptionMode.NoAction
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
