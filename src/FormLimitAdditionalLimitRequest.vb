' A form for requesting an additional limit for one dealer and compliance asset class. The caller
' passes the two keys through Set_Para before the form loads. Load shows them, and changing the
' type fills in the current limits. Sending writes one pending request row, overwriting an
' existing pending one after confirmation, then emails the alert list and closes. Every handler
' hands exceptions to ExceptionPolicy under "PresentationPolicy" and rethrows only when it returns
' True.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_LimitEngine


Public Class FormLimitAdditionalLimitRequest

    ''' <summary>
    ''' Both keys stay empty unless Set_Para fills them, and Load and the type handler then skip
    ''' their work.
    ''' </summary>
    Private M_ComplianceAssetClass As String = ""
    Private M_UserID As String = ""


    ''' <summary>
    ''' Must run before the form loads, because the Load handler and every later lookup read these
    ''' fields.
    ''' </summary>
    Public Sub Set_Para(ByVal v_sUserID As String, ByVal v_sComplianceAssetClass As String)
        M_UserID = v_sUserID
        M_ComplianceAssetClass = v_sComplianceAssetClass
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()

    End Sub

    Private Sub ApplyUIText()
        Try
            ' The window caption and the title label share one localized string.
            Me.Text = MYLanguage.Str_RequestAdditionalDealerLimit
            LblTitle.Text = MYLanguage.Str_RequestAdditionalDealerLimit

            BtnSendRequest.Text = MYLanguage.Btn_SendRequest
            LblDealer.Text = MYLanguage.Lbl_Dealer
            LblComplianceAssetClass.Text = MYLanguage.Lbl_ComplianceAssetClass
            LblTransactionLimit.Text = MYLanguage.Lbl_TransactionLimit
            LblType.Text = MYLanguage.Lbl_Type
            LblAdditionalLimit.Text = MYLanguage.Lbl_AdditionalLimit

            'Label

            LblAdditionalLimit.Text = MYLanguage.Lbl_AdditionalLimit

            'Tooltips
            BtnSendRequest.SuperTip = GetSuperTips(MYLanguage.Stt_Send, MYLanguage.Stc_SendRequestAdditionalLimit)
            ' Each tooltip pairs a localized title string with its content string.
            TxtAdditionalLimit.SuperTip = GetSuperTips(MYLanguage.Stt_AdditionalLimit, MYLanguage.Stc_AdditionalLimit)
            CmbType.SuperTip = GetSuperTips(MYLanguage.Stt_Type, MYLanguage.Stc_Type)
        Catch ex As Exception
            ' When the policy returns False the exception is swallowed and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else

            End If
        End Try
    End Sub

    ''' <summary>
    ''' Saving happens only if the validation provider passes; the form then closes whether or not
    ''' anything was saved.
    ''' </summary>
    Private Sub BtnSendRequest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSendRequest.Click
        Try

            Dim IsSuccess As Boolean = False
            'Validate
            If dvpSave.Validate Then

                ' The lookup below replaces this empty table, and the insert branch adds its new
                ' row to the returned table.
                Dim oTable As DsProRskMo._FoAAABreachAprTrnDataTable
                oTable = New DsProRskMo._FoAAABreachAprTrnDataTable


                'Start LIMIT BreachADTRN
                oTable = FendarenServices.LimitEngineService.GetBreachAprTrnByAdditionalLimitByDealerByComplianceAssetClassByType(M_UserID, M_ComplianceAssetClass, "DAL", "P", CmbType.EditValue.ToString().Substring(0, 3))
                ' A pending request is matched on user, asset class, "DAL", "P" and the first
                ' three characters of the type; only row 0 is overwritten.
                If oTable.Rows.Count > 0 Then

                    'Open up with Option Yes/No - Yes will Update 
                    If MessageBox.Show("Previous Additional Limit Request (+" & FormatNumber(oTable(0).FaceValue, 2, TriState.False, TriState.UseDefault, TriState.True).ToString & ") are still pending. " & ControlChars.NewLine & "Do you want to overwrite it?", MYLanguage.Str_RecordFound, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        'UPDATE
                        oTable(0).FaceValue = TxtAdditionalLimit.EditValue
                        ' Overwriting restamps the request with the current system time and user,
                        ' so the email shows the new time.
                        oTable(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        oTable(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                        ' The same service call persists both the edited row and the newly added
                        ' row below.
                        FendarenServices.LimitEngineService.UpdateBreachAprTrn(oTable)
                        'Flag
                        IsSuccess = True

                    End If

                Else

                    'INSERT
                    Dim oRow As DsProRskMo._FoAAABreachAprTrnRow
                    ' The returned table had no rows, so after the Add this row is oTable(0),
                    ' which the email code reads.
                    oRow = oTable.New_FoAAABreachAprTrnRow


                    oRow.TradeDate = FendarenServices.UtilityService.GetBoBizDate(0, 0)
                    ' A run number drawn with "BRT" becomes the request ID shown in the email
                    ' subject.
                    oRow.qBreachID = FendarenServices.UtilityService.GetFendarenRunNo("BRT")
                    ' The dealer's user ID goes into qFundCode and the asset class into
                    ' qStockCode.
                    oRow.qFundCode = M_UserID
                    oRow.qStockCode = M_ComplianceAssetClass
                    ' Only three characters are kept, e.g. "ABCDEF" becomes "ABC"; a type shorter
                    ' than three characters throws and reaches the catch.
                    oRow.qProductType = CmbType.EditValue.ToString().Substring(0, 3)
                    oRow.BreachType = "DAL"
                    oRow.Price = 0
                    oRow.ExchangeRate = 0
                    ' Either branch stores the typed amount in FaceValue.
                    oRow.FaceValue = TxtAdditionalLimit.EditValue
                    oRow.ApprovalFlag = "P"
                    oRow.Remarks = ""
                    oRow.ApprovedTime = "01-Jan-3000"
                    oRow.ApprovedBy = "N/A"

                    'Common columns for FoAAA Table
                    oRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    oRow.KeyInBy = SecurityManager.CurrentUser.U_ID

                    oTable.Rows.Add(oRow)

                    FendarenServices.LimitEngineService.UpdateBreachAprTrn(oTable)

                    'Flag
                    IsSuccess = True

                End If
                'END LIMIT BreachADTRN

                'Send Email
                If IsSuccess Then
                    ' oTable(0) is the row just inserted or overwritten, so its ID and amount are
                    ' the values that were saved.
                    Dim sHeader As String = "OnePortfolio - Additional Limit Request ID: " & oTable(0).qBreachID
                    Dim sEmailBody As String = ""

                    ' The amount has two decimals, digit grouping and no leading zero, e.g.
                    ' 1500000 gives "1,500,000.00" and 0.5 gives ".50".
                    sEmailBody = "Request Setting Additional Limit To " & FormatNumber(oTable(0).FaceValue, 2, TriState.False, TriState.UseDefault, TriState.True).ToString & "<BR><BR>"
                    sEmailBody &= "Product Type: " & M_ComplianceAssetClass & " <BR>"
                    sEmailBody &= "Limit Type: " & CmbType.EditValue.ToString & " <BR>"
                    sEmailBody &= "Requested By: " & oTable(0).qFundCode & " <BR>"
                    ' The request time is the KeyInDate stamped in whichever branch ran.
                    sEmailBody &= "Requested Time: " & oTable(0).KeyInDate.ToShortDateString & " " & oTable(0).KeyInDate.ToLongTimeString & " <BR>"

                    SendEmailAlert(sHeader, sEmailBody)

                    ' The confirmation appears only after a save; declining the overwrite closes
                    ' silently.
                    MessageBox.Show(MYLanguage.Str_RequestSentWaitApproval, MYLanguage.Str_Sent, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If


                Me.Close()

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
            End If
        End Try

    End Sub

    Private Sub SendEmailAlert(ByVal sHeader As String, ByVal sEmailBody As String)
        Try
            Dim oTable As RS_SDFCompliance.dsSDFCompliance._Limit_EmailAlertListSdfDataTable
            oTable = New RS_SDFCompliance.dsSDFCompliance._Limit_EmailAlertListSdfDataTable

            ' Recipients are all entries registered for alert type "BR".
            oTable = FendarenServices.SDFComplianceService.Get_Limit_EmailAlertListSdfByAlertType("BR")

            ' MailAddressCollection.Add throws on a malformed address, which stops the send.
            Dim oMailBCC As New System.Net.Mail.MailAddressCollection
            For Count As Integer = 0 To oTable.Rows.Count - 1
                oMailBCC.Add(oTable(Count).Email)
            Next

            ' The addresses go out as one comma-joined string; an empty list gives an empty
            ' string.
            SendMail(String.Join(",", oMailBCC), sHeader, sEmailBody)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
            End If
        End Try
    End Sub

    Private Sub FormLimitAdditionalLimitRequest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Both keys must be non-empty before they are shown.
            If M_UserID.Length > 0 And M_ComplianceAssetClass.Length > 0 Then
                TxtDealer.Text = M_UserID
                TxtComplianceAssetClass.Text = M_ComplianceAssetClass
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
            End If
        End Try
    End Sub

    Private Sub CmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbType.SelectedIndexChanged
        Try
            If M_UserID.Length > 0 And M_ComplianceAssetClass.Length > 0 Then

                'Get EntityLimit - TransactionLimit
                Dim oTable As RS_SDFCompliance.dsSDFCompliance._Limit_TransactionLimitSdfDataTable
                oTable = New RS_SDFCompliance.dsSDFCompliance._Limit_TransactionLimitSdfDataTable


                ' This lookup uses the full type value, unlike the three-character code stored on
                ' the request.
                oTable = FendarenServices.SDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClassType(M_UserID, M_ComplianceAssetClass, CmbType.EditValue.ToString())

                If oTable.Rows.Count > 0 Then
                    ' Both limits are shown as absolute values with no decimals, e.g. -250000
                    ' shows as "250,000".
                    TxtTransactionLimit.Text = FormatNumber(Math.Abs(oTable(0).TransactionLimit).ToString, 0, TriState.False, TriState.UseDefault, TriState.True).ToString
                    ' The additional-limit box starts with the stored value, which the user can
                    ' then edit before sending.
                    TxtAdditionalLimit.Text = FormatNumber(Math.Abs(oTable(0).AdditionalLimit).ToString, 0, TriState.False, TriState.UseDefault, TriState.True).ToString
                Else
                    ' If no limit row exists, both boxes show zero.
                    TxtTransactionLimit.Text = "0"
                    TxtAdditionalLimit.Text = "0"
                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
            End If
        End Try
    End Sub
End Class
