' Lists breach approval transactions in a grid for the product type and trade date the user picks.
' The trade date defaults to the back-office business date, which is fetched once when the control
' is created. Data loads only on Browse, or again after a row's detail dialog closes. Every
' handler passes exceptions to the "PresentationPolicy" exception policy and rethrows only when
' the policy returns True.
Imports FendarenServiceRef

Public Class UCComplianceBreach
    ''' <summary>
    ''' Field initializers run during construction, before the body of New, so this service call
    ''' happens once per control instance.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

#Region "Functions and Subs"
    Private Sub LoadBreachTran()
        Try
            ' The new table is discarded when the next line assigns the service result, and the
            ' grid's DataSource is replaced on each load.
            Dim dt As New FendarenServiceRef.RS_LimitEngine.DsProRskMo._FoAAABreachAprTrnDataTable
            ' The query uses the combo's text rather than its index, plus the picker's DateTime;
            ' CmbBreachType is not part of it.
            dt = FendarenServices.LimitEngineService.GetBreachAprTrnByProductType_TradeDate(CmbProductType.Text, dtTradeDate.DateTime)
            gcBreachTran.DataSource = dt

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace when the policy asks to rethrow.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

#Region "Form Events & Control Events"
    Private Sub UCComplianceBreach_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Sets the default date only; no data is fetched until Browse is clicked.
            dtTradeDate.DateTime = dtBoBizDate
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub CmdProductType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProductType.SelectedIndexChanged
        Try
            ' Only indexes 0 to 3 set an image. Any other index, such as -1 when nothing is
            ' selected, leaves the previous image in place.
            If CmbProductType.SelectedIndex = 0 Then
                picProductType.Image = My.Resources.Fendaren_Char_Bond
            ElseIf CmbProductType.SelectedIndex = 1 Then
                picProductType.Image = My.Resources.Fendaren_Char_Cash
            ElseIf CmbProductType.SelectedIndex = 2 Then
                picProductType.Image = My.Resources.Fendaren_Char_Dev
            ElseIf CmbProductType.SelectedIndex = 3 Then
                picProductType.Image = My.Resources.Fendaren_Char_Eqt
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        Try
            Dim sBreachID As String = ""
            ' Reads the display text of the focused row's first column as the breach ID; an empty
            ' result skips the dialog.
            sBreachID = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, GridView.Columns(0).FieldName)
            If sBreachID <> "" Then
                Dim Radar_Audit_Breach_Details As New FormRadarAuditBreachDetails
                Radar_Audit_Breach_Details.SetBreachID(sBreachID)
                Radar_Audit_Breach_Details.SetProductType(CmbProductType.Text)
                Radar_Audit_Breach_Details.ShowDialog()
                ' ShowDialog blocks until the dialog closes, so this reload runs afterwards with
                ' the current combo and date filters.
                LoadBreachTran()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Try
            LoadBreachTran()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Sub New()
        ' Required by the Windows Form Designer
        InitializeComponent()
        ' Must follow InitializeComponent, because the labels, columns and controls it sets must
        ' already exist.
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub ApplyUIText()
        lblProductType.Text = MYLanguage.Lbl_ProductType
        lblBreachType.Text = MYLanguage.Lbl_BreachType
        lblTradeDate.Text = MYLanguage.Lbl_TradeDate
        btnBrowse.Text = MYLanguage.Btn_Browse
        grpApprovalOption.Text = MYLanguage.Hdr_ApprovalOptions
        gvColBreachID.Caption = MYLanguage.Col_BreachID
        gvColFundCode.Caption = MYLanguage.Col_FundCode
        gvColStockCode.Caption = MYLanguage.Col_StockCode
        gvColProductType.Caption = MYLanguage.Col_ProductType
        gvColBreachType.Caption = MYLanguage.Col_BreachType
        gvColTransactionPrice.Caption = MYLanguage.Col_TransactionPrice
        gvColExchangRate.Caption = MYLanguage.Col_ExchangeRate
        gvColFaceValue.Caption = MYLanguage.Col_TotalUnitFaceValue

        btnBrowse.SuperTip = GetSuperTips(MYLanguage.Stt_Browse, MYLanguage.Stc_BrowseBreachTran)
        CmbProductType.SuperTip = GetSuperTips(MYLanguage.Stt_ProductType, MYLanguage.Stc_ProductType)
        CmbBreachType.SuperTip = GetSuperTips(MYLanguage.Stt_BreachType, MYLanguage.Stc_BreachType)
        dtTradeDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDateBreach)
    End Sub
#End Region

End Class
