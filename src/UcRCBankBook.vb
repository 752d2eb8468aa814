' A user control that shows a bank book: the movements of one fund's bank account between two
' dates, with a balance for each row, a print preview and an Excel export. The user picks the
' dates and a fund, then a bank account whose list depends on that fund. Changing the fund or the
' account clears the grid, so results always match the current choice. View checks the inputs
' through dvpView and then calls LoadBankDetails, which fills the shared DT table and binds it to
' gcBnkDetails. Print and Excel both wrap that grid in a PrintableComponentLink and add a header
' built from fund and company lookups.
Imports Microsoft.Win32
Imports DevExpress.XtraPrinting
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices

Public Class UcRCBankBook
    ''' <summary>
    ''' Holds the table last loaded by LoadBankDetails and bound to the grid. Each load replaces it
    ''' with the table the service returns, so the Balance and CalBal columns are added to a fresh
    ''' table every time.
    ''' </summary>
    Private DT As RS_RadarPortFolio.DsProGenBo.sp_GenAccountMovementDataTable = New RS_RadarPortFolio.DsProGenBo.sp_GenAccountMovementDataTable()
    ''' <summary>
    ''' Read once, when the control is created, and used by Initialize as the default start and end
    ''' date.
    ''' </summary>
    Private BoBizDate As Date = UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Controls whose validation error marks RemoveControlError clears. It is filled in the
    ''' constructor because the controls exist only after InitializeComponent.
    ''' </summary>
    Private objValidate() As Object
    ''' <summary>
    ''' Earliest start date the user may pick; Initialize sets it as dtpStartDate's MinValue.
    ''' </summary>
    Private dtRollCheckDate As DateTime = UtilityService.getRollCheckDate()

    Sub New()
        Try
            InitializeComponent()
            ApplyUIText()

            ' Add any initialization after the InitializeComponent() call.
            objValidate = New Object() {dtpStartDate, dtpEndDate, cmbFundCode, cmbBank}

            ' Must come after the objValidate assignment, because Initialize calls
            ' RemoveControlError, which loops over that array. Initialize runs again on Load, so
            ' the defaults are applied twice.
            Initialize()
        Catch ex As Exception
            ' The "PresentationPolicy" exception policy handles the error, and a True result means
            ' the caller should rethrow. A bare Throw keeps the original stack trace; otherwise
            ' the error is swallowed and the handler just ends.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Resets dates, selections, the currency label and error marks whenever the control loads.
    ''' </summary>
    Private Sub UcRCBankBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Initialize()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbFundCode.ButtonPressed
        Try
            ' Both branches do the same thing: whichever button was pressed, the fund list is
            ' reloaded with no filter key and the dropdown opened.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            Else
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub 'cmbControl_ButtonPressed

    Private Sub cmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles cmbFundCode.ProcessNewValue
        Try
            ' Comparing a String with Nothing in VB treats Nothing as "", so empty text skips the
            ' reload. Otherwise the typed text becomes the filter key for the fund list.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.Text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub  'cmbControl_ProcessNewValue


    Private Sub cmbBank_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbBank.ButtonPressed
        Try
            ' Only the ellipsis button fills the account list, and only once a fund is chosen. The
            ' fund's PaymentEntityLoc and PaymentEntityFor values select the bank accounts. If the
            ' service returns no rows, the previous list and columns stay as they were.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                If cmbFundCode.Text <> "" Then
                    Dim PaymentEntityLoc As String = UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")
                    Dim PaymentEntityFor As String = UtilityService.GetDesc("PaymentEntityFor", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")
                    Dim DT_Client As RS_SDFAccounting.dsSDFAccounting.paaAAABankAccountSdfSelectByPaymentEntityDataTable
                    DT_Client = New RS_SDFAccounting.dsSDFAccounting.paaAAABankAccountSdfSelectByPaymentEntityDataTable
                    DT_Client = SDFAccoutingService.GetBankAccByPaymentEntity(PaymentEntityLoc, PaymentEntityFor)
                    If DT_Client.Rows.Count > 0 Then
                        ' The data source is detached, the four columns are rebuilt and the source
                        ' is reattached. qBankAccNo is both display and value member, so EditValue
                        ' and Text both hold the account number that the other lookups key on.
                        cmbBank.Properties.DataSource = Nothing
                        cmbBank.Properties.Columns.Clear()
                        cmbBank.properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qBankAccNo", 300, "Bank Acc No"))
                        cmbBank.properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qCPCode", 300, "Bank Name"))
                        cmbBank.properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentEntity", 300, "Payment Entity"))
                        cmbBank.properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qCurrencyCode", 300, "Currency Code"))
                        cmbBank.Properties.DisplayMember = "qBankAccNo"
                        cmbBank.Properties.ValueMember = "qBankAccNo"
                        cmbBank.Properties.DataSource = DT_Client
                        cmbBank.ShowPopup()
                    End If
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub 'cmbBank_ButtonPressed

    Private Sub cmbBank_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles cmbBank.ProcessNewValue
        Try
            ' Same loading as the ellipsis button, but it is triggered by text typed into cmbBank.
            ' The fund field is not checked here. AutoFilter is also set, so the opened list
            ' narrows to the typed text.
            If cmbBank.Text <> "" Then
                Dim PaymentEntityLoc As String = UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")
                Dim PaymentEntityFor As String = UtilityService.GetDesc("PaymentEntityFor", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")
                Dim DT_Client As RS_SDFAccounting.dsSDFAccounting.paaAAABankAccountSdfSelectByPaymentEntityDataTable
                DT_Client = New RS_SDFAccounting.dsSDFAccounting.paaAAABankAccountSdfSelectByPaymentEntityDataTable
                DT_Client = SDFAccoutingService.GetBankAccByPaymentEntity(PaymentEntityLoc, PaymentEntityFor)
                If DT_Client.Rows.Count > 0 Then
                    cmbBank.Properties.DataSource = Nothing
                    cmbBank.Properties.Columns.Clear()
                    cmbBank.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qBankAccNo", 300, "Bank Acc No"))
                    cmbBank.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qCPCode", 300, "Bank Name"))
                    cmbBank.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentEntity", 300, "Payment Entity"))
                    cmbBank.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qCurrencyCode", 300, "Currency Code"))
                    cmbBank.Properties.DisplayMember = "qBankAccNo"
                    cmbBank.Properties.ValueMember = "qBankAccNo"
                    cmbBank.Properties.DataSource = DT_Client
                    cmbBank.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
                    cmbBank.ShowPopup()
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub 'cmbBank_ProcessNewValue

    ''' <summary>
    ''' Replaces designer captions and super tips with the current MYLanguage strings. It runs right
    ''' after InitializeComponent, so it overwrites the designer text.
    ''' </summary>
    Private Sub ApplyUIText()
        lblStartDate.Text = MYLanguage.Lbl_StartDate
        lblEndDate.Text = MYLanguage.Lbl_EndDate
        lblFundCode.Text = MYLanguage.Lbl_FundCode
        lblBank.Text = MYLanguage.Lbl_BankAccountNo
        gcAccDate.Caption = MYLanguage.Col_AccountDate
        gcDebitAmt.Caption = MYLanguage.Col_Debit
        gcCreditAmt.Caption = MYLanguage.Col_Credit
        gcBalance.Caption = MYLanguage.Col_Balance
        gcDesc.Caption = MYLanguage.Col_Description
        gcKeyInBy.Caption = MYLanguage.Col_KeyInBy
        gcKeyInDate.Caption = MYLanguage.Col_KeyInDate
        btnView.Text = MYLanguage.Btn_View
        btnPrint.Text = MYLanguage.Btn_Print
        btnExcel.Text = MYLanguage.Btn_ExportToExcel
        GrpCtrlBnk.Text = MYLanguage.Hdr_BankBook
        dtpStartDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_StartDate, MYLanguage.Stc_StartDate)
        dtpEndDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_EndDate, MYLanguage.Stc_EndDate)
        cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        cmbBank.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_BankAccNo, MYLanguage.Stc_ClientBankAcc)
        btnView.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_View, MYLanguage.Stc_ViewDetails)
        btnPrint.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Print, MYLanguage.Stc_Print)
        btnExcel.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_ExportToExcel)
    End Sub

    ''' <summary>
    ''' Resolves which combo asked for data. It uses the control's Name and falls back to
    ''' properties.name when Name is empty. It relies on late binding, because v_ObjCmb is typed
    ''' Object.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim v_sCmbName As String = v_ObjCmb.name

            If Len(v_sCmbName) = 0 Then
                v_sCmbName = v_ObjCmb.properties.name
            End If

            ' UCase$ makes the match case-insensitive. Only cmbFundCode is recognised; any other
            ' name loads nothing. v_sKey, when given, is passed to QuickCMBLoad as the search key.
            Select Case UCase$(v_sCmbName)
                Case "CMBFUNDCODE"
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnView_Click(sender As System.Object, e As System.EventArgs) Handles btnView.Click
        Try

            ' The grid is unbound in both branches. A failed validation, or a load that finds no
            ' rows, therefore never leaves the previous account's rows on screen.
            If ValidateControl() = True Then
                gcBnkDetails.DataSource = Nothing
                LoadBankDetails()
            Else
                gcBnkDetails.DataSource = Nothing
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            ' GridView1's data source follows gcBnkDetails, so nothing prints until a View has
            ' bound data. Each click builds a new printing system, with a landscape page, 1-unit
            ' side margins and the header handler below.
            If Not IsNothing(GridView1.DataSource) Then
                Dim printSystem As New DevExpress.XtraPrinting.PrintingSystem()
                Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(printSystem)

                link.Component = gcBnkDetails
                link.Landscape = True
                link.Margins.Left = 1
                link.Margins.Right = 1

                AddHandler link.CreateMarginalHeaderArea, New CreateAreaEventHandler(AddressOf Link_CreateMarginalHeaderArea)

                link.CreateDocument()
                link.ShowPreview()
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub Link_CreateMarginalHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        Try
            ' The header is rebuilt from the current fund selection each time the page area is
            ' drawn. It goes fund to company ID, then to company name and registration reference.
            Dim v_FundName As String = UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", cmbFundCode.EditValue, "")
            Dim v_CompID As String = UtilityService.GetDesc("qCompanyID", "aaAAAFundSdf", "qFundCode", cmbFundCode.EditValue, "")
            Dim v_CompName As String = UtilityService.GetDesc("CompanyName", "aaAAACompanySdf", "qCompanyID", v_CompID, "")
            Dim v_RegCode As String = UtilityService.GetDesc("RegisterRef", "aaAAACompanySdf", "qCompanyID", v_CompID, "")
            ' Gives three lines: company name with its trimmed registration reference in brackets,
            ' the fund name as account name, and the selected bank account number. The & before
            ' EditValue lets a non-string value join the text.
            Dim Header As String = v_CompName + " (" + Trim(v_RegCode) + ")" + vbNewLine + "Account name: " + v_FundName + vbNewLine + "Account No: " & cmbBank.EditValue
            ' Drawn left-aligned in a 600×200 box offset 20 units from the area's corner.
            Dim brickHead As DevExpress.XtraPrinting.TextBrick = e.Graph.DrawString(Header, Color.Black, New RectangleF(20, 20, 600, 200), DevExpress.XtraPrinting.BorderSide.None)
            brickHead.HorzAlignment = DevExpress.Utils.HorzAlignment.Near
            brickHead.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(System.Drawing.StringAlignment.Near)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Try
            ' The document is created before the save dialog opens. Cancelling the dialog writes
            ' nothing, but the link, printing system and dialog are still disposed.
            If Not IsNothing(GridView1.DataSource) Then
                Dim saveFileDialog As New SaveFileDialog()
                Dim printSystem As New DevExpress.XtraPrinting.PrintingSystem()
                Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(printSystem)

                saveFileDialog.InitialDirectory = "C:\"
                saveFileDialog.Title = "Save Bank Book"
                saveFileDialog.DefaultExt = "xls"
                saveFileDialog.Filter = "Excel|*.xls"
                saveFileDialog.FileName = "Bank Book"
                saveFileDialog.RestoreDirectory = True
                saveFileDialog.OverwritePrompt = True

                link.Component = gcBnkDetails

                ' This header is the same as the print preview one, drawn by
                ' exlink_CreateReportHeaderArea with a different layout.
                AddHandler link.CreateMarginalHeaderArea, New CreateAreaEventHandler(AddressOf exlink_CreateReportHeaderArea)

                link.CreateDocument()

                If saveFileDialog.ShowDialog() = DialogResult.OK Then
                    ' The file is written in the legacy .xls format to match the dialog's filter
                    ' and default extension. The success message appears only after the export
                    ' returns.
                    link.ExportToXls(saveFileDialog.FileName)
                    System.Windows.Forms.MessageBox.Show("Export Successful!", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                link.Dispose()
                printSystem.Dispose()
                saveFileDialog.Dispose()
            End If
            
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub


    Private Sub exlink_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        Try
            Dim v_FundName As String = UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", cmbFundCode.EditValue, "")
            Dim v_CompID As String = UtilityService.GetDesc("qCompanyID", "aaAAAFundSdf", "qFundCode", cmbFundCode.EditValue, "")
            Dim v_CompName As String = UtilityService.GetDesc("CompanyName", "aaAAACompanySdf", "qCompanyID", v_CompID, "")
            Dim v_RegCode As String = UtilityService.GetDesc("RegisterRef", "aaAAACompanySdf", "qCompanyID", v_CompID, "")
            Dim Header As String = v_CompName + " (" + Trim(v_RegCode) + ")" + vbNewLine + "Account name: " + v_FundName + vbNewLine + "Account No: " & cmbBank.EditValue
            ' Same three-line header as the print preview, but placed at the area's origin in an
            ' 800×70 box in Tahoma 12.
            Dim brickHead As DevExpress.XtraPrinting.TextBrick = e.Graph.DrawString(Header, Color.Black, New RectangleF(0, 0, 800, 70), DevExpress.XtraPrinting.BorderSide.None)
            brickHead.Font = New Font("Tahoma", 12)
            brickHead.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(System.Drawing.StringAlignment.Near)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbFundCode_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFundCode.EditValueChanged
        Try
            ' The bank list depends on the fund's payment entity, so a new fund makes the chosen
            ' account invalid. Setting "" raises cmbBank_EditValueChanged, which clears the
            ' currency label.
            cmbBank.EditValue = ""
            gcBnkDetails.DataSource = Nothing
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbBank_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBank.EditValueChanged
        Try
            gcBnkDetails.DataSource = Nothing
            ' EditValue is an Object, and VB compares Nothing with "" as equal, so both a cleared
            ' and a never-set account take the Else branch. Otherwise the label shows the
            ' account's currency code and name, e.g. "(USD - US Dollar)".
            If cmbBank.EditValue <> "" Then
                Dim v_CurrCode As String = UtilityService.GetDesc("qCurrencyCode", "aaAAABankAccountSdf", "qBankAccNo", cmbBank.Text, "")
                Dim v_CurrName As String = UtilityService.GetDesc("CurrencyName", "aaAAACurrencySdf", "qCurrencyCode", v_CurrCode, "")

                lblCurrName.Text = "(" + v_CurrCode + " - " + v_CurrName + ")"
            Else
                lblCurrName.Text = ""
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Both dates default to the business date read at construction. Clearing the fund and bank
    ''' raises their change handlers, which also unbind the grid. Error marks are removed and focus
    ''' moves to the start date.
    ''' </summary>
    Public Sub Initialize()
        Try
            dtpStartDate.DateTime = BoBizDate
            dtpStartDate.Properties.MinValue = dtRollCheckDate
            dtpEndDate.DateTime = BoBizDate

            cmbFundCode.EditValue = Nothing
            cmbBank.EditValue = Nothing
            lblCurrName.Text = ""

            RemoveControlError()
            dtpStartDate.Focus()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    Public Sub LoadBankDetails()
        Try
            ' The ledger GL code is built from three lookups. For example, prefix "F1", currency
            ' "USD" and bank GL "1001" give "F1-USD000-1001".
            Dim v_fundPrefix As String = UtilityService.GetDesc("FundPrefix", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")
            Dim v_currencycode As String = UtilityService.GetDesc("qCurrencyCode", "aaAAABankAccountSdf", "qBankAccNo", cmbBank.Text, "")
            Dim v_bankGL As String = UtilityService.GetDesc("BankGL", "aaAAABankAccountSdf", "qBankAccNo", cmbBank.Text, "")
            Dim v_GLCode As String = v_fundPrefix + "-" + v_currencycode + "000-" + v_bankGL
            Dim dtDailyTransDetails As New DataSet
            Dim dtDailyTrialBalance As New DataTable
            Dim dtStartDateXMinus1 As Date
            ' Formatting to "dd-MMM-yyyy" and parsing back drops any time part. GetWeekDay with
            ' offset -1 then gives the date the movement query starts from, one step before the
            ' chosen start date.
            dtStartDateXMinus1 = UtilityService.GetWeekDay(CDate(CDate(dtpStartDate.EditValue).ToString("dd-MMM-yyyy")), -1)

            DT = RadarPortFolioService.GenAccountMov(g_CurrentCompanyID, dtStartDateXMinus1, dtpEndDate.EditValue, cmbFundCode.EditValue, v_GLCode, 0, Nothing)
            Dim v_dt As New RS_RadarPortFolio.DsProGenBo.BoAAADailyTrialBalanceMstDataTable
            ' The trial balance at the end date for the same fund and GL. It is used only when
            ' exactly one row comes back.
            v_dt = RadarPortFolioService.GetDailyTrialBalancebyTBDateqFundCodeGLCode(dtpEndDate.EditValue, cmbFundCode.EditValue, v_GLCode)
            If DT.Rows.Count = 0 Then
                MessageBox.Show(MYLanguage.Str_AccLedgerNotFound, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' Appends an end-balance row dated at the end date, carrying the trial balance's
                ' debit and credit. The loop below must treat it as the last row.
                If v_dt.Rows.Count = 1 Then
                    Dim r As DataRow = DT.NewRow
                    r("TrnDate") = dtpEndDate.Text
                    r("TranID") = ""
                    r("FundCode") = ""
                    r("GLCode") = ""
                    r("AmountDR") = v_dt(0).Item("DebitAmt")
                    r("AmountCR") = v_dt(0).Item("CreditAmt")
                    r("TranDesc") = MYLanguage.Col_EndBalance
                    r("KeyInBy") = ""
                    r("KeyInDate") = dtpEndDate.Text
                    DT.Rows.Add(r)
                End If

                ' Balance is each row's debit plus credit. CalBal is the running total, so the
                ' first row is the starting point.
                DT.Columns.Add(New DataColumn("Balance", GetType(Double)))
                DT.Columns.Add(New DataColumn("CalBal", GetType(Double)))

                ' Each Balance is rounded to 2 places away from zero, e.g. 100.005 becomes 100.01.
                ' Rows with balances 50, 20 and -10 get CalBal 50, 70 and 60. When the
                ' trial-balance row was appended, the last row's CalBal is its own balance rather
                ' than the running sum. This lets it be compared with the row above. With a single
                ' row, the i = 0 branch wins.
                For i As Integer = 0 To DT.Rows.Count - 1
                    If i = 0 Then
                        DT(i).Item("Balance") = Math.Round(DT(i).Item("AmountDR") + DT(i).Item("AmountCR"), 2, MidpointRounding.AwayFromZero)
                        DT(i).Item("CalBal") = DT(i).Item("Balance")
                    ElseIf (i = DT.Rows.Count - 1) Then
                        If v_dt.Rows.Count = 1 Then
                            DT(i).Item("Balance") = Math.Round(DT(i).Item("AmountDR") + DT(i).Item("AmountCR"), 2, MidpointRounding.AwayFromZero)
                            DT(i).Item("CalBal") = DT(i).Item("Balance")
                        Else
                            DT(i).Item("Balance") = Math.Round(DT(i).Item("AmountDR") + DT(i).Item("AmountCR"), 2, MidpointRounding.AwayFromZero)
                            DT(i).Item("CalBal") = DT(i - 1).Item("CalBal") + DT(i).Item("Balance")
                        End If
                    Else
                        DT(i).Item("Balance") = Math.Round(DT(i).Item("AmountDR") + DT(i).Item("AmountCR"), 2, MidpointRounding.AwayFromZero)
                        DT(i).Item("CalBal") = DT(i - 1).Item("CalBal") + DT(i).Item("Balance")
                    End If
                Next
                gcBnkDetails.DataSource = DT
                GridView1.BestFitColumns()

                'Translate languange from database to default language
                Dim dr() As DataRow = DT.Select("TranDesc='Open Balance'")
                ' Only the text is localized, and only when exactly one "Open Balance" row exists.
                ' The row is already bound, so the grid shows the new text.
                If dr.Length = 1 Then
                    dr(0).Item("TranDesc") = MYLanguage.Str_OpenBalance
                End If
            End If

            
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears the error marks dvpView set on the date, fund and bank controls.
    ''' </summary>
    Private Sub RemoveControlError()
        For Each ctl In objValidate
            dvpView.RemoveControlError(ctl)
        Next
    End Sub

    ''' <summary>
    ''' Returns dvpView's overall verdict for the controls it validates.
    ''' </summary>
    Private Function ValidateControl() As Boolean
        Try
            ValidateControl = True
            If dvpView.Validate = False Then
                ValidateControl = False
            End If
            Return ValidateControl
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Function

End Class
