' Manages the swap deal-entry grid and the enabled, read-only and visible state of the editors
' around it. HandleCtrlEnable chooses which editors are enabled from the swap type and the
' transaction mode letter ("B", "S", "F" or any other). For types other than "CRS" it also
' switches the grid's main view. HandleWSAppearance and SetGridColsVisible toggle grid columns.
' Cell edits go through ViewCellValue, which fills veto, exchange-rate and profit fields on the
' focused data row using the same CalcWSProfit that RecalcWSProfit applies to every row. The
' arrays objCAll and objVAll are shared state, and they must hold arrays before HandleCtrlEnable
' reaches a branch that passes them to ControlEnable.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UtilityService

Partial Public Class UCRPIRSDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' CRS editors that HandleCtrlEnable enables together in mode "B" and disables together in the
    ''' fallback branch; ControlEnable iterates it directly, so it must not be Nothing then.
    ''' </summary>
    Dim objCAll As Object()
    ''' <summary>
    ''' IRS counterpart of objCAll, enabled as a group in mode "B" and disabled in the fallback
    ''' branch of the non-CRS path.
    ''' </summary>
    Dim objVAll As Object()


    ''' <summary>
    ''' Binds active, non-shadow funds (Inactive = 0 And ShadowFlag = 0) to the grid's fund-code
    ''' lookup, using the fund code as both the shown text and the stored value; column captions
    ''' switch to client labels when bWSFlag is set.
    ''' </summary>
    Private Sub LoadcmbFundCode()
        Dim lkDropDownfc As New DevExpress.XtraEditors.LookUpEdit
        Dim dtFundCodefc As New dsSDFGeneral.GeneralLookUpDataTable
        Dim gcfc As LookUpEdit
        gcfc = gcIRSOpenView.ActiveEditor

        dtFundCodefc = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", "aaAAAFundSdf", "", "Inactive =0 And ShadowFlag=0", Nothing, Nothing)

        ' Clearing the source first means an empty result leaves the lookup with no rows instead
        ' of the previous list.
        gccCmbFundCode.DataSource = Nothing
        If dtFundCodefc.Rows.Count > 0 Then
            ' Columns are added only on the first load that returns rows, so repeated calls do not
            ' stack duplicate columns.
            If gccCmbFundCode.Columns.VisibleCount < 1 Then
                gccCmbFundCode.Columns.Add(New LookUpColumnInfo("qFundCode", 100, CType(IIf(bWSFlag, MainMdl.MYLanguage.Col_ClientCode, MainMdl.MYLanguage.Col_FundCode), String)))
                gccCmbFundCode.Columns.Add(New LookUpColumnInfo("FundName", 250, CType(IIf(bWSFlag, MainMdl.MYLanguage.Col_ClientName, MainMdl.MYLanguage.Col_FundName), String)))

                gccCmbFundCode.DisplayMember = "qFundCode"
                gccCmbFundCode.ValueMember = "qFundCode"
            End If
            gccCmbFundCode.DataSource = dtFundCodefc
        End If
    End Sub

    ''' <summary>
    ''' NewRow fills each column with its default, so a table bound to a grid shows one empty line
    ''' ready for entry.
    ''' </summary>
    Private Sub AddNewGridRow(ByVal v_DT As DataTable)
        Dim iRow As DataRow
        iRow = v_DT.NewRow()
        v_DT.Rows.Add(iRow)
    End Sub

    ''' <summary>
    ''' Reacts to a changed cell by writing into the focused DataRow. A fund-code change fills the
    ''' veto flag, veto message and fund-to-settlement exchange rate. A price or face-value change
    ''' outside mode "B" fills WSProfit and SCNetProceed.
    ''' </summary>
    Private Sub ViewCellValue(ByVal v_GridView As GridView, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Dim dWSProfit As Double = 0
        Dim dMarketValue As Double = 0
        Dim dbTranPrice As Double = 0
        Dim dTotalUFV As Double = 0
        Dim drGridRow As DataRow
        Dim dtIRS As DataTable
        Dim i As Integer

        For i = 0 To v_GridView.RowCount - 1
            dTotalUFV += v_GridView.GetFocusedRowCellValue("UnitFaceValue")
        Next

        drGridRow = v_GridView.GetFocusedDataRow()

        dtIRS = gcIRS.DataSource

        ' VB's And evaluates both sides, so drGridRow("qFundCode") is read on every call, whatever
        ' column changed.
        If e.Column.FieldName = "qFundCode" And Not (drGridRow("qFundCode").ToString = "") Then
            Dim sMsg As String = ""
            ' VetoChecking returns the flag and passes its message back through sMsg, which is
            ' stored in VetoErr.
            drGridRow("Veto") = VetoChecking("IRS", drGridRow("qFundCode"), txtStockCode.Text, sMsg)
            drGridRow("VetoErr") = sMsg

            Dim sFundCurr As String
            Dim iFXSource As Integer = 0

            sFundCurr = FendarenServices.UtilityService.GetFundCurrency(drGridRow("qFundCode"))

            ' The fund's FX source comes from its master record and selects which rate
            ' GetExchangeRate uses to convert the fund currency to the settlement currency on the
            ' accounting date.
            iFXSource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", drGridRow("qFundCode").ToString(), "")
            drGridRow("ExchgRateSF") = FendarenServices.UtilityService.GetExchangeRate(dtpAccDate.DateTime, sFundCurr, CType(cmbSettCurr.EditValue, String), 1, "T", 2, "", "", iFXSource)

            ' A rate of 0 is stored as 1, so the row never carries a zero rate.
            drGridRow("ExchgRateSF") = CDbl(IIf(CDbl(drGridRow("ExchgRateSF")) = 0, 1, CDbl(drGridRow("ExchgRateSF"))))
        End If

        drGridRow("MarketValue") = Math.Round(dMarketValue, 2, MidpointRounding.AwayFromZero)

        ' Profit and net proceeds need a non-zero LCD float rate and a settlement currency, and
        ' they are not computed in mode "B".
        If (e.Column.FieldName = "TranPrice" Or e.Column.FieldName = "UnitFaceValue") And
            sVTrnMode <> "B" And calcLCDFloatRate.Value <> 0 And cmbSettCurr.EditValue <> "" Then


            drGridRow("WSProfit") = CalcWSProfit(calcFixedRate.Value, v_GridView.GetFocusedRowCellValue("TranPrice"), v_GridView.GetFocusedRowCellValue("UnitFaceValue"), cmbSettCurr.EditValue)
            ' Mode "F" passes the cumulative face value CummFV; every other mode passes the face
            ' value negated, e.g. 1,000,000 becomes -1,000,000.
            drGridRow("SCNetProceed") = FendarenServices.RadarPortFolioService.IRSInterest("", IIf(sVTrnMode = "F", drGridRow("CummFV"), -drGridRow("UnitFaceValue")),
                                                                                        calcLCDFloatRate.Value, calcFixedRate.Value, dtpNCD.EditValue, dtpLCD.EditValue, dtpNCD.EditValue, dtPurchaseDate, dtpMaturityDate.EditValue, cmbExcelBasis.SelectedIndex, txtFrequency.Text, cmbSettCurr.EditValue, False, Date.MinValue, 0)
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the focused fund appears only once. Otherwise it sets r_sMesg to the
    ''' localized duplicate-fund text and returns False. An exception handled without rethrow also
    ''' yields False, because the result is set to False first.
    ''' </summary>
    Private Function CheckDuplicateFund(ByRef r_sMesg As String) As Boolean

        Try
            CheckDuplicateFund = False

            ' Calls the parameterless overload, which does the actual counting.
            If Not CheckDuplicateFund() Then
                r_sMesg = MainMdl.MYLanguage.Str_ErrDuplicateFund
                Exit Function
            End If

            CheckDuplicateFund = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Function

    ''' <summary>
    ''' Sorting the view by every column, e.g. "A,B" for columns A and B, makes identical rows
    ''' adjacent. The loop walks backward comparing each row with the one before it, column by
    ''' column as strings, and deletes the later copy. Walking backward keeps the lower indexes
    ''' valid after a delete. DBNull and "" compare equal here. Tables with fewer than two rows are
    ''' left untouched.
    ''' </summary>
    Private Sub EliminateDuplicatesData(ByVal dt As DataTable)

        Dim fieldNames As String = ""
        For Each col As DataColumn In dt.Columns
            If fieldNames <> "" Then
                fieldNames = fieldNames & ","
            End If
            fieldNames = fieldNames & col.ColumnName
        Next

        dt.DefaultView.Sort = fieldNames

        Dim i As Integer = dt.Columns.Count

        For cnt As Integer = dt.Rows.Count - 1 To 1 Step -1
            Dim duplicate As Boolean = True

            For k As Integer = 0 To i - 1
                If dt.DefaultView(cnt)(k).ToString <> dt.DefaultView(cnt - 1)(k).ToString Then
                    duplicate = False
                    Exit For
                End If
            Next

            If duplicate Then dt.DefaultView(cnt).Delete()
        Next

    End Sub

    ''' <summary>
    ''' Day count from deal date to value date, negative when the value date is earlier; it is
    ''' returned through r_iDay.
    ''' </summary>
    Private Sub GetDateDiff(ByRef r_iDay As Integer)
        r_iDay = DateDiff(DateInterval.Day, dtpDealDate.DateTime, dtpValueDate.DateTime)
    End Sub

    ''' <summary>
    ''' Shows or hides the veto and limit columns of both the open and close views together.
    ''' </summary>
    Private Sub SetGridColsVisible(ByVal v_bVisible As Boolean)

        Try
            gccVeto.Visible = v_bVisible
            gccCloseVeto.Visible = v_bVisible
            gccLimit.Visible = v_bVisible
            gccCloseLimit.Visible = v_bVisible

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Counts DTVIRS rows whose fund code equals the focused row's. The focused row counts itself,
    ''' so a result above 1 means another row shares the code. For example, codes A, B, A with an A
    ''' row focused give 2 and so False. A blank code or a DTVIRS without a container returns True.
    ''' </summary>
    Private Function CheckDuplicateFund() As Boolean
        Dim drView As DataRow = DirectCast(gcIRS.MainView, GridView).GetFocusedDataRow()
        Dim iCount As Integer = 0

        If DTVIRS.Container Is Nothing Then
            CheckDuplicateFund = True
            Exit Function
        End If

        If drView("qFundCode").ToString <> "" Then
            For I As Integer = 0 To DTVIRS.Rows.Count - 1
                If DTVIRS(I)("qFundCode") = drView("qFundCode") Then
                    iCount += 1
                End If
            Next
        End If

        If iCount > 1 Then
            CheckDuplicateFund = False
        Else
            CheckDuplicateFund = True
        End If
    End Function

    ''' <summary>
    ''' Elements are late-bound and need Enabled, BackColor and Name. Disabled controls turn
    ''' WhiteSmoke. Enabled controls whose upper-cased name ends in "REMARKS", e.g. mmRemarks, turn
    ''' White, and all others turn LightGoldenrodYellow.
    ''' </summary>
    Private Sub ControlEnable(ByVal v_obj() As Object, ByVal v_bEnable As Boolean)
        For Each objctrl As Object In v_obj
            objctrl.enabled = v_bEnable

            If Not v_bEnable Then
                objctrl.backcolor = Color.WhiteSmoke
            Else
                If Strings.Right(UCase(objctrl.name), 7) = "REMARKS" Then
                    objctrl.backcolor = Color.White
                Else
                    objctrl.backcolor = Color.LightGoldenrodYellow
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets Properties.ReadOnly, so each element must expose an editor Properties object; read-only
    ''' controls stay enabled but are coloured WhiteSmoke, with no REMARKS exception.
    ''' </summary>
    Private Sub CtrlReadOnly(ByVal v_objCtrl() As Object, ByVal v_bReadOnly As Boolean)
        For Each objCtrl As Object In v_objCtrl
            objCtrl.properties.readonly = v_bReadOnly

            If v_bReadOnly Then
                objCtrl.backcolor = Color.WhiteSmoke
            Else
                objCtrl.backcolor = Color.LightGoldenrodYellow
            End If
        Next
    End Sub

    ''' <summary>
    ''' Recomputes WSProfit for every row of the grid's table with the current fixed rate and
    ''' settlement currency; a grid without a data source is skipped.
    ''' </summary>
    Private Sub RecalcWSProfit()
        Dim dt As New DataTable
        Dim dr As GridView
        Dim i As Integer

        dr = gcIRS.MainView
        dt = gcIRS.DataSource

        If Not dt Is Nothing Then
            For i = 0 To dt.Rows.Count - 1
                dt(i)("WSProfit") = CalcWSProfit(calcFixedRate.Value, dt(i)("TranPrice"), dt(i)("UnitFaceValue"), cmbSettCurr.EditValue)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Profit is (WS fixed rate − deal fixed rate) × face value, rounded for the settlement
    ''' currency: 3.50, 3.25 and 1,000,000 give 250,000 before rounding.
    ''' </summary>
    Private Function CalcWSProfit(ByVal v_dWSFixedRate As Double, v_dFixedRate As Double, v_dUFV As Double, v_sSettCurr As String) As Double
        CalcWSProfit = FendarenServices.UtilityService.CurrencyRound((v_dWSFixedRate - v_dFixedRate) * v_dUFV, v_sSettCurr)
    End Function

    ''' <summary>
    ''' The data source is detached before swapping between the open view ("B") and close view
    ''' ("S"), so the caller has to rebind afterwards; other modes change nothing.
    ''' </summary>
    Private Sub HandleEditUIAppearance(ByVal v_sTrnMode As String)
        Select Case v_sTrnMode
            Case "B"

                gcIRS.DataSource = Nothing

                gcIRS.MainView = gcIRSOpenView

            Case "S"

                gcIRS.DataSource = Nothing

                gcIRS.MainView = gcIRSCloseView
        End Select
    End Sub

    ''' <summary>
    ''' Without bWSFlag the fixed-rate columns and the close-view profit column are hidden, and the
    ''' open-view profit column is left as it is. With bWSFlag, bIntInAdv decides which view's
    ''' profit column shows.
    ''' </summary>
    Private Sub HandleWSAppearance()

        If bWSFlag = False Then
            gccFixedRate.Visible = False
            gccCloseFixedRate.Visible = False
            gccCloseWSProfit.Visible = False
        Else
            If bIntInAdv Then
                gccWSProfit.Visible = True
                gccCloseWSProfit.Visible = False
            Else
                gccWSProfit.Visible = False
                gccCloseWSProfit.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets editor and grid-column availability for a "CRS" deal or, for any other type, an IRS
    ''' deal, according to the transaction mode.
    ''' </summary>
    Private Sub HandleCtrlEnable(ByVal v_sIRSType As String, ByVal v_sTrnMode As String)

        '*********3-2**************
        If v_sIRSType = "CRS" Then
            Select Case v_sTrnMode
                Case "B"

                    ' The whole group is enabled first and then the subset unused under bIntInAdv
                    ' is disabled; in the reverse order that subset would stay enabled.
                    ControlEnable(objCAll, True)

                    If bIntInAdv Then
                        ControlEnable(New Object() {dtpCNNCD, calcCLCDRate, CalcCLCDSwapRate}, False)
                    Else
                        ControlEnable(New Object() {calcCRate, calcCSwapRate, dtpCNNCD}, False)
                    End If

                    ' Principal, second principal, FX rate and fund code are editable only in mode
                    ' "B"; "S" and "F" lock them.
                    gccCUFV.OptionsColumn.AllowEdit = True
                    gccCSecondPrincipal.OptionsColumn.AllowEdit = True
                    gccCFXExchgRate.OptionsColumn.AllowEdit = True
                    chkExchgPrincipal.Enabled = True

                    '**** ALLOUnIT-004 ****
                    gccCVetoErr.Visible = True

                    gccCFundCode.OptionsColumn.AllowEdit = True


                Case "S"

                    ' Closing enables only the remarks and the three date editors, then splits the
                    ' rate editors by bIntInAdv.
                    ControlEnable(New Object() {mmCRemarks, dtpCDealDate, dtpCAccDate, dtpCSettleDate}, True)


                    If bIntInAdv Then
                        ControlEnable(New Object() {calcCRate, calcCSwapRate}, False)
                        ControlEnable(New Object() {calcCLCDRate, CalcCLCDSwapRate}, True)
                    Else
                        ControlEnable(New Object() {calcCRate, calcCSwapRate}, True)
                        ControlEnable(New Object() {calcCLCDRate, CalcCLCDSwapRate}, False)
                    End If

                    gccCUFV.OptionsColumn.AllowEdit = False
                    gccCSecondPrincipal.OptionsColumn.AllowEdit = False
                    gccCFXExchgRate.OptionsColumn.AllowEdit = False
                    chkExchgPrincipal.Enabled = False

                    '**** ALLOUnIT-004 ****
                    gccCVetoErr.Visible = False

                    gccCFundCode.OptionsColumn.AllowEdit = False


                ' Unlike "S", mode "F" also enables both coupon-date editors and all four rate
                ' editors.
                Case "F"

                    'Additional fields for IRS Coupon Movement
                    ControlEnable(New Object() {mmCRemarks, dtpCDealDate, dtpCAccDate, dtpCSettleDate, dtpCNCD, dtpCNNCD}, True)

                    ControlEnable(New Object() {calcCRate, calcCSwapRate}, True)

                    ControlEnable(New Object() {calcCLCDRate, CalcCLCDSwapRate}, True)


                    gccCUFV.OptionsColumn.AllowEdit = False
                    gccCSecondPrincipal.OptionsColumn.AllowEdit = False
                    gccCFXExchgRate.OptionsColumn.AllowEdit = False
                    chkExchgPrincipal.Enabled = False

                    '**** ALLOUnIT-004 ****
                    gccCVetoErr.Visible = False

                    gccCFundCode.OptionsColumn.AllowEdit = False


                Case Else

                    ControlEnable(objCAll, False)
                    chkExchgPrincipal.Enabled = False

                    '**** ALLOUnIT-004 ****
                    gccCVetoErr.Visible = False

            End Select
        Else
            '(FOR IRS)
            '*********5********************
            Select Case v_sTrnMode
                Case "B"

                    ' The view is switched here without clearing the data source, unlike
                    ' HandleEditUIAppearance.
                    gcIRS.MainView = gcIRSOpenView
                    ControlEnable(objVAll, True)
                    If bIntInAdv Then
                        ControlEnable(New Object() {dtpNNCD, calcLCDFloatRate}, False)
                    Else
                        ControlEnable(New Object() {dtpNNCD, calcFloatRate}, False)
                    End If

                Case "S"

                    gcIRS.MainView = gcIRSCloseView
                    If bIntInAdv Then
                        ControlEnable(New Object() {dtpDealDate, dtpAccDate, dtpSettleDate, mmRemarks}, True)
                    Else
                        ControlEnable(New Object() {dtpDealDate, dtpAccDate, dtpSettleDate, mmRemarks, calcFloatRate, calcLCDFloatRate, dtpNCD}, True)
                    End If
                    ' "S" shows the allocation-unit column second and hides CummFV, while "F" does
                    ' the reverse.
                    gccCloseAlloUnit.VisibleIndex = 1
                    gccCummFV.Visible = False

                Case "F"
                    gcIRS.MainView = gcIRSCloseView
                    ControlEnable(New Object() {dtpDealDate, dtpAccDate, dtpSettleDate, mmRemarks, calcFloatRate, calcLCDFloatRate, dtpNCD, dtpNNCD}, True)
                    gccCummFV.VisibleIndex = 1
                    gccCloseAlloUnit.Visible = False

                Case Else
                    ' The fallback disables the IRS group but leaves the current main view in
                    ' place.
                    ControlEnable(objVAll, False)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Only for "IRS": clears dvpVIRS validation errors from the listed header editors; other types
    ''' are left untouched.
    ''' </summary>
    Private Sub RemoveControlError(ByVal v_sIRSType As String)

        If v_sIRSType = "IRS" Then
            Dim objVCtrl As Object() = New Object() {cmbFixFloat, cmbCounterParty, cmbFloatIndex, txtFixTenor, cmbSettCurr, calcFixedRate, cmbExcelBasis, txtFrequency, txtStockCode, txtValCode}

            For Each objctrl As Object In objVCtrl
                dvpVIRS.RemoveControlError(objctrl)
            Next
        End If


    End Sub

End Class
