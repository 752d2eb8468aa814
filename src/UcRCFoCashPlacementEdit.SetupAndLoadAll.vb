' Sets up a cash placement edit screen: it fills captions and message text for the current
' language, wires three lookup editors to a shared loader, resets the filter controls on load, and
' recomputes dependent grid cells as the user edits a placement row. Lookup buttons and typed text
' both go through LoadCMB, which picks a data source by the editor's name. The Load button hands
' off to GridBinding, and edits in GridView1 then cascade: tenor, trade date, rate, injection and
' total feed maturity date, total, running cash left and interest due, while counterparty and cash
' type rebuild the stock code. Company settings and business dates are read once into fields when
' the control is constructed.
Imports FendarenServiceRef
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports Public_Library.ModLibrary
Imports Public_Library.ModMessage
Imports Public_Library.ModClientUtility

Partial Public Class UcRCFoCashPlacementEdit
    Inherits XtraUserControl

    ''' <summary>
    ''' Sets every caption, tooltip and message string from MYLanguage, so it must run after the
    ''' designer has created the controls.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.lblPlacementDate.Text = MYLanguage.Lbl_PlacementDate
        Me.lblFI.Text = MYLanguage.Lbl_FinancialInstitution
        Me.lblFund.Text = MYLanguage.Lbl_FundCode
        Me.lblCurrency.Text = MYLanguage.Lbl_Currency

        GvSelect.Caption = MYLanguage.Col_Select
        GvFund.Caption = MYLanguage.Col_FundCode
        GvFundName.Caption = MYLanguage.Col_FundName
        GvPrinciple.Caption = MYLanguage.Col_Principle
        GvInterest.Caption = MYLanguage.Col_Interest
        GvInjectionWithdrawal.Caption = MYLanguage.Col_InjectionWithdrawal
        GvTotalPlacement.Caption = MYLanguage.Col_TotalPlacement
        GvCashAvailable.Caption = MYLanguage.Col_CashAvailable
        GvBankBalance.Caption = MYLanguage.Col_BankBalance
        GvTenor.Caption = MYLanguage.Col_Tenor
        GvRate.Caption = MYLanguage.Col_Rate2
        GvInterestDue.Caption = MYLanguage.Col_InterestDue
        GvPlacementType.Caption = MYLanguage.Col_PlacementType
        GvFinancialInstitution.Caption = MYLanguage.Col_FinancialInstitition
        GvFIDealer.Caption = MYLanguage.Col_FIDealer
        GvBankAccount.Caption = MYLanguage.Col_BankAccNo
        GvPlaceDate.Caption = MYLanguage.Col_PlaceDate
        GvMaturityDate.Caption = MYLanguage.Col_MaturityDate
        GvSettCurrency.Caption = MYLanguage.Col_CurrencyCode
        GvRemark.Caption = MYLanguage.Col_Remarks
        GvCshAccVal.Caption = MYLanguage.Col_CshAccVal
        GvRolloverFlag.Caption = MYLanguage.Col_RollOverFlag

        GcFoCashPlacementEdit.Text = MYLanguage.Str_GcFoCashPlacementEdit
        btnLoadAll.Text = MYLanguage.Btn_LoadPlacement
        btnSave.Text = MYLanguage.Btn_SaveEdit
        btnDelete.Text = MYLanguage.Btn_DeletePlacement

        ' Message texts are cached in fields here and shown later by message boxes; the three
        ' delete fields below are filled from the cancel texts.
        strMsgSecurityCodeNotFound = MYLanguage.Str_MsgSecurityCodeNotFound
        strMsgGlobalLimitBreach = MYLanguage.Str_MsgGlobalLimitBreach
        strMsgHdrGlobalLimitBreach = MYLanguage.Str_MsgHdrGlobalLimitBreach
        strMsgPlacementAborted = MYLanguage.Str_MsgPlacementAborted
        strMsgBankBalanceGreaterZero = MYLanguage.Str_MsgBankBalanceGreaterZero
        strMsgKeyInBankAccDealer = MYLanguage.Str_MsgKeyInBankAccDealer
        strMsgCashBreach = MYLanguage.Str_MsgCashBreach
        strMsgHdrCashBreach = MYLanguage.Str_MsgHdrCashBreach
        strConfirmDelete = MYLanguage.Str_ConfirmCancel
        strMsgConfirmDeleteSelectedPlacement = MYLanguage.Str_MsgConfirmCancelSelectedPlacement
        strMsgDeleteSuccessful = MYLanguage.Str_MsgCancelSuccessful
        strMsgTotal = MYLanguage.Str_MsgTotal
        strMsgNoPlacementRecord = MYLanguage.Str_MsgNoPlacementRecord
        strMsgEditedSuccessful = MYLanguage.Str_MsgEditedSuccessful
        strMsgBreachRecordAdded = MYLanguage.Str_MsgBreachRecordAdded
        strInvalidStockCode = MYLanguage.Str_InvalidStockCode
        strCashRollOrNewPlacementFlag0 = MYLanguage.Str_CashRollOrNewPlacementFlag0
        strCashRollOrNewPlacementFlag1 = MYLanguage.Str_CashRollOrNewPlacementFlag1
        strCashRollOrNewPlacementFlag2 = MYLanguage.Str_CashRollOrNewPlacementFlag2

        Me.cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        Me.CmbFI.SuperTip = GetSuperTips(MYLanguage.Stt_FinancialInstitution, MYLanguage.Stc_FinancialInstitution)
        Me.dtMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        Me.btnLoadAll.SuperTip = GetSuperTips(MYLanguage.Stt_LoadPlacement, MYLanguage.Stc_LoadPlacement)
        Me.btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_EditPlacement, MYLanguage.Stc_EditPlacement)
        Me.btnDelete.SuperTip = GetSuperTips(MYLanguage.Stt_DeletePlacement, MYLanguage.Stc_DeletePlacement)
        Me.CmbCurrency.SuperTip = GetSuperTips(MYLanguage.Stt_Currency, MYLanguage.Stc_Currency)

        ' Runs after the generic captions so that, for an Islamic company, the profit wording
        ' replaces the interest wording. bIslamicGlobalFlag is a field initializer, so it is
        ' already set when New calls this method.
        If bIslamicGlobalFlag Then
            GvInterest.Caption = MYLanguage.Col_Profit
            GvInterestDue.Caption = MYLanguage.Col_ProfitDue
        End If
    End Sub
    Sub New()
        Try
            InitializeComponent()
            ' InitializeComponent has to come first, because ApplyUIText writes to controls it
            ' creates.
            ApplyUIText()

            ' All three lookups share the same two handlers, and LoadCMB tells them apart by the
            ' control's Name.
            AddHandler CmbFI.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler CmbFI.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

            AddHandler CmbCurrency.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler CmbCurrency.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        Catch ex As Exception
            ' Same pattern in every handler here: the exception policy decides, and the exception
            ' is rethrown only when it returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

#Region "Initialization"

    ''' <summary>
    ''' Chooses a lookup source by the upper-cased control name; a name not listed leaves the editor
    ''' untouched. v_sKey is passed through to QuickCMBLoad as the typed search key, and Nothing
    ''' loads without a key.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)

        Select Case UCase(v_ObjCmb.Name)

            Case "CMBFUNDCODE"
                ' The fund list is limited to funds returned for the current user, with single
                ' quotes in the user ID doubled so the ID stays inside its quoted SQL literal.
                QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, " qFundCode IN (SELECT qFundCode FROM dbo.fn_GetFundListByUser('" & Replace(SecurityManager.CurrentUser.U_ID, "'", "''") & "'))")

            Case "CMBFI"
                QuickCMBLoad("CSHCPPDF", v_ObjCmb, v_sKey)

            Case "CMBCURRENCY"
                QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey)

        End Select


    End Sub

    ''' <summary>
    ''' Both branches do the same thing, so any button on the editor reloads its list and opens the
    ''' popup.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Close Then
                LoadCMB(sender)
                sender.ShowPopup()
            Else
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the user types a value not in the list; empty text is ignored, and otherwise the
    ''' text becomes the search key and the popup is reopened on the filtered list.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Read once when the control is constructed; Init compares it with 100 to decide whether the
    ''' global limit button is shown.
    ''' </summary>
    Dim GLimit As Integer = FendarenServices.UtilityService.GetCompanySetting("GlobalLimit")
    Private Sub UcRCBoCashPlacement_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Puts the filters back to their starting state: business date, company currency, empty fund
    ''' and institution, and zeroed counters. It is public, so callers can reuse it to reset the
    ''' screen.
    ''' </summary>
    Public Sub Init()
        Try
            dtMaturityDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            CmbCurrency.SetMyValue(FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency"))
            cmbFundCode.Text = ""
            CmbFI.Text = ""
            ' The button is only ever made visible here, never hidden, so calling Init again does
            ' not hide it.
            If GLimit <> 100 Then
                btnGlobalLimit.Visible = True
            End If
            txtCount.EditValue = 0
            txtIW.EditValue = 0
            txtPlacement.EditValue = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


    ''' <summary>
    ''' Shared tables and grid repository editors that other methods of this class fill and attach.
    ''' </summary>
    Dim dt As New FendarenServiceRef.RS_CashService.DsProCshFo.FoCshPositionTrnDataTable
    Dim dtCsh As New FendarenServiceRef.RS_RadarCash.DsProCshFo.sp_GenRCSODCashAvailableDataTable
    Dim cmbCashType As New RepositoryItemLookUpEdit(), cmbCshAccVal As New RepositoryItemComboBox, cmbCPCode As New RepositoryItemLookUpEdit(), cmbBankAcc As New RepositoryItemLookUpEdit()
    ''' <summary>
    ''' Both business dates are fetched once at construction, differing only in the second argument
    ''' (0 and -1), so they do not change while the control stays open.
    ''' </summary>
    Dim dtBizDate = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim dtLstBizDate = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, -1)

#End Region

#Region "Buttons"

    Dim riRoll As New RepositoryItemLookUpEdit
    Dim deDatePlace As New RepositoryItemDateEdit
    Private Sub btnLoadAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoadAll.Click
        Try
            ' All loading work is done by GridBinding; this handler only adds the exception policy
            ' around it.
            GridBinding()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Dim PlacementDT As New FendarenServiceRef.RS_CashService.DsProCshFo.FoCshPositionTrnDataTable

    Dim DTTran As New FendarenServiceRef.RS_LimitEngine.DsProRskMo._FoAAABreachAprTrnDataTable

    Dim BreachDT As New FendarenServiceRef.RS_RadarCash.DsProCshFo.BreachDTDataTable
    ''' <summary>
    ''' Initialized before the constructor body runs, which is why ApplyUIText can rely on it.
    ''' </summary>
    Dim bIslamicGlobalFlag As Boolean = FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag")

    Dim strMsgSecurityCodeNotFound As String = ""
    Dim strMsgGlobalLimitBreach As String = ""
    Dim strMsgHdrGlobalLimitBreach As String = ""
    Dim strMsgPlacementAborted As String = ""
    Dim strMsgBankBalanceGreaterZero As String = ""
    Dim strMsgKeyInBankAccDealer As String = ""
    Dim strMsgCashBreach As String = ""
    Dim strMsgHdrCashBreach As String = ""
    Dim strConfirmDelete As String = ""
    Dim strMsgConfirmDeleteSelectedPlacement As String = ""
    Dim strMsgDeleteSuccessful As String = ""
    Dim strMsgTotal As String = ""
    Dim strMsgNoPlacementRecord As String = ""
    Dim strMsgEditedSuccessful As String = ""
    Dim strMsgBreachRecordAdded As String = ""
    Dim strInvalidStockCode As String = ""
    Dim strCashRollOrNewPlacementFlag0 As String = ""
    Dim strCashRollOrNewPlacementFlag1 As String = ""
    Dim strCashRollOrNewPlacementFlag2 As String = ""

#End Region

    ''' <summary>
    ''' Keeps derived cells of the edited row in step with the column that changed. Each branch
    ''' below tests e.Column.FieldName, and every interest figure uses Total × rate% × Tenor / basis
    ''' rounded to 2 places.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
        ' The day-count basis is worked out before any branch, so each edit on a row that has a
        ' stock code costs a service call.
        Dim basis As Double = 0.0
        ' Without a stock code the basis falls back to 365; otherwise it is the Basis value of the
        ' security whose qCshLink matches the stock code.
        If View.GetRowCellValue(e.RowHandle, "qStockCode") = "" Then
            basis = 365
        Else
            basis = FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", View.GetRowCellValue(e.RowHandle, "qStockCode"))
        End If

        If e.Column.FieldName = "Tenor" Then
            ' The maturity date is the trade date plus Tenor days. Interest then uses the new
            ' tenor from e.Value: Total 100000, rate "3.5", tenor 30, basis 365 gives 100000 ×
            ' 0.035 × 30 / 365 = 287.6712, stored as 287.67.
            View.SetRowCellValue(e.RowHandle, "MaturityDate", DateAdd("d", View.GetRowCellValue(e.RowHandle, "Tenor"), View.GetRowCellValue(e.RowHandle, "TradeDate")))
            ' RateStr holds the rate as text and is converted to a number in the calculation, so
            ' non-numeric text there throws.
            Dim rate As String = View.GetRowCellValue(e.RowHandle, "RateStr")
            View.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(View.GetRowCellValue(e.RowHandle, "Total") * CDec(rate / 100) * e.Value / basis, 2))
        End If
        If e.Column.FieldName = "TradeDate" Then
            ' The reverse of the Tenor branch: a new trade date keeps the maturity date fixed and
            ' recomputes Tenor as the day difference, and interest is then read back from that
            ' Tenor.
            View.SetRowCellValue(e.RowHandle, "Tenor", DateDiff("d", View.GetRowCellValue(e.RowHandle, "TradeDate"), View.GetRowCellValue(e.RowHandle, "MaturityDate")))
            Dim rate As String = View.GetRowCellValue(e.RowHandle, "RateStr")
            View.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(View.GetRowCellValue(e.RowHandle, "Total") * CDec(rate / 100) * View.GetRowCellValue(e.RowHandle, "Tenor") / basis, 2))
        End If
        If e.Column.FieldName = "RateStr" Then
            Dim rate As String = e.Value
            View.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(View.GetRowCellValue(e.RowHandle, "Total") * CDec(rate / 100) * View.GetRowCellValue(e.RowHandle, "Tenor") / basis, 2))
        End If
        If e.Column.FieldName = "Injection" Then
            ' Total is rebuilt as injection + maturity principal + InterestRM; for example 5000 +
            ' 100000 + 287.67 gives 105287.67.
            View.SetRowCellValue(e.RowHandle, "Total", CType(e.Value + View.GetRowCellValue(e.RowHandle, "MaturityPrinciple") + View.GetRowCellValue(e.RowHandle, "InterestRM"), Double))
        End If

        ' A total change recomputes CashLeft on every row, not only the edited one, because each
        ' row's remaining cash depends on the rows before it.
        If e.Column.FieldName = "Total" Then
            ' Only adjacent rows are compared, so rows of one fund must sit together in view
            ' order. For example, fund A with TotalCashAvailable 1000 and totals 300 then 200
            ' gives CashLeft 700 then 500, and the next fund starts again from its own available
            ' cash.
            For i = 0 To View.RowCount - 1
                If i = 0 Then
                    Dim total As Double = CType(View.GetRowCellValue(i, "TotalCashAvailable"), Double)
                    View.SetRowCellValue(i, "CashLeft", total - View.GetRowCellValue(i, "Total"))
                ElseIf View.GetRowCellValue(i, "qFundCode") = View.GetRowCellValue(i - 1, "qFundCode") Then
                    Dim total As Double = CType(View.GetRowCellValue(i - 1, "CashLeft"), Double)
                    View.SetRowCellValue(i, "CashLeft", total - View.GetRowCellValue(i, "Total"))
                Else
                    Dim total As Double = CType(View.GetRowCellValue(i, "TotalCashAvailable"), Double)
                    View.SetRowCellValue(i, "CashLeft", total - View.GetRowCellValue(i, "Total"))
                End If
            Next

            Dim rate = View.GetRowCellValue(e.RowHandle, "RateStr")
            ' The new total comes from e.Value rather than from the row, then goes through the
            ' usual interest formula.
            View.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round((e.Value * CDec(rate / 100) * View.GetRowCellValue(e.RowHandle, "Tenor")) / basis, 2))
        End If

        If e.Column.FieldName = "qCPCode" Then
            ' Order matters: the issuer group is looked up by the issuer code set on the line just
            ' above, so swapping these two lines would use the old issuer.
            View.SetRowCellValue(e.RowHandle, "qIssuerCode", FendarenServices.UtilityService.GetDesc("qIssuerCode", "aaCshCounterPartyPdf", "qCPCode", e.Value))
            View.SetRowCellValue(e.RowHandle, "qIssuerGrpCode", FendarenServices.UtilityService.GetDesc("qIssuerGrpCode", "aaAAAIssuerSdf", "qIssuerCode", View.GetRowCellValue(e.RowHandle, "qIssuerCode")))
            ' A counterparty with no record leaves the stock code as it is.
            Dim cpRows = FendarenServices.SDFCashService.GetCshCounterParty(View.GetRowCellValue(e.RowHandle, "qCPCode"))
            If cpRows Is Nothing OrElse cpRows.Count = 0 Then
                MsgBox(strMsgSecurityCodeNotFound)
                Exit Sub
            End If
            Dim qcshCP As String = cpRows(0).CshCP
            ' The stock code is built as cash type, settlement currency and counterparty code
            ' joined by "*" (type T, currency C and code P give "T*C*P"), and it is written only
            ' if that code exists in the security table.
            Dim stockCode As String = View.GetRowCellValue(e.RowHandle, "qCshType") + "*" + View.GetRowCellValue(e.RowHandle, "SettCurrency") + "*" + qcshCP

            If FendarenServices.UtilityService.CheckRecExist("qStockCode", stockCode, "aaAAASecuritySdf", "") Then
                View.SetRowCellValue(e.RowHandle, "qStockCode", stockCode)
            Else
                MsgBox(strMsgSecurityCodeNotFound)
            End If
        End If

        If e.Column.FieldName = "qCshType" Then
            ' Repeats the counterparty lookup and stock code build, so that changing the cash type
            ' also updates the stock code under the same rules.
            Dim cpRows = FendarenServices.SDFCashService.GetCshCounterParty(View.GetRowCellValue(e.RowHandle, "qCPCode"))
            If cpRows Is Nothing OrElse cpRows.Count = 0 Then
                MsgBox(strMsgSecurityCodeNotFound)
                Exit Sub
            End If
            Dim qcshCP As String = cpRows(0).CshCP
            Dim stockCode As String = View.GetRowCellValue(e.RowHandle, "qCshType") + "*" + View.GetRowCellValue(e.RowHandle, "SettCurrency") + "*" + qcshCP

            If FendarenServices.UtilityService.CheckRecExist("qStockCode", stockCode, "aaAAASecuritySdf", "") Then
                View.SetRowCellValue(e.RowHandle, "qStockCode", stockCode)
            Else
                MsgBox(strMsgSecurityCodeNotFound)
            End If
        End If

        If e.Column.FieldName = "qStockCode" Then
            ' The maturity date is recomputed here, and InterestDue is recalculated with the basis
            ' of the new stock code.
            View.SetRowCellValue(e.RowHandle, "MaturityDate", DateAdd("d", View.GetRowCellValue(e.RowHandle, "Tenor"), View.GetRowCellValue(e.RowHandle, "TradeDate")))
            ' basis was read at the top of this handler from the row's stock code, which by now
            ' holds the new value, so the interest uses the new security's day count.
            Dim rate As String = View.GetRowCellValue(e.RowHandle, "RateStr")
            View.SetRowCellValue(e.RowHandle, "InterestDue", Math.Round(View.GetRowCellValue(e.RowHandle, "Total") * CDec(rate / 100) * View.GetRowCellValue(e.RowHandle, "Tenor") / basis, 2))
        End If

    End Sub
End Class
