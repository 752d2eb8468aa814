' Provides a screen for fetching calculated bank charges for one transaction type and settlement
' date, reviewing and editing them in a grid, and uploading the selected rows to a manual journal
' through the cash service. Initialize resets the inputs and calls GetTrnCode, which turns the two
' radio groups into the shared fields sTrnCode, sTrnName and iUTFlag. The browse button recomputes
' those fields, then GetBankCharges loads DT into the grid and locks the inputs when rows come
' back. The upload button asks for confirmation, then UploadBankCharges copies the selected rows
' that have a fund code into a new table and sends it with the same sTrnCode and date. Option
' Strict Off is what allows the late-bound Enabled assignment and the implicit conversions from
' EditValue, cell values and CheckState.
Option Strict Off
Imports System.Resources
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports System.Data.SqlClient
Imports FendarenMultilingual.FendarenMultiLingual
Imports FendarenServiceRef.RS_CashService


Public Class UCRPBankCharges

    'Declarations
    Dim sGlobalCurr As String = FendarenServices.UtilityService.GetGlobalCurrency
    ''' <summary>
    ''' Read once when the control is constructed, so a later change to the global company does not
    ''' reach this screen's service calls.
    ''' </summary>
    Dim sCompanyID As String = g_CurrentCompanyID
    ''' <summary>
    ''' Default settlement date, applied by Initialize on load and on every reset.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Replaced by each browse and bound to the grid; the select-all handler writes into it by
    ''' data-source index.
    ''' </summary>
    Dim DT As New RS_CashService.DsProCshBo.sp_CalcBankChargesDataTable
    ''' <summary>
    ''' Lookup editor for the fund-code column; its list is loaded in GetBankCharges and attached to
    ''' cells by CustomRowCellEdit.
    ''' </summary>
    Dim cmbFundCode As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' sTrnCode, iUTFlag and sTrnName are set only by GetTrnCode; if neither radio index matches a
    ''' case, they keep their previous values.
    ''' </summary>
    Dim sTrnCode As String
    Dim iUTFlag As Integer
    Dim sTrnName As String
    ''' <summary>
    ''' The public message strings stay empty until ApplyUIText runs from the constructor.
    ''' </summary>
    Public strLoading As String = ""
    Public strReady As String = ""
    Public strUploading As String = ""
    Public strDone As String = ""
    Public strSuccessfullySaved As String = ""
    Public strUploadBankCharges As String = ""
    Public strNoRecordUploaded As String = ""
    Public strBankCharges As String = ""
    Public strSettleOn As String = ""
    Public strConfirmUploadBankChargesToManualJournal As String = ""

    ''' <summary>
    ''' Must run after InitializeComponent because it writes to designer controls; the radio item
    ''' positions it captions are the same indexes GetTrnCode maps to codes.
    ''' </summary>
    Private Sub ApplyUIText()
        lblSettleDate.Text = MYLanguage.Lbl_SettlementDate
        lblTransactionType.Text = MYLanguage.Lbl_TransactionType
        lblMaxAmount.Text = MYLanguage.Lbl_MaxAmount & " (" & sGlobalCurr & ")"
        lblMaxCharges.Text = MYLanguage.Lbl_MaxCharges & " (" & sGlobalCurr & ")"
        gvSelect.Caption = MYLanguage.Col_Select
        gvFundCode.Caption = MYLanguage.Col_FundCode
        gvFundName.Caption = MYLanguage.Col_FundName
        gvBroker.Caption = MYLanguage.Col_Brokers
        gvPaymentEntity.Caption = MYLanguage.Col_PaymentEntity
        gvAmount.Caption = MYLanguage.Col_Amount & " (" & sGlobalCurr & ")"
        gvBankChargess.Caption = MYLanguage.Col_BankCharges & " (" & sGlobalCurr & ")"
        btnCalcBnkCharges.Text = MYLanguage.Btn_Browse
        btnCancel.Text = MYLanguage.Btn_Cancel
        btnUpload.Text = MYLanguage.Btn_UploadS
        gcBankChargesEntry.Text = MYLanguage.Str_HeaderBankCharges
        gcPlacementType.Text = MYLanguage.Str_PlacementType
        chkSelectAll.Text = MYLanguage.Str_SelectAll
        rgTrnType.Properties.Items(0).Description = MYLanguage.Str_RgTrnTypeItem0
        rgTrnType.Properties.Items(1).Description = MYLanguage.Str_RgTrnTypeItem1
        rgTrnType.Properties.Items(2).Description = MYLanguage.Str_RgTrnTypeItem2
        rgPlacementType.Properties.Items(0).Description = MYLanguage.Str_RgPlacementType0
        rgPlacementType.Properties.Items(1).Description = MYLanguage.Str_RgPlacementType1
        rgPlacementType.Properties.Items(2).Description = MYLanguage.Str_RgPlacementType2
        rgPlacementType.Properties.Items(3).Description = MYLanguage.Str_RgPlacementType3

        ' ===== Captured messages =====
        strLoading = MYLanguage.Str_Loading
        strReady = MYLanguage.Str_Ready
        strUploading = MYLanguage.Str_Uploading
        strDone = MYLanguage.Str_Done
        strSuccessfullySaved = MYLanguage.Str_SuccessfullySaved
        strUploadBankCharges = MYLanguage.Str_UploadBankCharges
        strNoRecordUploaded = MYLanguage.Str_NoRecordUploaded
        strBankCharges = MYLanguage.Str_BankCharges
        strSettleOn = MYLanguage.Str_SettleOn
        strConfirmUploadBankChargesToManualJournal = MYLanguage.Str_ConfirmUploadBankChargesToManualJournal

        ' ===== SuperTips (ToolTipTitle + ToolTipText) =====
        btnCalcBnkCharges.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Browse, MYLanguage.Stc_BrowseTransaction)
        btnCancel.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_Cancel)
        btnUpload.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_UploadBankCharges, MYLanguage.Stc_UploadBankCharges)
        dtpSettleDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SettlementDate)
        CalcMaxAmount.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_MaximumAmount, MYLanguage.Stt_MaximumAmount)
        CalcMaxCharges.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_MaximumCharges, MYLanguage.Stc_MaximumCharges)
        chkSelectAll.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SelectAll, MYLanguage.Stc_SelectAll)
        rgTrnType.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_BankChargesTranType, MYLanguage.Stc_BankChargesTranType)
        rgPlacementType.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_BankChargesPlacementType, MYLanguage.Stc_BankChargesPlacementType)
    End Sub

    ''' <summary>
    ''' The order matters: the controls must exist before ApplyUIText can caption them.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Apply localized text
            ApplyUIText()
        Catch ex As Exception
            ' When the policy returns True the exception is rethrown; otherwise it is swallowed
            ' and the constructor completes normally. Every handler in the class follows this same
            ' pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub UCRPBankCharges_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Initialize()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Restores the entry state. arCtl omits rgPlacementType because that group is disabled
    ''' separately, and re-enabling the four inputs undoes the lock applied by a successful browse.
    ''' </summary>
    Public Sub Initialize()
        Try
            Dim arCtl() As Object = {dtpSettleDate, CalcMaxCharges, CalcMaxAmount, rgTrnType}
            dtpSettleDate.DateTime = dtBizDate
            ' Setting index 0 can raise SelectedIndexChanged, which disables the placement group;
            ' the explicit disable below also covers the case where the index was already 0 and no
            ' event fires.
            rgTrnType.SelectedIndex = 0
            rgPlacementType.SelectedIndex = 0
            rgPlacementType.Enabled = False
            CalcMaxCharges.EditValue = 0
            CalcMaxAmount.EditValue = 0
            EnableCtl(arCtl, True)
            chkSelectAll.EditValue = False
            gcBankCharges.DataSource = Nothing

            ' With both indexes at 0, this resets the shared fields to "SP" and iUTFlag 0.
            GetTrnCode()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns True and sets r_iRow to the number of loaded rows. If a handled exception is
    ''' swallowed, the False assigned at the start becomes the result.
    ''' </summary>
    Public Function GetBankCharges(ByRef r_iRow As Integer) As Boolean
        Try
            GetBankCharges = False
            ' Implicit conversion from EditValue; Initialize seeds both values with 0.
            Dim dMaxCharges As Double = CalcMaxCharges.EditValue
            Dim dMaxAmount As Double = CalcMaxAmount.EditValue

            ' sTrnCode must already be current, which is why the browse handler calls GetTrnCode
            ' first.
            DT = CashService.GetBankCharges(sTrnCode, dtpSettleDate.DateTime, sGlobalCurr, dMaxCharges, dMaxAmount, sCompanyID)
            ' Adds an unbound Boolean column that the service result lacks; gvSelect, select-all
            ' and the upload filter all depend on it.
            Dim myColSelect As New DataColumn("Select", GetType(Boolean))
            DT.Columns.Add(myColSelect)

            ' The fund list is filtered by iUTFlag. Removing the named columns leaves qFundCode
            ' for the lookup; if any named column is absent, Remove throws and the exception
            ' policy handles it.
            Dim aaAAAFundSdfDataTable As DataTable = SDFTranService.GetFundListLookUp(True, False, iUTFlag, 0)
            aaAAAFundSdfDataTable.Columns.Remove("FundCycle")
            aaAAAFundSdfDataTable.Columns.Remove("UTFlag")
            aaAAAFundSdfDataTable.Columns.Remove("FundName")
            aaAAAFundSdfDataTable.Columns.Remove("FundDesc")

            cmbFundCode.DataSource = aaAAAFundSdfDataTable
            cmbFundCode.DisplayMember = "qFundCode"
            cmbFundCode.ValueMember = "qFundCode"
            gcBankCharges.RepositoryItems.Add(cmbFundCode)
            cmbFundCode.PopupFormMinSize = New Size(100, 0)

            Dim i As Integer
            ' Every row starts selected. For example, with 3 rows the loop marks indexes 0 to 2 as
            ' True.
            r_iRow = DT.Rows.Count

            For i = 0 To r_iRow - 1
                DT(i)("Select") = True
            Next

            gcBankCharges.DataSource = DT
            gvBankCharges.BestFitColumns()
            chkSelectAll.CheckState = True
            Return True

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Only the third transaction type uses a placement type; choosing it enables the group and
    ''' resets it to the first placement option.
    ''' </summary>
    Private Sub rgTrnType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rgTrnType.SelectedIndexChanged
        Dim iIndex As Integer = rgTrnType.SelectedIndex
        Select Case iIndex
            Case 0, 1
                rgPlacementType.Enabled = False
            Case 2
                rgPlacementType.Enabled = True
                rgPlacementType.SelectedIndex = 0
        End Select

    End Sub

    ''' <summary>
    ''' Maps the radio selections to a service code. For example, transaction index 2 with placement
    ''' index 3 gives "FM" with iUTFlag 1, while index 0 or 1 gives "SP" or "SS" with iUTFlag 0 and
    ''' ignores the placement group.
    ''' </summary>
    Private Sub GetTrnCode()
        Try
            Dim iPlacementIndex As Integer = rgPlacementType.SelectedIndex
            Dim iTrnTypeIndex As Integer = rgTrnType.SelectedIndex
            Select Case iTrnTypeIndex
                Case 0
                    sTrnCode = "SP"
                    sTrnName = MYLanguage.Str_RgTrnTypeItem0 '"Share Purchase"
                    iUTFlag = 0
                Case 1
                    sTrnCode = "SS"
                    sTrnName = MYLanguage.Str_RgTrnTypeItem1 ' "Share Sales"
                    iUTFlag = 0
                Case 2
                    Select Case iPlacementIndex
                        Case 0
                            sTrnCode = "RP"
                            sTrnName = MYLanguage.Str_RgPlacementType0 '"Repo Placement"
                            iUTFlag = 1
                        Case 1
                            sTrnCode = "RM"
                            sTrnName = MYLanguage.Str_RgPlacementType1 '"Repo Maturity"
                            iUTFlag = 1
                        Case 2
                            sTrnCode = "FP"
                            sTrnName = MYLanguage.Str_RgPlacementType2 '"FD Placement"
                            iUTFlag = 1
                        Case 3
                            sTrnCode = "FM"
                            sTrnName = MYLanguage.Str_RgPlacementType3 '"FD Maturity"
                            iUTFlag = 1
                    End Select
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' AcceptChanges commits pending edits in DT first. The loop then treats each index from 0 to
    ''' DT.Rows.Count-1 as a grid row handle and reads the values currently shown in the grid.
    ''' </summary>
    Private Function UploadBankCharges() As Boolean
        Try
            UploadBankCharges = False
            DT.AcceptChanges()
            Dim DT2 As New RS_CashService.DsProCshBo.sp_CalcBankChargesDataTable
            Dim row As RS_CashService.DsProCshBo.sp_CalcBankChargesRow
            Dim i As Integer

            For i = 0 To DT.Rows.Count - 1
                ' A row is sent only if it is ticked and has a fund code. A row inserted with the
                ' Insert key keeps an empty fund code, and is skipped, until a fund is chosen.
                If gvBankCharges.GetRowCellValue(i, gvSelect) = True AndAlso gvBankCharges.GetRowCellValue(i, gvFundCode) <> "" Then
                    row = DT2.NewRow
                    row.qCPCode = gvBankCharges.GetRowCellValue(i, gvBroker)
                    row.qFundCode = gvBankCharges.GetRowCellValue(i, gvFundCode)
                    row.FundName = gvBankCharges.GetRowCellValue(i, gvFundName)
                    row.FundPrefix = gvBankCharges.GetRowCellValue(i, gvFundPrefix)
                    row.PaymentEntity = gvBankCharges.GetRowCellValue(i, gvPaymentEntity)
                    row.Amount = gvBankCharges.GetRowCellValue(i, gvAmount)
                    row.BankCharges = gvBankCharges.GetRowCellValue(i, gvBankChargess)
                    ' Rows added manually carry "N/A" here, from NewRowDefaultValue.
                    row.qEventTrxId = gvBankCharges.GetRowCellValue(i, gvEventTrxID)
                    DT2.Rows.Add(row)
                End If
            Next

            ' When nothing qualifies, the function returns False, so the caller does not reset the
            ' screen and the grid stays available for correction.
            If DT2.Rows.Count > 0 Then
                ' Uses the sTrnCode and settlement date from the browse; the inputs were locked
                ' after rows loaded, so both still match the grid.
                CashService.UploadBankChargestoMJ(DT2, dtpSettleDate.DateTime, sCompanyID, sGlobalCurr, sTrnCode)
                MsgBox(strSuccessfullySaved, MsgBoxStyle.OkOnly, strUploadBankCharges)
                Return True
            Else
                MsgBox(strNoRecordUploaded, MsgBoxStyle.OkOnly, strUploadBankCharges)
                Return False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Nothing changes if GetBankCharges fails. When rows are found, all inputs, including the
    ''' placement group, are locked so the upload cannot use a different code or date. With zero
    ''' rows they stay editable. The title joins the localized texts with the date's default string
    ''' form.
    ''' </summary>
    Private Sub btnCalcBnkCharges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcBnkCharges.Click
        Try
            Dim iRow As Integer = 0
            Dim arCtl() As Object = {dtpSettleDate, CalcMaxCharges, CalcMaxAmount, rgTrnType, rgPlacementType}
            GetTrnCode()
            If GetBankCharges(iRow) = True Then
                If iRow <> 0 Then
                    gcBankChargesTitle.Text = strBankCharges & sTrnName & strSettleOn & dtpSettleDate.DateTime
                    EnableCtl(arCtl, False)
                    chkSelectAll.CheckState = CheckState.Checked
                Else
                    gcBankChargesTitle.Text = strBankCharges & sTrnName & strSettleOn & dtpSettleDate.DateTime
                    EnableCtl(arCtl, True)
                    chkSelectAll.CheckState = CheckState.Unchecked
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Discards the grid and unlocks the inputs by running the same reset used on load.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Initialize()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpload.Click
        Try
            ' 6 is the Yes result of MsgBox. Any other answer leaves everything unchanged.
            If MsgBox(strConfirmUploadBankChargesToManualJournal, MsgBoxStyle.YesNo, strUploadBankCharges) = 6 Then
                ' The screen is reset only after a successful upload, so a "no record" result
                ' keeps the grid as it was.
                If UploadBankCharges() = True Then
                    Initialize()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Converts each visible row handle to its DT index, so sorting or filtering still updates the
    ''' correct row. Only rows the view currently counts are changed, and the CheckState value is
    ''' converted into the Boolean Select column.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Try
            Dim i As Integer
            Dim j As Integer
            For i = 0 To gvBankCharges.RowCount - 1
                j = gvBankCharges.ViewRowHandleToDataSourceIndex(i)
                DT(j)("Select") = chkSelectAll.CheckState

            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sets Enabled through late binding on each element; a Nothing array is ignored.
    ''' </summary>
    Private Sub EnableCtl(ByVal v_arObj As Object(), ByVal v_bEnabled As Boolean)
        Dim c As Object

        If Not IsNothing(v_arObj) Then
            For Each c In v_arObj
                c.enabled = v_bEnabled
            Next
        End If
    End Sub

    ''' <summary>
    ''' Choosing a fund code fills the focused row's name, prefix, broker and payment entity from
    ''' the first row that GetFundByCode returns. An empty code, such as the one set by
    ''' NewRowDefaultValue, skips the lookup.
    ''' </summary>
    Private Sub gvBankCharges_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvBankCharges.CellValueChanged
        If e.Column.FieldName = "qFundCode" Then
            Dim sCashFund As String = gvBankCharges.GetFocusedRowCellValue(gvFundCode)
            If sCashFund <> "" Then
                Dim aaAAAFundSdfDataTable As New RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable
                aaAAAFundSdfDataTable = SDFTranService.GetFundByCode(sCashFund)
                With gvBankCharges
                    .SetFocusedRowCellValue(gvFundName, aaAAAFundSdfDataTable(0).FundName)
                    .SetFocusedRowCellValue(gvFundPrefix, aaAAAFundSdfDataTable(0).FundPrefix)
                    .SetFocusedRowCellValue(gvBroker, aaAAAFundSdfDataTable(0).qCPCode)
                    .SetFocusedRowCellValue(gvPaymentEntity, aaAAAFundSdfDataTable(0).PaymentEntityLoc)
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Insert adds a blank row, seeds it with defaults, and re-reads the transaction code from the
    ''' radio groups.
    ''' </summary>
    Private Sub gvBankCharges_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gvBankCharges.KeyDown
        If e.KeyCode = Keys.Insert Then
            gvBankCharges.AddNewRow()
            NewRowDefaultValue()
            GetTrnCode()
        End If
    End Sub

    ''' <summary>
    ''' Attaches the fund lookup to every cell in the qFundCode column, so manually added rows can
    ''' pick from the same fund list.
    ''' </summary>
    Private Sub gvBankCharges_CustomRowCellEdit(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles gvBankCharges.CustomRowCellEdit
        If e.Column.FieldName = "qFundCode" Then
            e.RepositoryItem = cmbFundCode
        End If
    End Sub

    ''' <summary>
    ''' Gives a new row empty texts, zero amounts and "N/A" as the event id. It stays out of the
    ''' upload until both a fund code is chosen and the row is ticked.
    ''' </summary>
    Public Sub NewRowDefaultValue()
        Try
            With gvBankCharges
                .SetFocusedRowCellValue(gvFundCode, "")
                .SetFocusedRowCellValue(gvFundName, "")
                .SetFocusedRowCellValue(gvFundPrefix, "")
                .SetFocusedRowCellValue(gvBroker, "")
                .SetFocusedRowCellValue(gvPaymentEntity, "")
                .SetFocusedRowCellValue(gvAmount, 0)
                .SetFocusedRowCellValue(gvBankChargess, 0)
                .SetFocusedRowCellValue(gvEventTrxID, "N/A")
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
