' Opens a withdrawal-process form for one batch, sets its captions, tooltips and default rate and
' charge values, and shows only the tab pages that match the requested mode. The constructor
' stores the batch number and status first, then calls ApplyUIText, which reads the batch number
' for the panel caption. It then loads the grid and switches tabs while openForm is True.
' Afterwards it binds a payment-mode lookup editor to the capital grid, which CustomRowCellEdit
' hands out for the PaymentMode column. Finally it wires shared handlers to the four combo boxes.
Imports FendarenServiceRef.FendarenServices
Partial Public Class FormCYDATRAWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraForm

    Dim GlobalBatchNum As String = ""
    Dim GlobalStatus As String = ""

    ''' <summary>
    ''' These field initializers run as each instance is created, before the constructor body
    ''' executes.
    ''' </summary>
    Dim dtBoBizDateCycle1 As Date = UtilityService.GetBoBizDate(0, 0)
    Dim dtBoBizDateCycle2 As Date = UtilityService.GetBoBizDate(1, 0)
    Dim dtBizDate As Date = UtilityService.g_dtSysNow()

    Dim dtCapital As New DataTable
    Dim openForm As Boolean = False

    Dim riPaymentMode As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim dtCompanyID As String = UtilityService.GetCompanySetting("GlobalID")


    Public Sub New(ByVal v_sBatchNum As String, ByVal v_sMode As Integer, ByVal v_sStatus As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' The batch number has to be stored before ApplyUIText runs, because the dock panel
        ' caption is built from it. Set any later, the caption would read just "Batch ".
        GlobalBatchNum = v_sBatchNum
        GlobalStatus = v_sStatus
        ApplyUIText()
        ' LoadGrid gets the mode before the tab visibility below is changed.
        LoadGrid(v_sMode)
        openForm = True

        ' Only one tab page is selected per mode. Modes 1 and 5 both select page 1, but only mode
        ' 1 also shows page 3. Any mode outside 1 to 6 leaves the designer's tab visibility and
        ' selection unchanged.
        If v_sMode = 1 Then 'GENERATED
            XtraTabPage1.PageVisible = True
            XtraTabPage2.PageVisible = False
            XtraTabPage3.PageVisible = True
            XtraTabPage4.PageVisible = False
            XtraTabControl1.SelectedTabPage = XtraTabPage1
        ElseIf v_sMode = 2 Then ' FEE
            XtraTabPage1.PageVisible = False
            XtraTabPage2.PageVisible = True
            XtraTabPage3.PageVisible = False
            XtraTabPage4.PageVisible = False
            XtraTabControl1.SelectedTabPage = XtraTabPage2
        ElseIf v_sMode = 3 Then ' VERIFY
            XtraTabPage1.PageVisible = False
            XtraTabPage2.PageVisible = False
            XtraTabPage3.PageVisible = True
            XtraTabPage4.PageVisible = False
            XtraTabControl1.SelectedTabPage = XtraTabPage3
        ElseIf v_sMode = 4 Then ' EFT
            XtraTabPage1.PageVisible = False
            XtraTabPage2.PageVisible = False
            XtraTabPage3.PageVisible = False
            XtraTabPage4.PageVisible = True
            XtraTabControl1.SelectedTabPage = XtraTabPage4
        ElseIf v_sMode = 5 Then
            XtraTabPage1.PageVisible = True
            XtraTabPage2.PageVisible = False
            XtraTabPage3.PageVisible = False
            XtraTabPage4.PageVisible = False
            XtraTabControl1.SelectedTabPage = XtraTabPage1
        ElseIf v_sMode = 6 Then
            XtraTabPage1.PageVisible = False
            XtraTabPage2.PageVisible = False
            XtraTabPage3.PageVisible = True
            XtraTabPage4.PageVisible = False
            XtraTabControl1.SelectedTabPage = XtraTabPage3
        End If

        ' openForm is True only during the grid load and tab switching above.
        openForm = False

        riPaymentMode.DataSource = UtilityService.GetDynamicData("SELECT Attribute,Value FROM aaAAARptAttributeSdf WHERE qRptAttGrp = 'PAYMENTMODE'")
        riPaymentMode.DisplayMember = "Attribute"
        ' Both members are "Attribute", so a cell stores the displayed attribute text rather than
        ' the Value column.
        riPaymentMode.ValueMember = "Attribute"
        riPaymentMode.PopupWidth = "400"
        riPaymentMode.BestFit()
        ' The grid holds the editor in its repository, and CustomRowCellEdit assigns it cell by
        ' cell.
        gcCapital.RepositoryItems.Add(riPaymentMode)
        ' Each combo's ButtonPressed and ProcessNewValue events go to the same two handlers, which
        ' receive the specific combo as sender.
        AddHandler Me.cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler Me.cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler Me.cmbCounterParty.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler Me.cmbCounterParty.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler Me.cmbPayCurr.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler Me.cmbPayCurr.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler Me.cmbSettCurr.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler Me.cmbSettCurr.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    Private Sub gvCapital_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles gvCapital.CustomRowCellEdit
        Try
            ' Only the PaymentMode column gets the lookup editor, and every other column keeps its
            ' default editor.
            If e.Column.FieldName = "PaymentMode" Then
                e.RepositoryItem = riPaymentMode
            End If
        Catch ex As Exception
            ' The exception is rethrown only when the presentation policy asks for it. Otherwise
            ' it is swallowed and the cell keeps its default editor.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ApplyUIText()
        DockPanel1.Text = "Batch " & GlobalBatchNum
        btnGenFee.Text = "Generate Fees"
        btnUploadWithdrawal.Text = "Upload Final Result"
        btnRefresh.Text = "Refresh Calculation"
        btnReport.Text = "Print Report"

        btnGenFee.SuperTip = ModClientUtility.GetSuperTips("Generate Fee and Charge", "Click to generate Fee and Charge, please confirm the Accounting Date before generate.")
        btnUploadWithdrawal.SuperTip = ModClientUtility.GetSuperTips("Upload Withdrawal", "Click to upload withdrawal and bank charges.")
        btnRefresh.SuperTip = ModClientUtility.GetSuperTips("Refresh Grid", "Click to refresh calculation with charges and exchange rate.")
        btnReport.SuperTip = ModClientUtility.GetSuperTips("Print Report", "Click to print report to excel.")

        ' On each call, the three rates reset to 1 and the two charge fields and the gain text
        ' reset to 0.
        ceCounterRate.EditValue = 1
        ceBankRate.EditValue = 1
        ceClientRate.EditValue = 1
        ceUSDCharges.EditValue = 0
        ceMYRCharges.EditValue = 0
        teFRXGain.Text = "0"
    End Sub

End Class
