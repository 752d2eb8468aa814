' Maps a tab kind ("IRS" or "CRS") and an item name to that tab's control, string field or date
' field, so shared logic can run against either tab's controls. It also derives a derivative-type
' code from the selected tab and fix/float selections, and splits a currency pair into the CRS
' currency fields. It recalculates the net-proceed columns of the DataTable bound to gcIRS from
' the rate, date, frequency and principal-exchange controls. It also reacts to grid edits and
' clicks. The recalculations rely on shared form state such as sVTrnMode, sCTrnMode, bIntInAdv and
' dtCPurchaseDate being set before they run.
Imports RadarControls
Imports ObreRo.ClsRadarPortFolio
Imports ObreRo.ModRadarGateway
Imports FendarenServiceRef
Imports FendarenCommonLib.ModRiskCommon
Imports FendarenCommonLib.Controls
Imports FendarenCommonLib.RiskManagement
Imports System.ServiceModel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Net.Http
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraWizard
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraLayout
Imports DevExpress.Utils.Layout.Svg
Imports DevExpress.XtraSpreadsheet.Menu
Imports FendarenCommonLib.Controls.RadarClass
Imports FendarenCommonLib
Partial Public Class UCRPIRSDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Returns the control for v_sItem on the given tab as a plain Object, so callers must cast it.
    ''' An unknown tab kind or item gives Nothing.
    ''' </summary>
    Private Function GetObj(ByVal v_sIRSType As String, ByVal v_sItem As String) As Object
        Select Case v_sItem
            Case "StockCode"
                Select Case v_sIRSType
                    Case "IRS"
                        Return txtStockCode
                    Case "CRS"
                        Return txtCStockCode
                    Case Else
                        Return Nothing
                End Select
            Case "DealDate"
                Select Case v_sIRSType
                    Case "IRS"
                        Return dtpDealDate
                    Case "CRS"
                        Return dtpCDealDate
                    Case Else
                        Return Nothing
                End Select
            Case "AccDate"
                Select Case v_sIRSType
                    Case "IRS"
                        Return dtpAccDate
                    Case "CRS"
                        Return dtpCAccDate
                    Case Else
                        Return Nothing
                End Select
            Case "MaturityDate"
                Select Case v_sIRSType
                    Case "IRS"
                        Return dtpMaturityDate
                    Case "CRS"
                        Return dtpCMaturityDate
                    Case Else
                        Return Nothing
                End Select
            Case "ValueDate"
                Select Case v_sIRSType
                    Case "IRS"
                        Return dtpValueDate
                    Case "CRS"
                        Return dtpCValueDate
                    Case Else
                        Return Nothing
                End Select
            ' The date control returned depends on the tab's transaction mode. In mode "B", "LCD"
            ' gives the LCD control; in any other mode it gives the NCD control, so the pair moves
            ' one coupon date forward.
            Case "LCD"
                If v_sIRSType = "IRS" Then
                    If sVTrnMode = "B" Then Return dtpLCD Else Return dtpNCD
                ElseIf v_sIRSType = "CRS" Then
                    If sCTrnMode = "B" Then Return dtpCLCD Else Return dtpCNCD
                Else
                    Return Nothing
                End If
            ' Follows the same shift as "LCD": mode "B" gives the NCD control, and other modes
            ' give the next-NCD control.
            Case "NCD"
                If v_sIRSType = "IRS" Then
                    If sVTrnMode = "B" Then Return dtpNCD Else Return dtpNNCD
                ElseIf v_sIRSType = "CRS" Then
                    If sCTrnMode = "B" Then Return dtpCNCD Else Return dtpCNNCD
                Else
                    Return Nothing
                End If
            Case "Remarks"
                Select Case v_sIRSType
                    Case "IRS"
                        Return mmRemarks
                    Case "CRS"
                        Return mmCRemarks
                    Case Else
                        Return Nothing
                End Select
            Case "ValCode"
                Select Case v_sIRSType
                    Case "IRS"
                        Return txtValCode
                    Case "CRS"
                        Return txtCValCode
                    Case Else
                        Return Nothing
                End Select
            Case "Frequency"
                Select Case v_sIRSType
                    Case "IRS"
                        Return txtFrequency
                    Case "CRS"
                        Return txtCFrequency
                    Case Else
                        Return Nothing
                End Select
            Case "ExcelBasis"
                Select Case v_sIRSType
                    Case "IRS"
                        Return cmbExcelBasis
                    Case "CRS"
                        Return cmbCExcelBasis
                    Case Else
                        Return Nothing
                End Select
            ' Only the CRS tab has a currency-pair combo, so the IRS case yields Nothing and
            ' callers must handle that.
            Case "CurrencyPair"
                Select Case v_sIRSType
                    Case "IRS"
                        Return Nothing
                    Case "CRS"
                        Return cmbCCurrencyPair
                    Case Else
                        Return Nothing
                End Select
            Case "SettCurr"
                Select Case v_sIRSType
                    Case "IRS"
                        Return cmbSettCurr
                    Case "CRS"
                        Return cmbCSettCurr
                    Case Else
                        Return Nothing
                End Select
            ' On the IRS tab the rounding currency comes from the same settlement-currency combo
            ' that "SettCurr" returns. The CRS tab uses its own currency combo instead.
            Case "RoundCurr"
                Select Case v_sIRSType
                    Case "IRS"
                        Return cmbSettCurr
                    Case "CRS"
                        Return cmbCCurr
                    Case Else
                        Return Nothing
                End Select
            Case "CP"
                Select Case v_sIRSType
                    Case "IRS"
                        Return cmbCounterParty
                    Case "CRS"
                        Return cmbCCounterParty
                    Case Else
                        Return Nothing
                End Select
            Case "StockApproval"
                Select Case v_sIRSType
                    Case "IRS"
                        Return LblStockApproval
                    Case "CRS"
                        Return lblCStockApproval
                    Case Else
                        Return Nothing
                End Select
            ' Returns the tab's validation provider, the same object whose Validate result
            ' gcIRSView_Click uses to lock or unlock the grids.
            Case "Validate"
                Select Case v_sIRSType
                    Case "IRS"
                        Return dvpVIRS
                    Case "CRS"
                        Return dvpCIRS
                    Case Else
                        Return Nothing
                End Select
            Case "PayDate"
                Select Case v_sIRSType
                    Case "IRS"
                        Return dtpSettleDate
                    Case "CRS"
                        Return dtpCSettleDate
                    Case Else
                        Return Nothing
                End Select

            Case Else
                Return Nothing
        End Select

    End Function

    ''' <summary>
    ''' Returns the stored transaction code or ID for the tab. An unknown tab or item gives Nothing.
    ''' </summary>
    Private Function GetStringValue(ByVal v_sIRSType As String, ByVal v_sItem As String) As String
        Select Case v_sItem
            Case "TrnCode"
                Select Case v_sIRSType
                    Case "IRS"
                        Return sVTrnCode
                    Case "CRS"
                        Return sCTrnCode
                    Case Else
                        Return Nothing
                End Select
            Case "TrnID"
                Select Case v_sIRSType
                    Case "IRS"
                        Return sVTrnID
                    Case "CRS"
                        Return sCTrnID
                    Case Else
                        Return Nothing
                End Select
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Because the return type is Date, each Return Nothing here yields the default Date value
    ''' rather than a null. Callers cannot detect an unknown item by testing for Nothing.
    ''' </summary>
    Private Function GetDateValue(ByVal v_sIRSType As String, ByVal v_sItem As String) As Date
        Select Case v_sItem
            Case "PurchaseDate"
                Select Case v_sIRSType
                    Case "IRS"
                        Return dtPurchaseDate
                    Case "CRS"
                        Return dtCPurchaseDate
                    Case Else
                        Return Nothing
                End Select
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Tab 0 always gives "1". On tab 1 the two fix/float combos choose the code: indexes 0/0 give
    ''' "3", 0/1 give "4", 1/0 give "5" and 1/1 give "6".
    ''' </summary>
    Private Function GetIRSDerType() As String
        Select Case xtcIRS.SelectedTabPageIndex
            Case 0
                Return "1"
            Case 1
                If cmbCFixFloat.SelectedIndex = 0 And cmbCSwapFixFloat.SelectedIndex = 0 Then Return "3"
                If cmbCFixFloat.SelectedIndex = 0 And cmbCSwapFixFloat.SelectedIndex = 1 Then Return "4"
                If cmbCFixFloat.SelectedIndex = 1 And cmbCSwapFixFloat.SelectedIndex = 0 Then Return "5"
                If cmbCFixFloat.SelectedIndex = 1 And cmbCSwapFixFloat.SelectedIndex = 1 Then Return "6"
        End Select
        ' Reached for any other tab index, or when either combo has an index outside 0 and 1, such
        ' as -1 for no selection.
        Return Nothing
    End Function

    ''' <summary>
    ''' For example, "USD/EUR" sets sCFirstCur to "USD" and sCSecCur to "EUR". Input that does not
    ''' split into exactly two parts, such as "USD" or "A/B/C", leaves both fields unchanged.
    ''' </summary>
    Private Sub GetCurrency(ByVal v_sCurrencyPair As String)
        Dim nVal() As String
        nVal = Split(v_sCurrencyPair, "/")

        If nVal.Length = 2 Then
            sCFirstCur = nVal(0)
            sCSecCur = nVal(1)
        End If
    End Sub


    ''' <summary>
    ''' Rewrites the proceed columns of every row in the table bound to gcIRS, using the service's
    ''' IRSInterest for each row. Nothing changes when no table is bound, the frequency is zero, or
    ''' the mode is "B".
    ''' </summary>
    Private Sub RecalcInt(ByVal v_sIRSType As String)
        Dim dt As New DataTable
        Dim nCase As Integer = 1
        Dim gvPosition As GridView

        gvPosition = gcIRS.MainView

        dt = gcIRS.DataSource
        Select Case v_sIRSType
            Case "CRS"
                ' CRS rows are recalculated only when at least one of the LCD rate or the LCD swap
                ' rate is non-zero. CDbl raises an exception if the frequency text is not numeric.
                If dt IsNot Nothing And CDbl(txtCFrequency.Text) <> 0 And sCTrnMode <> "B" And _
                    (calcCLCDRate.Value <> 0 Or CalcCLCDSwapRate.Value <> 0) Then
                    ' Mode "S" flips the sign of both proceeds, so sells come out negative.
                    If sCTrnMode = "S" Then nCase = -1

                    For ctr As Integer = 0 To dt.Rows.Count - 1
                        ' Interest on UnitFaceValue uses the LCD rate when bIntInAdv is set,
                        ' otherwise the current rate. The principal term is multiplied by the
                        ' CheckState enum value, so Unchecked adds 0 and Checked adds the full
                        ' principal. For example, a face value of 1,000,000, interest of 12,500, a
                        ' checked box and mode "S" give -(12,500 + 1,000,000) = -1,012,500.
                        dt.AsEnumerable(ctr).Item("SCNetProceed") = nCase * _
                        (FendarenServices.RadarPortFolioService.IRSInterest("", dt.AsEnumerable(ctr).Item("UnitFaceValue"), IIf(bIntInAdv, calcCLCDRate.Value, calcCRate.Value), 0, _
                                                   dtpCNCD.EditValue, dtpCLCD.EditValue, dtpCNCD.EditValue, dtCPurchaseDate, _
                                                   dtpCMaturityDate.EditValue, cmbCExcelBasis.SelectedIndex, txtCFrequency.Text, cmbCCurr.EditValue, False, Nothing, 0) + _
                                                   dt.AsEnumerable(ctr).Item("UnitFaceValue") * chkExchgPrincipal.CheckState)

                        ' Mirrors the row above for the swap leg, using SecondPrincipal, the swap
                        ' rates and the swap currency.
                        dt.AsEnumerable(ctr).Item("SwapNetProceed") = nCase * (FendarenServices.RadarPortFolioService.IRSInterest("", dt.AsEnumerable(ctr).Item("SecondPrincipal"), IIf(bIntInAdv, CalcCLCDSwapRate.Value, calcCSwapRate.Value), 0, _
                                               dtpCNCD.EditValue, dtpCLCD.EditValue, dtpCNCD.EditValue, dtCPurchaseDate, _
                                               dtpCMaturityDate.EditValue, cmbCExcelBasis.SelectedIndex, txtCFrequency.Text, txtCSwapCurr.EditValue, False, Nothing, 0) + _
                                               dt.AsEnumerable(ctr).Item("SecondPrincipal") * chkExchgPrincipal.CheckState)
                    Next

                End If
            Case "IRS"
                ' The IRS tab is gated only on the LCD float rate being non-zero, even when
                ' bIntInAdv is off and the current float rate is the one used.
                If dt IsNot Nothing And CDbl(txtFrequency.Text) <> 0 And sVTrnMode <> "B" And _
                    calcLCDFloatRate.Value <> 0 Then
                    If sVTrnMode = "S" Then nCase = -1

                    For ctr As Integer = 0 To dt.Rows.Count - 1
                        ' Mode "F" passes CummFV unsigned as the principal. Other modes sign
                        ' UnitFaceValue by nCase inside the interest call, and no
                        ' principal-exchange term is added. The fixed rate is passed alongside the
                        ' float rate.
                        dt.AsEnumerable(ctr).Item("SCNetProceed") = FendarenServices.RadarPortFolioService.IRSInterest("", IIf(sVTrnMode = "F", dt.AsEnumerable(ctr).Item("CummFV"), nCase * dt.AsEnumerable(ctr).Item("UnitFaceValue")), IIf(bIntInAdv, calcLCDFloatRate.Value, calcFloatRate.Value), calcFixedRate.Value, _
                                                   dtpNCD.EditValue, dtpLCD.EditValue, dtpNCD.EditValue, dtPurchaseDate, _
                                                   dtpMaturityDate.EditValue, cmbExcelBasis.SelectedIndex, txtFrequency.Text, cmbSettCurr.EditValue, False, Nothing, 0)

                    Next
                End If
        End Select

        ' dt is the same table read from DataSource at the start, so the row edits are already in
        ' the bound source before this assignment.
        gcIRS.DataSource = dt
    End Sub

    ''' <summary>
    ''' Sets both proceeds to their principal times the principal-exchange CheckState, with no
    ''' interest term and no sign from the transaction mode. Unlike RecalcInt, it is gated only on
    ''' the CRS frequency and does not reassign DataSource.
    ''' </summary>
    Private Sub RecalcPrincipal()
        Dim dt As New DataTable
        Dim gvPosition As GridView

        gvPosition = gcIRS.MainView

        dt = gcIRS.DataSource
        If dt IsNot Nothing And CDbl(txtCFrequency.Text) <> 0 Then


            For ctr As Integer = 0 To dt.Rows.Count - 1
                dt.AsEnumerable(ctr).Item("SCNetProceed") = dt.AsEnumerable(ctr).Item("UnitFaceValue") * chkExchgPrincipal.CheckState
                dt.AsEnumerable(ctr).Item("SwapNetProceed") = dt.AsEnumerable(ctr).Item("SecondPrincipal") * chkExchgPrincipal.CheckState
            Next

        End If
    End Sub

    ''' <summary>
    ''' After a UnitFaceValue edit, forces the sign of the focused row's allocated unit to match
    ''' sFixFloat. Every edit is then passed to ViewCellValue and the columns are refitted.
    ''' </summary>
    Private Sub gcIRSOpenView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gcIRSOpenView.CellValueChanged
        Try
            Dim nCurrentAllocUnit As Double
            If e.Column.FieldName = "UnitFaceValue" Then
                nCurrentAllocUnit = CDbl(gcIRSOpenView.GetFocusedRowCellValue(gccAllocatedUnit))
                ' With "FIX", a positive allocation such as 500 becomes -500. In any other case a
                ' negative value such as -500 becomes 500. Zero stays zero in both cases.
                If sFixFloat = "FIX" Then
                    If nCurrentAllocUnit > 0 Then
                        gcIRSOpenView.SetFocusedRowCellValue(gccAllocatedUnit, -Math.Abs(nCurrentAllocUnit))
                    End If
                Else
                    If nCurrentAllocUnit <= 0 Then
                        gcIRSOpenView.SetFocusedRowCellValue(gccAllocatedUnit, Math.Abs(nCurrentAllocUnit))
                    End If
                End If
            End If

            ViewCellValue(gcIRSOpenView, e)

            gcIRSOpenView.BestFitColumns()
        Catch ex As Exception
            ' The exception is rethrown only when the presentation policy's HandleException
            ' returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' On each click, makes the clicked grid view editable only if its tab's validation provider
    ''' passes, so a failed validation locks editing until a later click re-validates.
    ''' </summary>
    Private Sub gcIRSView_Click(sender As Object, e As EventArgs) Handles gcIRSOpenView.Click, gcIRSCloseView.Click, gvCCIRS.Click
        Try
            ' sender is late-bound and matched by its Name property. A view whose name is not
            ' listed keeps its current editable state.
            Select Case sender.name
                Case "gcIRSCloseView", "gcIRSOpenView"
                    ' The open and close views share the IRS tab's provider, while gvCCIRS uses
                    ' the CRS provider.
                    If Not dvpVIRS.Validate() Then
                        sender.OptionsBehavior.Editable = False
                    Else
                        sender.OptionsBehavior.Editable = True
                    End If
                Case "gvCCIRS"
                    If Not dvpCIRS.Validate() Then
                        sender.OptionsBehavior.Editable = False
                    Else
                        sender.OptionsBehavior.Editable = True
                    End If
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
End Class
