' Shows the current user's approved transactions for one trade date in a grid and lets the user
' reverse an approval. The caller sets the trade date through SetParameters before the form loads.
' Load calls Initial, which asks the compliance service for rows matching that date and the
' current user ID and binds them to the grid. The grid's action button marks the focused approval
' as reversed through the service, then calls Initial again to refresh. Exceptions go to the
' presentation exception policy, which decides whether they are rethrown.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCompliance

Public Class FormRPTranApprovedTranList

    ''' <summary>
    ''' This is the trade date used in the query. It keeps Date's default value if SetParameters is
    ''' not called before Load.
    ''' </summary>
    Private m_TradeDate As Date

    Public Sub SetParameters(v_dtTradeDate As Date)
        m_TradeDate = v_dtTradeDate
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call ApplyUIText()

    End Sub

    ''' <summary>
    ''' Captions come from the active language object. This runs once from the constructor, after
    ''' InitializeComponent has created the controls.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MainMdl.MYLanguage.Str_ApprovedTransaction
        LblTitle.Text = MainMdl.MYLanguage.Str_ApprovedTransaction
        GvColApprovalID.Caption = MainMdl.MYLanguage.Col_ApprovalID
        GvColTranID.Caption = MainMdl.MYLanguage.Col_TranID
        GvColFundCode.Caption = MainMdl.MYLanguage.Col_FundCode
        GvColStockCode.Caption = MainMdl.MYLanguage.Col_StockCode
        GvColNetProceed.Caption = MainMdl.MYLanguage.Col_NetProceed
        GvColApprovedDateTime.Caption = MainMdl.MYLanguage.Col_ApprovalTime
        GvColApprovedBy.Caption = MainMdl.MYLanguage.Col_ApprovedBy
        GvColReversed.Caption = MainMdl.MYLanguage.Col_ReversalFlag
        GvColRemarks.Caption = MainMdl.MYLanguage.Col_Remarks
    End Sub

    Private Sub FormRPTranApprovedTranList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call Initial()
        Catch ex As Exception
            ' The exception is rethrown only when the policy says so. Otherwise it is swallowed
            ' and the form keeps what it shows.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub GridBtnAction_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles GridBtnAction.ButtonClick
        Try
            ' Only button index 0 acts. Rows already reversed are left alone, and any other row
            ' asks for confirmation first.
            If e.Button.Index = 0 Then
                If CBool(GridViewTran.GetRowCellValue(GridViewTran.FocusedRowHandle, "ReversalFlag")) = True Then
                Else
                    If MessageBox.Show(MainMdl.MYLanguage.Str_ConfirmReverseThisApproval, MainMdl.MYLanguage.Str_Reverse, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        Dim lsApprovalID As String = GridViewTran.GetRowCellValue(GridViewTran.FocusedRowHandle, "qApprovalID").ToString
                        Dim dtRecord As New RS_SDFCompliance.DsProRskMo.FoAAAApprovalTrnDataTable
                        ' The record is fetched again by its approval ID instead of editing the
                        ' grid row. ReversalFlag is set on the first returned row, and the table
                        ' is sent back.
                        dtRecord = FendarenServices.SDFComplianceService.GetFoAAAApproalTrnByApprovalID(lsApprovalID)
                        If dtRecord.Rows.Count > 0 Then
                            dtRecord(0).ReversalFlag = True
                        End If
                        FendarenServices.SDFComplianceService.UpdateFoAAAApprovalTrn(dtRecord)

                        MessageBox.Show(MainMdl.MYLanguage.Str_ApprovalReversed, MainMdl.MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' After the reload, the reversed approval disappears from view because of
                        ' the ReversalFlag filter.
                        Call Initial()
                    End If
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub Initial()
        Try
            Dim dtTran As New DsProRskMo.FoAAAApprovalTrnDataTable
            dtTran = FendarenServices.SDFComplianceService.GetFoAAAApprovalTrnByTradeDateApprovedBy(m_TradeDate, FendarenServices.SecurityManager.CurrentUser.U_ID)
            ' Clearing DataSource first makes the grid rebind to the newly fetched table.
            GridTran.DataSource = Nothing
            GridTran.DataSource = dtTran
            GridViewTran.BestFitColumns()
            ' Reversed approvals are hidden, and this filter is set again after each rebind.
            GridViewTran.ActiveFilterString = "ReversalFlag = False"
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
