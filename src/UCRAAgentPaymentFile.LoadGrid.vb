' Fills the two payment grids on UCRAAgentPaymentFile from SDFCP service queries, showing either
' the rows the service returns or consolidated summary rows built from them. Mode 1 loads payments
' for the chosen rgMode, group code and date range into dtPaymentUpload. With rgMode index 1, it
' folds runs of consecutive rows that share counterparty code, currency and bank account into
' dtPaymentUploadUTF. Any other mode loads a stored batch into dtPaymentFile and, when the batch's
' first row has transaction code UP or UN, folds it the same way into dtPaymentFileUTF. Grid
' column visibility is then switched to suit whichever table is bound.
Imports DevExpress.XtraEditors
Imports FendarenCommonLib.BusinessObjects
Imports FendarenCommonLib
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraTab
Imports DevExpress.XtraBars
Imports System.ServiceModel
Imports DevExpress.Spreadsheet
Imports DevExpress.Spreadsheet.Charts
Imports DevExpress.Utils.Extensions
Imports CrystalDecisions.CrystalReports.Engine
Imports DevExpress.XtraSpreadsheet.Commands
Imports System.Data.SqlClient
Imports DevExpress.DataProcessing
Imports System.Data.Common
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCP
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraGrid.Views.Card
Imports ObreRo.FrmRACashPayment
Imports FendarenServiceRef.RS_BACKOFFICE

