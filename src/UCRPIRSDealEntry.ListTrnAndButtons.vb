' Event handlers for a deal-entry control with two tabs: a single-currency swap tab (tab index 0)
' and a cross-currency swap tab (index 1). The list button opens a listing dialog in edit mode and
' takes the returned table. Its first row fills the tab's header controls and fixes the
' transaction mode, then the table is enriched through IRSDTwithLimit, given per-row adjustments
' and bound to the shared grid gcIRS. The mode fields sVTrnMode and sCTrnMode, along with
' sFixFloat, bVNew, DTVIRS and DTCCIRS, are set here and read by the rate-change handlers, which
' recalculate only once a mode and settlement currency exist. Every handler passes exceptions to
' ExceptionPolicy under "PresentationPolicy" and rethrows only when that call returns True.
Imports System.ComponentModel
Imports ObreRo.MainMdl
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports FendarenCommonLib.DCALib


Partial Public Class UCRPIRSDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl


#Region "CCIRS Event"

    ''' <summary>
    ''' After ViewCellValue processes the edited cell, the close grid's columns are refitted; sender
    ''' is typed Object, so BestFitColumns is resolved late at run time.
    ''' </summary>
    Private Sub gcIRSCloseView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gcIRSCloseView.CellValueChanged
        Try
            Call ViewCellValue(gcIRSCloseView, e)
            sender.BestFitColumns()

        Catch ex As Exception
            ' A True result from the policy rethrows the exception; otherwise it is handled and
            ' the event ends quietly.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
        End Try
    End Sub


#End Region

