' Code-behind for a bond transaction entry control: it resets the form, builds the transaction
' grid, loads bond security details and fund lookups, and keeps a profit figure in step with
' price, margin and face value. Initialize is the entry point; it fills the mode combo, clears
' DTgrid and ends by calling Init2, which resets the inputs from the business date. InitGrid later
' rebuilds DTgrid from the bond service, binds it, appends a blank row and reloads the fund
' lookup, which reads the rows in DTgrid. DTgrid, bWSFlag and the LCD/NCD bounds are shared
' between these routines and the event handlers.
Imports FendarenServiceRef
Imports DevExpress.XtraEditors
Imports ObreRo.MainMdl
Imports System.DateTime
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral
Partial Public Class UcRBBondTransactionRetailnWS
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Global variable"

    ''' <summary>
    ''' Recomputes TextWSProfit whenever face value, price or margin changes.
    ''' </summary>
    Private Sub TextWSProfit_ValueUpdate(sender As Object, e As EventArgs) Handles calcTtlFaceValue.ValueChanged, CalcPrice.ValueChanged, CalcMargin.ValueChanged
        Try
            Dim DTReport As New DataTable
            Dim dblUnit As Double
            ' The result is the price-to-margin gap, as a percentage of face value. For example,
            ' price 101.5, margin 100 and face value 1,000,000 give (1.5 × 1,000,000) / 100 =
            ' 15,000.
            dblUnit = ((CalcPrice.Value - CalcMargin.Value) * calcTtlFaceValue.Value) / 100
            ' Buy keeps the sign and Sell negates it. In Edit mode the sign comes from the
            ' existing grid rows instead; any other mode text leaves the field untouched.
            If CmbBndTranMode.Text.ToUpper = "BUY" Then
                TextWSProfit.EditValue = dblUnit
            ElseIf CmbBndTranMode.Text.ToUpper = "SELL" Then
                TextWSProfit.EditValue = dblUnit * -1
            ElseIf CmbBndTranMode.Text.ToUpper = "EDIT" Then
                ' The filter is applied to a separate view, so DTgrid.DefaultView is left unfiltered.
                Dim dvFund As New DataView(DTgrid)
                ' Only rows that already have a fund code count, so the appended blank row is
                ' ignored.
                dvFund.RowFilter = "qFundCode <> ''"
                DTReport = dvFund.ToTable
                If DTReport.Rows.Count > 0 And DTReport.Columns.Contains("qTrnCode") Then
                    ' A transaction code ending in "S" marks the edited row as a sale, so the
                    ' profit is negated, as in Sell mode. Only the first filtered row is
                    ' consulted.
                    If Strings.Right(DTReport(0)("qTrnCode"), 1) = "S" Then
                        TextWSProfit.EditValue = dblUnit * -1
                    Else
                        TextWSProfit.EditValue = dblUnit
                    End If
                Else
                    ' When no row has a fund code, or the grid has no qTrnCode column, the profit
                    ' is zero.
                    TextWSProfit.EditValue = 0
                End If
            End If
        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it; otherwise it is
            ' swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

#End Region

#Region "Form subroutine"

    Private Sub PicRefresh_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles PicRefresh.Click
        Try
            ' Does nothing until a grid has been bound.
            If gcBondPurchase.DataSource IsNot Nothing Then
                Dim sIns As DataTable = gcBondPurchase.DataSource
                Dim GridView1 As GridView = CType(gcBondPurchase.FocusedView, GridView)
                Dim sFundCode As String
                ' The fund lookup and the stock details are reloaded first. Passing True keeps the
                ' dates already on screen.
                LoadcmbFundCode()
                LoadStockDetails(True)
                ' Walks the visible rows. It stops the whole handler at the first row without a
                ' fund code, so rows after a blank one are never recalculated.
                For i = 0 To GridView1.RowCount - 1
                    ' The fund code is read before the recalculations and written back afterwards,
                    ' so the row keeps its value.
                    sFundCode = Convert.ToString(GridView1.GetRowCellValue(i, "qFundCode"))
                    If sFundCode = "" Then
                        Exit Sub
                    End If
                    RecalcPriceYield()
                    RecalcMarginPriceYield()
                    GridView1.SetRowCellValue(i, "qFundCode", sFundCode)
                    GridView1.FocusedRowHandle = i
                Next

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    Private Sub CalcBuyUnit_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs) Handles CalcPrice.Spin, CalcBuyYield.Spin, calcTtlFaceValue.Spin, calcAccInt.Spin, calcYieldcalc.Spin, calcPriceCalc.Spin, CalcMargin.Spin, calcMarginYield.Spin
        Try
            ' Marking the spin as handled stops the arrow keys and mouse wheel from changing these
            ' editors' values.
            e.Handled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Try
            Initialize(True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Passing True adds Edit to the mode list and locks the accounting date; passing False offers
    ''' only Buy and Sell and leaves that date editable.
    ''' </summary>
    Public Sub Initialize(ByVal v_bChecking As Boolean)

        Try
            bFrontBack = v_bChecking
            CmbBndTranMode.Properties.Items.Clear()

            If v_bChecking Then
                CmbBndTranMode.Properties.Items.Add(MYLanguage.Str_Buy)
                CmbBndTranMode.Properties.Items.Add(MYLanguage.Str_Sell)
                CmbBndTranMode.Properties.Items.Add(MYLanguage.Str_Edit)
                TxtDealerName.Enabled = True
            Else
                CmbBndTranMode.Properties.Items.Add(MYLanguage.Str_Buy)
                CmbBndTranMode.Properties.Items.Add(MYLanguage.Str_Sell)
                TxtDealerName.Enabled = True
            End If
            txtCapitalValue.Visible = False
            btnBndOrder.Visible = False

            ' Selects the first item, Buy, which matches the "B" mode set below.
            CmbBndTranMode.SelectedIndex = 0

            DTgrid = New DataTable

            sTrnMode = "B"
            'Acc Date control
            If v_bChecking Then
                dtpAccDate.Enabled = False
                dtpAccDate.Properties.ReadOnly = True
            Else
                dtpAccDate.Enabled = True
                dtpAccDate.Properties.ReadOnly = False
            End If
            'Bond purch transact grid
            gcBondPurchase.DataSource = Nothing

            sInsID = ""
            ' The cross-trade checkbox is shown only when the company setting is enabled.
            Dim bChkCrossTrade As Boolean = FendarenServices.UtilityService.GetCompanySetting("CrossTrade")
            chkCrossTrade.Visible = bChkCrossTrade
            BtnIncreaseLimit.Enabled = False
            BtnIncreaseLimit.Visible = False

            ' Init2 must run last, because it overwrites the dates and field values set up above.
            Init2()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub Init2()
        ' Clearing this flag means the next InitGrid hides the client price, yield and profit
        ' columns.
        bWSFlag = False
        dtSysDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        dtpDealDate.DateTime = dtSysDate.DateTime
        dtpAccDate.DateTime = dtSysDate.DateTime
        ' The value date is two working days after the deal date on the "MY" calendar.
        dtpValueDate.DateTime = FendarenServices.UtilityService.GetWorkDay(dtpDealDate.DateTime, 2, "MY")
        txtTranMethod.Text = 1

        cmbBndStock.Text = ""
        cmbBndStock.EditValue = ""
        TxtTotalFaceValue.Text = ""
        calcTtlFaceValue.Value = 0
        cmbCounterParty.Text = ""
        cmbCounterParty.EditValue = ""
        dtpLCD.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        dtpNCD.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        calcPriceCalc.Value = 0
        calcYieldcalc.Value = 0
        CalcPrice.Value = 0
        CalcBuyYield.Value = 0
        CalcMargin.Value = 0
        calcMarginYield.Value = 0
        calcAccInt.Value = 0
        btnBondSave.Text = "&Save"
        btnPrint.Enabled = False
        ' A zero yield tolerance disables both yield inputs, leaving price as the only input.
        If FendarenServices.UtilityService.GetBndYieldTolerance() = 0 Then
            CalcBuyYield.Enabled = False
            calcYieldcalc.Enabled = False
        Else
            CalcBuyYield.Enabled = True
            calcYieldcalc.Enabled = True
        End If

        TxtDealerName.Text = ""
        MmEditRemark.Text = ""
        chkCrossTrade.Checked = False

        LoadCmbCtrl(cmbInvType, Nothing)
        LoadCmbCtrl(cmbAutoIncWithdrawal, Nothing)
        bRefreshIvType = True
    End Sub
    Private Sub InitGrid()

        Try
            Dim iDiff As Integer
            DTgrid = New DataTable
            DTgrid.TableName = "BondPurchaseTrn"
            ' iDiff is passed to GetDateDiff, then on to the service that fills DTgrid.
            GetDateDiff(iDiff)
            FendarenServices.RadarBondService.BndDTwithLimit(DTgrid, cmbBndStock.Text.ToString, "B", iDiff, dtpAccDate.DateTime, "A", True, chkCrossTrade.Checked)
            gcBondPurchase.DataSource = DTgrid
            ' These six client and profit columns show only while bWSFlag is set.
            gccPricetoClient.Visible = bWSFlag
            gcSellPricetoClient.Visible = bWSFlag
            gccColWSProfit.Visible = bWSFlag
            gcSellWSProfit.Visible = bWSFlag
            gccYieldtoClient.Visible = bWSFlag
            gcSellYieldtoClient.Visible = bWSFlag
            ' The blank row must exist before the lookup reload, which builds its filter from
            ' DTgrid's rows.
            AddNewGridRow()
            LoadcmbFundCode()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Function LoadStockDetails(Optional ByVal v_bSkipDateChg As Boolean = False) As Boolean
        Try
            ' Returns False when no security matches the combo text, or when the exception policy
            ' swallows an error. It returns True only after every field has been filled.
            LoadStockDetails = False
            DTBndStock = FendarenServices.SDFBondService.GetBndSecurityWithBndType(cmbBndStock.Text.ToString)
            If DTBndStock.Rows.Count <> 0 Then
                With DTBndStock(0)
                    iStockCycle = .StockCycle
                    ' When the dates are not skipped, the deal, system and accounting dates move
                    ' to the stock-cycle business date, and the value date is recomputed from it.
                    If v_bSkipDateChg = False Then
                        dtpDealDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(.StockCycle, 0)
                        dtSysDate.DateTime = dtpDealDate.DateTime
                        dtpAccDate.DateTime = dtpDealDate.DateTime
                        dtpValueDate.DateTime = FendarenServices.UtilityService.GetWorkDay(dtpDealDate.DateTime, 2, "MY")
                    End If

                    dtpLCD.DateTime = .LCD
                    ' The LCD and NCD bounds span 190 days each side of the stored date; an LCD on
                    ' day 0 allows day -190 through day +190.
                    dtLCDMax = DateAdd(DateInterval.Day, 190, .LCD)
                    dtLCDMin = DateAdd(DateInterval.Day, -190, .LCD)
                    dtpNCD.DateTime = .NCD
                    dtNCDMax = DateAdd(DateInterval.Day, 190, .NCD)
                    dtNCDMin = DateAdd(DateInterval.Day, -190, .NCD)
                    dtpMaturityDt.DateTime = .EffectiveMaturity
                    CalcCoupon.Value = .Coupon
                    txtExcelBasis.Text = .ExcelBasis
                    txtFrequency.Text = .Frequency
                    cmbLongTerm.SelectedIndex = .Term
                    txtSettCurr.Text = .StockCurrency

                    TxtSpread.Text = .Spread
                    TxtBNDType.Text = .BNDTypeDesc
                    dtIssueDate = .IssueDate
                End With
            Else
                Exit Function
            End If
            LoadStockDetails = True

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    Private Sub LoadcmbFundCode(Optional ByVal v_sKey As String = Nothing)

        Try

            Dim cmb As New DevExpress.XtraEditors.LookUpEdit
            Dim DTFilter As New GeneralLookUpDataTable
            Dim dtlookup As New GeneralLookUpDataTable
            cmb = gcBondPurchaseView.ActiveEditor

            Dim tempString As String = ""
            ' Builds an OR filter of the fund codes already in the grid, with quotes doubled. Rows
            ' F1 and F2 give " qFundCode ='F1' or  qFundCode ='F2'". An empty grid gives an empty
            ' filter.
            If DTgrid.Rows.Count > 0 Then
                For i = 0 To DTgrid.Rows.Count - 1
                    If tempString <> "" Then
                        tempString = tempString & " or "
                    End If
                    tempString = tempString & " qFundCode ='" & Replace(DTgrid(i)("qFundCode").ToString(), "'", "''") & "'"
                Next
            End If
            Dim sUserID As String = Replace(SecurityManager.CurrentUser.U_ID, "'", "''")
            ' The first query returns the user's active, non-shadow funds that match v_sKey. The
            ' second returns the funds already used in the grid, without the active filter, so
            ' those rows still find their code after the merge.
            dtlookup = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", "fn_GetFundListByUser('" & sUserID & "')", v_sKey, "Inactive =0 and ShadowFlag =0", Nothing, Nothing)
            DTFilter = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", "fn_GetFundListByUser('" & sUserID & "')", "", tempString, Nothing, Nothing)

            dtlookup.Merge(DTFilter)

            ' The data source is cleared first. It is set again only when the merged lookup has
            ' rows, so an empty result leaves the lookup unbound.
            Me.gccCmbFundCode.DataSource = Nothing
            If dtlookup.Rows.Count > 0 Then
                ' The columns are added only once, the first time the lookup has no visible
                ' columns.
                If gccCmbFundCode.Columns.VisibleCount < 1 Then
                    Me.gccCmbFundCode.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qFundCode", 100, "Fund Code"))
                    Me.gccCmbFundCode.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("FundName", 250, "Fund Name"))
                    gccCmbFundCode.DisplayMember = "qFundCode"
                    gccCmbFundCode.ValueMember = "qFundCode"
                End If

                gccCmbFundCode.DataSource = dtlookup
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    Private Sub AddNewGridRow()
        ' Appends an empty row holding only the table's column defaults.
        Dim dr As DataRow = DTgrid.NewRow()

        DTgrid.Rows.Add(dr)
    End Sub

    Private Sub DeleteGridRow(ByVal v_iRow As Integer)
        ' The argument is a grid view row handle, not an index into DTgrid, so it is affected by
        ' sorting and filtering.
        gcBondPurchaseView.DeleteRow(v_iRow)
    End Sub

#End Region

End Class
