Imports DevExpress.XtraEditors
Imports FendarenServiceRef.FendarenServices
Public Class FormRAGAgentPaymentDetails
    Dim iPaymentFlag As Integer
    Dim sPaymentID As String
    Dim sAgentCode As String
    Dim sCurrency As String
    Dim iExternalFlag As Integer
    Dim sCommAssetClass As String
    Dim sCoBankAccNo As String
    Dim bEvetnID As Boolean
    Dim sEventID As String
    Dim dMainScreen_GrossAmtPayable As Nullable(Of Decimal)

    ' Payment flag a caller passes: Client opens one paid transaction by its ID (as UCRAGAgentPayment passes 1).
    Public Enum EnuCallFrom
        Client = 1
    End Enum

    ' Constructor to initialize the form with parameters
    Public Sub New(v_sAgentCode As String, v_iPaymentFlag As Integer, v_sPaymentID As String,
                   v_sCurrency As String, v_iExternalFlag As Integer, v_sCommAssetClass As String,
                   v_sCoBankAccNo As String, v_bEventID As Boolean, v_sEventID As String,
                   Optional v_MainScreen_GrossAmtPayable As Nullable(Of Decimal) = Nothing)
        InitializeComponent()

        ' Set properties
        iPaymentFlag = v_iPaymentFlag
        sPaymentID = v_sPaymentID
        sAgentCode = v_sAgentCode
        sCurrency = v_sCurrency
        iExternalFlag = v_iExternalFlag
        sCommAssetClass = v_sCommAssetClass
        sCoBankAccNo = v_sCoBankAccNo
        bEvetnID = v_bEventID
        sEventID = v_sEventID
        dMainScreen_GrossAmtPayable = v_MainScreen_GrossAmtPayable

        ' Configure grid columns visibility and grouping based on EventID flag
        If Not bEvetnID Then
            ' Outside event mode the list covers one agent, so the agent and status columns are
            ' hidden.
            gccPaidStatus.Visible = False
            gccAgentCode.Visible = False
            gccAgentName.Visible = False
        Else
            ' In event mode only one sales agent is shown, so that grouping, its column and the
            ' sales-side totals are dropped. Rows stay grouped by business type.
            gccSubAgentName.GroupIndex = -1
            gccSubAgentName.Visible = False

            ' Summary
            gccAUM.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
            gccTotalComm.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
            gccGrossComm.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None

            'Clear group summary items
            gvPmtTranDetails.GroupSummary.Clear()
        End If

        ' Must run after bEvetnID and sAgentCode are set, since the header text uses both.
        ApplyUIText()

    End Sub

    ' Event handler for form display
    Private Sub FormRAGAgentPaymentDetails_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not LoadData() Then
            Me.DialogResult = DialogResult.Cancel
            ' Close is queued with BeginInvoke so it runs after the Shown handler returns rather
            ' than while the form is still being shown.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        End If
    End Sub

    ' Apply UI text settings
    Private Sub ApplyUIText()
        ' Form title
        Me.Text = "Agent Payment Transaction Details"

        ' Header text
        LblHeaderDesc.Text = IIf(bEvetnID, "Sales ", "") & "Agent Code: " & sAgentCode & vbCrLf & IIf(bEvetnID, "Sales ", "") & "Agent Name: " & FendarenServiceRef.FendarenServices.UtilityService.GetDesc("AgentName", "_AgentSdf", "qAgentCode", sAgentCode, "")
    End Sub

    ''' <summary>
    ''' Compares the grid's commission total with the amount passed from the calling screen. False
    ''' means the form will close.
    ''' </summary>
    Public Function CheckIfThePaymentMatchesMainScreen(DT As DataTable) As Boolean
        Try
            ' If no value was passed from main screen, return true (no validation needed)
            If Not dMainScreen_GrossAmtPayable.HasValue Then
                Return True
            End If

            ' Calculate the sum of OverrideCommIncTax from the grid data
            Dim dSumGridDataOverrideCommIncTax As Decimal = 0
            For Each row As DataRow In DT.Rows
                ' Null amounts count as zero. A gap of up to 0.01 is accepted: a total of
                ' 1,000.005 against 1,000.00 passes, but 1,000.02 fails.
                If row("OverrideCommIncTax") IsNot DBNull.Value Then
                    dSumGridDataOverrideCommIncTax += Convert.ToDecimal(row("OverrideCommIncTax"))
                End If
            Next

            ' Check if there's a significant difference between grid data and main screen data
            ' Using a small tolerance (0.01) for decimal comparison
            If Math.Abs(dSumGridDataOverrideCommIncTax - dMainScreen_GrossAmtPayable.Value) > 0.01D Then
                ' Show error message and return false
                MessageBox.Show("Payment does NOT match! Please reload screen", "Reload Screen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            Return True
        Catch ex As Exception
            ' Any error during the check, such as a missing column, is treated as a mismatch.
            MessageBox.Show("Error checking payment: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function


    ' Load payment transaction details for the agent
    Public Function LoadData()
        Try
            ShowWaitForm(True)
            SetWaitFormText("Loading data", "")
            Dim dt As New DataTable
            Dim dtDataSource As New DataTable
            dt = FendarenServiceRef.FendarenServices.SDFCPService.GetAgentOverrideByAgentNPaymentDetails(sAgentCode, iPaymentFlag, sPaymentID, sCurrency, iExternalFlag, sCommAssetClass, bEvetnID, sEventID)
            If iPaymentFlag = 0 And Not bEvetnID Then
                ' Only unpaid lookups outside event mode are narrowed to rows debited from the
                ' given company bank account. Other modes show every row the service returns.
                dt.DefaultView.RowFilter = "DebitBankAccNo = '" & sCoBankAccNo & "'"
            End If
            ' ToTable copies only the rows that pass the filter, so the grid and the total check
            ' work on the same rows.
            dtDataSource = dt.DefaultView.ToTable()
            ' Set grid data
            gcPmtTranDetails.DataSource = dtDataSource

            ' Best fit columns for better display
            gvPmtTranDetails.BestFitColumns()

            ' Expand all groups for better visibility
            gvPmtTranDetails.ExpandAllGroups()

            ' The wait form is closed before the total check so its warning box is not covered by
            ' it.
            ShowWaitForm(False)

            ' A False result makes the Shown handler close the form with Cancel.
            Return CheckIfThePaymentMatchesMainScreen(dtDataSource)
        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ' Display wait form
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                ' Any wait form still open is closed first, so only one is shown at a time.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ' Set wait form text
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ' Event handler for exporting to Excel
    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        Try
            Dim SaveFileDialog As SaveFileDialog = New SaveFileDialog()

            SaveFileDialog.Filter = "Excel SpreadSheet (*.xls)|*.xls"

            SaveFileDialog.ShowDialog()

            ' A cancelled dialog leaves FileName empty, so nothing is exported.
            If SaveFileDialog.FileName <> "" Then
                gcPmtTranDetails.ExportToXls(SaveFileDialog.FileName)
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
End Class