#Region "IRS Button Event"
    ''' <summary>
    ''' Loads an existing deal for editing into the active tab: dialog selection, header fill from
    ''' the first row, table enrichment, row adjustments, then grid binding and the ID label.
    ''' </summary>
    Private Sub btnListTrn_Click(sender As Object, e As EventArgs) Handles btnListTrn.Click
        Try
            If xtcIRS.SelectedTabPageIndex = 0 Then
                '---IRS
                Call HandleCtrlEnable("IRS", "")

                ' "E" opens the listing in edit mode, while the reverse button builds the same
                ' form with "R"; ShowDialog blocks, so GetIRSTrn reads the choice only after the
                ' dialog closes.
                Dim frmListForm As FormIRSTrnListing = New FormIRSTrnListing("E")
                frmListForm.SetIRSType("IRS")
                frmListForm.ShowDialog()

                Dim dtIRS As DataTable = New DataTable()
                Dim sTrnMode As String = ""
                Dim sTranID As String = ""
                Dim sTrnList As String = ""

                dtIRS = frmListForm.GetIRSTrn(sTrnMode, sTranID)


                ' A Nothing result is treated as no selection: the IRS tab is reset and nothing is
                ' bound.
                If dtIRS Is Nothing Then
                    InitVIRS()
                    Exit Sub
                End If

                ' Marks the tab as holding a loaded deal rather than a new one.
                bVNew = False

                ' Only the first row fills the header controls; the other rows appear only in the
                ' grid.
                Dim dr As DataRow = dtIRS(0)

                If dr IsNot Nothing Then
                    sVTrnID = dr("qEventTrxID")
                    sVTrnCode = dr("qTrnCode")
                    ' Transaction code sets the mode and label text: IO gives B (open), IC gives S
                    ' (close), II gives F (fixing); any other code leaves the mode empty and the
                    ' label suffix blank.
                    Select Case sVTrnCode
                        Case "IO"
                            sVTrnMode = "B"
                            sTrnList = MYLanguage.Str_IRSOpen
                        Case "IC"
                            sVTrnMode = "S"
                            sTrnList = MYLanguage.Str_IRSClose
                        Case "II"
                            sVTrnMode = "F"
                            sTrnList = MYLanguage.Str_IRSFixing
                        Case Else
                            sVTrnMode = ""
                    End Select
                    Call HandleEditUIAppearance(sVTrnMode)

                    ' Fix/float comes from the sign of a value. For II, CummFV -5 gives Fix. For
                    ' IC, UnitFaceValue 100 gives Fix and -100 gives Float. For other codes the
                    ' sign flips, so -100 gives Fix and 100 gives Float. A zero face value falls
                    ' to Float. sFixFloat is set explicitly because setting SelectedIndex to its
                    ' current value raises no change event.
                    If sVTrnCode = "II" Then
                        If dr("CummFV") < 0 Then 'Fix Rate
                            cmbFixFloat.SelectedIndex = 0   'Fix
                            sFixFloat = "FIX"
                        Else
                            cmbFixFloat.SelectedIndex = 1   'Float
                            sFixFloat = "FLO"
                        End If
                    ElseIf dr("UnitFaceValue") > 0 And dr("qTrnCode") = "IC" Then 'front / back leg
                        cmbFixFloat.SelectedIndex = 0   'Fix
                        sFixFloat = "FIX"
                    ElseIf dr("UnitFaceValue") < 0 And dr("qTrnCode") = "IC" Then 'front / back leg
                        cmbFixFloat.SelectedIndex = 1   'Float
                        sFixFloat = "FLO"
                    ElseIf dr("UnitFaceValue") < 0 Then
                        cmbFixFloat.SelectedIndex = 0   'Fix
                        sFixFloat = "FIX"
                    Else
                        cmbFixFloat.SelectedIndex = 1   'Float
                        sFixFloat = "FLO"
                    End If

                    txtStockCode.Text = dr("qStockCode")
                    cmbCounterParty.SetMyValue(dr("qCPCode"))
                    cmbSettCurr.SetMyValue(dr("SettCurrency"))
                    cmbFloatIndex.SetMyValue(dr("FloatIndex"))
                    calcFloatRate.Value = dr("FloatRate")
                    calcLCDFloatRate.Value = dr("TranYTM")
                    dtpDealDate.EditValue = dr("TradeDate")
                    dtpAccDate.EditValue = dr("AccDate")
                    dtpValueDate.EditValue = dr("ValueDate")
                    dtpMaturityDate.EditValue = dr("MaturityDate")

                    ' dtpLCD takes the ValueDate column, while the LCD and NCD columns go to the
                    ' controls returned by GetObj.
                    dtpLCD.EditValue = dr("ValueDate")
                    GetObj("IRS", "LCD").EditValue = dr("LCD")
                    GetObj("IRS", "NCD").EditValue = dr("NCD")
                    dtPurchaseDate = dr("PurchaseDate")
                    mmRemarks.Text = dr("Remarks")
                    ' When bWSFlag is set, the fixed-rate box shows MstWSPrice instead of
                    ' FixedRate.
                    If Not bWSFlag Then
                        calcFixedRate.Value = dr("FixedRate")
                    Else
                        calcFixedRate.Value = dr("MstWSPrice")
                    End If
                    txtFrequency.Text = dr("Frequency")
                    ' Tenor in months is 12 divided by the payment frequency, so frequency 4 gives
                    ' 3 and frequency 2 gives 6.
                    txtFixTenor.Text = 12 / dr("Frequency")
                    ' The stored DayCountBasis value is used directly as the combo index.
                    cmbExcelBasis.SelectedIndex = dr("DayCountBasis")
                    txtValCode.Text = dr("ValCode")

                    'dtIRS For table deal view
                    FendarenServiceRef.FendarenServices.RadarPortFolioService.IRSDTwithLimit(dtIRS, txtStockCode.Text.ToString, cmbSettCurr.EditValue, "B", 0, dtpAccDate.DateTime, False)
                    ' Only open deals get this pass: each row's TranPrice is copied from
                    ' FixedRate, and Veto and VetoErr are filled per fund. strVetoErr is one
                    ' variable shared by all rows, so each row stores whatever it holds after its
                    ' own check.
                    Dim strVetoErr As String = ""
                    If sVTrnCode = "IO" Then
                        For i As Integer = 0 To dtIRS.Rows.Count - 1
                            dtIRS(i)("TranPrice") = dtIRS(i)("FixedRate")
                            dtIRS(i)("Veto") = VetoChecking("IRS", dtIRS(i)("qFundCode"), txtStockCode.Text, strVetoErr)
                            dtIRS(i)("VetoErr") = strVetoErr
                        Next
                    End If
                    ' Guarantees a qTrnCode column, defaulting to "", before the table is copied
                    ' for the grid.
                    If Not dtIRS.Columns.Contains("qTrnCode") Then
                        dtIRS.Columns.Add("qTrnCode", GetType(String))
                        dtIRS.Columns("qTrnCode").DefaultValue = ""
                    End If
                    ' ToTable copies the rows in the default view's order into a new table; DTVIRS
                    ' keeps it for other handlers to use.
                    DTVIRS = dtIRS.DefaultView.ToTable()
                    gcIRS.DataSource = DTVIRS

                    ' Enables controls for the loaded mode; the earlier call with an empty mode
                    ' ran before the dialog opened.
                    Call HandleCtrlEnable("IRS", sVTrnMode)
                    ' For example, ID 123 from an open deal shows as the Col_TranID text, ": 123",
                    ' then the Str_IRSOpen text in parentheses.
                    lblID.Text = MYLanguage.Col_TranID + ": " + sVTrnID + " (" + sTrnList + ")"
                Else
                    Exit Sub
                End If
            ElseIf xtcIRS.SelectedTabPageIndex = 1 Then
                ' Puts the transaction-type combo at index 2 before the cross-currency deal loads.
                cmbTranType.SelectedIndex = 2   'Edit
                'CCIRS
                Dim frmListForm As FormIRSTrnListing = New FormIRSTrnListing("E")
                frmListForm.SetIRSType("CRS")
                frmListForm.ShowDialog()

                Dim sTrnMode As String = ""
                Dim sTranID As String = ""
                Dim sTrnList As String = ""

                Dim dtCCIRS As DataTable = New DataTable()
                dtCCIRS = frmListForm.GetIRSTrn(sTrnMode, sTranID)

                ' No selection resets the cross-currency tab and exits.
                If dtCCIRS Is Nothing Then
                    InitCCIRS()
                    Exit Sub
                End If

                bVNew = False

                Dim dr As DataRow = dtCCIRS(0)

                If dr IsNot Nothing Then
                    sCTrnID = dr("qEventTrxID")
                    sCTrnCode = dr("qTrnCode")
                    ' Cross-currency codes map the same way: XO to B, XC to S, XI to F, anything
                    ' else to empty.
                    Select Case sCTrnCode
                        Case "XO"
                            sCTrnMode = "B"
                            sTrnList = MYLanguage.Str_CCIRSOpen
                        Case "XC"
                            sCTrnMode = "S"
                            sTrnList = MYLanguage.Str_CCIRSClose
                        Case "XI"
                            sCTrnMode = "F"
                            sTrnList = MYLanguage.Str_CCIRSFixing
                        Case Else
                            sCTrnMode = ""
                    End Select

                    txtCStockCode.Text = dr("qStockCode")
                    cmbCCounterParty.SetMyValue(dr("qCPCode"))
                    cmbCSettCurr.SetMyValue(dr("SettCurrency"))
                    cmbCFloatIndex.SetMyValue(dr("FloatIndex"))
                    calcCRate.Value = dr("FixedRate")
                    calcCSwapRate.Value = dr("FloatRate")
                    calcCLCDRate.Value = dr("TranPrice")
                    CalcCLCDSwapRate.Value = dr("TranYTM")
                    dtpCDealDate.DateTime = dr("TradeDate")
                    dtpCAccDate.DateTime = dr("AccDate")
                    dtpCValueDate.DateTime = dr("ValueDate")
                    dtpCMaturityDate.DateTime = dr("MaturityDate")

                    ' An open deal shows its own LCD and NCD, with 1-Jan-3000 as the following
                    ' date. Other modes shift one period back, showing ValueDate, LCD and NCD in
                    ' those three controls. IIf evaluates both branches, so every column read here
                    ' must exist.
                    dtpCLCD.EditValue = IIf(sCTrnMode = "B", dr("LCD"), dr("ValueDate"))
                    dtpCNCD.EditValue = IIf(sCTrnMode = "B", dr("NCD"), dr("LCD"))
                    dtpCNNCD.EditValue = IIf(sCTrnMode = "B", CDate("1-JAN-3000"), dr("NCD"))

                    dtCPurchaseDate = dr("PurchaseDate")
                    mmCRemarks.Text = dr("Remarks")
                    txtCFrequency.Text = dr("Frequency")
                    txtCFixTenor.Text = 12 / dr("Frequency")
                    cmbCExcelBasis.SelectedIndex = dr("DayCountBasis")
                    txtCValCode.Text = dr("ValCode")

                    ' Currency pair, currency and float currency are looked up in aaDerSecurityPdf
                    ' by the deal's stock code.
                    cmbCCurrencyPair.SetMyValue(UtilityService.GetDesc("qCurrencyPair", "aaDerSecurityPdf", "qStockCode", dr("qStockCode"), ""))
                    cmbCCurr.SetMyValue(UtilityService.GetDesc("qCurrencyCode", "aaDerSecurityPdf", "qStockCode", dr("qStockCode"), ""))
                    txtCSwapCurr.Text = UtilityService.GetDesc("qFloatCurrency", "aaDerSecurityPdf", "qStockCode", dr("qStockCode"), "")

                    ' Unchecked for zero proceeds or a fixing, checked otherwise, so no state
                    ' carries over from the previous load.
                    If dr("SCNetProceed") = 0 Or sCTrnMode = "F" Then
                        chkExchgPrincipal.Checked = False
                    Else
                        chkExchgPrincipal.Checked = True
                    End If
                    Call HandleCtrlEnable("CRS", sCTrnMode)
                    ' DerType sets both fix/float combos: 3 is fixed/fixed, 4 is fixed/float (swap
                    ' index set), 5 is float/fixed, 6 is float/float with both indexes set. Any
                    ' other value leaves both combos as they were.
                    Select Case CStr(dr("DerType"))
                        Case "3"  'MM-MM
                            cmbCFixFloat.SelectedIndex = 0
                            cmbCSwapFixFloat.SelectedIndex = 0
                        Case "4"
                            cmbCFixFloat.SelectedIndex = 0
                            cmbCSwapFixFloat.SelectedIndex = 1

                            '----for CCIRS
                            cmbCSwapFloatIndex.SetMyValue(dr("SecFloatIndex"))
                        Case "5"
                            cmbCFixFloat.SelectedIndex = 1
                            cmbCSwapFixFloat.SelectedIndex = 0
                            cmbCFloatIndex.SetMyValue(dr("FloatIndex"))
                        Case "6" 'FRN-FRN
                            cmbCFixFloat.SelectedIndex = 1
                            cmbCSwapFixFloat.SelectedIndex = 1
                            cmbCFloatIndex.SetMyValue(dr("FloatIndex"))
                            cmbCSwapFloatIndex.SetMyValue(dr("SecFloatIndex"))
                    End Select
                    'IRS For table deal view
                    FendarenServiceRef.FendarenServices.RadarPortFolioService.IRSDTwithLimit(dtCCIRS, txtCStockCode.Text.ToString, cmbCSettCurr.EditValue, "B", 0, dtpCAccDate.DateTime, False)
                    ' Every row copies FXExchgRate from ExchgRateSF and SwapNetProceed from
                    ' TranProceed, then gets a mode-specific change: close negates
                    ' SecondPrincipal, fixing sets UnitFaceValue to CummFV, and open runs the veto
                    ' check.
                    Dim strVetoErr As String = ""
                    For i As Integer = 0 To dtCCIRS.Rows.Count - 1
                        dtCCIRS(i)("FXExchgRate") = dtCCIRS(i)("ExchgRateSF")
                        dtCCIRS(i)("SwapNetProceed") = dtCCIRS(i)("TranProceed")

                        If sCTrnMode = "S" Then  ' For Reverse of FRN only
                            ' For example, a SecondPrincipal of 1000000 is stored as -1000000.
                            dtCCIRS(i)("SecondPrincipal") = -dtCCIRS(i)("SecondPrincipal")
                        ElseIf sCTrnMode = "F" Then
                            dtCCIRS(i)("UnitFaceValue") = dtCCIRS(i)("CummFV")
                        ElseIf sCTrnMode = "B" Then
                            dtCCIRS(i)("Veto") = VetoChecking("CRS", dtCCIRS(i)("qFundCode"), txtCStockCode.Text, strVetoErr)
                            dtCCIRS(i)("VetoErr") = strVetoErr
                        End If

                    Next


                    ' Both tabs bind to the same grid gcIRS, so it shows whichever deal was loaded
                    ' last.
                    DTCCIRS = dtCCIRS.DefaultView.ToTable()
                    gcIRS.DataSource = DTCCIRS

                    lblCID.Text = MYLanguage.Col_TranID + ": " + sCTrnID + " (" + sTrnList + ")"
                Else
                    Exit Sub
                End If
            End If
            ' Runs after either tab's load; CType fails if the grid's main view is not a GridView.
            CType(gcIRS.MainView, GridView).BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Load and the clear button both call Initialize, so clearing returns the control to its
    ''' freshly loaded state.
    ''' </summary>
    Private Sub UcRPIRSDealEntry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Initialize()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CalcBuyUnit_Spin(sender As Object, e As SpinEventArgs) Handles CalcBuyUnit.Spin
        Try
            ' Marking the spin as handled blocks the spin buttons and mouse wheel from changing
            ' the value, so it changes only by typing.
            e.Handled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
        End Try
    End Sub

    Private Sub cmbFixFloat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFixFloat.SelectedIndexChanged
        Try
            ' Index 0 means FIX; any other index, including -1 for no selection, means FLO.
            If sender.selectedindex = 0 Then
                sFixFloat = "FIX"
            Else
                sFixFloat = "FLO"
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
        End Try
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            Initialize()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Opens the listing in reverse mode and reads nothing back. Only the IRS tab is reset
    ''' afterwards; the cross-currency tab keeps its contents.
    ''' </summary>
    Private Sub btnReverse_Click(sender As Object, e As EventArgs) Handles btnReverse.Click
        Try
            If xtcIRS.SelectedTabPageIndex = 0 Then
                Dim frmListForm As FormIRSTrnListing = New FormIRSTrnListing("R")
                frmListForm.SetIRSType("IRS")
                frmListForm.ShowDialog()

                InitVIRS()
            Else
                Dim frmListForm As FormIRSTrnListing = New FormIRSTrnListing("R")
                frmListForm.SetIRSType("CRS")
                frmListForm.ShowDialog()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the NCD date and both float-rate boxes. Interest is recalculated only when a mode
    ''' exists, a settlement currency is chosen and the grid has a data source. The same table is
    ''' then reassigned so the grid picks up the recalculated values.
    ''' </summary>
    Private Sub calcFloatRate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpNCD.EditValueChanged, calcFloatRate.EditValueChanged, calcLCDFloatRate.EditValueChanged
        Try

            Dim dtGrid As New DataTable
            Dim gvS As GridView = gcIRS.MainView
            dtGrid = gcIRS.DataSource
            If sVTrnMode IsNot Nothing And cmbSettCurr.EditValue <> "" Then
                If dtGrid IsNot Nothing Then
                    Call RecalcInt("IRS")
                    gcIRS.DataSource = dtGrid
                    gvS.BestFitColumns()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
        End Try
    End Sub

    Private Sub calcFixedRate_EditValueChanged(sender As Object, e As EventArgs) Handles calcFixedRate.EditValueChanged
        Try

            ' And binds tighter than Or, so recalculation runs for non-open modes when interest is
            ' not in advance and for non-close modes when it is. For example, not in advance with
            ' mode S recalculates, while not in advance with mode B does not.
            If (bIntInAdv = False And sVTrnMode <> "B" Or bIntInAdv = True And sVTrnMode <> "S") And sVTrnMode IsNot Nothing And cmbSettCurr.EditValue <> "" Then
                Call RecalcWSProfit()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Handles both fix/float combos; float-index availability is updated only in open mode, so a
    ''' loaded close or fixing deal keeps its index controls as they are.
    ''' </summary>
    Private Sub cmbCFixFloat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCFixFloat.SelectedIndexChanged, cmbCSwapFixFloat.SelectedIndexChanged
        Try
            If sCTrnMode = "B" Then
                Call HandleFloatIndexEnable(sender)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
