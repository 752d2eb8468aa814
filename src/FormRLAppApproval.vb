' A DevExpress dialog that loads one loan application for approval, lets the user edit its master
' terms and saves them. The caller passes the account code and mode through SetLoanAccCode before
' the form loads. The Load event then fills the controls either from an existing master record or,
' if none exists, from the application details with business-date defaults. Save checks the
' validation provider, writes the master row and sets the application's status to "A" in one
' service call. Several combos store their selected index rather than their text, so the order of
' their items matters, and the benchmark list is fetched only on demand.
Imports FendarenCommonLib.Global_Variables
Imports DevExpress.XtraEditors

Imports FendarenServiceRef
Imports DevExpress.XtraEditors.Controls

Public Class FormRLAppApproval
    Private m_sLoanAccCode As String = ""
    ''' <summary>
    ''' Only the value "N" is tested: it chooses the approval message on save and makes the first
    ''' payment date copy into the last payment date.
    ''' </summary>
    Private sMode As String = ""
    ''' <summary>
    ''' Fetched once, when the form is built; it seeds every date picker when no master record
    ''' exists yet.
    ''' </summary>
    Private dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Filled only when loading falls back to the application details, so maturity-date
    ''' recalculation stays off while an existing master record is being edited.
    ''' </summary>
    Private sCountryCal As String = ""

    ''' <summary>
    ''' Must be called before the form is shown, because the Load event reads m_sLoanAccCode and
    ''' throws when it is still empty.
    ''' </summary>
    Public Sub SetLoanAccCode(ByVal v_sLoanAccCode As String, ByVal v_sMode As String)
        Try
            m_sLoanAccCode = v_sLoanAccCode
            sMode = v_sMode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Public Sub New()
        InitializeComponent()

        ' Both events route to LoadCMB, so the benchmark list is queried only when the user opens
        ' or types into the combo.
        AddHandler cmbBenchmark.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbBenchmark.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ApplyUIText()

        Me.StartPosition = FormStartPosition.CenterScreen

    End Sub

    ''' <summary>
    ''' Item order in these combos is part of the stored data. Payment structure and interest type
    ''' are saved as raw indexes, and the frequency indexes map to codes in GetCalcFreq, so
    ''' reordering or inserting items changes what records mean.
    ''' </summary>
    Private Sub ApplyUIText()
        Dim ML As FendarenMultilingual.Class_EN_US = MainMdl.MYLanguage
        lgcBasicInfo.Text = ML.Hdr_LoanBasicInfo
        lgcDateInfo.Text = ML.Hdr_DateInfo
        lgcApprovalInfo.Text = ML.Hdr_LoanAmtInfo

        lgcRemarks.Text = ML.Stt_OtherTerm
        Me.Text = "Loan Appication Approval"

        lblAccCode.Text = ML.Lbl_LoanAccCode
        lblLoanName.Text = ML.Lbl_LoanName
        lblLoanType.Text = ML.Lbl_LoanType
        lblOthLoanType.Text = ML.Lbl_OtherPlsSpecify
        lblLoanNature.Text = ML.Lbl_LoanNature
        lblLoanStructure.Text = ML.Lbl_LoanStructure
        lblLoanKind.Text = ML.Lbl_LoanKind
        lblLoanCallable.Text = ML.Lbl_LoanCallable

        lblCommencementDate.Text = ML.Lbl_CommencementDate
        lblLastPymtDate.Text = ML.Lbl_LastPymtDate
        lblNextPymtDate.Text = ML.Lbl_NextPymtDate
        lblFirstPymtDate.Text = ML.Lbl_FirstPymtDate
        lblMaturityDate.Text = ML.Lbl_MaturityDate
        lblConstEndDate.Text = ML.Lbl_ConstEndDate
        lblIntAccrualDate.Text = ML.Lbl_IntAccrualDate

        lblAuthorizedAmt.Text = ML.Lbl_AuthorizedAmt
        lblIntRate.Text = ML.Lbl_InterestRate
        lblAmortisationPeriod.Text = ML.Lbl_AmortPeriod
        lblIntCmpdFreq.Text = ML.Lbl_IntCmpdFreq
        lblPymtAmt.Text = ML.Lbl_PymtAmt
        lblPymtFreq.Text = ML.Lbl_PymtFreq
        lblPymtStructure.Text = ML.Lbl_PymtStructure

        lblOtherTerms.Text = ML.Lbl_OtherTerm

        lblLoanTerm.Text = ML.Lbl_LoanTerm
        lblIntPlus.Text = "Interest Plus:"
        lblIntType.Text = "Interest Type:"
        lblBenchmark.Text = ML.Lbl_BenchMark


        btnSave.Text = ML.Btn_Save
        btnCancel.Text = ML.Btn_Cancel

        ' LoadLoanAccForApproval and SaveApp compare EditValue with the literal "Other", so the
        ' free-text path depends on that exact text.
        cmbLoanType.Properties.Items.Add(ML.Stt_Islamic)
        cmbLoanType.Properties.Items.Add(ML.Str_Conventional)
        cmbLoanType.Properties.Items.Add(ML.Hdr_Other)

        cmbLoanNature.Properties.Items.Add(ML.Str_Syndication)
        cmbLoanNature.Properties.Items.Add(ML.Str_PFI)

        cmbPymtStructure.Properties.Items.Add(ML.Str_None)
        cmbPymtStructure.Properties.Items.Add("Fixed Principal")
        cmbPymtStructure.Properties.Items.Add("Principal & Interest")
        cmbPymtStructure.Properties.Items.Add("Scheduled Principal")

        cmbIntCmpdFreq.Properties.Items.Add(ML.Str_Daily)
        cmbIntCmpdFreq.Properties.Items.Add(ML.Str_Weekly)
        cmbIntCmpdFreq.Properties.Items.Add(ML.Str_Monthly)
        cmbIntCmpdFreq.Properties.Items.Add(ML.Str_Quarterly)
        cmbIntCmpdFreq.Properties.Items.Add(ML.Str_SemiAnnually)
        cmbIntCmpdFreq.Properties.Items.Add(ML.Str_Annually)
        ' None sits at index 6, which GetCalcFreq turns into "N"; the payment frequency combo has
        ' no such item and gets "N" only when nothing is selected.
        cmbIntCmpdFreq.Properties.Items.Add(ML.Str_None)


        cmbPymtFreq.Properties.Items.Add(ML.Str_Daily)
        cmbPymtFreq.Properties.Items.Add(ML.Str_Weekly)
        cmbPymtFreq.Properties.Items.Add(ML.Str_Monthly)
        cmbPymtFreq.Properties.Items.Add(ML.Str_Quarterly)
        cmbPymtFreq.Properties.Items.Add(ML.Str_SemiAnnually)
        cmbPymtFreq.Properties.Items.Add(ML.Str_Annually)

        ' No at index 0 and Yes at index 1 match If(LoanCallable, 1, 0) on load and the raw index
        ' written on save.
        cmbLoanCallable.Properties.Items.Add(ML.Str_No)
        cmbLoanCallable.Properties.Items.Add(ML.Str_Yes)

        ' Floating is index 2, the only index that enables the benchmark combo in
        ' cmbIntType_SelectedIndexChanged.
        cmbIntType.Properties.Items.Add(ML.Str_None)
        cmbIntType.Properties.Items.Add(ML.Str_Fixed)
        cmbIntType.Properties.Items.Add(ML.Str_Floating)
        cmbIntType.Properties.Items.Add(ML.Str_Adjustable)

        ML = Nothing
    End Sub

    ''' <summary>
    ''' Prefers the approved master record. When that lookup does not return exactly one row, it
    ''' falls back to the raw application details, and zero or several rows there throw an error
    ''' naming the account code.
    ''' </summary>
    Private Sub LoadLoanAccForApproval()

        If m_sLoanAccCode <> "" Then
            Dim dtLonAppMst As New RS_RadarLoan.DSProLonBo.BoLonApplicationMstSdfDataTable
            Dim drLonAppMst As RS_RadarLoan.DSProLonBo.BoLonApplicationMstSdfRow
            Dim dtLoanApp As New RS_RadarLoan.DSProLonBo.BoLonApplicationSdfDataTable
            Dim drLoanApp As RS_RadarLoan.DSProLonBo.BoLonApplicationSdfRow

            dtLonAppMst = FendarenServices.RadarLoanService.GetLoanAppMstByAccCode(m_sLoanAccCode)
            ' Exactly one row is required, so a duplicate master record is treated like a missing
            ' one and the details path is taken.
            If dtLonAppMst.Rows.Count = 1 Then
                drLonAppMst = dtLonAppMst.Rows(0)
                txtLoanAccCode.Text = drLonAppMst.qLoanAccCode
                ' An "Other" type is stored as "Other-" plus the free text (see SaveApp). All
                ' text after the first hyphen fills the free-text box.
                If Strings.Left(drLonAppMst.LoanType, 5) = "Other" Then
                    cmbLoanType.EditValue = "Other"
                    txtOthLoanType.Text = drLonAppMst.LoanType.Split(New Char() {"-"c}, 2)(1)
                Else
                    cmbLoanType.EditValue = drLonAppMst.LoanType
                End If

                cmbLoanNature.Text = drLonAppMst.LoanNature
                cmbLoanCallable.SelectedIndex = If(drLonAppMst.LoanCallable, 1, 0)
                dtpContEndDate.EditValue = drLonAppMst.ConstEndDate
                txtAmortisationPeriod.Text = drLonAppMst.AmortPeriod
                txtLoanKind.Text = drLonAppMst.LoanKind
                txtLoanName.Text = drLonAppMst.LoanName
                txtLoanStructure.Text = drLonAppMst.LoanStructure
                dtpCommencementDate.EditValue = drLonAppMst.CommencementDate
                dtpFirstPymtDate.EditValue = drLonAppMst.FirstPymtDate
                dtpIntAccrualDate.EditValue = drLonAppMst.IntAccrualDate
                dtpLastPymtDate.EditValue = drLonAppMst.LastPymtDate
                dtpNextPymtDate.EditValue = drLonAppMst.NextPymtDate
                dtpMaturityDate.EditValue = drLonAppMst.MaturityDate
                calcIntRate.Value = drLonAppMst.IntRate
                ' The stored code is turned into an index by the service, while saving uses the
                ' local GetCalcFreq, so the two mappings must agree.
                cmbPymtFreq.SelectedIndex = GetFreqSelectedIndex(drLonAppMst.PymtFreq)
                cmbPymtStructure.SelectedIndex = drLonAppMst.PymtStructure
                cmbIntCmpdFreq.SelectedIndex = GetFreqSelectedIndex(drLonAppMst.IntCmpdFreq)
                txtLoanTerm.Text = drLonAppMst.LoanTerm
                calcPymtAmt.Value = drLonAppMst.PymtAmt
                mmOtherTerms.Text = drLonAppMst.OtherTerms
                calcAuthorizedAmt.Value = drLonAppMst.AuthorizedAmt
                calcIntPlus.Value = drLonAppMst.IntPlus
                ' Setting the interest type raises cmbIntType_SelectedIndexChanged, which resets
                ' the benchmark to "" or "N/A"; the stored benchmark must therefore be applied
                ' after this line.
                cmbIntType.SelectedIndex = drLonAppMst.IntType
                cmbBenchmark.SetMyValue(drLonAppMst.qBenchmarkCode)
                drLonAppMst = Nothing
            Else
                dtLoanApp = FendarenServices.RadarLoanService.GetLoanAppDetails(m_sLoanAccCode)
                If dtLoanApp.Rows.Count = 1 Then
                    drLoanApp = dtLoanApp.Rows(0)
                    txtLoanAccCode.Text = drLoanApp.qLoanAccCode

                    If Strings.Left(drLoanApp.LoanType, 5) = "Other" Then
                        cmbLoanType.EditValue = "Other"
                        ' Same split as above: a stored "Other-Bridge-Term" shows "Other" in the
                        ' combo and "Bridge-Term" in the box.
                        txtOthLoanType.Text = drLoanApp.LoanType.Split(New Char() {"-"c}, 2)(1)
                    Else
                        cmbLoanType.EditValue = drLoanApp.LoanType
                    End If

                    cmbLoanNature.Text = drLoanApp.LoanNature
                    cmbLoanCallable.SelectedIndex = If(drLoanApp.LoanCallable, 1, 0)
                    dtpContEndDate.EditValue = drLoanApp.ConstEndDate
                    txtAmortisationPeriod.Text = drLoanApp.AmortPeriod
                    ' The proposed amount from the application becomes the starting authorized
                    ' amount.
                    calcAuthorizedAmt.Value = drLoanApp.ProposedLoanAmt

                    ' Assigned before the date pickers below, so their change handlers can already
                    ' use the calendar for maturity recalculation.
                    sCountryCal = drLoanApp.qCountryCal

                    drLoanApp = Nothing

                    txtLoanKind.Text = ""
                    txtLoanName.Text = ""
                    txtLoanStructure.Text = ""
                    ' These assignments raise the date change handlers. Maturity is assigned after
                    ' the first and last payment dates, so it ends up as the business date
                    ' whatever those handlers computed.
                    dtpCommencementDate.EditValue = dtBizDate
                    dtpFirstPymtDate.EditValue = dtBizDate
                    dtpIntAccrualDate.EditValue = dtBizDate
                    dtpLastPymtDate.EditValue = dtBizDate
                    dtpNextPymtDate.EditValue = dtBizDate
                    dtpMaturityDate.EditValue = dtBizDate
                    calcIntRate.Value = 0
                    cmbPymtFreq.SelectedIndex = -1
                    cmbPymtStructure.SelectedIndex = -1
                    cmbIntCmpdFreq.SelectedIndex = -1
                    txtLoanTerm.Text = ""
                    calcPymtAmt.Value = 0
                    mmOtherTerms.Text = ""
                    ' An index of -1 makes the interest type handler disable the benchmark and set
                    ' it to "N/A"; the next line then overwrites that with "".
                    cmbIntType.SelectedIndex = -1
                    calcIntPlus.Value = 0
                    cmbBenchmark.SetMyValue("")


                Else
                    Throw New Exception(MYLanguage.Str_GetLoanAppFail & m_sLoanAccCode & "!")
                End If

            End If

        Else
            Throw New Exception(MYLanguage.Str_GetLoanAppFail & m_sLoanAccCode & "!")
        End If

    End Sub

    ''' <summary>
    ''' save loan application
    ''' </summary>
    Private Sub SaveApp()
        ' Looks up by the code in the textbox, not m_sLoanAccCode, then updates the existing
        ' master row or builds a new one. Both tables go to UpdateLonAppMst together, and the form
        ' closes only when that call returns True.
        Dim dtLonAppMst As New RS_RadarLoan.DSProLonBo.BoLonApplicationMstSdfDataTable
        Dim drLonAppMst As RS_RadarLoan.DSProLonBo.BoLonApplicationMstSdfRow
        Dim dtLoanApp As New RS_RadarLoan.DSProLonBo.BoLonApplicationSdfDataTable
        Dim bNew As Boolean

        dtLonAppMst = FendarenServices.RadarLoanService.GetLoanAppMstByAccCode(txtLoanAccCode.Text)

        If dtLonAppMst.Rows.Count = 1 Then
            drLonAppMst = dtLonAppMst.Rows(0)
            bNew = False
        Else
            ' The new row is attached to the table only after every column has been filled.
            drLonAppMst = dtLonAppMst.NewBoLonApplicationMstSdfRow
            drLonAppMst.qLoanAccCode = txtLoanAccCode.Text
            bNew = True
        End If

        With drLonAppMst
            .LoanKind = txtLoanKind.Text
            ' Stored as "Other-" plus the free text; for example, "Other" with "Bridge" becomes
            ' "Other-Bridge".
            If cmbLoanType.EditValue = "Other" Then
                .LoanType = cmbLoanType.EditValue & "-" & txtOthLoanType.Text
            Else
                .LoanType = cmbLoanType.EditValue
            End If
            .LoanName = txtLoanName.Text
            .LoanStructure = txtLoanStructure.Text
            .LoanNature = cmbLoanNature.EditValue
            ' Saves index 1 for Yes and 0 for No, the reverse of the If(...,1,0) used when
            ' loading.
            .LoanCallable = cmbLoanCallable.SelectedIndex
            .CommencementDate = dtpCommencementDate.EditValue
            .IntAccrualDate = dtpIntAccrualDate.EditValue
            .FirstPymtDate = dtpFirstPymtDate.EditValue
            .LastPymtDate = dtpLastPymtDate.EditValue
            .NextPymtDate = dtpNextPymtDate.EditValue
            .MaturityDate = dtpMaturityDate.EditValue
            .ConstEndDate = dtpContEndDate.EditValue
            .AuthorizedAmt = calcAuthorizedAmt.Value
            .IntRate = calcIntRate.Value
            .IntPlus = calcIntPlus.Value
            .IntType = cmbIntType.SelectedIndex
            ' Holds "N/A" whenever the interest type is not Floating, because the interest type
            ' handler forces that value.
            .qBenchmarkCode = cmbBenchmark.EditValue
            .LoanTerm = txtLoanTerm.Text
            .AmortPeriod = txtAmortisationPeriod.Text
            .PymtStructure = cmbPymtStructure.SelectedIndex
            .PymtAmt = calcPymtAmt.Value
            ' An unselected combo has index -1, which GetCalcFreq turns into "N".
            .IntCmpdFreq = GetCalcFreq(cmbIntCmpdFreq)
            .PymtFreq = GetCalcFreq(cmbPymtFreq)
            .OtherTerms = mmOtherTerms.Text
            ' The user and timestamp are overwritten on every save, whether the row is new or
            ' existing.
            .KeyInBy = SecurityManager.CurrentUser.U_ID
            .KeyInDate = Date.Now
            If bNew Then dtLonAppMst.Rows.Add(drLonAppMst)
        End With

        dtLoanApp = FendarenServices.RadarLoanService.GetLoanAppDetails(txtLoanAccCode.Text)
        If dtLoanApp.Rows.Count = 1 Then
            ' The status change is held in the details table and sent with the master table in the
            ' call below.
            dtLoanApp(0).Status = "A"
        Else
            Throw New Exception(MYLanguage.Str_GetLoanAppFail & m_sLoanAccCode & "!")
        End If

        If FendarenServices.RadarLoanService.UpdateLonAppMst(dtLoanApp, dtLonAppMst) = True Then
            ' Mode "N" shows the approval message with the account code; any other mode shows a
            ' plain save confirmation.
            MessageBox.Show(IIf(sMode = "N", String.Format(MYLanguage.Str_LoanApproved, m_sLoanAccCode), "Record Saved"), _
                            IIf(sMode = "N", MYLanguage.Hdr_LoanApproval, "Edit Loan Application Master"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Reads selectedindex through late binding, so any combo can be passed in. Indexes 0 to 6 map
    ''' to D, W, M, Q, SA, A and N; anything else, including -1, keeps the default "N". For example,
    ''' Monthly at index 2 gives "M".
    ''' </summary>
    Private Function GetCalcFreq(ByVal sender As Object) As String
        Dim sTmp As String = "N"
        Select Case sender.selectedindex
            Case 0
                sTmp = "D"
            Case 1
                sTmp = "W"
            Case 2
                sTmp = "M"
            Case 3
                sTmp = "Q"
            Case 4
                sTmp = "SA"
            Case 5
                sTmp = "A"
            Case 6
                sTmp = "N"
        End Select


        Return sTmp
    End Function
    Private Function GetFreqSelectedIndex(ByVal v_sCalcFreq As String) As Integer

        ' The inverse of GetCalcFreq, resolved by the service rather than locally.
        Dim iSelectedIndex As Integer = FendarenServices.RadarLoanService.GetFreqSelectedIndex(v_sCalcFreq)
        Return iSelectedIndex
    End Function

    ''' <summary>
    ''' Any error from loading, such as an unknown account code, goes to the "PresentationPolicy"
    ''' handler and is rethrown only when the policy asks for it.
    ''' </summary>
    Private Sub FormRLAppApproval_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.CenterToScreen()
            LoadLoanAccForApproval()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The free-text loan type box is editable and focused only while "Other" is chosen; otherwise
    ''' it is disabled and greyed out.
    ''' </summary>
    Private Sub cmbLoanType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLoanType.SelectedIndexChanged
        Try
            If sender.editvalue = "Other" Then
                txtOthLoanType.Enabled = True
                txtOthLoanType.Focus()
                txtOthLoanType.BackColor = Color.White
            Else
                txtOthLoanType.Enabled = False
                txtOthLoanType.BackColor = Color.WhiteSmoke
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' SaveApp runs only when the validation provider passes; its exceptions, such as missing
    ''' application details, go to the exception policy.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If dvpLoanApp.Validate = True Then
                SaveApp()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the data by the control's upper-cased name, and only the benchmark combo is handled.
    ''' A key of Nothing fetches the whole benchmark list; typed text narrows it. The two columns
    ''' get headers from the language class and widths of 100 and 250.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBBENCHMARK"
                Dim dsData As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

                dsData = FendarenServices.UtilityService.GetLookUpData("qBenchmarkCode|Description", "aaAAABenchmarkSdf", v_sKey, Nothing, Nothing, Nothing)

                SetCMB(v_ObjCmb, dsData, "qBenchmarkCode|Description", MYLanguage.Col_Benchmark & "|" & MYLanguage.Col_Description, "100|250", 0, 0)

        End Select

    End Sub

    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The ellipsis button reloads the full, unfiltered list every time before opening the
            ' popup.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)

                sender.ShowPopup()

            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                Select Case UCase(sender.Name)
                    Case "CMBBENCHMARK"
                End Select

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Raised when typed text is not among the current items. The text is used as the lookup key
    ''' and the popup reopens with the filtered results; empty text does nothing.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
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
    ''' Only Floating (index 2) enables the benchmark and clears it for a new choice. Every other
    ''' index, including -1, locks the combo at "N/A", which SaveApp then stores.
    ''' </summary>
    Private Sub cmbIntType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIntType.SelectedIndexChanged
        If cmbIntType.SelectedIndex = 2 Then
            cmbBenchmark.Enabled = True
            cmbBenchmark.SetMyValue("")
        Else
            cmbBenchmark.Enabled = False
            cmbBenchmark.SetMyValue("N/A")
        End If


    End Sub

    ''' <summary>
    ''' In mode "N" the last payment date follows the first, and that change triggers the maturity
    ''' recalculation below.
    ''' </summary>
    Private Sub dtpFirstPymtDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpFirstPymtDate.EditValueChanged
        If sMode = "N" Then
            dtpLastPymtDate.EditValue = dtpFirstPymtDate.EditValue
        End If

    End Sub

    ''' <summary>
    ''' Runs only when both the amortisation period and the country calendar are set. Maturity is
    ''' the first payment date (not the last) plus the period in whole years, moved by GetWorkDay
    ''' against that calendar; a period of 5 adds five years before the adjustment.
    ''' </summary>
    Private Sub dtpLastPymtDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpLastPymtDate.EditValueChanged
        If txtAmortisationPeriod.Text <> "" And sCountryCal <> "" Then
            dtpMaturityDate.EditValue = FendarenServices.UtilityService.GetWorkDay(DateAdd(DateInterval.Year, CInt(txtAmortisationPeriod.Text), CDate(dtpFirstPymtDate.EditValue)), 0, sCountryCal)
        End If

    End Sub
End Class
