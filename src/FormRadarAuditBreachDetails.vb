' Shows the detail rows of one limit breach and records an approve or reject decision on it. The
' caller must pass the breach ID and product type before the form loads, because Load and
' UpdateApproval both read them. Load fetches the breach detail rows, adds a stock currency to
' each and binds them to the grid. Both buttons confirm with the user, then call UpdateApproval,
' which stamps the approval rows and changes the linked orders, bond, cash or unit trust
' transactions, or the fund's transaction limit, and may email the requester. m_blnDecisionSaved
' is how UpdateApproval tells the buttons whether to report success and close.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_LimitEngine
Imports FendarenServiceRef.RS_SDFCompliance

Public Class FormRadarAuditBreachDetails

    ''' <summary>
    ''' m_strBreachID keys every service lookup in this form. m_strProductType picks the EQT, BND,
    ''' CSH or UTF branch in UpdateApproval; any other value updates only the approval rows.
    ''' </summary>
    Dim m_strBreachID, m_strProductType As String
    ''' <summary>
    ''' Set True at the start of UpdateApproval. Only the bond branch clears it, when no transaction
    ''' is found or the user cancels the back-office prompt.
    ''' </summary>
    Dim m_blnDecisionSaved As Boolean
    ''' <summary>
    ''' Must be called before the form is shown, since Load reads the breach ID to fill the title
    ''' and grid.
    ''' </summary>
    Sub SetBreachID(ByVal v_strBreachID As String)
        Try
            m_strBreachID = v_strBreachID

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The value is compared case-sensitively against the upper-case codes in UpdateApproval, so
    ''' "eqt" would match no product branch.
    ''' </summary>
    Sub SetProductType(ByVal v_strProductType As String)
        Try
            m_strProductType = v_strProductType

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormRadarAuditBreachDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LblTitle.Text = MYLanguage.Str_BreachIDColon & m_strBreachID

            ' This empty table is replaced at once by the service result; only its type matters.
            Dim dtBreachDetail As New RS_LimitEngine.DsProRskMo._FoAAABreachDetailTrnDataTable

            dtBreachDetail = FendarenServices.LimitEngineService.GetBreachDetailByBreachID(m_strBreachID)
            ' The grid has a stock currency column, so the column is added here when the service
            ' table lacks it.
            If Not dtBreachDetail.Columns.Contains("StockCCY") Then
                dtBreachDetail.Columns.Add("StockCCY", GetType(String))
            End If
            ' One currency lookup per row, so load time grows with the number of breach rows.
            For Each dr As RS_LimitEngine.DsProRskMo._FoAAABreachDetailTrnRow In dtBreachDetail.Rows
                dr("StockCCY") = FendarenServices.UtilityService.GetStockCurrency(dr.qStockCode)
            Next
            ' With zero rows the grid keeps its existing data source instead of being bound to an
            ' empty table.
            If dtBreachDetail.Rows.Count > 0 Then
                gcBreachDetail.DataSource = dtBreachDetail
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnReject_Click(sender As Object, e As EventArgs) Handles btnReject.Click
        Try
            ' The validation provider must pass before the user is even asked to confirm.
            If (dvpBreach.Validate) Then
                If MessageBox.Show(MYLanguage.Str_ConfirmRejectThisBreachRequest, MYLanguage.Str_Confirm, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' UpdateApproval handles its own exceptions, so this message and Close run
                    ' whenever the policy does not rethrow, unless UpdateApproval left without saving.
                    UpdateApproval("No")
                    If m_blnDecisionSaved Then
                        MessageBox.Show(MYLanguage.Str_BreachRequestRejected, MYLanguage.Str_Rejected, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnApprove_Click(sender As Object, e As EventArgs) Handles btnApprove.Click
        Try
            If (dvpBreach.Validate) Then
                If MessageBox.Show(MYLanguage.Str_ConfirmApproveThisBreachRequest, MYLanguage.Str_Confirm, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' Same flow as Reject, passing "Yes" so the approval flag becomes "A".
                    UpdateApproval("Yes")
                    If m_blnDecisionSaved Then
                        MessageBox.Show(MYLanguage.Str_BreachRequestApproved, MYLanguage.Str_Approved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' ApplyUIText must follow InitializeComponent, because the labels, buttons and grid columns it
    ''' sets exist only after that call.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub

    ''' <summary>
    ''' Runs once from the constructor, so all captions and tooltips take the language strings
    ''' current at construction.
    ''' </summary>
    Private Sub ApplyUIText()
        lblRemarks.Text = MYLanguage.Lbl_Remarks

        btnApprove.Text = MYLanguage.Btn_Approve
        btnReject.Text = MYLanguage.Btn_Reject

        Me.Text = MYLanguage.Str_BreachDetails

        gvColBreachID.Caption = MYLanguage.Col_BreachID
        gvColStockCode.Caption = MYLanguage.Col_StockCode
        gvStockCurrency.Caption = MYLanguage.Col_StockCurrency
        gvColLimitType.Caption = MYLanguage.Col_LimitType
        gvColAttribute.Caption = MYLanguage.Col_Attribute
        gvColRuleMax.Caption = MYLanguage.Col_RuleMax
        gvColTotalUsed.Caption = MYLanguage.Col_TotalOrderUsed

        mmRemarks.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Remarks, MYLanguage.Stc_RemarksApproval)
        btnApprove.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ConfirmApprove, MYLanguage.Stc_ConfirmApprove)
        btnReject.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ConfirmReject, MYLanguage.Stc_ConfirmReject)
    End Sub

    ''' <summary>
    ''' Any result other than "YES" (checked case-insensitively) counts as a rejection, e.g. "No"
    ''' gives flag "R".
    ''' </summary>
    Private Sub UpdateApproval(ByVal v_strResult As String)
        Try
            Dim strApprovalFlag As String
            Dim strTradeBlockUpload, strTradeBlockBOUpload As String
            Dim strKeyInUserID, strKeyInUserEmail As String
            strTradeBlockUpload = ""
            strKeyInUserID = ""
            strKeyInUserEmail = ""
            ' Starts True so that only the explicit bond exit paths below can stop the caller from
            ' showing success and closing.
            m_blnDecisionSaved = True

            Dim dtBreachApr As New RS_LimitEngine.DsProRskMo._FoAAABreachAprTrnDataTable
            Dim dtProdBreach As New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
            Dim dtProdBondBreach As New RS_RadarBond.dsProBndFo.FoBndPositionTrnDataTable
            Dim dtOrderData As New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
            Dim dtCashData As New RS_RadarCash.DsProCshFo.FoCshPositionTrnDataTable
            Dim dtUTFData As New RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnDataTable

            dtBreachApr = FendarenServices.LimitEngineService.GetBreachAprTrnByBreachID(m_strBreachID)
            If v_strResult.ToUpper = "YES" Then
                strApprovalFlag = "A"
            Else
                strApprovalFlag = "R"
            End If

            ' The requester's user ID and email come from the first approval row; with no rows
            ' both stay empty and no approval row is stamped.
            If dtBreachApr.Rows.Count > 0 Then
                strKeyInUserID = dtBreachApr(0).KeyInBy
                strKeyInUserEmail = FendarenServices.UtilityService.GetDesc("Email", "_User", "U_ID", dtBreachApr(0).KeyInBy, "")
                ' Every approval row for this breach gets the same flag, time, approver and
                ' remarks, taken from the memo box.
                For i As Integer = 0 To dtBreachApr.Rows.Count - 1
                    dtBreachApr(i).ApprovalFlag = strApprovalFlag
                    dtBreachApr(i).ApprovedTime = FendarenServices.UtilityService.g_dtSysNow()
                    dtBreachApr(i).ApprovedBy = SecurityManager.CurrentUser.U_ID
                    dtBreachApr(i).Remarks = mmRemarks.Text
                Next
            End If

            ' DAL breaches change the fund's transaction limit instead of linked orders, and this
            ' branch changes the limit only on approval.
            If dtBreachApr(0).BreachType = "DAL" Then
                ' A rejected DAL breach leaves the limit alone and only saves the approval rows.
                If strApprovalFlag = "A" Then
                    Dim dtLimitTransTotal As New DsSDFCompliance._Limit_TransactionLimitSdfDataTable
                    dtLimitTransTotal = FendarenServices.SDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClass(dtBreachApr(0).qFundCode.ToString, dtBreachApr(0).qStockCode.ToString)
                    ' The first matching limit row gets its additional limit set to the breach's
                    ' face value.
                    If dtLimitTransTotal.Rows.Count > 0 Then
                        dtLimitTransTotal(0).AdditionalLimit = CDbl(dtBreachApr(0).FaceValue)
                    End If
                    FendarenServices.SDFComplianceService.Update_Limit_TransactionLimit(dtLimitTransTotal)
                End If
                FendarenServices.LimitEngineService.UpdateBreachAprTrn(dtBreachApr)
            Else
                If m_strProductType = "EQT" Then
                    ' ORD and ALO breaches map approval to different upload codes (A and F), while
                    ' rejection gives C for both. Any other breach type leaves dtProdBreach empty,
                    ' so no orders change.
                    If dtBreachApr(0).BreachType = "ORD" Then
                        dtProdBreach = FendarenServices.RadarStockService.GetFoEqtOrderByOrderBreachID(m_strBreachID)
                        If v_strResult.ToUpper = "YES" Then
                            strTradeBlockUpload = "A"
                        Else
                            strTradeBlockUpload = "C"
                        End If
                    ElseIf dtBreachApr(0).BreachType = "ALO" Then
                        dtProdBreach = FendarenServices.RadarStockService.GetFoEqtOrderByAlloBreachID(m_strBreachID)
                        If v_strResult.ToUpper = "YES" Then
                            strTradeBlockUpload = "F"
                        Else
                            strTradeBlockUpload = "C"
                        End If
                    End If

                    If dtProdBreach.Rows.Count > 0 Then
                        ' Every order in the first breach order's order group gets the new code,
                        ' not just the breach order.
                        dtOrderData = FendarenServices.RadarStockService.GetFoEqtOrderDataByOrdGrpID(dtProdBreach(0).OrderGrpID)
                        If dtOrderData.Rows.Count > 0 Then
                            For i As Integer = 0 To dtOrderData.Rows.Count - 1
                                dtOrderData(i).Uploaded = strTradeBlockUpload
                            Next
                        End If
                    End If
                ElseIf m_strProductType = "BND" Then
                    ' Bond breaches act on one transaction, whose current upload status decides
                    ' the new status, e.g. "OB" approved gives "OA" and rejected gives "OC".
                    dtProdBondBreach = FendarenServices.RadarBondService.GetFoBndTranByBreachID(m_strBreachID)
                    If dtProdBondBreach.Rows.Count < 1 Then
                        MsgBox("No record found, please inform administrator", MsgBoxStyle.OkOnly, "Error")
                        m_blnDecisionSaved = False
                        ' Leaving here skips every save, approval rows included, and the cleared
                        ' flag keeps the form open.
                        Exit Sub
                    End If
                    Select Case dtProdBondBreach(0).Uploaded
                        Case "AB"
                            If v_strResult.ToUpper = "YES" Then
                                strTradeBlockBOUpload = "AA"
                            Else
                                strTradeBlockBOUpload = "AC"
                            End If
                        Case "BB"
                            If v_strResult.ToUpper = "YES" Then
                                strTradeBlockBOUpload = "BF"
                            Else
                                strTradeBlockBOUpload = "BC"
                            End If
                        Case "OB"
                            If v_strResult.ToUpper = "YES" Then
                                strTradeBlockBOUpload = "OA"
                            Else
                                strTradeBlockBOUpload = "OC"
                            End If
                        ' An unknown current status maps to "X" whether the breach was approved or
                        ' rejected.
                        Case Else
                            strTradeBlockBOUpload = "X"
                    End Select
                    ' Only an approved "BB" status, which becomes "BF", asks for a further
                    ' OK/Cancel. Cancel leaves before anything is saved.
                    If strTradeBlockBOUpload = "BF" Then
                        If MsgBox(MYLanguage.Str_BackOfficeTransactionDetected, MsgBoxStyle.OkCancel, MYLanguage.Str_BackOfficeTransaction) = MsgBoxResult.Cancel Then
                            m_blnDecisionSaved = False
                            Exit Sub
                        End If
                    End If
                    ' The bond status is sent right away, using only the first transaction's ID,
                    ' before the approval rows are saved below.
                    FendarenServices.RadarBondService.UploadBoBndbyTranID(dtProdBondBreach(0).qBndTrnID, strTradeBlockBOUpload)
                ElseIf m_strProductType = "CSH" Then
                    dtCashData = FendarenServices.RadarCashService.GetFoCshTranByBreachID(m_strBreachID)
                    ' Every cash transaction linked to the breach gets "F" on approval or "C" on
                    ' rejection.
                    For i As Integer = 0 To dtCashData.Rows.Count - 1
                        If v_strResult.ToUpper = "YES" Then
                            dtCashData(i).Uploaded = "F"
                        Else
                            dtCashData(i).Uploaded = "C"
                        End If
                    Next
                ElseIf m_strProductType = "UTF" Then
                    dtUTFData = FendarenServices.RadarUTFService.GetFOUTFTrnByBreachID(m_strBreachID)
                    ' Every unit trust transaction gets "AA" on approval or "AX" on rejection.
                    For i As Integer = 0 To dtUTFData.Rows.Count - 1
                        If v_strResult.ToUpper = "YES" Then
                            dtUTFData(i).Uploaded = "AA"
                        Else
                            dtUTFData(i).Uploaded = "AX"
                        End If
                    Next
                End If
                ' Approval rows are saved first, then the product rows changed above. BND is
                ' absent here because its change was already sent.
                FendarenServices.LimitEngineService.UpdateBreachAprTrn(dtBreachApr)
                If m_strProductType = "EQT" Then
                    FendarenServices.RadarStockService.UpdateFoEqtPositionTrn(dtOrderData)
                ElseIf m_strProductType = "CSH" Then
                    FendarenServices.RadarCashService.UpdateFoCshPositionTrn(dtCashData)
                ElseIf m_strProductType = "UTF" Then
                    FendarenServices.RadarUTFService.UpdateFoUTFPositionTrn(dtUTFData)
                End If
            End If

            ' Notification depends on a company setting, and the result is used directly as a
            ' Boolean.
            If FendarenServices.UtilityService.GetCompanySetting("BreachRequestEmailNotification") Then
                ' An address longer than six characters counts as present. An empty address,
                ' including when there are no approval rows, falls to the manual-notice message.
                If strKeyInUserEmail.Length > 6 Then
                    Dim strMailSubject, strMailBody As String

                    ' Subject and body are built from the first approval row, with <BR> tags for
                    ' line breaks. The time is shown as short date plus long time in the current
                    ' culture.
                    If strApprovalFlag = "A" Then
                        strMailSubject = "OnePortfolio - APPROVED: Approval Request: " + dtBreachApr(0).qBreachID
                        strMailBody = "Your approval request with ID " + dtBreachApr(0).qBreachID + " has been APPROVED<BR><BR>"
                        strMailBody = strMailBody + "Approved By: " + dtBreachApr(0).ApprovedBy + " <BR>"
                        strMailBody = strMailBody + "Approved Time: " + dtBreachApr(0).ApprovedTime.ToShortDateString() + " " + dtBreachApr(0).ApprovedTime.ToLongTimeString() + " <BR>"
                        strMailBody = strMailBody + "Comment: " + dtBreachApr(0).Remarks
                    Else
                        strMailSubject = "OnePortfolio - REJECTED: Approval Request: " + dtBreachApr(0).qBreachID
                        strMailBody = "Your approval request with ID " + dtBreachApr(0).qBreachID + " has been REJECTED<BR><BR>"
                        strMailBody = strMailBody + "Rejected By: " + dtBreachApr(0).ApprovedBy + " <BR>"
                        strMailBody = strMailBody + "Rejected Time: " + dtBreachApr(0).ApprovedTime.ToShortDateString() + " " + dtBreachApr(0).ApprovedTime.ToLongTimeString() + " <BR>"
                        strMailBody = strMailBody + "Comment: " + dtBreachApr(0).Remarks
                    End If
                    ' Sent only to the requester's address found from the first approval row's
                    ' KeyInBy user.
                    SendMail(strKeyInUserEmail, strMailSubject, strMailBody)

                Else
                    ' Names the requester's user ID so the approver can tell them the result by
                    ' hand.
                    MessageBox.Show("Approval requester's email not found. " & vbCrLf & _
                                    "Hence system was unable to contact the requester for the approval result." & vbCrLf & _
                                    "Kindly inform " + strKeyInUserID + " manually for the approval result.", MYLanguage.Str_EmailAddressNotFound, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

End Class
