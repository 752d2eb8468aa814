' Lists the caller's breached cash rows so the user can approve them with notes, and lets the user
' drill into a row's cash limit detail. The constructor loads the captions and the fund lookup,
' binds the grid to the breached rows and then shows the form modally. Double-clicking a row sends
' its fund and stock to the cash limit engine and opens the result in a details dialog. Closing is
' refused while an approved row has no notes.
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenControls
Imports FendarenServiceRef.RS_RadarCash.DsProCshFo

Public Class FrmCashBreachManagement
    ''' <summary>
    ''' Fund lookup that displays FundName and stores qFundCode. It is registered with the grid so
    ''' CustomRowCellEdit can hand it to the qFundCode cells.
    ''' </summary>
    Dim cmbFund As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Filled by ApplyUIText and shown when closing is refused.
    ''' </summary>
    Dim StrMsgApproveBreachRemark As String = ""
    ''' <summary>
    ''' Passed to the cash limit engine on each double-click.
    ''' </summary>
    Dim EditMode As Boolean = False

    ''' <summary>
    ''' Runs in the constructor before ShowDialog, so the captions and the refusal message are
    ''' loaded before the user sees the form.
    ''' </summary>
    Private Sub ApplyUIText()
        GvFund.Caption = MYLanguage.Col_Fund
        GvStock.Caption = MYLanguage.Col_StockCode
        GvLimitType.Caption = MYLanguage.Col_LimitType
        GvCashLimit.Caption = MYLanguage.Col_CashLimit
        GvTotalPlacement.Caption = MYLanguage.Col_TotalPlacement
        GvApprove.Caption = MYLanguage.Col_Approve
        GvRemarks.Caption = MYLanguage.Col_Remarks
        Me.Text = MYLanguage.Hdr_CashBreachManagement
        StrMsgApproveBreachRemark = MYLanguage.Str_MsgApproveBreachRemark
    End Sub

    ''' <summary>
    ''' Shows itself modally, so the caller resumes only after the dialog closes. The grid is bound
    ''' to a filtered view of BreachDT, so approvals and notes edited here are written into BreachDT's
    ''' own rows.
    ''' </summary>
    Public Sub New(ByRef BreachDT As BreachDTDataTable, v_Edit As Boolean)
        InitializeComponent()
        ApplyUIText()

        cmbFund.DataSource = FendarenServiceRef.FendarenServices.SDFTranService.GetAllFundList
        cmbFund.DisplayMember = "FundName"
        cmbFund.ValueMember = "qFundCode"
        GridControl1.RepositoryItems.Add(cmbFund)

        ' Rows whose Breach becomes False drop out of this view. CurrentRows leaves deleted rows
        ' out.
        GridControl1.DataSource = New DataView(BreachDT, "Breach=True", "", DataViewRowState.CurrentRows)

        ' Must be set before ShowDialog, because ShowDialog blocks until the form closes.
        EditMode = v_Edit

        GridView1.BestFitColumns()
        Me.ShowDialog()
    End Sub

    Private Sub GridView1_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        If e.Column.FieldName = "qFundCode" Then
            e.RepositoryItem = cmbFund
        End If
    End Sub

    Private Sub CashBreachManagement_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Commits any cell still being edited, so the check below reads the latest Approved and
        ' Notes values.
        GridView1.CloseEditor()
        GridView1.UpdateCurrentRow()
        For i As Integer = 0 To GridView1.RowCount - 1
            ' Convert.ToString turns a null cell into an empty string, so a missing note counts as
            ' empty.
            If GridView1.GetRowCellValue(i, "Approved") = True And String.IsNullOrEmpty(Convert.ToString(GridView1.GetRowCellValue(i, "Notes"))) Then
                MsgBox(StrMsgApproveBreachRemark)
                e.Cancel = True
            End If
        Next
    End Sub

    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        Try
            ' Builds a one-row input for the engine. Only fund and stock come from the grid, and
            ' every other field gets a default.
            Dim ds As New BreachDTDataTable
            Dim dr = CType(ds.NewRow, BreachDTRow)

            dr.qFundCode = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "qFundCode")
            dr.qStockCode = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "qStockCode")
            dr.Total = 0
            dr.AvailableLimit = 0
            dr.qEventTrxID = ""
            dr.Approved = False
            dr.Notes = ""
            dr.LimitType = ""
            dr.Updated = False
            dr.Breach = False
            ds.Rows.Add(dr)

            Dim dtFundCash = New DataTable()

            dtFundCash = FendarenServiceRef.FendarenServices.RadarCashService.GetCashLimitEngine(ds, EditMode)

            If dtFundCash.Rows.Count > 0 Then
                dtFundCash.Columns.Add(New DataColumn("FundName", GetType(System.String)))
                dtFundCash.Columns.Add(New DataColumn("OrderAmount", GetType(Double)))
                dtFundCash.Columns.Add(New DataColumn("RuleMax", GetType(Double)))

                For i As Integer = 0 To dtFundCash.Rows.Count - 1
                    dtFundCash(i)("FundName") = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", CStr(dtFundCash(i)("qFundCode")), "")
                    dtFundCash(i)("RuleMax") = CDbl(dtFundCash(i)("AvailableLimit"))
                    ' Every result row gets the focused row's Total, read from its display text.
                    dtFundCash(i)("OrderAmount") = CDbl(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Total"))

                    ' Rows under the limit are deleted. For example, an order amount of 1500
                    ' against a RuleMax of 2000 is removed, while 2500 is kept.
                    If CDbl(dtFundCash(i)("OrderAmount")) < CDbl(dtFundCash(i)("RuleMax")) Then
                        dtFundCash(i).Delete()
                    End If
                Next

                ' The details form is disposed once its dialog closes.
                Using BrchDet As New FormBreachDetails

                    BrchDet.SetDataTable(dtFundCash, "CSH", "", "", "", 0)

                    BrchDet.ShowDialog()
                End Using

            End If
        Catch ex As Exception
            ' The named policy decides whether the exception is rethrown. A bare Throw keeps the
            ' original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
