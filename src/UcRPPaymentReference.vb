' Lets a user pick a settlement date, load that day's settlement transactions into a grid, edit
' their payment references and save them back through the portfolio service. The form-level table
' DT is shared state: browsing replaces it and rebinds the grid, grid edits land in it, and saving
' sends it to the service before reloading. Every handler routes exceptions through the
' presentation policy, which decides whether to rethrow.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarPortFolio

Public Class UcRPPaymentReference
    Public Sub Initialize()
        Try
            GridView1.BestFitColumns()

            ' Seeds the date picker with the business date from the utility service, so the first
            ' browse targets that day.
            dtpSettleDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)

        Catch ex As Exception
            ' When the policy returns False the error counts as handled and the control keeps
            ' running; True rethrows the original exception.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    Private Sub UcRPPaymentReference_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Initialize()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Private Sub LoadUnsettleTrnIntoGrid()
        Try
            gcSettleTran.DataSource = DT
            GridView1.BestFitColumns()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The grid is bound to this same table, so edits made in the grid are the rows that saving
    ''' sends to the service.
    ''' </summary>
    Dim DT As New DsProGenBo.BoAAASettlementTrnDataTable

    Private Sub btnListTran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListTran.Click
        Call LoadsettleTrnIntoGrid()
    End Sub
    Private Sub LoadsettleTrnIntoGrid()
        Try
            ' Round-tripping through ToShortDateString and CDate strips the time of day, so the
            ' service receives midnight of the picked date; DT is then replaced and rebound.
            DT = FendarenServices.RadarPortFolioService.GetsettleTrnByAccDate(CDate(dtpSettleDate.DateTime.ToShortDateString))
            gcSettleTran.DataSource = DT
            GridView1.BestFitColumns()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnSaveSett_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveSett.Click
        Try
            ' Answering No leaves DT and the grid untouched, with unsaved edits still pending.
            If (MessageBox.Show(MYLanguage.Str_ConfirmSave, MYLanguage.Str_Confirm, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then Exit Sub

            ' A False result is turned into an exception so it takes the same policy path as
            ' service errors, and the success message and reload are skipped.
            If FendarenServices.RadarPortFolioService.UpdateSettleTranByDate(DT) = False Then
                Throw New Exception
            Else
                MessageBox.Show(MYLanguage.Str_RecordSaved, MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Reloading replaces DT with freshly fetched rows for the same date, so the grid
                ' shows what the service stored.
                Me.LoadsettleTrnIntoGrid()
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            Dim rowHandle As Integer = e.RowHandle
            Dim colField As String = e.Column.FieldName
            ' Only PaymentRef edits stamp the row; the KeyInBy and KeyInDate writes raise this
            ' event for their own columns, which match no case, so stamping does not repeat.
            Select Case colField
                Case "PaymentRef"
                    GridView1.SetRowCellValue(e.RowHandle, "KeyInBy", SecurityManager.CurrentUser.U_ID)
                    GridView1.SetRowCellValue(e.RowHandle, "KeyInDate", Date.Now)
            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Sub New()
        MyBase.New()

        InitializeComponent()
        ' Must follow InitializeComponent, because it writes captions and tips onto the controls
        ' that call creates.
        ApplyUIText()
    End Sub
    Private Sub ApplyUIText()
        LabelControl1.Text = MYLanguage.Lbl_SettlementDate
        btnListTran.Text = MYLanguage.Btn_Browse
        btnSaveSett.Text = MYLanguage.Btn_Save

        GroupControl1.Text = MYLanguage.Str_SettlementInfo
        gccqSettleID.Caption = MYLanguage.Col_SettlementID
        gccSettleDate.Caption = MYLanguage.Col_SettlementDate
        gccAccDate.Caption = MYLanguage.Col_AccountDate
        gccqFundCode.Caption = MYLanguage.Col_FundCode
        gccqCurrencyCode.Caption = MYLanguage.Col_CurrencyCode
        gccqCPCode.Caption = MYLanguage.Col_CounterPartyCode
        gccSettleBankAcc.Caption = MYLanguage.Col_SettlementBankAccount
        gccVoucherNo.Caption = MYLanguage.Col_VoucherNumber
        gccPaymentRef.Caption = MYLanguage.Col_PaymentReference

        btnListTran.SuperTip = GetSuperTips(MYLanguage.Stt_Browse, MYLanguage.Stc_BrowsePaymentRef)
        dtpSettleDate.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SettlementDate)
        btnSaveSett.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SavePaymentRef)
    End Sub
End Class
