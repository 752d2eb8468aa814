' Event handlers for a user control that lists proposed cash deals in GridView1, lets the user
' edit and select rows, and uploads the selected rows as placement transactions. Load All or New
' clears the grid and rebinds it through GridBinding or NewPlacementBinding. Select All writes the
' Selection flag into dt. Upload turns each selected row into a row of PlacementDT, and
' UploadPlacement then sends the whole table in one ExecuteProposeDeal call. Every handler with a
' Try passes errors to ExceptionPolicy under "PresentationPolicy", and rethrows only when that
' call returns True.
Imports System.Data.SqlClient
Imports System.Transactions
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports DevExpress.Utils.Drawing.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting.Native.ExportOptionsPropertiesNames
Imports FendarenCommonLib.FendarenCommon
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_CashService
Imports FendarenServiceRef.RS_CashService.DsProCshFo
Imports FendarenServiceRef.RS_CashService.DsProGenBo

Partial Public Class UcRCCashProposedDeal
    Inherits DevExpress.XtraEditors.XtraUserControl


#Region "Resource String"

#End Region
    ''' <summary>
    ''' Swaps in a combo repository item for each listed field name so the cell shows and edits
    ''' through that lookup. Any other column keeps its default editor. The field names are
    ''' distinct, so at most one of these independent checks matches.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit

        If e.Column.FieldName = "CashType" Then
            e.RepositoryItem = cmbCashType
        End If
        If e.Column.FieldName = "CurrencyCode" Then
            e.RepositoryItem = cmbCurCode
        End If

        If e.Column.FieldName = "FinancialInstitution" Then
            e.RepositoryItem = cmbCPCode
        End If
        If e.Column.FieldName = "PaymentEntityLoc" Then
            e.RepositoryItem = cmbPE
        End If
        If e.Column.FieldName = "Injection" Then
            e.RepositoryItem = cmbInject
        End If
        If e.Column.FieldName = "qFundCode" Then
            e.RepositoryItem = cmbFund
        End If
        If e.Column.FieldName = "RolloverFlag" Then
            e.RepositoryItem = riRollCombo
        End If

        If e.Column.FieldName = "FoCshProposeAccruedValuation" Then
            e.RepositoryItem = cmbAccruedValuation
        End If
    End Sub

    ''' <summary>
    ''' Builds the bank account lookup each time a qBankAccNo cell opens for editing. This lets the
    ''' list follow the PaymentEntityLoc of the focused row instead of being fixed once.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEditForEditing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEditForEditing

        Try
            If e.Column.FieldName = "qBankAccNo" Then
                Dim View As GridView = CType(sender, GridView)
                Dim pe As String = CType(View.GetRowCellValue(View.FocusedRowHandle, "PaymentEntityLoc"), String)
                ' Single quotes in the payment entity are doubled so the value stays inside one
                ' SQL string literal.
                cmbBankAcc.DataSource = FendarenServiceRef.FendarenServices.UtilityService.GetDynamicData("Select qBankAccNo,qCPCode from aaAAABankAccountSdf where PaymentEntity='" + Replace(pe, "'", "''") + "' ")
                ' Account number is both display and value, so the cell stores exactly the number
                ' the user picked.
                cmbBankAcc.DisplayMember = "qBankAccNo"
                cmbBankAcc.ValueMember = "qBankAccNo"
                e.RepositoryItem = cmbBankAcc
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    Private Sub btnLoadAll_Click(sender As Object, e As EventArgs) Handles btnLoadAll.Click

        ' Comparing a DateTime to Nothing tests for DateTime.MinValue, so an unset date fails.
        ' `Or` evaluates both sides.
        If dtValueDate.DateTime = Nothing Or cmbCurrencyCode.EditValue = Nothing Then
            MsgBox("Please insert Value Date and Currency Code.", vbOKOnly, strValueDate)
            Exit Sub
        End If

        Try

            GridControl1.DataSource = Nothing

            ' Assigning Text to DateTime converts the displayed text back into the date before
            ' GridBinding reads it.
            dtValueDate.DateTime = dtValueDate.Text
            GridBinding()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    Private Sub chkSelectAll_CheckStateChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckStateChanged
        Try


            Dim SelectedRow As Integer
            If chkSelectAll.Checked = True Then
                ' Iterates view row handles and maps each to its data source index, so the right
                ' dt row is set even when the grid is sorted. Only rows the view currently holds
                ' are changed.
                For i As Integer = 0 To Me.GridView1.RowCount - 1
                    SelectedRow = Me.GridView1.ViewRowHandleToDataSourceIndex(i)
                    dt.Rows(SelectedRow)("Selection") = True
                Next
            Else
                For i As Integer = 0 To Me.GridView1.RowCount - 1
                    SelectedRow = Me.GridView1.ViewRowHandleToDataSourceIndex(i)
                    dt.Rows(SelectedRow)("Selection") = False
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click

        Try

            ' Cleared first so each upload sends only the rows built in this pass.
            Me.PlacementDT.Rows.Clear()
            ' This first new row is never filled. Each accepted grid row gets its own fresh row
            ' further down.
            Dim PlacementDR As DsProCshFo.FoCshProposeTrnRow = Me.PlacementDT.NewFoCshProposeTrnRow
            Dim strTrnCode As String = "RP"
            Dim StockCode As String = ""
            Dim ExchgRate As Double
            Dim interest As Double = 0
            Dim ExchangeRateSF As Double = 0
            For i As Integer = 0 To GridView1.RowCount - 1

                Dim GridViewer As GridView = GridView1

                ' Checks run row by row before anything is sent. One selected row with no bank
                ' account aborts the whole upload, and UploadPlacement is never reached.
                If GridView1.GetRowCellValue(i, "Selection") = True Then
                    If GridView1.GetRowCellValue(i, "qBankAccNo") = "" Then
                        MsgBox(strMsgKeyInBankAccDealer, vbOKOnly, strMsgPlacementAborted)
                        Exit Sub
                    End If


                    With GridViewer

                        ' A nonzero TranIncomeAdj overrides LastProfit as the interest. For
                        ' example, TranIncomeAdj 0 and LastProfit 125.5 give interest 125.5, while
                        ' TranIncomeAdj 80 gives 80.
                        If CDec(.GetRowCellValue(i, "TranIncomeAdj")) = 0 Then
                            interest = CDbl(.GetRowCellValue(i, "LastProfit"))
                        ElseIf CDec(.GetRowCellValue(i, "TranIncomeAdj")) <> 0 Then
                            interest = CDbl(.GetRowCellValue(i, "TranIncomeAdj"))

                        End If


                        ' Cash types FDI and FDC produce transaction code FP. Every other type
                        ' produces RP.
                        If .GetRowCellValue(i, "CashType") = "FDI" Or .GetRowCellValue(i, "CashType") = "FDC" Then
                            strTrnCode = "FP"
                        Else
                            strTrnCode = "RP"
                        End If


                        ExchgRate = CDbl(.GetRowCellValue(i, "Rate"))

                        ' Only the first counterparty record returned for the financial
                        ' institution supplies CshCP.
                        Dim strCashCP As String = FendarenServices.SDFCashService.GetCshCounterParty(.GetRowCellValue(i, "FinancialInstitution"))(0).CshCP

                        ' The stock code joins three parts with asterisks. For example, CashType
                        ' FDI, currency USD and counterparty ABC give "FDI*USD*ABC".
                        StockCode = .GetRowCellValue(i, "CashType") + "*" + .GetRowCellValue(i, "CurrencyCode") + "*" + strCashCP


                        ' The composed stock code must already exist in aaAAASecuritySdf. If it
                        ' does not, the message below names it and the upload stops with nothing
                        ' sent.
                        Dim checkExist As Boolean = FendarenServiceRef.FendarenServices.UtilityService.CheckRecExist("qStockCode", StockCode, "aaAAASecuritySdf", "")

                        If checkExist = True Then

                            Dim AR As Integer = 0

                            ' The fund's FXSource value is passed as the last argument of
                            ' GetExchangeRate.
                            AR = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", GridViewer.GetRowCellValue(i, "qFundCode").ToString, "")

                            ' Rate from the fund's currency to the stock's currency on the row's
                            ' DatePlaced. It is stored as ExchgRateSF.
                            ExchangeRateSF = FendarenServiceRef.FendarenServices.UtilityService.GetExchangeRate(GridViewer.GetRowCellValue(i, "DatePlaced"), FendarenServices.UtilityService.GetFundCurrency(GridViewer.GetRowCellValue(i, "qFundCode")), FendarenServices.UtilityService.GetStockCurrency(StockCode), 1, "F", 3, "", "", AR)

                            PlacementDR = Me.PlacementDT.NewFoCshProposeTrnRow
                            ' Each placement row draws its own "CSH" running number.
                            PlacementDR.qCshTrnID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("CSH")
                            PlacementDR.qFundCode = CStr(.GetRowCellValue(i, "qFundCode"))
                            PlacementDR.qStockCode = StockCode
                            PlacementDR.qCPCode = .GetRowCellValue(i, "FinancialInstitution")
                            PlacementDR.qCshType = .GetRowCellValue(i, "CashType")
                            PlacementDR.qTrnCode = strTrnCode
                            ' The grid rate is a percentage and is stored as a fraction. For
                            ' example, 3.5 becomes 0.035.
                            PlacementDR.Rate = CDec(ExchgRate / 100)
                            PlacementDR.MaturityPrinciple = GetRoundNum(CDbl(.GetRowCellValue(i, "UnitFaceValue")))
                            ' FaceValue and Cost both equal Total, rounded to two decimals with
                            ' midpoints away from zero. If GetRoundNum returns 2500.125, both
                            ' become 2500.13, and the Proceed lines below give -2500.13.
                            PlacementDR.FaceValue = Math.Round(GetRoundNum(CDbl(.GetRowCellValue(i, "Total"))), 2, MidpointRounding.AwayFromZero)
                            PlacementDR.Cost = Math.Round(GetRoundNum(CDbl(.GetRowCellValue(i, "Total"))), 2, MidpointRounding.AwayFromZero)
                            PlacementDR.Proceed = Math.Round(GetRoundNum(CDbl(.GetRowCellValue(i, "Total"))) * -1, 2, MidpointRounding.AwayFromZero)
                            PlacementDR.LiquidityProceed = Math.Round(GetRoundNum(CDbl(.GetRowCellValue(i, "Total"))) * -1, 2, MidpointRounding.AwayFromZero)
                            PlacementDR.MaturityDate = .GetRowCellValue(i, "MaturityDate")
                            ' PayDate and ValueDate both come from the grid's ValueDate. TradeDate
                            ' comes from DatePlaced.
                            PlacementDR.PayDate = .GetRowCellValue(i, "ValueDate")
                            PlacementDR.InterestRM = interest
                            PlacementDR.ValueDate = .GetRowCellValue(i, "ValueDate")
                            PlacementDR.TradeDate = .GetRowCellValue(i, "DatePlaced")
                            ' New placement rows are marked "F" in Uploaded.
                            PlacementDR.Uploaded = "F"
                            PlacementDR.SourceBankAccNo = CStr(.GetRowCellValue(i, "qBankAccNo"))
                            PlacementDR.SettCurrency = .GetRowCellValue(i, "CurrencyCode")
                            PlacementDR.RolloverFlag = .GetRowCellValue(i, "RolloverFlag")
                            PlacementDR.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                            PlacementDR.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                            PlacementDR.FIDealer = .GetRowCellValue(i, "FIDealer")
                            PlacementDR.Tenor = .GetRowCellValue(i, "Tenure")
                            PlacementDR.ExchgRateSF = ExchangeRateSF
                            ' The custodian is the fund's qCPCode looked up in aaAAAFundSdf.
                            ' CustodianFee starts at zero.
                            PlacementDR.CustodianCode = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCPCode", "aaAAAFundSdf", "qFundCode", .GetRowCellValue(i, "qFundCode"), "")
                            PlacementDR.CustodianFee = 0
                            PlacementDR.qMasterID = .GetRowCellValue(i, "qMasterID")
                            PlacementDR.DealerKeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                            PlacementDR.DealerKeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                            PlacementDR.ErrDesc = ""
                            PlacementDR.Remarks = .GetRowCellValue(i, "Remarks")
                            PlacementDR.FoCshProposeAccruedValuation = .GetRowCellValue(i, "FoCshProposeAccruedValuation")
                            Me.PlacementDT.AddFoCshProposeTrnRow(PlacementDR)
                        Else
                            MsgBox(strMsgSecurityCodeNotFound + "  -  " + StockCode)
                            Exit Sub
                        End If
                    End With


                End If

            Next

            ' Reached only when every selected row passed its checks. All rows are then submitted
            ' together.
            UploadPlacement()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub UploadPlacement()
        Try

            Dim strErrMsg As String = ""
            ' With no selected rows, PlacementDT is empty, so the user only gets a warning and no
            ' service call is made.
            If Me.PlacementDT.Rows.Count > 0 Then

                ' A False result throws with the still-empty strErrMsg, and the exception goes to
                ' the policy handler below.
                If FendarenServices.CashService.ExecuteProposeDeal(Me.PlacementDT) = False Then
                    Throw New Exception(strErrMsg)
                End If
                MessageBox.Show(MYLanguage.Str_RecordSaved, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' After a successful save, Init resets the control and dt is emptied, which clears
                ' the grid's rows.
                Init()
                dt.Rows.Clear()

            Else

                MessageBox.Show(MYLanguage.Str_NoRecord, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Init runs when the control loads, under the same exception policy as the other handlers.
    ''' </summary>
    Private Sub UcRCCashProposedDeal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown

        ' The Delete key removes rows only when the focused row's New flag is True, and only after
        ' the user confirms.
        If GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "New") = True Then
            If e.KeyCode = Keys.Delete Then
                If MsgBox(strMsgConfirmDeletePlacement, vbYesNo, strConfirmDelete) = vbYes Then
                    GridView1.DeleteSelectedRows()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The later checks override the earlier ones, so their order matters. qFundCode is editable
    ''' only when qMasterID is "N/A". TranIncomeAdj is editable only when qMasterID is anything
    ''' else. Other columns are left as the grid decides.
    ''' </summary>
    Private Sub GridView1_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridView1.ShowingEditor
        Dim GridViewer As GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If GridViewer.FocusedColumn.FieldName = "qFundCode" Then
            e.Cancel = True
        End If

        If GridViewer.FocusedColumn.FieldName = "qFundCode" And GridViewer.GetRowCellValue(GridViewer.FocusedRowHandle, "qMasterID") = "N/A" Then
            e.Cancel = False
        End If

        If GridViewer.FocusedColumn.FieldName = "TranIncomeAdj" Then
            e.Cancel = False
        End If

        If GridViewer.FocusedColumn.FieldName = "TranIncomeAdj" And GridViewer.GetRowCellValue(GridViewer.FocusedRowHandle, "qMasterID") = "N/A" Then
            e.Cancel = True
        End If

    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click

        ' Unlike Load All, starting new placements needs only the value date, not a currency.
        If dtValueDate.DateTime = Nothing Then
            MsgBox(strMsgValueDate, vbOKOnly, strValueDate)
            Exit Sub
        End If

        Try
            GridControl1.DataSource = Nothing
            dtValueDate.DateTime = dtValueDate.Text

            NewPlacementBinding()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub


    Private Sub btnEdit_Click_1(sender As Object, e As EventArgs) Handles btnEdit.Click

        Try

            Dim FrmT As New FormRPProposeTrnListing
            ' DTGrid is replaced with an empty table before the listing dialog opens.
            DTGrid = New DataTable

            Cursor = Cursors.WaitCursor

            FrmT.Init()
            FrmT.ShowDialog()
            FrmT.Dispose()

            ' An empty DTGrid after the dialog closes sends the control back through Init.
            ' Otherwise the edit button is disabled.
            If DTGrid.Rows.Count = 0 Then
                Cursor = Cursors.Default
                Init()
                Exit Sub
            End If
            Cursor = Cursors.Default
            btnEdit.Enabled = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
