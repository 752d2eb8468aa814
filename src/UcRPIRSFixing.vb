' Lets the user choose a fund and a stock, or every fund or stock through the "%%" entry, and load
' IRS holdings from the portfolio service. For each row it shows the computed settlement amount
' and the next fixing date, and the user ticks rows to send to the service's IRSFixing call.
' btnList_Click fills DTIRS, adds helper columns and enriches each row through lookups and the
' IRSInterest wrapper. It then binds a filtered copy to the grid, and btnFix_Click sends the
' ticked rows of that copy. Editing the float rate recalculates the settlement amount through the
' same wrapper. bWSFlag, read once at construction, decides whether the wholesale columns are
' shown and where they go.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenControls
Imports FendarenControls.ModClientUtility
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Columns

Public Class UcRPIRSFixing
    ''' <summary>
    ''' Holds the full service result plus helper columns. The grid never shows it directly, only a
    ''' filtered copy made in btnList_Click, so edits in the grid do not reach DTIRS.
    ''' </summary>
    Private DTIRS As New RS_RadarPortFolio.DsProGenBo.pvBoAAAPositionMstHstSelectCurrentIRSHoldingbyStockDataTable
    ''' <summary>
    ''' Read once when the control is built. It seeds both date pickers and caps the fixing-date
    ''' picker, and Clear reuses this same value.
    ''' </summary>
    Private dtBizDate As DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Company setting converted to Boolean. It hides the wholesale columns in ApplyUIText and
    ''' chooses the column order in SetGrid_VisibleIndex.
    ''' </summary>
    Private bWSFlag As Boolean = FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag")
    ''' <summary>
    ''' Nothing here changes it, so every IRSFixing call from this control passes True for this
    ''' argument.
    ''' </summary>
    Private bIntInAdv As Boolean = True

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' One pair of handlers serves both lookups; LoadCmbCtrl tells them apart by control name.
        AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
        AddHandler cmbStockCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf cmbControl_ProcessNewValue

        ' Runs last because it sets values on controls created by InitializeComponent.
        Initialize()
    End Sub

    Public Sub ApplyUIText()
        grpIRSFixing.Text = MYLanguage.Str_IRSFixing
        grpFixing.Text = MYLanguage.Str_IRSFixing
        chkAutoSettle.Text = MYLanguage.Stt_AutoSettle

        lblFundCode.Text = MYLanguage.Lbl_FundCode
        lblStockCode.Text = MYLanguage.Lbl_StockCode
        ' dtpFixDate is the accounting date passed to IRSFixing, while dtpNCD is the fixing date
        ' matched against each row's NCD.
        lblFixDate.Text = MYLanguage.Lbl_AccountingDate
        lblNCD.Text = MYLanguage.Lbl_FixDate

        gccSelect.Caption = MYLanguage.Col_Select
        gccMasterID.Caption = MYLanguage.Col_MasterID
        gccFundCode.Caption = MYLanguage.Col_FundCode
        gccStockCode.Caption = MYLanguage.Col_StockCode
        gccUFV.Caption = MYLanguage.Col_UnitFaceValue
        gccFixedRate.Caption = MYLanguage.Col_FixRate
        gccFloatRate.Caption = MYLanguage.Col_FloatRate
        gccSettleAmt.Caption = MYLanguage.Col_SettleAmount
        gccMaturityDate.Caption = MYLanguage.Col_MaturityDate
        gccRemarks.Caption = MYLanguage.Col_Remarks
        gccStatus.Caption = MYLanguage.Col_Status
        gccFloatIndex.Caption = MYLanguage.Stt_FloatIndex
        gccFrequency.Caption = MYLanguage.Col_Frequency
        gccWSProfit.Caption = MYLanguage.Col_WSProfit
        gccNNCD.Caption = MYLanguage.Stt_NextFixingDate
        gccLCD.Caption = MYLanguage.Stt_LastFixingDate
        gccNCD.Caption = MYLanguage.Stt_FixingDate
        gccWSPrice.Caption = MYLanguage.Lbl_WSFixedRate

        'DEFINE BUTON AND SUPERTIP HERE
        btnList.Text = MYLanguage.Btn_Load
        btnFix.Text = MYLanguage.Str_Fix
        btnClear.Text = MYLanguage.Btn_Clear

        'SET SUPER TIPS HERE
        cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        cmbStockCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        dtpNCD.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FixDate, MYLanguage.Stc_FixDate)
        dtpFixDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Col_AccDate, MYLanguage.Stc_AccountDate)
        btnList.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_IRSHolding)
        btnFix.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Fix, MYLanguage.Stc_FixTrn)
        chkAutoSettle.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_AutoSettle, MYLanguage.Stc_AutoSettleTrn)
        btnClear.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Btn_Clear, MYLanguage.Stc_Clear)

        'IF NOT WHOLESALE  -> Hide WS coloumn (WS coloumn present if bwsflag = true)
        If Not bWSFlag Then
            gccWSProfit.Visible = False
            gccWSPrice.Visible = False
        End If
    End Sub

    Private Sub Initialize()
        ' "%%" is the all-values entry that LoadCmbCtrl puts at the top of each list, so a load
        ' with these defaults asks the service for every fund and stock.
        cmbFundCode.SetMyValue("%%")
        cmbStockCode.SetMyValue("%%")

        dtpFixDate.EditValue = dtBizDate
        dtpNCD.EditValue = dtBizDate

        gcIRSFixing.DataSource = Nothing

        ' Undoes the lock that btnFix_Click puts on the grid.
        gvIRSFixing.OptionsBehavior.ReadOnly = False
        gvIRSFixing.OptionsBehavior.Editable = True
        chkAutoSettle.Checked = False

        ' Stops the user from picking a fixing date later than the business date.
        dtpNCD.Properties.MaxValue = dtBizDate
    End Sub

    ''' <summary>
    ''' Rebuilds the lookup list of the control named. v_skey narrows the service lookup to a search
    ''' text. With no key, or an empty one, which VB treats as equal to Nothing, the "%%" all entry
    ''' is added. Controls with other names are left untouched.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As LookUpEdit, Optional ByVal v_skey As String = Nothing)
        With v_ObjCtrl.Properties
            Try
                Select Case UCase(v_ObjCtrl.Name)
                    Case "CMBSTOCKCODE"
                        Dim o_Dt As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                        Dim o_Row As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                        ' Only securities whose qProductType is IRS are offered.
                        o_Dt = FendarenServices.UtilityService.GetLookUpData("qStockCode|StockName",
                                                                          "aaAAASecuritySdf",
                                                                          v_skey,
                                                                          String.Format(" qProductType = '{0}'", "IRS"),
                                                                          Nothing,
                                                                          Nothing
                                                                          )

                        If v_skey = Nothing Then
                            o_Row = o_Dt.NewGeneralLookUpRow
                            o_Row("qStockCode") = "%%"
                            o_Row("StockName") = "All Stock"
                            ' Inserted at index 0 so the all entry is the first choice above the
                            ' service rows.
                            o_Dt.Rows.InsertAt(o_Row, 0)
                        End If

                        ' Shows two columns, code and name, 100 and 250 wide; the first field is
                        ' the control's value.
                        SetCMB(v_ObjCtrl,
                               o_Dt,
                               "qStockCode|StockName",
                               MYLanguage.Str_StockCode + "|" + MYLanguage.Str_StockName,
                               "100|250",
                               0, 0)
                    Case "CMBFUNDCODE"
                        Dim o_Dt As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                        Dim o_Row As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                        ' The fund list comes from a database function fed the current company ID,
                        ' so only that company's funds appear.
                        o_Dt = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName",
                                                                          String.Format("dbo.fn_GetFundListByCompany('{0}')", g_CurrentCompanyID),
                                                                          v_skey,
                                                                          Nothing,
                                                                          Nothing,
                                                                          Nothing)

                        If v_skey = Nothing Then
                            o_Row = o_Dt.NewGeneralLookUpRow
                            o_Row("qFundCode") = "%%"
                            o_Row("FundName") = "All Fund"
                            o_Dt.Rows.InsertAt(o_Row, 0)
                        End If

                        SetCMB(v_ObjCtrl,
                               o_Dt,
                               "qFundCode|FundName",
                               MYLanguage.Str_FundCode + "|" + MYLanguage.Str_FundName,
                               "100|250",
                               0, 0)
                End Select
            Catch Ex As Exception                      'Catching the Exception into Error Variable
                ' The policy decides whether to rethrow; if it does not, the error is dropped and
                ' the list stays as it was.
                If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
            End Try
        End With
    End Sub

    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button reloads the full list; other buttons use whatever list is
            ' already loaded.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCmbCtrl(sender)
                ' sender is typed Object, so showpopup is late bound and relies on sender being a
                ' LookUpEdit.
                sender.showpopup()
            End If

        Catch Ex As Exception                      'Catching the Exception into Error Variable
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            ' Typed text becomes the search key, so the list is narrowed and gets no "%%" entry.
            ' Empty text does nothing.
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch Ex As Exception                      'Catching the Exception into Error Variable
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click
        Try
            gcIRSFixing.DataSource = Nothing

            ' The whole table is replaced on each load. Fund and stock may be "%%".
            DTIRS = FendarenServices.RadarPortFolioService.LoadIRSHoldingbyFundNStock(cmbFundCode.EditValue, cmbStockCode.EditValue)

            ' Helper columns are added only when missing. Their defaults give every row a value
            ' before the loop: Select False, UploadStatus "Pending", numbers 0, Remarks empty.
            ' NNCD has no default and stays DBNull until the loop sets it.
            If Not DTIRS.Columns.Contains("Select") Then
                Dim _col As New DataColumn("Select", GetType(Boolean))
                _col.DefaultValue = False
                DTIRS.Columns.Add(_col)
            End If

            If Not DTIRS.Columns.Contains("UploadStatus") Then
                Dim _col As New DataColumn("UploadStatus", GetType(String))
                _col.DefaultValue = "Pending"
                DTIRS.Columns.Add(_col)
            End If

            If Not DTIRS.Columns.Contains("SCNetProceed") Then
                Dim _col As New DataColumn("SCNetProceed", GetType(Double))
                _col.DefaultValue = 0
                DTIRS.Columns.Add(_col)
            End If

            If Not DTIRS.Columns.Contains("NNCD") Then
                Dim _col As New DataColumn("NNCD", GetType(Date))
                DTIRS.Columns.Add(_col)
            End If

            If Not DTIRS.Columns.Contains("WSPrice") Then
                Dim _col As New DataColumn("WSPrice", GetType(Double))
                _col.DefaultValue = 0
                DTIRS.Columns.Add(_col)
            End If

            If Not DTIRS.Columns.Contains("Remarks") Then
                Dim _col As New DataColumn("Remarks", GetType(String))
                _col.DefaultValue = ""
                DTIRS.Columns.Add(_col)
            End If

            If Not DTIRS.Columns.Contains("WSProfit") Then
                Dim _col As New DataColumn("WSProfit", GetType(Double))
                _col.DefaultValue = 0
                DTIRS.Columns.Add(_col)
            End If

            For i = 0 To DTIRS.Rows.Count - 1
                Dim sStockcode As String = DTIRS(i).Item("qStockCode")
                Dim sCountrycode As String
                sCountrycode = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAASecuritySdf", "qStockCode", sStockcode, "")
                ' NNCD is NCD plus 12 / Frequency months, moved by GetWorkDay using the stock's
                ' country. Frequency 4 gives 3 months and 2 gives 6, while a Frequency of zero
                ' cannot give a period.
                DTIRS(i).Item("NNCD") = FendarenServices.UtilityService.GetWorkDay(DateAdd(DateInterval.Month, 12 / CInt(DTIRS(i).Item("Frequency")), DTIRS(i).Item("NCD")), 0, sCountrycode)
                ' The float rate is the benchmark rate for FloatIndex on the NCD date. When a
                ' benchmark rate exists, it overwrites the rate the service returned.
                Dim sRate As String = FendarenServices.UtilityService.GetDesc("Rate", "aaAAARateBenchmarkSdf", "qBenchmarkCode", DTIRS(i).Item("FloatIndex"), " And qDate = '" & CDate(DTIRS(i).Item("NCD")).ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "'")
                If Not String.IsNullOrEmpty(sRate) Then DTIRS(i).Item("ValueYTM") = CDbl(sRate)
                ' Uses ValueYTM as the float rate, so the amount reflects the benchmark override
                ' above. A null in any of these fields fails conversion, and that exception ends
                ' the whole load through the policy handler.
                DTIRS(i).Item("SCNetProceed") = IRSInterest(DTIRS(i).Item("qMasterID"), DTIRS(i).Item("UnitFaceValue"), DTIRS(i).Item("ValueYTM"), DTIRS(i).Item("FixedRate"), DTIRS(i).Item("LCD"), DTIRS(i).Item("NCD"), DTIRS(i).Item("PurchaseDate"), DTIRS(i).Item("MaturityDate"), DTIRS(i).Item("DayCountBasis"), DTIRS(i).Item("Frequency"), DTIRS(i).Item("StockCurrency"))
            Next

            ' Makes the values written above the rows' original values rather than pending edits.
            DTIRS.AcceptChanges()
            ' Keeps only holdings whose NCD equals the chosen fixing date. The date is joined into
            ' the filter text, so matching depends on how that date converts to a string.
            DTIRS.DefaultView.RowFilter = "NCD = '" & dtpNCD.EditValue & "'"
            ' ToTable copies the filtered rows. Grid edits, RecalcWSProfit and btnFix_Click
            ' therefore all work on this copy.
            gcIRSFixing.DataSource = DTIRS.DefaultView.ToTable
            SetGrid_VisibleIndex()

            ' Must follow the binding because RecalcWSProfit reads the grid's data source.
            RecalcWSProfit()

            gvIRSFixing.BestFitColumns()

            gvIRSFixing.OptionsBehavior.ReadOnly = False
            gvIRSFixing.OptionsBehavior.Editable = True

            ' Counts rows after the NCD filter, so holdings that exist on other dates still give
            ' the no-record message.
            If gvIRSFixing.RowCount = 0 Then
                MessageBox.Show(MYLanguage.Str_NoRecordFound, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch Ex As Exception                      'Catching the Exception into Error Variable
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Numbers the listed columns 0, 1, 2 and so on in array order. In DevExpress a non-negative
    ''' VisibleIndex also shows a column, so the wholesale columns appear only in the bWSFlag list.
    ''' There WSPrice follows UFV and WSProfit follows SettleAmt.
    ''' </summary>
    Private Sub SetGrid_VisibleIndex()
        Dim iColIndex As Integer = 0
        Dim o_Index As Object()

        If bWSFlag Then
            o_Index = {gccSelect,
                       gccStatus,
                       gccMasterID,
                       gccFundCode,
                       gccStockCode,
                       gccUFV,
                       gccWSPrice,
                       gccFixedRate,
                       gccFloatRate,
                       gccSettleAmt,
                       gccWSProfit,
                       gccLCD,
                       gccNCD,
                       gccNNCD,
                       gccMaturityDate,
                       gccRemarks
                      }
        Else
            o_Index = {gccSelect,
                       gccStatus,
                       gccMasterID,
                       gccFundCode,
                       gccStockCode,
                       gccUFV,
                       gccFixedRate,
                       gccFloatRate,
                       gccSettleAmt,
                       gccLCD,
                       gccNCD,
                       gccNNCD,
                       gccMaturityDate,
                       gccRemarks
                      }
        End If

        For Each i In o_Index
            ' Late bound because the array is typed Object.
            i.visibleindex = iColIndex
            iColIndex = iColIndex + 1
        Next
    End Sub

    Private Sub btnFix_Click(sender As Object, e As EventArgs) Handles btnFix.Click
        Try
            ' Locks the grid once fixing starts. Clear and a new load unlock it.
            gvIRSFixing.OptionsBehavior.ReadOnly = True
            gvIRSFixing.OptionsBehavior.Editable = False

            Dim Dt As New DataTable
            ' The source is the copy bound in btnList_Click. Dt then points at that same table,
            ' and its new DataTable is discarded.
            Dim DtCheck As DataTable = CType(gcIRSFixing.DataSource, DataTable)
            Dim DtOri As New DataTable

            Dt = DtCheck
            ' Keeps only ticked rows and copies them into DtOri. With nothing ticked, an empty
            ' table is sent.
            Dt.DefaultView.RowFilter = "Select = True"
            DtOri = Dt.DefaultView.ToTable
            ' Passes the accounting date from dtpFixDate, not the NCD filter date, along with the
            ' auto-settle check box.
            FendarenServices.RadarPortFolioService.IRSFixing(DtOri, dtpFixDate.EditValue, chkAutoSettle.Checked, bIntInAdv)

            ' After the call the grid shows only the rows that were sent.
            gcIRSFixing.DataSource = DtOri

            gvIRSFixing.BestFitColumns()
            MessageBox.Show(MYLanguage.Hdr_Done, MYLanguage.Str_IRSFixing, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch Ex As Exception                      'Catching the Exception into Error Variable
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            Initialize()

        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' When the float rate, ValueYTM, is edited, recomputes the settlement amount of the focused
    ''' row, which is taken to be the edited one. Writing gccSettleAmt does not trigger this again
    ''' because only ValueYTM is checked.
    ''' </summary>
    Private Sub gvIRSFixing_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles gvIRSFixing.CellValueChanged
        If e.Column.FieldName = "ValueYTM" Then
            With gvIRSFixing
                Dim dSCNetProceed As Double = 0.0
                ' Same wrapper as the load, but the float rate comes from the edited cell instead
                ' of the benchmark lookup.
                dSCNetProceed = IRSInterest(.GetFocusedRowCellValue(gccMasterID),
                                            .GetFocusedRowCellValue(gccUFV),
                                            .GetFocusedRowCellValue(gccFloatRate),
                                            .GetFocusedRowCellValue(gccFixedRate),
                                            .GetFocusedRowCellValue(gccLCD),
                                            .GetFocusedRowCellValue(gccNCD),
                                            .GetFocusedRowCellValue(gccPurchaseDate),
                                            .GetFocusedRowCellValue(gccMaturityDate),
                                            .GetFocusedRowCellValue(gccBasis),
                                            .GetFocusedRowCellValue(gccFrequency),
                                            .GetFocusedRowCellValue(gccSettCurr))
                ' WSProfit is not recalculated here, because only float-rate edits lead to any
                ' recalculation.
                .SetFocusedRowCellValue(gccSettleAmt, dSCNetProceed)
            End With
        End If
    End Sub


    Private Function IRSInterest(ByVal v_sMasterID As String,
                                 ByVal v_dUFV As Double,
                                 ByVal v_dFloatRate As Double,
                                 ByVal v_dFixRate As Double,
                                 ByVal v_dtLCD As Date,
                                 ByVal v_dtNCD As Date,
                                 ByVal v_dtPurchaseDate As Date,
                                 ByVal v_dtMaturityDate As Date,
                                 ByVal v_iBasis As Integer,
                                 ByVal v_iFrequency As Integer,
                                 ByVal v_sSettCur As String) As Double

        ' v_dtNCD fills the service's fifth and seventh arguments and v_dtLCD the sixth. The last
        ' three are always False, Date.MinValue and 0.0. Grid values convert to the typed
        ' parameters on entry, so a DBNull cell fails here.
        Return FendarenServices.RadarPortFolioService.IRSInterest(v_sMasterID,
                                                               v_dUFV,
                                                               v_dFloatRate,
                                                               v_dFixRate,
                                                               v_dtNCD,
                                                               v_dtLCD,
                                                               v_dtNCD,
                                                               v_dtPurchaseDate,
                                                               v_dtMaturityDate,
                                                               v_iBasis,
                                                               v_iFrequency,
                                                               v_sSettCur,
                                                               False,
                                                               Date.MinValue,
                                                               0.0)

    End Function


    Private Sub gvIRSFixing_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvIRSFixing.RowStyle
        Try
            ' Ticked rows turn yellow and others white. The cell value is used as a Boolean, which
            ' relies on Select defaulting to False.
            If sender.GetRowCellValue(e.RowHandle, "Select") Then
                e.Appearance.BackColor = Color.Yellow
            Else
                e.Appearance.BackColor = Color.White
            End If
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fills WSProfit on every row of the grid's table, and does nothing before a load, when the
    ''' source is Nothing. In this code it runs only after loading, so later WSPrice edits leave
    ''' WSProfit as it was.
    ''' </summary>
    Private Sub RecalcWSProfit()
        Dim DT As New DataTable

        DT = CType(gcIRSFixing.DataSource, DataTable)

        If DT IsNot Nothing Then
            For i = 0 To DT.Rows.Count - 1
                DT(i)("WSProfit") = CalcWSProfit(DT(i)("WSPrice"), DT(i)("FixedRate"), DT(i)("UnitFaceValue"))
            Next
        End If
    End Sub


    ''' <summary>
    ''' Profit is the coupon difference times face value, rounded to 2 decimals with halves away
    ''' from zero. With WS 3.5, coupon 3.2 and UFV 1,000,000, the Double difference is 0.29999…, the
    ''' product 299999.99999…, and the result 300000.00. A WSPrice below the coupon gives a negative
    ''' result.
    ''' </summary>
    Private Function CalcWSProfit(ByVal v_dWSCoupon As Double, ByVal v_dCoupon As Double, ByVal v_dUFV As Double) As Double
        Dim dExcessCoupon As Double = Math.Round((v_dWSCoupon - v_dCoupon) * v_dUFV, 2, MidpointRounding.AwayFromZero)

        Return dExcessCoupon
    End Function

End Class
