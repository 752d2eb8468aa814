' Drives a data-entry control for recording unit trust fund transfers in or out, collecting rows
' in an in-memory DataTable bound to a grid before they are saved. On load, Init resets the inputs
' and CreateTemporaryTable builds the table's columns; after that, LoadDataToGrid appends rows
' built from the current inputs, and InitAfterAdd clears the inputs for the next entry. Lookup
' combos are filled on demand through LoadCMB, and the stock and master ID lists are filtered by
' the fund and stock already chosen. The radio group's selected index (0 for Transfer In,
' otherwise Transfer Out) drives which controls are shown, which lookups are used, and which
' transaction code each row gets. Every handler passes exceptions to ExceptionPolicy and rethrows
' only when that policy returns True.
Imports System.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Imports System.Drawing.Drawing2D
Imports System.Security.Cryptography
Imports FendarenServiceRef
Imports FendarenCommonLib.ModConstant
Imports FendarenCommonLib.ModGlobal
Imports MainMdl = FendarenMultilingual.ClientMain

Partial Public Class UcRPUTFTransferInOut
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Copies localized captions from the language module onto labels, grid columns, buttons and
    ''' group headers, and builds each SuperTip from a title string and a content string. The radio
    ''' items are addressed by position, so item 0 must remain Transfer In and item 1 Transfer Out
    ''' for the captions to match the index checks elsewhere.
    ''' </summary>
    Private Sub ApplyUIText()
        LblTransferType.Text = MainMdl.MYLanguage.LblTransferType
        LblFundCode.Text = MainMdl.MYLanguage.Lbl_FundCode
        LblStockCode.Text = MainMdl.MYLanguage.Lbl_StockCode
        LblMasterID.Text = MainMdl.MYLanguage.Lbl_MasterID
        LblTradeDate.Text = MainMdl.MYLanguage.Lbl_TradeDate
        LblValueDate.Text = MainMdl.MYLanguage.Lbl_ValueDate
        LblPrice.Text = MainMdl.MYLanguage.Lbl_Price
        LblAmount.Text = MainMdl.MYLanguage.Lbl_Amount
        LblUFV.Text = MainMdl.MYLanguage.Lbl_UnitFaceValue
        ChkTransferTo.Text = MainMdl.MYLanguage.lblTransferTo
        LblRemarks.Text = MainMdl.MYLanguage.Lbl_Remarks
        LblTransferFee.Text = MainMdl.MYLanguage.Lbl_TransferFee
        LblExcludeCost.Text = MainMdl.MYLanguage.Lbl_ExcludeCost

        rgTransferType.Properties.Items(0).Description = MainMdl.MYLanguage.Col_TransferIn
        rgTransferType.Properties.Items(1).Description = MainMdl.MYLanguage.Col_TransferOut
        gcProductType.Caption = MainMdl.MYLanguage.Col_ProductType
        gcTrnCode.Caption = MainMdl.MYLanguage.Col_TranCode
        gcFundCode.Caption = MainMdl.MYLanguage.Col_FundCode
        gcStockCode.Caption = MainMdl.MYLanguage.Col_StockCode
        gcTransferFee.Caption = MainMdl.MYLanguage.Col_TransferFee
        gcUnitFaceValue.Caption = MainMdl.MYLanguage.Col_UnitFaceValue
        gcProceed.Caption = MainMdl.MYLanguage.Col_Proceed
        gccAmount.Caption = MainMdl.MYLanguage.Col_Amount
        gcRemarks.Caption = MainMdl.MYLanguage.Col_Remarks
        gcGrpID.Caption = MainMdl.MYLanguage.Col_GroupID
        gccAmount.Caption = MainMdl.MYLanguage.Col_Amount
        gcPurchasePrice.Caption = MainMdl.MYLanguage.Col_Price
        gcTradeDate.Caption = MainMdl.MYLanguage.Col_TradeDate
        gcValueDate.Caption = MainMdl.MYLanguage.Col_ValueDate

        BtnAdd.Text = MainMdl.MYLanguage.Btn_Add
        BtnDelete.Text = MainMdl.MYLanguage.Btn_Delete
        BtnSave.Text = MainMdl.MYLanguage.Btn_Save

        grpTransfer.Text = MainMdl.MYLanguage.Hdr_TransferInformation
        gcStockDetails.Text = MainMdl.MYLanguage.Hdr_StockDetails


        rgTransferType.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_CashType, MainMdl.MYLanguage.Stc_CshTransactionType)
        dtpTradeDt.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_TradeDate, MainMdl.MYLanguage.Stc_TradeDate)
        dtpValueDt.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_ValueDate, MainMdl.MYLanguage.Stc_ValueDate)
        cmbFundCode.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_FundCode, MainMdl.MYLanguage.Stc_FundCode)
        cmbStockCode.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_StockCode, MainMdl.MYLanguage.Stc_Stock)
        cmbMasterID.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_MasterID, MainMdl.MYLanguage.Stc_MasterID)
        CalcUFV.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_UnitFaceValue, MainMdl.MYLanguage.Stc_UnitFaceValue)
        BtnAdd.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_Add, MainMdl.MYLanguage.Stc_Add)
        BtnDelete.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_Delete, MainMdl.MYLanguage.Stc_Delete)
        BtnSave.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_Save, MainMdl.MYLanguage.Stc_Save)

    End Sub
    ''' <summary>
    ''' Init must run before CreateTemporaryTable so the controls are reset before any row can be
    ''' added. The table's columns are only created here; adding them a second time to the same
    ''' DataTable would raise a duplicate column name error.
    ''' </summary>
    Public Sub UcRPUTFTransferInOut_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Init()
            CreateTemporaryTable()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sets every input back to its starting value and shows or hides the Transfer Out controls to
    ''' match the currently selected transfer type.
    ''' </summary>
    Private Sub Init()
        Try

            CalcUFV.Text = 0
            CalcTransferFee.Text = 0

            ' The target fund combo starts disabled; nothing in this method enables it.
            cmbFundTran.Enabled = False
            CalcAmount.Text = 0
            CalcPrice.Text = 0
            tickExclude.Checked = False
            gcProceed.Visible = False
            txtRemarks.Text = ""
            txtRemarks.Visible = True
            LblRemarks.Visible = True
            gcPurchasePrice.Visible = True

            ' Master ID, target fund and the Transfer To checkbox apply only to Transfer Out, so
            ' they are hidden when index 0 is selected.
            If rgTransferType.SelectedIndex = 0 Then            'Transfer In
                LblMasterID.Visible = False
                cmbMasterID.Visible = False
                cmbFundTran.Visible = False
                ChkTransferTo.Visible = False
            Else
                LblMasterID.Visible = True
                cmbMasterID.Visible = True
                cmbFundTran.Visible = True
                ChkTransferTo.Visible = True
            End If

            cmbStockCode.SetMyValue("")
            cmbFundCode.SetMyValue("")
            cmbMasterID.SetMyValue("")
            cmbFundTran.SetMyValue("")

            ' The trade date defaults to dtPurDate and the value date to the current business
            ' date.
            dtpTradeDt.DateTime = dtPurDate
            dtpValueDt.DateTime = dtTodayBizDate
            ChkTransferTo.Checked = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears the per-entry inputs after a row is added but, unlike Init, leaves control
    ''' visibility, the exclude-cost tick and the selected transfer type unchanged, so several rows
    ''' of the same kind can be entered one after another.
    ''' </summary>
    Private Sub InitAfterAdd()
        Try

            CalcUFV.Text = 0
            CalcTransferFee.Text = 0
            CalcPrice.Text = 0
            CalcAmount.Text = 0

            cmbStockCode.SetMyValue("")

            dtpTradeDt.DateTime = dtPurDate
            dtpValueDt.DateTime = dtTodayBizDate
            cmbMasterID.SetMyValue("")
            ChkTransferTo.Checked = False
            cmbFundTran.SetMyValue("")
            cmbFundCode.SetMyValue("")
            cmbFundTran.Enabled = False
            txtRemarks.Text = ""

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills a lookup combo, choosing its data source from the control's name, and passes v_skey
    ''' through as a search key when the user has typed text.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_skey As String = Nothing)
        Try
            Dim sName As String

            ' The name is read by late binding so both form editors and repository items work;
            ' when the control itself has no name, the name on its Properties object is used
            ' instead.
            sName = v_ObjCmb.name
            If Len(sName) = 0 Then
                sName = v_ObjCmb.properties.name
            End If

            ' UCase makes the match case-insensitive, so "cmbFundCode" and "CMBFUNDCODE" select
            ' the same case. A name that matches no case leaves the combo untouched.
            Select Case UCase(sName)
                Case "CMBFUNDCODE"

                    ' The source fund and the target fund both list only funds that are not
                    ' inactive.
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_skey, "Inactive=0", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFUNDTRAN"

                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_skey, "Inactive=0", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBSTOCKCODE"

                    ' Transfer In offers every active security, because a fund can receive a stock
                    ' it does not hold yet. Transfer Out lists only UTF stocks already held as
                    ' master records in the chosen fund.
                    If rgTransferType.SelectedIndex = 0 Then        'Transfer In
                        QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_skey, "Inactive=0", Nothing, Nothing, Nothing, 0, 0)
                    Else
                        ' Single quotes in the fund code are doubled so the text stays a literal
                        ' inside the filter, for example O'Neil becomes O''Neil. The grouping
                        ' clause is appended to the filter so each stock code appears once.
                        QuickCMBLoad("STOCKCODE", v_ObjCmb, v_skey, "qFundCode='" & Replace(cmbFundCode.Text, "'", "''") & "' and qProductType='UTF' and qMasterFlag=1 group by qStockCode,StockName", Nothing, Nothing, Nothing, 0, 0)
                    End If

                Case "CMBMASTERID"
                    ' Master IDs depend on both the fund and the stock, so both combos need values
                    ' before this list returns anything useful.
                    QuickCMBLoad("MASTERID", v_ObjCmb, v_skey, "qFundCode='" & Replace(cmbFundCode.Text, "'", "''") & "' and qProductType='UTF' and qMasterFlag=1 and qStockCode='" & Replace(cmbStockCode.Text, "'", "''") & "'", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBINVTYPE"
                    QuickCMBLoad("INVESTMENTTYPE", v_ObjCmb, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A button of the Close kind on a lookup reloads its whole list and opens the dropdown at
    ''' once, so the user sees current data.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close Then
                Call LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs when typed text matches no existing item; the list is reloaded using that text as the
    ''' search key and then shown. Nothing happens when the text is empty.
    ''' </summary>
    Private Sub cmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            If sender.text <> Nothing Then
                Call LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Requests the exchange rate from the fund's currency to the stock's currency as of the value
    ''' date, using the FX source configured for the fund. It returns early unless both a fund and a
    ''' stock have been chosen.
    ''' </summary>
    Private Sub exchangeRate(sender As Object, e As EventArgs)
        Try
            Dim fundCcy As String
            Dim stockCcy As String
            Dim date1 As Date

            If cmbFundCode.Text = "" Or cmbStockCode.Text = "" Then Exit Sub

            stockCcy = FendarenServiceRef.FendarenServices.UtilityService.GetStockCurrency(cmbStockCode.Text)
            fundCcy = FendarenServiceRef.FendarenServices.UtilityService.GetFundCurrency(cmbFundCode.Text)
            date1 = dtpValueDt.DateTime
            Dim FXSource As Integer = 0
            ' GetDesc reads the FXSource column for this fund code, and its result is converted
            ' implicitly to Integer.
            FXSource = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")
            FendarenServiceRef.FendarenServices.UtilityService.GetExchangeRate(date1, fundCcy, stockCcy, 1, "T", 1, "", "", FXSource)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sets the shared productType and transferType fields read by LoadDataToGrid, which must call
    ''' this before building rows. Index 0 gives code UJ (Transfer In); any other index gives UK
    ''' (Transfer Out).
    ''' </summary>
    Private Sub GetProductAndTransferType()
        Try
            productType = "UTF"
            If rgTransferType.SelectedIndex = 0 Then                    '-- Transfer In
                transferType = "UJ"
            Else
                transferType = "UK"
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Defines the columns of the grid's backing table. Columns given no type default to String,
    ''' while amounts, prices, dates and the exclude flag are typed, so assigned values are
    ''' converted to those types.
    ''' </summary>
    Private Sub CreateTemporaryTable()
        Try

            dtTransferData.TableName = "dtTransfer"

            dtTransferData.Columns.Add("qProductType")                        'This allows you to add a column directly to the DataTable:.
            dtTransferData.Columns.Add("qTrnCode")
            dtTransferData.Columns.Add("qFundCode")
            dtTransferData.Columns.Add("qStockCode")
            dtTransferData.Columns.Add("PurchasePrice", GetType(Decimal))
            dtTransferData.Columns.Add("UnitFaceValue", GetType(Decimal))
            dtTransferData.Columns.Add("TradeDate", GetType(Date))
            dtTransferData.Columns.Add("ValueDate", GetType(Date))
            dtTransferData.Columns.Add("Proceed", GetType(Decimal))
            dtTransferData.Columns.Add("qMasterID")
            dtTransferData.Columns.Add("Amount", GetType(Decimal))
            dtTransferData.Columns.Add("Remarks")
            dtTransferData.Columns.Add("TransferFee", GetType(Decimal))
            dtTransferData.Columns.Add("qUTFGroupID")
            dtTransferData.Columns.Add("ExcludeCost", GetType(Boolean))

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Appends one row built from the current inputs to dtTransferData and, for a Transfer Out with
    ''' a target fund, appends a second matching Transfer In row. Both rows share one group ID.
    ''' </summary>
    Private Sub LoadDataToGrid()
        Try

            Dim proceed As Double
            Dim comm As Double
            Dim uRate As Double

            ' comm and uRate are never assigned, so they keep the Double default of 0 when this
            ' formula runs.
            proceed = (CDbl(CalcUFV.Text) * comm / 100) + uRate

            Dim stUTFgroup As String

            GetProductAndTransferType()

            ' A new run number is drawn for each call, so every Add produces a fresh group ID that
            ' ties the out row to its matching in row.
            stUTFgroup = FendarenServices.UtilityService.GetFendarenRunNo("UTG")

            row = dtTransferData.NewRow()

            row(dtTransferData.Columns("qProductType")) = productType
            row(dtTransferData.Columns("qTrnCode")) = transferType
            row(dtTransferData.Columns("qFundCode")) = cmbFundCode.Text
            row(dtTransferData.Columns("qStockCode")) = cmbStockCode.Text
            ' Format rounds before storing. Amount and unit face value keep 2 decimals and price
            ' keeps 4, so 1.23456 becomes "1.2346".
            row(dtTransferData.Columns("Amount")) = Format(CalcAmount.Value, "#,##0.00")
            row(dtTransferData.Columns("PurchasePrice")) = Format(CalcPrice.Value, "#,##0.0000")
            row(dtTransferData.Columns("UnitFaceValue")) = Format(CalcUFV.Value, "#,##0.00")
            row(dtTransferData.Columns("TradeDate")) = dtpTradeDt.DateTime
            row(dtTransferData.Columns("ValueDate")) = dtpValueDt.DateTime
            row(dtTransferData.Columns("Proceed")) = Format(proceed, "#,##0.00")
            row(dtTransferData.Columns("Remarks")) = txtRemarks.Text
            row(dtTransferData.Columns("TransferFee")) = Format(CalcTransferFee.Value, "#,##0.00")
            row(dtTransferData.Columns("qUTFGroupID")) = stUTFgroup
            If tickExclude.Checked = True Then
                row(dtTransferData.Columns("ExcludeCost")) = True
            Else
                row(dtTransferData.Columns("ExcludeCost")) = False
            End If

            ' Only Transfer Out rows carry a master ID, because Transfer In creates a new holding
            ' instead of drawing from an existing one.
            If rgTransferType.SelectedIndex = 0 Then            'Transfer In
                row(dtTransferData.Columns("qMasterID")) = ""
            Else
                row(dtTransferData.Columns("qMasterID")) = cmbMasterID.Text
            End If
            dtTransferData.Rows.Add(row)

            ' The mirror row is added only when all three hold: Transfer To is ticked, the code is
            ' UK, and a target fund is chosen. It books the same stock, amount and price into the
            ' target fund as a UJ row.
            If ChkTransferTo.Checked = True And transferType Like "UK" And cmbFundTran.Text <> "" Then
                Dim transferInType

                If transferType Like "UK" Then
                    transferInType = "UJ"
                End If

                row = dtTransferData.NewRow()
                row(dtTransferData.Columns("qProductType")) = productType
                row(dtTransferData.Columns("qTrnCode")) = transferInType
                row(dtTransferData.Columns("qFundCode")) = cmbFundTran.Text
                row(dtTransferData.Columns("qStockCode")) = cmbStockCode.Text
                row(dtTransferData.Columns("Amount")) = Format(CalcAmount.Value, "#,##0.00")
                row(dtTransferData.Columns("PurchasePrice")) = Format(CalcPrice.Value, "#,##0.0000")
                row(dtTransferData.Columns("UnitFaceValue")) = Format(CalcUFV.Value, "#,##0.00")
                row(dtTransferData.Columns("TradeDate")) = dtpTradeDt.Text
                row(dtTransferData.Columns("ValueDate")) = dtpValueDt.Text
                row(dtTransferData.Columns("Proceed")) = Format(proceed, "#,##0.00")
                row(dtTransferData.Columns("Remarks")) = txtRemarks.Text
                ' The receiving side has no master ID and no transfer fee; the fee stays on the
                ' outgoing row.
                row(dtTransferData.Columns("qMasterID")) = ""
                row(dtTransferData.Columns("TransferFee")) = 0
                row(dtTransferData.Columns("qUTFGroupID")) = stUTFgroup
                If tickExclude.Checked = True Then
                    row(dtTransferData.Columns("ExcludeCost")) = True
                Else
                    row(dtTransferData.Columns("ExcludeCost")) = False
                End If

                dtTransferData.Rows.Add(row)

            End If

            ' The table is rebound after each add. SelectAll then selects every row, so a later
            ' delete that works on the selection removes all rows unless the user changes the
            ' selection first.
            GridControl1.DataSource = dtTransferData
            GridView2.BestFitColumns()
            GridView2.SelectAll()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when any required input is blank; for Transfer Out (index 1) a master ID is
    ''' also required. It starts as True and is only ever lowered.
    ''' </summary>
    Private Function ValidateEntry() As Boolean
        Try

            ValidateEntry = True
            If Trim(cmbFundCode.Text) <> "" AndAlso Trim(cmbStockCode.Text) <> "" AndAlso Trim(CalcAmount.Text) <> "" AndAlso Trim(CalcPrice.Text) <> "" _
               AndAlso Trim(CalcUFV.Text) <> "" AndAlso Trim(dtpTradeDt.DateTime) <> "" AndAlso Trim(dtpValueDt.DateTime) <> "" Then
                If rgTransferType.SelectedIndex = 1 Then
                    If Trim(cmbMasterID.Text) = "" Then
                        ValidateEntry = False
                    End If
                End If

            Else
                ValidateEntry = False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Removes the grid's selected rows from the backing table.
    ''' </summary>
    Private Sub DeleteRecord()
        Try
            ' The DataRows are collected before any delete, because deleting changes the row
            ' handles and selection that GetSelectedRows returns.
            Dim rowArr(GridView2.SelectedRowsCount - 1) As DataRow
            For x As Integer = 0 To GridView2.SelectedRowsCount - 1

                rowArr(x) = GridView2.GetDataRow(GridView2.GetSelectedRows()(x))
            Next
            ' BeginSort and EndSort suspend the view's updates while rows are deleted. The Finally
            ' block makes sure EndSort still runs if a delete throws.
            GridView2.BeginSort()
            Try

                For Each r As DataRow In rowArr
                    ' DataRow.Delete removes a row still in the Added state outright; other rows
                    ' are marked Deleted.
                    r.Delete()
                Next r
            Finally
                GridView2.EndSort()
            End Try

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the entered unit face value is more than the value held in the first
    ''' matching position row. For example, 1,500 entered against a holding of 1,000 gives False.
    ''' </summary>
    Private Function CheckUFV() As Boolean
        Dim unitFaceValue As Double
        Dim utfBal As RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable = New RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable

        CheckUFV = True

        ' The position is looked up only for Transfer Out. For Transfer In the table stays empty,
        ' so the limit is 0 and any positive entry returns False.
        If rgTransferType.SelectedIndex = 1 Then
            utfBal = FendarenServices.RadarPortFolioService.GetStock(1, cmbFundCode.Text, cmbStockCode.Text, cmbMasterID.Text, "UTF")
        End If

        If utfBal.Rows.Count = 0 Then
            unitFaceValue = 0.0
        Else
            unitFaceValue = Convert.ToDouble(utfBal(0).UnitFaceValue)
        End If

        ' CDbl on the calculator text throws if the text is not numeric; this function has no
        ' handler of its own, so the exception reaches the caller.
        If CDbl(CalcUFV.Text) > unitFaceValue Then
            CheckUFV = False

        End If

    End Function

    ''' <summary>
    ''' Keeps the value date filled in and shown in dd/MMM/yyyy format, stores the GetWorkDay result
    ''' in dtValueDate, and asks for the exchange rate again once a fund and a stock are both
    ''' chosen.
    ''' </summary>
    Private Sub dtpValueDt_EditValueChanged(sender As Object, e As EventArgs) Handles dtpValueDt.EditValueChanged
        Try
            ' A cleared date falls back to the current business date, so later code that reads
            ' DateTime always has a value.
            If dtpValueDt.Text = "" Then
                dtpValueDt.Text = dtTodayBizDate
            End If

            dtValueDate = FendarenServices.UtilityService.GetWorkDay(dtpValueDt.DateTime, 2, "MY")
            ' The custom format makes the month show as an abbreviated name, for example
            ' 05/Mar/2021, whatever the machine's short date format.
            dtpValueDt.Text = dtpValueDt.DateTime.ToString("dd/MMM/yyyy")

            If cmbFundCode.Text <> "" And cmbStockCode.Text <> "" Then
                Call exchangeRate(sender, e)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