Partial Public Class UCRAAgentPaymentFile
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Reloads one of the two grids. v_Mode 1 reads live payment data from the on-screen filters
    ''' and ignores v_BatchID. Any other value reads the stored payment file for v_BatchID and
    ''' ignores the filters. The wait form is opened first and closed on both the normal path and
    ''' the exception path, so a failed load does not leave it on screen.
    ''' </summary>
    Public Sub LoadGrid(ByVal v_Mode As Integer, ByVal v_BatchID As String)
        Try

            ' Opened before any service call so that the slow GetPaymentView or GetPaymentFileView
            ' round trip shows progress; the matching ShowWaitForm(False) calls sit at the end of
            ' the Try and at the top of the Catch.
            ShowWaitForm(True)
            ' Mode 1 works on gcPaymentUpload with dtPaymentUpload and dtPaymentUploadUTF. Every
            ' other value of v_Mode falls to the Else branch, which works on gcAgentPaymentFile
            ' with dtPaymentFile and dtPaymentFileUTF.
            If v_Mode = 1 Then
                ' CreateTemporaryTable must run before the copy loop below, because that loop adds
                ' rows to dtPaymentUpload and its consolidation adds rows to dtPaymentUploadUTF.
                ' The grid is unbound next, so if the query returns no rows the grid stays empty
                ' instead of showing the previous result.
                CreateTemporaryTable()
                gcPaymentUpload.DataSource = Nothing
                Dim v_CPCode As String = ""
                Dim v_ProductID As String = ""

                ' With ALL chosen, index 0 of rgMode sends the pattern %% and the other indexes
                ' send ALLFUNDS. Any other selection sends cmbGrpCode.EditValue unchanged.
                If rgMode.SelectedIndex = 0 Then
                    v_CPCode = IIf(cmbGrpCode.EditValue = "ALL", "%%", cmbGrpCode.EditValue)
                Else
                    v_CPCode = IIf(cmbGrpCode.EditValue = "ALL", "ALLFUNDS", cmbGrpCode.EditValue)
                End If

                Dim dtPayment As DsProAgyBo.sp_GetPaymentViewDataTable

                ' rgMode.SelectedIndex + 1 maps radio indexes 0, 1 and 2 to the service's mode
                ' values 1, 2 and 3. v_ProductID is still the empty string from its declaration,
                ' and the two date editors bound the period.
                dtPayment = FendarenServices.SDFCPService.GetPaymentView(rgMode.SelectedIndex + 1, v_CPCode, v_ProductID, deStartDate.EditValue, deEndDate.EditValue)

                ' When the query returns nothing, the whole copy, grouping and column setup is
                ' skipped and gcPaymentUpload keeps the Nothing data source set above.
                If dtPayment.Rows.Count > 0 Then
                    ' Copies each service row field by field into the local working table, so that
                    ' the grid binds to a table this control owns and can later be consolidated in
                    ' place.
                    For i As Integer = 0 To dtPayment.Rows.Count - 1
                        Dim row_inv As DataRow = dtPaymentUpload.NewRow
                        ' Each copied row starts selected, so every payment in the view is
                        ' included unless the user clears its check box.
                        row_inv(dtPaymentUpload.Columns("Select")) = True
                        row_inv(dtPaymentUpload.Columns("qCode")) = dtPayment.Item(i).qCode
                        row_inv(dtPaymentUpload.Columns("qName")) = dtPayment.Item(i).qName
                        row_inv(dtPaymentUpload.Columns("IDType")) = dtPayment.Item(i).IDType
                        row_inv(dtPaymentUpload.Columns("qID")) = dtPayment.Item(i).qID
                        row_inv(dtPaymentUpload.Columns("qBankAcc")) = dtPayment.Item(i).qBankAcc
                        row_inv(dtPaymentUpload.Columns("qTrnCode")) = dtPayment.Item(i).qTrnCode
                        row_inv(dtPaymentUpload.Columns("qCPCode")) = dtPayment.Item(i).qCPCode
                        row_inv(dtPaymentUpload.Columns("BICCode")) = dtPayment.Item(i).BICCode
                        row_inv(dtPaymentUpload.Columns("qCurrencyCode")) = dtPayment.Item(i).qCurrencyCode
                        ' Amounts are stored as absolute values, so the subtotals built in Case 1
                        ' add magnitudes. For example, rows of -100 and 50 in one group give 150,
                        ' not -50.
                        row_inv(dtPaymentUpload.Columns("Amount")) = Math.Abs(dtPayment.Item(i).Amount)
                        row_inv(dtPaymentUpload.Columns("PaymentType")) = dtPayment.Item(i).PaymentType
                        row_inv(dtPaymentUpload.Columns("PaymentNo")) = dtPayment.Item(i).PaymentNo
                        row_inv(dtPaymentUpload.Columns("PayDate")) = dtPayment.Item(i).PayDate
                        row_inv(dtPaymentUpload.Columns("qTranID")) = dtPayment.Item(i).qTranID
                        row_inv(dtPaymentUpload.Columns("VoucherNo")) = dtPayment.Item(i).VoucherNo
                        row_inv(dtPaymentUpload.Columns("PaymentEntity")) = dtPayment.Item(i).PaymentEntity
                        row_inv(dtPaymentUpload.Columns("BankAccName")) = dtPayment.Item(i).BankAccName
                        row_inv(dtPaymentUpload.Columns("StockName")) = dtPayment.Item(i).StockName
                        row_inv(dtPaymentUpload.Columns("TrnDesc")) = dtPayment.Item(i).TrnDesc
                        row_inv(dtPaymentUpload.Columns("DebittingBankAcc")) = dtPayment.Item(i).DebittingBankAcc
                        dtPaymentUpload.Rows.Add(row_inv)
                    Next

                    ' The radio selection that chose the query also chooses the presentation.
                    ' Indexes 0 and 2 bind the detail rows directly, and index 1 binds
                    ' consolidated summary rows.
                    Select Case rgMode.SelectedIndex
                        Case 0
                            ' Detail view: dtPaymentUpload is bound as copied, and column widths
                            ' are fitted to its content.
                            gcPaymentUpload.DataSource = dtPaymentUpload
                            gvPaymentUpload.BestFitColumns()

                            ' Setting GroupIndex to -1 removes any grouping by a column before it
                            ' is hidden, so the grid is not left grouped on a column the user
                            ' cannot see.
                            gvBankAccName.GroupIndex = -1
                            gvBankAccName.Visible = False
                            gvStockName.GroupIndex = -1
                            gvStockName.Visible = False
                            gvIDType.GroupIndex = -1
                            gvIDType.Visible = False
                        Case 1

                            ' Builds one summary row for each run of consecutive rows whose
                            ' qCPCode, qCurrencyCode and qBankAcc are equal. Because only adjacent
                            ' rows are compared, the result depends on the order in which
                            ' GetPaymentView returns rows. A key that reappears after a different
                            ' key produces a second summary row.
                            Dim v_SubAmount As Double = 0
                            Dim GroupCPCode As String
                            Dim GroupBankAcc As String
                            Dim GroupCurCode As String
                            Dim GroupICBC2Code As String
                            Dim GroupPayType As String
                            Dim GroupPayDate As Date
                            Dim GroupVoucherNo As String
                            Dim GroupBankAccName As String
                            Dim CurrentDebittingBankAcc As String
                            ' The group state is seeded from the first row. On the first pass of
                            ' the loop, row 0 therefore matches its own key and adds its amount to
                            ' the zero subtotal, instead of emitting an empty group.
                            GroupBankAcc = dtPaymentUpload(0)("qBankAcc")
                            GroupCPCode = dtPaymentUpload(0)("qCPCode")
                            GroupICBC2Code = dtPaymentUpload(0)("BICCode")
                            GroupCurCode = dtPaymentUpload(0)("qCurrencyCode")
                            GroupPayType = dtPaymentUpload(0)("PaymentType")
                            GroupPayDate = dtPaymentUpload(0)("PayDate")
                            GroupVoucherNo = dtPaymentUpload(0)("VoucherNo")
                            GroupBankAccName = dtPaymentUpload(0)("BankAccName")
                            CurrentDebittingBankAcc = dtPaymentUpload(0)("DebittingBankAcc")

                            ' Each non-last row either extends the open group or closes it. The
                            ' last row does the same and then writes the open group out, so no
                            ' trailing group is lost.
                            For i As Integer = 0 To dtPaymentUpload.Rows.Count - 1
                                If i <> dtPaymentUpload.Rows.Count - 1 Then
                                    ' This is the grouping key: counterparty code, currency and
                                    ' bank account. PaymentType, PayDate, VoucherNo and
                                    ' DebittingBankAcc are not part of the key, so a group keeps
                                    ' the values of its first row for them.
                                    If GroupCPCode = dtPaymentUpload(i)("qCPCode") AndAlso
                                        GroupCurCode = dtPaymentUpload(i)("qCurrencyCode") AndAlso
                                        GroupBankAcc = dtPaymentUpload(i)("qBankAcc") Then
                                        ' The amount is added to the running subtotal of the open
                                        ' group. The Amount column already holds absolute values.
                                        v_SubAmount += dtPaymentUpload(i)("Amount")

                                        ' When the open group has N/A for both account name and
                                        ' account, the name, account and BIC code are refreshed
                                        ' from the current row. The key comparison has already
                                        ' required the accounts to be equal, so the account value
                                        ' itself does not change here.
                                        If GroupBankAccName = "N/A" AndAlso GroupBankAcc = "N/A" Then
                                            GroupBankAccName = dtPaymentUpload(i)("BankAccName")
                                            GroupBankAcc = dtPaymentUpload(i)("qBankAcc")
                                            GroupICBC2Code = dtPaymentUpload(i)("BICCode")
                                        End If
                                    Else
                                        ' A key change closes the open group. Its accumulated
                                        ' subtotal and stored fields are written as one summary
                                        ' row, before the state is moved to the current row.
                                        Dim row_inv As DataRow = dtPaymentUploadUTF.NewRow
                                        row_inv(dtPaymentUploadUTF.Columns("Select")) = True
                                        row_inv(dtPaymentUploadUTF.Columns("qCode")) = ""
                                        ' The display name is looked up from the counterparty code
                                        ' through UtilityService.GetDesc. This means one service
                                        ' call for every summary row written.
                                        row_inv(dtPaymentUploadUTF.Columns("qName")) = FendarenServices.UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", GroupCPCode, "")
                                        ' Summary rows are labelled Corporate. Fields that belong
                                        ' to single transactions (code, ID, transaction code,
                                        ' payment number, transaction ID, entity, stock name,
                                        ' description) are left empty because they have no single
                                        ' value for a group.
                                        row_inv(dtPaymentUploadUTF.Columns("IDType")) = "Corporate"
                                        row_inv(dtPaymentUploadUTF.Columns("qID")) = ""
                                        row_inv(dtPaymentUploadUTF.Columns("qBankAcc")) = GroupBankAcc
                                        row_inv(dtPaymentUploadUTF.Columns("qTrnCode")) = ""
                                        row_inv(dtPaymentUploadUTF.Columns("qCPCode")) = GroupCPCode
                                        row_inv(dtPaymentUploadUTF.Columns("BICCode")) = GroupICBC2Code
                                        row_inv(dtPaymentUploadUTF.Columns("qCurrencyCode")) = GroupCurCode
                                        row_inv(dtPaymentUploadUTF.Columns("Amount")) = v_SubAmount
                                        row_inv(dtPaymentUploadUTF.Columns("PaymentType")) = GroupPayType
                                        row_inv(dtPaymentUploadUTF.Columns("PaymentNo")) = ""
                                        row_inv(dtPaymentUploadUTF.Columns("PayDate")) = GroupPayDate
                                        row_inv(dtPaymentUploadUTF.Columns("qTranID")) = ""
                                        row_inv(dtPaymentUploadUTF.Columns("VoucherNo")) = GroupVoucherNo
                                        row_inv(dtPaymentUploadUTF.Columns("PaymentEntity")) = ""
                                        row_inv(dtPaymentUploadUTF.Columns("BankAccName")) = GroupBankAccName
                                        row_inv(dtPaymentUploadUTF.Columns("StockName")) = ""
                                        row_inv(dtPaymentUploadUTF.Columns("TrnDesc")) = ""
                                        row_inv(dtPaymentUploadUTF.Columns("DebittingBankAcc")) = CurrentDebittingBankAcc
                                        dtPaymentUploadUTF.Rows.Add(row_inv)

                                        ' A new group starts at the current row. All group fields
                                        ' are taken from this row.
                                        GroupCPCode = dtPaymentUpload(i)("qCPCode")
                                        GroupICBC2Code = dtPaymentUpload(i)("BICCode")
                                        GroupCurCode = dtPaymentUpload(i)("qCurrencyCode")
                                        GroupPayType = dtPaymentUpload(i)("PaymentType")
                                        GroupPayDate = dtPaymentUpload(i)("PayDate")
                                        GroupVoucherNo = dtPaymentUpload(i)("VoucherNo")
                                        GroupBankAccName = dtPaymentUpload(i)("BankAccName")
                                        GroupBankAcc = dtPaymentUpload(i)("qBankAcc")
                                        CurrentDebittingBankAcc = dtPaymentUpload(i)("DebittingBankAcc")
                                        ' The subtotal is reset to this row's amount rather than
                                        ' to zero, because this row is the first member of the new
                                        ' group and is not visited again.
                                        v_SubAmount = dtPaymentUpload(i)("Amount")

                                    End If
                                Else
                                    ' Last row: the same match or close logic as above runs first.
                                    ' The open group is then written out unconditionally below.
                                    If GroupCPCode = dtPaymentUpload(i)("qCPCode") AndAlso
                                        GroupCurCode = dtPaymentUpload(i)("qCurrencyCode") AndAlso
                                        GroupBankAcc = dtPaymentUpload(i)("qBankAcc") Then
                                        v_SubAmount += dtPaymentUpload(i)("Amount")

                                        If GroupBankAccName = "N/A" AndAlso GroupBankAcc = "N/A" Then
                                            GroupBankAccName = dtPaymentUpload(i)("BankAccName")
                                            GroupBankAcc = dtPaymentUpload(i)("qBankAcc")
                                            GroupICBC2Code = dtPaymentUpload(i)("BICCode")
                                        End If
                                    Else
                                        ' On the last row, a key change writes out the previous
                                        ' group here. The last row then becomes a one-row group,
                                        ' which the unconditional write below emits.
                                        Dim row_inv As DataRow = dtPaymentUploadUTF.NewRow
                                        row_inv(dtPaymentUploadUTF.Columns("Select")) = True
                                        row_inv(dtPaymentUploadUTF.Columns("qCode")) = ""
                                        row_inv(dtPaymentUploadUTF.Columns("qName")) = FendarenServices.UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", GroupCPCode, "")
                                        row_inv(dtPaymentUploadUTF.Columns("IDType")) = "Corporate"
                                        row_inv(dtPaymentUploadUTF.Columns("qID")) = ""
                                        row_inv(dtPaymentUploadUTF.Columns("qBankAcc")) = GroupBankAcc
                                        row_inv(dtPaymentUploadUTF.Columns("qTrnCode")) = ""
                                        row_inv(dtPaymentUploadUTF.Columns("qCPCode")) = GroupCPCode
                                        row_inv(dtPaymentUploadUTF.Columns("BICCode")) = GroupICBC2Code
                                        row_inv(dtPaymentUploadUTF.Columns("qCurrencyCode")) = GroupCurCode
                                        row_inv(dtPaymentUploadUTF.Columns("Amount")) = v_SubAmount
                                        row_inv(dtPaymentUploadUTF.Columns("PaymentType")) = GroupPayType
                                        row_inv(dtPaymentUploadUTF.Columns("PaymentNo")) = ""
                                        row_inv(dtPaymentUploadUTF.Columns("PayDate")) = GroupPayDate
                                        row_inv(dtPaymentUploadUTF.Columns("qTranID")) = ""
                                        row_inv(dtPaymentUploadUTF.Columns("VoucherNo")) = GroupVoucherNo
                                        row_inv(dtPaymentUploadUTF.Columns("PaymentEntity")) = ""
                                        row_inv(dtPaymentUploadUTF.Columns("BankAccName")) = GroupBankAccName
                                        row_inv(dtPaymentUploadUTF.Columns("StockName")) = ""
                                        row_inv(dtPaymentUploadUTF.Columns("TrnDesc")) = ""
                                        row_inv(dtPaymentUploadUTF.Columns("DebittingBankAcc")) = CurrentDebittingBankAcc
                                        dtPaymentUploadUTF.Rows.Add(row_inv)

                                        ' The last row's values become the open group, so that the
                                        ' final write below records it with its own amount.
                                        GroupBankAcc = dtPaymentUpload(i)("qBankAcc")
                                        GroupCPCode = dtPaymentUpload(i)("qCPCode")
                                        GroupICBC2Code = dtPaymentUpload(i)("BICCode")
                                        GroupCurCode = dtPaymentUpload(i)("qCurrencyCode")
                                        GroupPayType = dtPaymentUpload(i)("PaymentType")
                                        GroupPayDate = dtPaymentUpload(i)("PayDate")
                                        GroupVoucherNo = dtPaymentUpload(i)("VoucherNo")
                                        GroupBankAccName = dtPaymentUpload(i)("BankAccName")
                                        CurrentDebittingBankAcc = dtPaymentUpload(i)("DebittingBankAcc")
                                        v_SubAmount = dtPaymentUpload(i)("Amount")

                                    End If

                                    ' The last write covers the group that is still open. For
                                    ' example, with consecutive amounts A 10, A 5, B 7: the
                                    ' subtotal is 10 after row 0 and 15 after row 1. Row 2 changes
                                    ' key, so A 15 is written and B restarts at 7; then this block
                                    ' writes B 7. A single input row gives one summary row equal
                                    ' to itself.
                                    Dim v_inv As DataRow = dtPaymentUploadUTF.NewRow
                                    v_inv(dtPaymentUploadUTF.Columns("Select")) = True
                                    v_inv(dtPaymentUploadUTF.Columns("qCode")) = ""
                                    ' The name lookup uses GroupCPCode, which at this point
                                    ' belongs to whichever group is open after the last row was
                                    ' handled.
                                    v_inv(dtPaymentUploadUTF.Columns("qName")) = FendarenServices.UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", GroupCPCode, "")
                                    v_inv(dtPaymentUploadUTF.Columns("IDType")) = "Corporate"
                                    v_inv(dtPaymentUploadUTF.Columns("qID")) = ""
                                    v_inv(dtPaymentUploadUTF.Columns("qBankAcc")) = GroupBankAcc
                                    v_inv(dtPaymentUploadUTF.Columns("qTrnCode")) = ""
                                    v_inv(dtPaymentUploadUTF.Columns("qCPCode")) = GroupCPCode
                                    v_inv(dtPaymentUploadUTF.Columns("BICCode")) = GroupICBC2Code
                                    v_inv(dtPaymentUploadUTF.Columns("qCurrencyCode")) = GroupCurCode
                                    v_inv(dtPaymentUploadUTF.Columns("Amount")) = v_SubAmount
                                    v_inv(dtPaymentUploadUTF.Columns("PaymentType")) = GroupPayType
                                    v_inv(dtPaymentUploadUTF.Columns("PaymentNo")) = ""
                                    v_inv(dtPaymentUploadUTF.Columns("PayDate")) = GroupPayDate
                                    v_inv(dtPaymentUploadUTF.Columns("qTranID")) = ""
                                    v_inv(dtPaymentUploadUTF.Columns("VoucherNo")) = GroupVoucherNo
                                    v_inv(dtPaymentUploadUTF.Columns("PaymentEntity")) = ""
                                    v_inv(dtPaymentUploadUTF.Columns("BankAccName")) = GroupBankAccName
                                    v_inv(dtPaymentUploadUTF.Columns("StockName")) = ""
                                    v_inv(dtPaymentUploadUTF.Columns("TrnDesc")) = ""
                                    v_inv(dtPaymentUploadUTF.Columns("DebittingBankAcc")) = CurrentDebittingBankAcc
                                    dtPaymentUploadUTF.Rows.Add(v_inv)

                                End If
                            Next

                            ' The consolidated table replaces the detail table as the grid's
                            ' source. The columns for per-transaction identifiers are then hidden,
                            ' because summary rows leave those fields empty.
                            gcPaymentUpload.DataSource = dtPaymentUploadUTF
                            gvPaymentUpload.BestFitColumns()
                            ' Case 0 does not change gcCode, gcID, gcqTrnCode, gcTranID, gvTrnDesc
                            ' or gcPaymentEntity, so their visibility stays as the last load left
                            ' it. Case 2 turns only gcID and gcCode back on.
                            gcCode.Visible = False
                            gcID.Visible = False
                            gcqTrnCode.Visible = False
                            gcTranID.Visible = False
                            gvBankAccName.GroupIndex = -1
                            gvBankAccName.Visible = True
                            ' The account name is shown in summary view. The high VisibleIndex
                            ' puts it after the other visible columns.
                            gvBankAccName.VisibleIndex = 99
                            gvStockName.GroupIndex = -1
                            gvStockName.Visible = False
                            gvTrnDesc.Visible = False
                            gcPaymentEntity.Visible = False
                        ' Detail view like Case 0, but the code and ID columns are switched back
                        ' on in case a previous summary load hid them.
                        Case 2
                            gcPaymentUpload.DataSource = dtPaymentUpload
                            gvPaymentUpload.BestFitColumns()
                            gvBankAccName.GroupIndex = -1
                            gvBankAccName.Visible = False
                            gvStockName.GroupIndex = -1
                            gvStockName.Visible = False
                            gcID.Visible = True
                            gcCode.Visible = True
                    End Select
                End If
            Else
                ' The select-all check box is set to match the rows added below, which all start
                ' with Select set to True.
                ceSelectAll2.Checked = True
                ' CreateTemporaryTable2 must run before the copy loop, because both dtPaymentFile
                ' and dtPaymentFileUTF receive rows below.
                CreateTemporaryTable2()
                gcAgentPaymentFile.DataSource = Nothing
                Dim dtPaymentFiles As DsProAgyBo.sp_GetPaymentFileViewDataTable
                ' Only v_BatchID drives this query; the date and group filters used in mode 1 play
                ' no part here.
                dtPaymentFiles = FendarenServices.SDFCPService.GetPaymentFileView(v_BatchID)
                ' An empty batch leaves gcAgentPaymentFile unbound and its column layout
                ' unchanged.
                If dtPaymentFiles.Rows.Count > 0 Then
                    For i As Integer = 0 To dtPaymentFiles.Rows.Count - 1
                        Dim row_inv As DataRow = dtPaymentFile.NewRow
                        row_inv(dtPaymentFile.Columns("Select")) = True
                        row_inv(dtPaymentFile.Columns("qFundCode")) = dtPaymentFiles.Item(i).qFundCode
                        row_inv(dtPaymentFile.Columns("BeneficiaryName")) = dtPaymentFiles.Item(i).BeneficiaryName
                        row_inv(dtPaymentFile.Columns("IDType")) = dtPaymentFiles.Item(i).IDType
                        row_inv(dtPaymentFile.Columns("BeneficiaryID")) = dtPaymentFiles.Item(i).BeneficiaryID
                        row_inv(dtPaymentFile.Columns("BeneficiaryBankAcc")) = dtPaymentFiles.Item(i).BeneficiaryBankAcc
                        row_inv(dtPaymentFile.Columns("qTrnCode")) = dtPaymentFiles.Item(i).qTrnCode
                        row_inv(dtPaymentFile.Columns("qCPCode")) = dtPaymentFiles.Item(i).qCPCode
                        row_inv(dtPaymentFile.Columns("BICCode")) = dtPaymentFiles.Item(i).BICCode
                        row_inv(dtPaymentFile.Columns("qCurrencyCode")) = dtPaymentFiles.Item(i).qCurrencyCode
                        ' Unlike mode 1, amounts here are copied with their sign, so the subtotals
                        ' below add the signed values.
                        row_inv(dtPaymentFile.Columns("Amount")) = dtPaymentFiles.Item(i).Amount
                        row_inv(dtPaymentFile.Columns("PaymentMode")) = dtPaymentFiles.Item(i).PaymentMode
                        row_inv(dtPaymentFile.Columns("PaymentNo")) = dtPaymentFiles.Item(i).PaymentNo
                        row_inv(dtPaymentFile.Columns("UploadDate")) = dtPaymentFiles.Item(i).UploadDate
                        row_inv(dtPaymentFile.Columns("PaymentDate")) = dtPaymentFiles.Item(i).PaymentDate
                        row_inv(dtPaymentFile.Columns("qTranID")) = dtPaymentFiles.Item(i).qTranID
                        row_inv(dtPaymentFile.Columns("ReferenceNo")) = dtPaymentFiles.Item(i).ReferenceNo
                        row_inv(dtPaymentFile.Columns("Status")) = dtPaymentFiles.Item(i).Status
                        row_inv(dtPaymentFile.Columns("PaymentType")) = dtPaymentFiles.Item(i).PaymentType
                        row_inv(dtPaymentFile.Columns("PaymentGroupName")) = dtPaymentFiles.Item(i).PaymentGroupName
                        row_inv(dtPaymentFile.Columns("BankAccName")) = dtPaymentFiles.Item(i).BankAccName
                        row_inv(dtPaymentFile.Columns("qPaymentID")) = dtPaymentFiles.Item(i).qPaymentID
                        row_inv(dtPaymentFile.Columns("StockName")) = dtPaymentFiles.Item(i).StockName
                        row_inv(dtPaymentFile.Columns("TrnDesc")) = dtPaymentFiles.Item(i).TrnDesc
                        row_inv(dtPaymentFile.Columns("DebittingBankAcc")) = dtPaymentFiles.Item(i).DebittingBankAcc
                        dtPaymentFile.Rows.Add(row_inv)
                    Next

                    ' Only the first row's transaction code is checked. If it is UP or UN the
                    ' whole batch is consolidated, whatever codes later rows carry; otherwise the
                    ' whole batch is shown as stored.
                    If dtPaymentFiles.Item(0).qTrnCode = "UP" OrElse dtPaymentFiles.Item(0).qTrnCode = "UN" Then

                        ' Same run-based consolidation as Case 1 above, keyed on qCPCode,
                        ' qCurrencyCode and BeneficiaryBankAcc over consecutive rows in the order
                        ' GetPaymentFileView returns them. The rows written to dtPaymentFileUTF
                        ' carry qTrnCode UTF and Status F.
                        Dim v_SubAmount As Double = 0
                        Dim GroupFundCode, GroupCPCode As String
                        Dim GroupBeneficiaryBankAcc As String
                        Dim GroupIDType As String
                        Dim GroupBeneficiaryID As String
                        Dim GroupBeneficiaryName As String
                        Dim GroupCurCode As String
                        Dim GroupICBC2Code As String
                        Dim GroupPayType As String
                        Dim GroupPayDate As Date
                        Dim CurrentDebittingBankAcc As String
                        Dim GroupPayMode As String
                        Dim GroupPaymentGroupName As String
                        Dim GroupUploadDate As Date
                        Dim GroupReferenceNo As String
                        Dim Grouptranid As String
                        Dim Grouppaymentid As String
                        ' The transaction ID, payment ID, reference, dates and mode of the first
                        ' row of each group are the ones carried into its summary row.
                        Grouptranid = dtPaymentFile(0)("qTranID")
                        Grouppaymentid = dtPaymentFile(0)("qPaymentID")
                        ' GroupFundCode is filled from qCPCode, not qFundCode, so the qFundCode
                        ' column of each summary row holds the group's counterparty code.
                        GroupFundCode = dtPaymentFile(0)("qCPCode")
                        GroupBeneficiaryBankAcc = dtPaymentFile(0)("BeneficiaryBankAcc")
                        GroupIDType = dtPaymentFile(0)("IDType")
                        GroupBeneficiaryID = dtPaymentFile(0)("BeneficiaryID")
                        GroupBeneficiaryName = dtPaymentFile(0)("BeneficiaryName")
                        GroupCPCode = dtPaymentFile(0)("qCPCode")
                        GroupICBC2Code = dtPaymentFile(0)("BICCode")
                        GroupCurCode = dtPaymentFile(0)("qCurrencyCode")
                        GroupPayType = dtPaymentFile(0)("PaymentType")
                        GroupPayMode = dtPaymentFile(0)("PaymentMode")
                        GroupPaymentGroupName = dtPaymentFile(0)("PaymentGroupName")
                        GroupPayDate = dtPaymentFile(0)("PaymentDate")
                        GroupUploadDate = dtPaymentFile(0)("UploadDate")
                        GroupReferenceNo = dtPaymentFile(0)("ReferenceNo")
                        CurrentDebittingBankAcc = dtPaymentFile(0)("DebittingBankAcc")

                        ' The loop structure matches the mode 1 consolidation. Non-last rows
                        ' extend or close the open group, and the last row also writes the final
                        ' group unconditionally.
                        For i As Integer = 0 To dtPaymentFile.Rows.Count - 1
                            If i <> dtPaymentFile.Rows.Count - 1 Then
                                ' This is the grouping key: counterparty code, currency and
                                ' beneficiary bank account. Beneficiary name, ID and ID type are
                                ' not compared and come from the group's first row.
                                If GroupCPCode = dtPaymentFile(i)("qCPCode") AndAlso
                                    GroupCurCode = dtPaymentFile(i)("qCurrencyCode") AndAlso
                                    GroupBeneficiaryBankAcc = dtPaymentFile(i)("BeneficiaryBankAcc") Then
                                    v_SubAmount += dtPaymentFile(i)("Amount")

                                    ' When both beneficiary name and account are N/A, the name,
                                    ' account and BIC code are refreshed from the current row, as
                                    ' in mode 1.
                                    If GroupBeneficiaryName = "N/A" AndAlso GroupBeneficiaryBankAcc = "N/A" Then
                                        GroupBeneficiaryName = dtPaymentFile(i)("BeneficiaryName")
                                        GroupBeneficiaryBankAcc = dtPaymentFile(i)("BeneficiaryBankAcc")
                                        GroupICBC2Code = dtPaymentFile(i)("BICCode")
                                    End If
                                Else
                                    ' A key change writes the finished group into dtPaymentFileUTF
                                    ' before the state moves to the current row.
                                    Dim row_inv As DataRow = dtPaymentFileUTF.NewRow
                                    row_inv(dtPaymentFileUTF.Columns("Select")) = True
                                    row_inv(dtPaymentFileUTF.Columns("qFundCode")) = GroupFundCode
                                    row_inv(dtPaymentFileUTF.Columns("BeneficiaryName")) = GroupBeneficiaryName
                                    row_inv(dtPaymentFileUTF.Columns("IDType")) = GroupIDType
                                    row_inv(dtPaymentFileUTF.Columns("BeneficiaryID")) = GroupBeneficiaryID
                                    row_inv(dtPaymentFileUTF.Columns("BeneficiaryBankAcc")) = GroupBeneficiaryBankAcc
                                    ' Summary rows are marked with transaction code UTF and status
                                    ' F, whatever the status values of the rows they combine.
                                    row_inv(dtPaymentFileUTF.Columns("qTrnCode")) = "UTF"
                                    row_inv(dtPaymentFileUTF.Columns("qCPCode")) = GroupCPCode
                                    row_inv(dtPaymentFileUTF.Columns("BICCode")) = GroupICBC2Code
                                    row_inv(dtPaymentFileUTF.Columns("qCurrencyCode")) = GroupCurCode
                                    row_inv(dtPaymentFileUTF.Columns("Amount")) = v_SubAmount
                                    row_inv(dtPaymentFileUTF.Columns("PaymentMode")) = GroupPayMode
                                    row_inv(dtPaymentFileUTF.Columns("PaymentNo")) = ""
                                    row_inv(dtPaymentFileUTF.Columns("UploadDate")) = GroupUploadDate
                                    row_inv(dtPaymentFileUTF.Columns("PaymentDate")) = GroupPayDate
                                    ' The transaction and payment IDs written here are those of
                                    ' the group's first row. The IDs of the other rows that were
                                    ' summed into it do not appear in the consolidated table.
                                    row_inv(dtPaymentFileUTF.Columns("qTranID")) = Grouptranid
                                    row_inv(dtPaymentFileUTF.Columns("ReferenceNo")) = GroupReferenceNo
                                    row_inv(dtPaymentFileUTF.Columns("Status")) = "F"
                                    row_inv(dtPaymentFileUTF.Columns("PaymentType")) = GroupPayType
                                    row_inv(dtPaymentFileUTF.Columns("PaymentGroupName")) = GroupPaymentGroupName
                                    ' BankAccName is filled from the beneficiary name rather than
                                    ' from the source rows' BankAccName column.
                                    row_inv(dtPaymentFileUTF.Columns("BankAccName")) = GroupBeneficiaryName
                                    row_inv(dtPaymentFileUTF.Columns("qPaymentID")) = Grouppaymentid
                                    row_inv(dtPaymentFileUTF.Columns("StockName")) = ""
                                    row_inv(dtPaymentFileUTF.Columns("TrnDesc")) = ""
                                    row_inv(dtPaymentFileUTF.Columns("DebittingBankAcc")) = CurrentDebittingBankAcc
                                    dtPaymentFileUTF.Rows.Add(row_inv)

                                    ' The new group is seeded from the current row, including its
                                    ' amount as the starting subtotal, because this row is not
                                    ' revisited.
                                    Grouptranid = dtPaymentFile(i)("qTranID")
                                    Grouppaymentid = dtPaymentFile(i)("qPaymentID")
                                    GroupFundCode = dtPaymentFile(i)("qCPCode")
                                    GroupIDType = dtPaymentFile(i)("IDType")
                                    GroupBeneficiaryID = dtPaymentFile(i)("BeneficiaryID")
                                    GroupBeneficiaryBankAcc = dtPaymentFile(i)("BeneficiaryBankAcc")
                                    GroupBeneficiaryName = dtPaymentFile(i)("BeneficiaryName")
                                    GroupCPCode = dtPaymentFile(i)("qCPCode")
                                    GroupICBC2Code = dtPaymentFile(i)("BICCode")
                                    GroupCurCode = dtPaymentFile(i)("qCurrencyCode")
                                    GroupPayType = dtPaymentFile(i)("PaymentType")
                                    GroupPayMode = dtPaymentFile(i)("PaymentMode")
                                    GroupPaymentGroupName = dtPaymentFile(i)("PaymentGroupName")
                                    GroupPayDate = dtPaymentFile(i)("PaymentDate")
                                    GroupUploadDate = dtPaymentFile(i)("UploadDate")
                                    GroupReferenceNo = dtPaymentFile(i)("ReferenceNo")
                                    CurrentDebittingBankAcc = dtPaymentFile(i)("DebittingBankAcc")
                                    v_SubAmount = dtPaymentFile(i)("Amount")

                                End If
                            Else
                                ' Last row of the batch: it is matched against the open group as
                                ' above, and the final group is then written below.
                                If GroupCPCode = dtPaymentFile(i)("qCPCode") AndAlso
                                    GroupCurCode = dtPaymentFile(i)("qCurrencyCode") AndAlso
                                    GroupBeneficiaryBankAcc = dtPaymentFile(i)("BeneficiaryBankAcc") Then
                                    v_SubAmount += dtPaymentFile(i)("Amount")

                                    If GroupBeneficiaryName = "N/A" AndAlso GroupBeneficiaryBankAcc = "N/A" Then
                                        GroupBeneficiaryName = dtPaymentFile(i)("BeneficiaryName")
                                        GroupBeneficiaryBankAcc = dtPaymentFile(i)("BeneficiaryBankAcc")
                                        GroupICBC2Code = dtPaymentFile(i)("BICCode")
                                    End If
                                Else
                                    ' On a key change at the last row, the previous group is
                                    ' written here. The last row then forms its own one-row group
                                    ' for the final write.
                                    Dim row_inv As DataRow = dtPaymentFileUTF.NewRow
                                    row_inv(dtPaymentFileUTF.Columns("Select")) = True
                                    row_inv(dtPaymentFileUTF.Columns("qFundCode")) = GroupFundCode
                                    row_inv(dtPaymentFileUTF.Columns("BeneficiaryName")) = GroupBeneficiaryName
                                    row_inv(dtPaymentFileUTF.Columns("IDType")) = GroupIDType
                                    row_inv(dtPaymentFileUTF.Columns("BeneficiaryID")) = GroupBeneficiaryID
                                    row_inv(dtPaymentFileUTF.Columns("BeneficiaryBankAcc")) = GroupBeneficiaryBankAcc
                                    row_inv(dtPaymentFileUTF.Columns("qTrnCode")) = "UTF"
                                    row_inv(dtPaymentFileUTF.Columns("qCPCode")) = GroupCPCode
                                    row_inv(dtPaymentFileUTF.Columns("BICCode")) = GroupICBC2Code
                                    row_inv(dtPaymentFileUTF.Columns("qCurrencyCode")) = GroupCurCode
                                    row_inv(dtPaymentFileUTF.Columns("Amount")) = v_SubAmount
                                    row_inv(dtPaymentFileUTF.Columns("PaymentMode")) = GroupPayMode
                                    row_inv(dtPaymentFileUTF.Columns("PaymentNo")) = ""
                                    row_inv(dtPaymentFileUTF.Columns("UploadDate")) = GroupUploadDate
                                    row_inv(dtPaymentFileUTF.Columns("PaymentDate")) = GroupPayDate
                                    row_inv(dtPaymentFileUTF.Columns("qTranID")) = Grouptranid
                                    row_inv(dtPaymentFileUTF.Columns("ReferenceNo")) = GroupReferenceNo
                                    row_inv(dtPaymentFileUTF.Columns("Status")) = "F"
                                    row_inv(dtPaymentFileUTF.Columns("PaymentType")) = GroupPayType
                                    row_inv(dtPaymentFileUTF.Columns("PaymentGroupName")) = GroupPaymentGroupName
                                    row_inv(dtPaymentFileUTF.Columns("BankAccName")) = GroupBeneficiaryName
                                    row_inv(dtPaymentFileUTF.Columns("qPaymentID")) = Grouppaymentid
                                    row_inv(dtPaymentFileUTF.Columns("StockName")) = ""
                                    row_inv(dtPaymentFileUTF.Columns("TrnDesc")) = ""
                                    row_inv(dtPaymentFileUTF.Columns("DebittingBankAcc")) = CurrentDebittingBankAcc
                                    dtPaymentFileUTF.Rows.Add(row_inv)

                                    ' The last row's values become the open group, so the final
                                    ' write records it with its own signed amount.
                                    Grouptranid = dtPaymentFile(i)("qTranID")
                                    Grouppaymentid = dtPaymentFile(i)("qPaymentID")
                                    GroupFundCode = dtPaymentFile(i)("qCPCode")
                                    GroupIDType = dtPaymentFile(i)("IDType")
                                    GroupBeneficiaryID = dtPaymentFile(i)("BeneficiaryID")
                                    GroupBeneficiaryBankAcc = dtPaymentFile(i)("BeneficiaryBankAcc")
                                    GroupBeneficiaryName = dtPaymentFile(i)("BeneficiaryName")
                                    GroupCPCode = dtPaymentFile(i)("qCPCode")
                                    GroupICBC2Code = dtPaymentFile(i)("BICCode")
                                    GroupCurCode = dtPaymentFile(i)("qCurrencyCode")
                                    GroupPayType = dtPaymentFile(i)("PaymentType")
                                    GroupPayMode = dtPaymentFile(i)("PaymentMode")
                                    GroupPaymentGroupName = dtPaymentFile(i)("PaymentGroupName")
                                    GroupPayDate = dtPaymentFile(i)("PaymentDate")
                                    GroupUploadDate = dtPaymentFile(i)("UploadDate")
                                    GroupReferenceNo = dtPaymentFile(i)("ReferenceNo")
                                    CurrentDebittingBankAcc = dtPaymentFile(i)("DebittingBankAcc")
                                    v_SubAmount = dtPaymentFile(i)("Amount")

                                End If

                                ' Emits whatever group is open after the last row, so every batch
                                ' that reaches here produces at least one summary row. For
                                ' example, amounts X 20 and X -5 give one row of 15.
                                Dim v_inv As DataRow = dtPaymentFileUTF.NewRow
                                v_inv(dtPaymentFileUTF.Columns("Select")) = True
                                v_inv(dtPaymentFileUTF.Columns("qFundCode")) = GroupFundCode
                                v_inv(dtPaymentFileUTF.Columns("BeneficiaryName")) = GroupBeneficiaryName
                                v_inv(dtPaymentFileUTF.Columns("IDType")) = GroupIDType
                                v_inv(dtPaymentFileUTF.Columns("BeneficiaryID")) = GroupBeneficiaryID
                                v_inv(dtPaymentFileUTF.Columns("BeneficiaryBankAcc")) = GroupBeneficiaryBankAcc
                                v_inv(dtPaymentFileUTF.Columns("qTrnCode")) = "UTF"
                                v_inv(dtPaymentFileUTF.Columns("qCPCode")) = GroupCPCode
                                v_inv(dtPaymentFileUTF.Columns("BICCode")) = GroupICBC2Code
                                v_inv(dtPaymentFileUTF.Columns("qCurrencyCode")) = GroupCurCode
                                v_inv(dtPaymentFileUTF.Columns("Amount")) = v_SubAmount
                                v_inv(dtPaymentFileUTF.Columns("PaymentMode")) = GroupPayMode
                                v_inv(dtPaymentFileUTF.Columns("PaymentNo")) = ""
                                v_inv(dtPaymentFileUTF.Columns("UploadDate")) = GroupUploadDate
                                v_inv(dtPaymentFileUTF.Columns("PaymentDate")) = GroupPayDate
                                v_inv(dtPaymentFileUTF.Columns("qTranID")) = Grouptranid
                                v_inv(dtPaymentFileUTF.Columns("ReferenceNo")) = GroupReferenceNo
                                v_inv(dtPaymentFileUTF.Columns("Status")) = "F"
                                v_inv(dtPaymentFileUTF.Columns("PaymentType")) = GroupPayType
                                v_inv(dtPaymentFileUTF.Columns("PaymentGroupName")) = GroupPaymentGroupName
                                v_inv(dtPaymentFileUTF.Columns("BankAccName")) = GroupBeneficiaryName
                                v_inv(dtPaymentFileUTF.Columns("qPaymentID")) = Grouppaymentid
                                v_inv(dtPaymentFileUTF.Columns("StockName")) = ""
                                v_inv(dtPaymentFileUTF.Columns("TrnDesc")) = ""
                                v_inv(dtPaymentFileUTF.Columns("DebittingBankAcc")) = CurrentDebittingBankAcc
                                dtPaymentFileUTF.Rows.Add(v_inv)

                            End If
                        Next

                        ' The consolidated table is bound in place of the detail rows. Both
                        ' account name columns are shown at position 20, and status is placed
                        ' after them at 21.
                        gcAgentPaymentFile.DataSource = dtPaymentFileUTF
                        gvAgentPaymentFile.BestFitColumns()
                        gvBankAccName2.Visible = True
                        gvBankAccName2.GroupIndex = -1
                        gvBankAccName2.VisibleIndex = 20
                        gvBankAccName3.Visible = True
                        gvBankAccName3.GroupIndex = -1
                        gvBankAccName3.VisibleIndex = 20
                        gvStockName2.Visible = False
                        gvStockName2.GroupIndex = -1
                        ' Agent code, transaction code and description columns are hidden, because
                        ' summary rows carry UTF or empty values in their place.
                        gvqAgentCode.Visible = False
                        gcTrnCode.Visible = False
                        gvqTrnCode.Visible = False
                        gvTrnDesc2.Visible = False

                        ' gcPaymentEntity is a column of the upload grid, so hiding it here
                        ' changes gcPaymentUpload's layout, not gcAgentPaymentFile's.
                        gcPaymentEntity.Visible = False
                        gvStatus.VisibleIndex = 21
                    Else
                        ' Batches that do not start with UP or UN are shown row for row. The
                        ' account and stock name columns are ungrouped and hidden, and the agent
                        ' code column is shown again.
                        gcAgentPaymentFile.DataSource = dtPaymentFile
                        gvAgentPaymentFile.BestFitColumns()

                        gvBankAccName2.GroupIndex = -1
                        gvBankAccName2.Visible = False
                        gvBankAccName3.GroupIndex = -1
                        gvBankAccName3.Visible = False
                        gvStockName2.GroupIndex = -1
                        gvStockName2.Visible = False
                        gvqAgentCode.Visible = True
                    End If

                End If
            End If


            ' Closes the wait form on the normal path, including the paths where the query
            ' returned no rows.
            ShowWaitForm(False)

        Catch ex As Exception
            ' Closes the wait form before the policy runs, so that any error dialog raised by the
            ' handler is not hidden behind it.
            ShowWaitForm(False)
            ' The exception is passed to the PresentationPolicy handler. When the handler returns
            ' True, Throw rethrows the same exception with its original stack to the caller of
            ' LoadGrid; otherwise the exception ends here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub
End Class
