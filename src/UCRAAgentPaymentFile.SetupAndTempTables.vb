' Sets up the agent payment-file screen: the constructor fills the payment-mode grid editor and
' routes three lookup combos through shared handlers, and the Load handler builds the upload
' tables, defaults the date range to the business date and proposes the next batch ID. Both combo
' handlers call LoadCMB, which picks its query and columns from the control's name and, for the
' code combo, from the selected mode. The two table builders each replace a pair of same-schema
' DataTables, a main one and a UTF one, so any earlier instance is dropped each time they run.
Imports DevExpress.Spreadsheet.Model.NumberFormatParsing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports FendarenServiceRef

Partial Public Class UCRAAgentPaymentFile
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Fetched once when the control is constructed; it seeds the date editors on Load and is the
    ''' base day for the work-day call in LoadCMB.
    ''' </summary>
    Dim dtBizDate As DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Placeholder instance; CreateTemporaryTable replaces it with a fresh table that has the
    ''' upload schema.
    ''' </summary>
    Dim dtPaymentUpload As New DataTable
    Dim dtPaymentUploadUTF As New DataTable

    ''' <summary>
    ''' Placeholder instance; CreateTemporaryTable2 replaces it with a fresh table that has the
    ''' payment-file schema.
    ''' </summary>
    Dim dtPaymentFile As New DataTable
    Dim dtPaymentFileUTF As New DataTable

    ''' <summary>
    ''' One shared editor instance, handed to every PaymentType cell by
    ''' gvPaymentUpload_CustomRowCellEdit.
    ''' </summary>
    Dim cmbPaymentMode As New RepositoryItemLookUpEdit
    Dim r_DT As New DataTable
    Dim r_DT1 As New DataTable
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ApplyUIText()
        ' DisplayMember and ValueMember are both Attribute, so the grid cell stores the same text
        ' the user picks from the list.
        cmbPaymentMode.DataSource = FendarenServiceRef.FendarenServices.UtilityService.GetDynamicData("SELECT Attribute,Value FROM aaAAARptAttributeSdf WHERE qRptAttGrp = 'PAYMENTMODE'")
        cmbPaymentMode.DisplayMember = "Attribute"
        cmbPaymentMode.ValueMember = "Attribute"
        cmbPaymentMode.PopupWidth = "400"
        cmbPaymentMode.BestFit()
        ' Registering the item with the grid control is what lets CustomRowCellEdit assign it to
        ' individual cells.
        gcPaymentUpload.RepositoryItems.Add(cmbPaymentMode)

        ' All three combos share one pair of handlers; LoadCMB tells them apart by control name.
        AddHandler cmbGrpCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbGrpCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler cmbBatchSettle.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbBatchSettle.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler cmbBatchID.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbBatchID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        cmbGrpCode.Enabled = False

        ' An index of -1 means no mode is chosen; LoadCMB treats any index other than 0 as the
        ' fund-group case.
        rgMode.SelectedIndex = -1

    End Sub

    Private Sub gvPaymentUpload_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles gvPaymentUpload.CustomRowCellEdit
        Try
            ' Only PaymentType cells are switched to the lookup; every other column keeps its
            ' default editor.
            If e.Column.FieldName = "PaymentType" Then
                e.RepositoryItem = cmbPaymentMode
            End If
        Catch ex As Exception
            ' The policy decides whether the exception propagates; it is rethrown only when
            ' HandleException returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ApplyUIText()
        btnLoad.Text = MYLanguage.Btn_Load
        btnGenerate.Text = MYLanguage.Btn_Generate
        ' Starts the batch combo empty and the bank format at its default choice.
        cmbBatchID.SetMyValue("")
        cmbBankFormat.SetMyValue("MAYBANKCUSTODIAN")

        lblStartDate.Text = MYLanguage.Lbl_PaymentStartDate
        lblEndDate.Text = MYLanguage.Lbl_PaymentEndDate
        lblGrpCode.Text = "Code:"
        lblBatchID.Text = "Batch ID:"

        btnEnquiry.Text = MYLanguage.Btn_Enquiry
        btnUpload.Text = MYLanguage.Btn_UploadS
        btnCancel.Text = MYLanguage.Btn_Cancel
        btnPrint.Text = MYLanguage.Btn_PrintToExcel
        btnReload.Text = MYLanguage.Btn_Load
        btnSettle.Text = "Upload Settlement"
        ' Prefills the corporate ID field, which stays editable.
        teCorporateID.Text = "CORPID01"
    End Sub

    Private Sub UCRAAgentPaymentFile_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Runs before anything binds to the upload tables, because it swaps in new DataTable
        ' instances and a grid bound to the old ones would keep showing them.
        CreateTemporaryTable()

        XtraTabPage3.PageVisible = False
        deStartDate.DateTime = dtBizDate
        deEndDate.DateTime = dtBizDate

        cmbGrpCode.SetMyValue("ALL")
        cmbBatchSettle.SetMyValue("")
        ' Auto-assign is forced on and locked, and the batch ID box is disabled, so the number
        ' proposed below cannot be edited here.
        ceAutoAssign.Checked = True
        ceAutoAssign.Enabled = False
        teBatchID.Enabled = False
        ceChangePayMethod.Checked = False

        Dim batchID As String
        ' Takes the highest numeric batch ID among rows with status F or T. Casting to float
        ' before sorting makes "10" outrank "9", which a text sort would not.
        batchID = FendarenServiceRef.FendarenServices.UtilityService.GetDesc(
                            "TOP 1 TRY_CAST(qBatchID AS float)",
                            "BoAAAPaymentSettlementTrn",
                            "ISNUMERIC(qBatchID)",
                            "1",
                            " and qBatchID <> 'N/A' and Status in ('F','T') order by TRY_CAST(qBatchID AS float) desc")

        ' Example: if the highest stored batch is 41, the box shows 42.
        teBatchID.Text = (CInt(batchID) + 1).ToString()
        XtraTabControl1.SelectedTabPage = XtraTabPage1
    End Sub

    ''' <summary>
    ''' Fills a lookup from the service and shapes its columns. The optional key narrows the query
    ''' to matching values, and leaving it out loads the full list.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = Nothing)

        With v_ObjCmb.Properties
            Try
                ' This local shadows the class field of the same name.
                Dim r_DT As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                Dim r_Row As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow

                ' Routing depends on the designer control name, so a renamed control matches no
                ' case and its list is left unchanged.
                Select Case UCase(v_ObjCmb.Name)

                    Case "CMBBATCHID", "CMBBATCHSETTLE"
                        Dim dtDelayBiz As Date = FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(dtBizDate, -5, "MY")
                        Dim DtDelayFrom As Date = dtBizDate

                        ' With UploadDate in the select, DISTINCT applies to batch/date pairs, and
                        ' at most 30 of them are returned.
                        Dim sSelect As String = "DISTINCT TOP 30 qBatchID,UploadDate"
                        Dim sFrom As String = "BoAAAPaymentSettlementTrn"
                        Dim sWhere As String

                        ' Any key that is not Nothing, including an empty string, takes this
                        ' single-batch branch; only Nothing reaches the recent-batches list.
                        If (Not v_sKey Is Nothing) OrElse (v_sKey <> "") Then
                            sSelect = "qBatchID"
                            ' Doubling apostrophes keeps a typed key inside the SQL literal.
                            ' Cancelled batches (status C) are excluded in both branches.
                            sWhere = "qBatchID = '" & v_sKey.Replace("'", "''") & "' and status <> 'C'"
                        Else
                            sWhere = "Status <> 'C' AND qBatchID <> 'N/A'"
                        End If

                        Dim sOrder As String = "UploadDate DESC"
                        r_DT = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(
                        sSelect, sFrom, v_sKey, sWhere, Nothing, sOrder)
                        ModClientUtility.SetCMB(v_ObjCmb, r_DT, "qBatchID|UploadDate", "Batch ID|UploadDate", "100|250", 0, 0)

                    Case "CMBGRPCODE"
                        ' Mode index 0 selects agents; any other index, including -1, selects fund
                        ' groups. Each string below follows the same switch so the lookup's column
                        ' names match the chosen table.
                        Dim svaluefield As String = IIf(rgMode.SelectedIndex = 0, "qAgentCode|AgentName", "qFundGrpCode|FundGrpName") '<value>|<fieldname ke>
                        Dim scaptionfield As String = IIf(rgMode.SelectedIndex = 0, "Agent Code|Agent Name", "Fund Grp Code|Fund Grp Name")   '<caption>|<fieldname Nota>
                        Dim sCode As String = IIf(rgMode.SelectedIndex = 0, "qAgentCode", "qFundGrpCode")
                        Dim sName As String = IIf(rgMode.SelectedIndex = 0, "AgentName", "FundGrpName")
                        Dim sTable As String = IIf(rgMode.SelectedIndex = 0, "_AgentSdf", "aaaaaFundGrpSdf")
                        Dim sKeyField As String = IIf(rgMode.SelectedIndex = 0, "qAgentCode|AgentName", "qFundGrpCode|FundGrpName")   '<value>|<fieldname ke>

                        r_DT = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(
                        svaluefield, sTable, v_sKey, Nothing, Nothing, Nothing)

                        ' In VB, the equality test is true for both Nothing and an empty string,
                        ' so only unfiltered loads get the synthetic ALL row. It goes at position
                        ' 0, which matches the ALL default set on Load.
                        If v_sKey = Nothing Then
                            r_Row = r_DT.NewGeneralLookUpRow
                            r_Row(sCode) = "ALL"
                            r_Row(sName) = "All Code"
                            r_DT.Rows.InsertAt(r_Row, 0)
                        End If

                        ModClientUtility.SetCMB(v_ObjCmb, r_DT, svaluefield, scaptionfield, "100|250", 0, 0)

                    Case "CMBTRNCODE"
                        ' The list is limited to transaction code CN whatever key is passed.
                        r_DT = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(
                        "qTrnCode|TrnDesc", "aaAAATransactionSdf", v_sKey, " qTrnCode ='CN' ", Nothing, Nothing)
                        ModClientUtility.SetCMB(v_ObjCmb, r_DT, "qTrnCode|TrnDesc", "Trn Code|Trn Desc", "100|250", 0, 0)

                End Select
            Catch ex As Exception
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
            End Try
        End With


    End Sub

    Private Sub cmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The Plus button and any other button both reload the full list and open it; Delete
            ' does nothing.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                LoadCMB(sender, Nothing)
                ' Late-bound call on an Object sender, which compiles only with Option Strict Off.
                sender.ShowPopup()

            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
            Else
                LoadCMB(sender, Nothing)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Empty text counts as Nothing in this comparison, so clearing the box triggers no
            ' query. Typed text becomes the filter key for LoadCMB.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Builds the two upload tables with identical columns. Columns added without a type default to
    ''' String.
    ''' </summary>
    Private Sub CreateTemporaryTable()
        Try
            dtPaymentUpload = New DataTable
            dtPaymentUpload.TableName = "dtPaymentUpload"
            ' Boolean column used for row selection in the grid.
            dtPaymentUpload.Columns.Add("Select", GetType(Boolean))
            dtPaymentUpload.Columns.Add("qCode")
            dtPaymentUpload.Columns.Add("qName")
            dtPaymentUpload.Columns.Add("IDType")
            dtPaymentUpload.Columns.Add("qID")
            dtPaymentUpload.Columns.Add("qTrnCode")
            dtPaymentUpload.Columns.Add("qBankAcc")
            dtPaymentUpload.Columns.Add("qCPCode")
            dtPaymentUpload.Columns.Add("BICCode")
            dtPaymentUpload.Columns.Add("qCurrencyCode")
            ' Amount and qGroupID are Decimal and PayDate is Date, so values put into them must
            ' convert to those types or the assignment fails.
            dtPaymentUpload.Columns.Add("Amount", GetType(Decimal))
            dtPaymentUpload.Columns.Add("qGroupID", GetType(Decimal))
            dtPaymentUpload.Columns.Add("PaymentType")
            dtPaymentUpload.Columns.Add("PaymentNo")
            dtPaymentUpload.Columns.Add("PayDate", GetType(Date))
            dtPaymentUpload.Columns.Add("qTranID")
            dtPaymentUpload.Columns.Add("VoucherNo")
            dtPaymentUpload.Columns.Add("PaymentEntity")
            dtPaymentUpload.Columns.Add("BankAccName")
            dtPaymentUpload.Columns.Add("StockName")
            dtPaymentUpload.Columns.Add("TrnDesc")
            dtPaymentUpload.Columns.Add("DebittingBankAcc")

            ' Mirror of the table above, with the same columns in the same order; any column
            ' change must be made to both.
            dtPaymentUploadUTF = New DataTable
            dtPaymentUploadUTF.TableName = "dtPaymentUploadUTF"
            dtPaymentUploadUTF.Columns.Add("Select", GetType(Boolean))
            dtPaymentUploadUTF.Columns.Add("qCode")
            dtPaymentUploadUTF.Columns.Add("qName")
            dtPaymentUploadUTF.Columns.Add("IDType")
            dtPaymentUploadUTF.Columns.Add("qID")
            dtPaymentUploadUTF.Columns.Add("qTrnCode")
            dtPaymentUploadUTF.Columns.Add("qBankAcc")
            dtPaymentUploadUTF.Columns.Add("qCPCode")
            dtPaymentUploadUTF.Columns.Add("BICCode")
            dtPaymentUploadUTF.Columns.Add("qCurrencyCode")
            dtPaymentUploadUTF.Columns.Add("Amount", GetType(Decimal))
            dtPaymentUploadUTF.Columns.Add("qGroupID", GetType(Decimal))
            dtPaymentUploadUTF.Columns.Add("PaymentType")
            dtPaymentUploadUTF.Columns.Add("PaymentNo")
            dtPaymentUploadUTF.Columns.Add("PayDate", GetType(Date))
            dtPaymentUploadUTF.Columns.Add("qTranID")
            dtPaymentUploadUTF.Columns.Add("VoucherNo")
            dtPaymentUploadUTF.Columns.Add("PaymentEntity")
            dtPaymentUploadUTF.Columns.Add("BankAccName")
            dtPaymentUploadUTF.Columns.Add("StockName")
            dtPaymentUploadUTF.Columns.Add("TrnDesc")
            dtPaymentUploadUTF.Columns.Add("DebittingBankAcc")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Builds the payment-file pair of tables. Their schema differs from the upload tables: it adds
    ''' status, reference, upload-date and payment-ID columns, and it uses fund and beneficiary
    ''' fields in place of code and name.
    ''' </summary>
    Private Sub CreateTemporaryTable2()
        Try
            dtPaymentFile = New DataTable
            dtPaymentFile.TableName = "dtPaymentFile"
            dtPaymentFile.Columns.Add("Select", GetType(Boolean))
            dtPaymentFile.Columns.Add("qFundCode")
            dtPaymentFile.Columns.Add("BeneficiaryName")
            dtPaymentFile.Columns.Add("IDType")
            dtPaymentFile.Columns.Add("BeneficiaryID")
            dtPaymentFile.Columns.Add("BeneficiaryBankAcc")
            dtPaymentFile.Columns.Add("qTrnCode")
            dtPaymentFile.Columns.Add("qCPCode")
            dtPaymentFile.Columns.Add("BICCode")
            dtPaymentFile.Columns.Add("qCurrencyCode")
            dtPaymentFile.Columns.Add("Amount", GetType(Decimal))
            dtPaymentFile.Columns.Add("PaymentMode")
            dtPaymentFile.Columns.Add("PaymentNo")
            dtPaymentFile.Columns.Add("UploadDate", GetType(Date))
            dtPaymentFile.Columns.Add("PaymentDate", GetType(Date))
            dtPaymentFile.Columns.Add("qTranID")
            dtPaymentFile.Columns.Add("ReferenceNo")
            dtPaymentFile.Columns.Add("Status")
            dtPaymentFile.Columns.Add("PaymentType")
            dtPaymentFile.Columns.Add("PaymentGroupName")
            dtPaymentFile.Columns.Add("BankAccName")
            dtPaymentFile.Columns.Add("qPaymentID")
            dtPaymentFile.Columns.Add("StockName")
            dtPaymentFile.Columns.Add("TrnDesc")
            dtPaymentFile.Columns.Add("DebittingBankAcc")


            dtPaymentFileUTF = New DataTable
            ' The UTF table is given the same TableName as the main file table.
            dtPaymentFileUTF.TableName = "dtPaymentFile"
            dtPaymentFileUTF.Columns.Add("Select", GetType(Boolean))
            dtPaymentFileUTF.Columns.Add("qFundCode")
            dtPaymentFileUTF.Columns.Add("BeneficiaryName")
            dtPaymentFileUTF.Columns.Add("IDType")
            dtPaymentFileUTF.Columns.Add("BeneficiaryID")
            dtPaymentFileUTF.Columns.Add("BeneficiaryBankAcc")
            dtPaymentFileUTF.Columns.Add("qTrnCode")
            dtPaymentFileUTF.Columns.Add("qCPCode")
            dtPaymentFileUTF.Columns.Add("BICCode")
            dtPaymentFileUTF.Columns.Add("qCurrencyCode")
            dtPaymentFileUTF.Columns.Add("Amount", GetType(Decimal))
            dtPaymentFileUTF.Columns.Add("PaymentMode")
            dtPaymentFileUTF.Columns.Add("PaymentNo")
            dtPaymentFileUTF.Columns.Add("UploadDate", GetType(Date))
            dtPaymentFileUTF.Columns.Add("PaymentDate", GetType(Date))
            dtPaymentFileUTF.Columns.Add("qTranID")
            dtPaymentFileUTF.Columns.Add("ReferenceNo")
            dtPaymentFileUTF.Columns.Add("Status")
            dtPaymentFileUTF.Columns.Add("PaymentType")
            dtPaymentFileUTF.Columns.Add("PaymentGroupName")
            dtPaymentFileUTF.Columns.Add("BankAccName")
            dtPaymentFileUTF.Columns.Add("qPaymentID")
            dtPaymentFileUTF.Columns.Add("StockName")
            dtPaymentFileUTF.Columns.Add("TrnDesc")
            dtPaymentFileUTF.Columns.Add("DebittingBankAcc")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
