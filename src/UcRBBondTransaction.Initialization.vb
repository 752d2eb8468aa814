' Drives the setup and event handling of a bond transaction entry control, sharing the fields
' DTgrid, sTrnMode, bWSFlag and bFrontBack across handlers. On load and on reset, Initialize
' records the front/back mode, rebuilds the transaction-mode list, clears the grid and then calls
' Init2 to reset every entry field from company settings and the business date.
' btnUploadedTrn_Click lets the user pick uploaded transactions in a dialog, makes their amounts
' positive and copies the first row into the header fields, turning Save into Update. InitGrid
' instead builds an empty grid table for the selected stock from the bond service, and the
' Validating handlers keep the coupon and accounting dates in range.
Option Strict Off
Option Explicit On

Imports ObreRo.ModClientUtility
Imports FendarenServiceRef
Imports System.ComponentModel

Partial Public Class UcRBBondTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub btnUploadedTrn_Click(sender As Object, e As EventArgs) Handles btnUploadedTrn.Click

        Try

            Dim dbPurchaseNomi As Double = 0
            Dim dbAccruedInt As Double = 0

            Dim ufrm As New FormRBBndUploadedTrans

            ' DTgrid is replaced before the dialog opens, so an earlier grid table is dropped even
            ' if the user then picks nothing.
            DTgrid = New DataTable
            Cursor = Cursors.WaitCursor
            ufrm.Initialized("A")
            ufrm.ShowDialog()
            DTgrid = ufrm.ReturnSelectedTran
            ufrm.Dispose()
            ' Any of these three checks ends the handler without touching the form: no table, no
            ' rows, or a table without the AccruedInt column.
            If DTgrid Is Nothing Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            If DTgrid.Rows.Count = 0 Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            If DTgrid.Columns.Contains("AccruedInt") = False Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' This local has the same name as the field, so the branches below must write
            ' Me.sTrnMode to reach the field; only the first row's code decides buy or sell for
            ' the whole batch.
            Dim sTrnMode = DTgrid(0).Item("qTrnCode")

            ' BP or TP gives buy mode with an editable investment type column; BS or TS gives sell
            ' mode with that column locked. Any other code leaves the field and the column as they
            ' were.
            If sTrnMode = "BP" OrElse sTrnMode = "TP" Then
                Me.sTrnMode = "B"
                gcEditInvType.OptionsColumn.AllowEdit = True
                gcEditInvType.AppearanceCell.BackColor = Color.LightGoldenrodYellow
            ElseIf sTrnMode = "BS" OrElse sTrnMode = "TS" Then
                Me.sTrnMode = "S"
                gcEditInvType.OptionsColumn.AllowEdit = False
                gcEditInvType.AppearanceCell.BackColor = Color.White
            End If

            ' Amounts are stored as absolute values and the face values are summed. For example,
            ' rows with face values 500,000 and -300,000 become 500,000 and 300,000, and the total
            ' face value is 800,000.
            For I = 0 To DTgrid.Rows.Count - 1
                DTgrid(I)("FaceValue") = Math.Abs(DTgrid(I)("FaceValue"))
                DTgrid(I)("AccruedInt") = Math.Abs(DTgrid(I)("AccruedInt"))
                DTgrid(I)("Proceed") = Math.Abs(DTgrid(I)("Proceed"))
                DTgrid(I)("AllocateUnit") = Math.Abs(DTgrid(I)("AllocateUnit"))
                dbPurchaseNomi += DTgrid(I)("FaceValue")
                dbAccruedInt += DTgrid(I)("AccInt")

                ' The client price and yield start out equal to the dealer's price and yield for
                ' every row.
                DTgrid(I)("PricetoClient") = DTgrid(I)("Price")
                DTgrid(I)("YieldtoClient") = DTgrid(I)("Yield")

            Next
            btnBondSave.Text = "U&pdate"
            btnBondSave.SuperTip = GetSuperTips(MYLanguage.Stt_Update, MYLanguage.Stc_UpdateTrans)

            LoadCmbCtrl(cmbBndStock, DTgrid(0)("qStockCode").ToString)
            cmbBndStock.EditValue = DTgrid(0)("qStockCode")
            cmbBndStock.Text = DTgrid(0)("qStockCode").ToString

            ' The stock combo is loaded and set to the first row's stock before LoadStockDetails
            ' runs.
            LoadStockDetails(False)
            chkCrossTrade.Checked = DTgrid(0)("CrossTrade")

            calcTtlFaceValue.Value = dbPurchaseNomi
            TxtTotalFaceValue.Text = FormatNumber(dbPurchaseNomi, 2, TriState.False, TriState.True)
            dtpValueDate.DateTime = DTgrid(0)("ValueDate")
            dtpDealDate.DateTime = DTgrid(0)("TradeDate")
            ' Setting the accounting date to the deal date means dtpAccDate_Validating, which
            ' rejects an earlier accounting date, accepts it.
            dtpAccDate.DateTime = dtpDealDate.DateTime
            cmbCounterParty.Text = DTgrid(0)("qCPCode").ToString
            dtpLCD.DateTime = DTgrid(0)("LCD")
            dtpNCD.DateTime = DTgrid(0)("NCD")
            ' In wholesale mode the header price and yield come from the WSPrice and WSYield
            ' columns instead of Price and Yield.
            If bWSFlag = True Then
                CalcPrice.Value = DTgrid(0)("WSPrice")
                CalcBuyYield.Value = DTgrid(0)("WSYield")
            Else
                CalcPrice.Value = DTgrid(0)("Price")
                CalcBuyYield.Value = DTgrid(0)("Yield")
            End If
            calcAccInt.Value = Math.Abs(dbAccruedInt)
            MmEditRemark.Text = DTgrid(0)("Remarks")
            TxtDealerName.Text = DTgrid(0)("CPDealerName")
            ' Binding the table raises DataSourceChanged, which enables the Print button.
            gcBondPurchase.DataSource = DTgrid
            CType(gcBondPurchase.MainView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            Cursor = Cursors.Default

        Catch ex As Exception
            ' Every handler here follows this pattern: the policy decides whether the exception is
            ' rethrown or absorbed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub gcBondEditView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gcBondEditView.CellValueChanged
        Try
            ViewCellValue(gcBondEditView, e)
            ' sender is late-bound under Option Strict Off, so this call is resolved at run time
            ' on the grid view that raised the event.
            sender.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub UcRBBondTransaction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' m_bFlag selects the mode the control starts in, with the same effect as the reset
            ' path.
            Initialize(m_bFlag)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub dtpLCD_Validating(sender As Object, e As CancelEventArgs) Handles dtpLCD.Validating
        Try
            ' The LCD range is enforced only in front/back mode; otherwise e.Cancel is left
            ' unchanged. A date after dtLCDMax or before dtLCDMin cancels validation and keeps
            ' focus in the editor.
            If bFrontBack Then
                If dtpLCD.DateTime > dtLCDMax Or dtpLCD.DateTime < dtLCDMin Then
                    e.Cancel = True
                Else
                    e.Cancel = False
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub dtpNCD_Validating(sender As Object, e As CancelEventArgs) Handles dtpNCD.Validating
        Try
            ' Same rule as the LCD check, but against dtNCDMin and dtNCDMax.
            If bFrontBack Then
                If dtpNCD.DateTime > dtNCDMax Or dtpNCD.DateTime < dtNCDMin Then
                    e.Cancel = True
                Else
                    e.Cancel = False
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub gcBondPurchase_DataSourceChanged(sender As Object, e As EventArgs) Handles gcBondPurchase.DataSourceChanged
        Try
            btnPrint.Enabled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub dtpAccDate_Validating(sender As Object, e As CancelEventArgs) Handles dtpAccDate.Validating
        Try
            ' An accounting date equal to the deal date is allowed; only an earlier one is
            ' rejected, with a message.
            If dtpAccDate.DateTime < dtpDealDate.DateTime Then
                e.Cancel = True
                MsgBox(MYLanguage.Str_InvalidAccDateContent, MsgBoxStyle.Critical, MYLanguage.Str_InvalidAccDate)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' A change to either the yield or the accrued interest is handled here, and nothing is done
    ''' until a stock is chosen.
    ''' </summary>
    Private Sub CalcBuyYield_ValueChanged(sender As Object, e As EventArgs) Handles CalcBuyYield.ValueChanged, calcAccInt.ValueChanged
        Try

            If cmbBndStock.EditValue = "" Then Exit Sub

            ' ForceCalc runs first so that txtCapitalValue holds the recalculated capital before
            ' the proceeds are summed. For example, capital 1,000,000 plus accrued interest 12,500
            ' gives proceeds of 1,012,500.
            ForceCalc()
            TextProceed.EditValue = CDbl(txtCapitalValue.EditValue) + CDbl(calcAccInt.Value)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub PicRefresh_Click(sender As Object, e As EventArgs) Handles PicRefresh.Click
        Try
            If gcBondPurchase.DataSource Is Nothing Then Exit Sub
            Dim pDataTable As DataTable = gcBondPurchase.DataSource

            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = gcBondPurchase.FocusedView
            ' Fund codes and stock details are reloaded, and then each row's own fund code is
            ' written back after RecalcPriceYield.
            LoadcmbFundCode(Nothing)
            LoadStockDetails(True)
            Dim sFundCode As String
            With gv
                For i As Integer = 0 To .RowCount - 1
                    sFundCode = Convert.ToString(.GetRowCellValue(i, "qFundCode"))
                    ' The loop stops at the first row without a fund code, so later rows are left
                    ' as they were.
                    If sFundCode = "" Then Exit Sub
                    RecalcPriceYield()
                    .SetRowCellValue(i, "qFundCode", sFundCode)
                    .FocusedRowHandle = i
                Next
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CalcBuyUnit_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs) Handles CalcPrice.Spin, CalcBuyYield.Spin, calcTtlFaceValue.Spin, calcAccInt.Spin, calcYieldcalc.Spin, calcPriceCalc.Spin
        Try
            ' Marking the spin as handled stops arrow-key and mouse-wheel spinning from changing
            ' these numeric editors.
            e.Handled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Try
            ' Reset always uses front/back mode, whatever mode the control was loaded with.
            Initialize(True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Public Sub Initialize(ByVal v_bChecking As Boolean)
        Try
            ' bFrontBack is what the LCD and NCD validators check later.
            bFrontBack = v_bChecking
            CmbBndTranMode.Properties.Items.Clear()
            ' The Edit option and the dealer name field are offered only in front/back mode.
            If v_bChecking = True Then
                CmbBndTranMode.Properties.Items.Add(MYLanguage.Str_Buy)
                CmbBndTranMode.Properties.Items.Add(MYLanguage.Str_Sell)
                CmbBndTranMode.Properties.Items.Add(MYLanguage.Str_Edit)
                TxtDealerName.Enabled = True
            Else
                CmbBndTranMode.Properties.Items.Add(MYLanguage.Str_Buy)
                CmbBndTranMode.Properties.Items.Add(MYLanguage.Str_Sell)
                TxtDealerName.Enabled = False
            End If
            btnBndOrder.Visible = v_bChecking
            ' Index 0 is Buy in both lists, which matches sTrnMode being set to B.
            CmbBndTranMode.SelectedIndex = 0
            DTgrid = New DataTable
            sTrnMode = "B"
            If v_bChecking = True Then
                ' In front/back mode the accounting date is locked and stays whatever Init2 sets
                ' it to.
                dtpAccDate.Enabled = False
                dtpAccDate.Properties.ReadOnly = True
            Else
                dtpAccDate.Enabled = True
                dtpAccDate.Properties.ReadOnly = False
            End If
            gcBondPurchase.DataSource = Nothing
            sInsID = "" ' Reset insID

            ' The cross-trade checkbox is shown only when the company setting turns it on.
            Dim bCrossTrade As Boolean = FendarenServices.UtilityService.GetCompanySetting("CrossTrade")
            chkCrossTrade.Visible = bCrossTrade

            BtnIncreaseLimit.Enabled = False
            BtnIncreaseLimit.Visible = False

            Init2()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub Init2()
        bWSFlag = FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag")
        ' The deal, accounting, LCD and NCD dates all start at the business date returned by
        ' GetBoBizDate.
        dtSysDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        dtpDealDate.DateTime = dtSysDate.DateTime
        dtpAccDate.DateTime = dtSysDate.DateTime
        ' The value date comes from GetWorkDay, given the deal date, 2 and "MY".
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
        calcAccInt.Value = 0
        btnBondSave.Text = "&Save"
        btnPrint.Enabled = False
        ' A yield tolerance of zero disables both yield editors; any other value enables them.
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
        ' The investment type combo is reloaded and bRefreshIvType is raised afterwards.
        LoadCmbCtrl(cmbInvType, Nothing)
        bRefreshIvType = True
    End Sub

    Private Sub InitGrid()
        Try
            Dim iDateDiff As Integer
            ' InitGrid always builds the grid with trade type B.
            Dim sTradeType As String = "B"
            DTgrid = New DataTable
            DTgrid.TableName = "BondPurchaseTrn"
            ' iDateDiff starts at zero and is given its value by GetDateDiff before it goes to
            ' BndDTwithLimit.
            GetDateDiff(iDateDiff)
            ' The service fills DTgrid using the stock text, the accounting date and the
            ' cross-trade choice.
            FendarenServices.RadarBondService.BndDTwithLimit(DTgrid, cmbBndStock.Text.ToString, sTradeType, iDateDiff, dtpAccDate.DateTime, "A", True, chkCrossTrade.Checked)
            gcBondPurchase.DataSource = DTgrid

            gccPricetoClient.Visible = bWSFlag ' new grid column for client price in WS mode
            gcSellPricetoClient.Visible = bWSFlag
            gccColWSProfit.Visible = bWSFlag ' new grid column for WS profit
            gcSellWSProfit.Visible = bWSFlag
            gccYieldtoClient.Visible = bWSFlag
            gcSellYieldtoClient.Visible = bWSFlag

            ' The new row is added only after the table is bound, and the fund code list is loaded
            ' after that.
            AddNewGridRow()

            LoadcmbFundCode(Nothing)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
