' Imports Excel order rows into the fund's order grid and keeps the grid's broker columns and
' broker checks in step. The batch upload starts Excel through COM, checks every row before adding
' any, and adds the rows only when the whole file passes. Broker column captions come from the
' user's favourite brokers, and a blank caption hides its column. The save check and the upload
' both ask CheckValidBroker, which reads DTValidBroker by fund code and broker column position.
' LoadStockDetails fills the detail panel from the focused grid row.
Imports System.Runtime.InteropServices

Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet.Model
Imports CrystalDecisions.Shared
Imports DevExpress.XtraSpreadsheet.Commands
Imports System.Diagnostics.Eventing
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSpreadsheet.Menu

Partial Public Class UcRSOrderSingleFund
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub btnBatchUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBatchUpload.Click

        Try
            ' Cleared first so that the catch block closes an Excel instance only when this call
            ' started one.
            xlApp = Nothing
            Initial()

            Dim bValid As Boolean = True
            Dim strFundCode As String = ""

            ' DT is reloaded and Initial runs before the file dialog, so cancelling the dialog
            ' still leaves the control reset.
            DT = FendarenServiceRef.FendarenServices.RadarStockService.GetRadarStockOrderByFund_View("")

            Dim fdlg As New OpenFileDialog

            fdlg.ShowDialog()

            ' A cancelled dialog leaves FileName empty, and the method returns before Excel is
            ' started.
            If fdlg.FileName = "" Then
                Exit Sub
            End If

            Dim strFileName = fdlg.FileName
            xlApp = New Microsoft.Office.Interop.Excel.Application

            Dim strInvalidTransCode As String = ""
            Dim strInvalidFund As String = ""
            Dim strInvalidStock As String = ""
            Dim strInvalidBroker As String = ""
            Dim intPID As Int32                ' Process ID
            Dim hWnd As IntPtr = IntPtr.Zero   ' Window handle

            ' The window handle is taken right after Excel starts; the cleanup turns it into a
            ' process ID to kill the process.
            hWnd = CType(xlApp.Parent.Hwnd, IntPtr)

            xlApp.Workbooks.Open(strFileName)

            Dim iRow As Integer
            ' First pass only checks rows. Row 1 is skipped, and reading stops at the first row
            ' whose column A is empty or at row 5000.
            For iRow = 2 To 5000
                If xlApp.Range("A" & iRow).Value = Nothing Then
                    Exit For
                End If

                ' Only "SS" and "SP" pass, and the match is case-sensitive. Other codes are
                ' gathered comma-separated, so two bad rows give "XX, BB".
                If Convert.ToString(xlApp.Range("E" & iRow).Value) = "SS" Or Convert.ToString(xlApp.Range("E" & iRow).Value) = "SP" Then
                Else
                    If strInvalidTransCode = "" Then
                        strInvalidTransCode = Convert.ToString(xlApp.Range("E" & iRow).Value)
                    Else
                        strInvalidTransCode = strInvalidTransCode & ", " & Convert.ToString(xlApp.Range("E" & iRow).Value)
                    End If
                    bValid = False
                End If

                ' A GetDesc result of "0" counts as no match. Each matching row overwrites
                ' strFundCode, so after the loop it holds the fund of the last matching row.
                If FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", Convert.ToString(xlApp.Range("F" & iRow).Value)) = "0" Then
                    If strInvalidFund = "" Then
                        strInvalidFund = Convert.ToString(xlApp.Range("F" & iRow).Value)
                    Else
                        strInvalidFund = strInvalidFund & ", " & Convert.ToString(xlApp.Range("F" & iRow).Value)
                    End If
                    bValid = False
                Else
                    strFundCode = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", xlApp.Range("F" & iRow).Value.ToString, "")
                End If
                ' The stock lookup adds the extra condition in the fifth argument, so a code that
                ' exists but fails that condition is still listed as invalid.
                If FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", xlApp.Range("A" & iRow).Value.ToString, " AND qProductType='EQT'") = "0" Then
                    If strInvalidStock = "" Then
                        strInvalidStock = xlApp.Range("A" & iRow).Value.ToString
                    Else
                        strInvalidStock = strInvalidStock & ", " & xlApp.Range("A" & iRow).Value.ToString
                    End If
                    bValid = False
                End If

                'Validate Our
                Dim strError As String = ""
                ' Any text left in strError counts as a veto.
                FendarenServiceRef.FendarenServices.LimitEngineService.GetVetoByFundStock(Convert.ToString(xlApp.Range("F" & iRow).Value), xlApp.Range("A" & iRow).Value.ToString, strError)

                If strError <> "" Then
                    ' A veto stops the scan at that row. Later rows are not checked, and the
                    ' invalid-code lists hold only the rows read so far.
                    MessageBox.Show("Veto Failed at Row " & iRow.ToString & " - " & strError & ", Stock Code = " & xlApp.Range("A" & iRow).Value.ToString, "Veto Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    bValid = False
                    Exit For
                End If

            Next iRow

            If bValid = True Then
                Dim bValidBroker As Boolean = True
                ' Only broker column 1 is checked here, and only for the fund found in the file.
                If strFundCode <> "" Then
                    CmbFundCode.SetMyValue(strFundCode)
                    sLoadedFundCode = strFundCode
                    LoadFundDetails(strFundCode)
                    If CheckValidBroker(CmbFundCode.Text, 1) = False Then
                        strInvalidBroker = gvColBroker1.Caption
                        bValidBroker = False
                    End If
                End If

                ' Second pass adds rows only after every row has passed. If broker 1 failed, no
                ' rows are added, but the rebind, the counter-party message and enabling Save
                ' still run.
                For iRow = 2 To 5000
                    If bValidBroker = False Then
                        Exit For
                    End If
                    If xlApp.Range("A" & iRow).Value = Nothing Then
                        Exit For
                    End If
                    ' Columns D and C are read as text and converted to Double. A blank or
                    ' non-numeric cell throws, and the catch block then closes Excel.
                    AddNewRowBatchUpload(xlApp.Range("A" & iRow).Value.ToString,
                                     xlApp.Range("E" & iRow).Value.ToString,
                                     CType(xlApp.Range("D" & iRow).Value.ToString, Double),
                                     CType(xlApp.Range("C" & iRow).Value.ToString, Double))
                Next iRow


                Dim pPortFund_DP = GetFundDP(DT)
                UpdateTargetPercentage()

                GridOrder.DataSource = Nothing
                GridOrder.DataSource = DT
                GridView.BestFitColumns()

                ' Focuses the last row of DT, wherever the view shows it.
                GridView.FocusedRowHandle = GridView.GetRowHandle(DT.Rows.Count - 1)

                If strInvalidBroker <> "" Then
                    MessageBox.Show("Invalid Counter Party : " & strInvalidBroker, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                btnSave.Enabled = True

                ' Quit, then the two GC calls release the COM wrappers, and the process found
                ' through hWnd is killed in case Excel is still running.
                xlApp.Workbooks.Close()
                xlApp.Quit()
                GC.Collect()
                GC.WaitForPendingFinalizers()
                GetWindowThreadProcessId(hWnd, intPID)
                Process.GetProcessById(intPID).Kill()

            Else
                ' Empty categories are replaced with "-" so that each heading in the message still
                ' shows a value.
                If strInvalidTransCode = "" Then
                    strInvalidTransCode = "-"
                End If
                If strInvalidStock = "" Then
                    strInvalidStock = "-"
                End If
                If strInvalidFund = "" Then
                    strInvalidFund = "-"
                End If
                If strInvalidBroker = "" Then
                    strInvalidBroker = "-"
                End If
                MessageBox.Show("Invalid Fund Code: " & Environment.NewLine & strInvalidFund & Environment.NewLine & Environment.NewLine &
                                    "Invalid Stock Code: " & Environment.NewLine & strInvalidStock & Environment.NewLine & Environment.NewLine &
                                    "Invalid Transaction Code: " & Environment.NewLine & strInvalidTransCode,
                                    "Invalid Code in Upload File", MessageBoxButtons.OK, MessageBoxIcon.Error)

                xlApp.Workbooks.Close()
                xlApp.Quit()
                GC.Collect()
                GC.WaitForPendingFinalizers()
                GetWindowThreadProcessId(hWnd, intPID)
                Process.GetProcessById(intPID).Kill()
            End If

        Catch ex As Exception
            ' Excel is closed whenever it was started here, and the exception is raised again
            ' when the policy asks for a rethrow.
            If xlApp IsNot Nothing Then
                Dim intPID As Int32                ' Process ID
                Dim hWnd As IntPtr = IntPtr.Zero   ' Window handle

                ' The process ID is looked up again because the locals from the try block are out
                ' of scope here.
                hWnd = CType(xlApp.Parent.Hwnd, IntPtr)

                xlApp.Workbooks.Close()

                xlApp.Quit()
                GC.Collect()
                GC.WaitForPendingFinalizers()
                GetWindowThreadProcessId(hWnd, intPID)

                Process.GetProcessById(intPID).Kill()
                xlApp = Nothing
            End If
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadStockDetails()
        Try


            ' Stock details are always requested with "Buy", whatever side the row has.
            ' DTStockDetails(0) needs at least one returned row; an empty result throws and goes
            ' to the exception policy.
            Dim DTStockDetails As DataTable = FendarenServiceRef.FendarenServices.RadarStockService.GetStockDetails(GridView.GetFocusedDataRow()("qStockCode").ToString, "Buy")

            ' Values other than "", "BUY" and "SELL" leave the current picture unchanged.
            Select Case GridView.GetFocusedDataRow()("BuySell").ToString
                Case ""
                    picBuySell.Image = My.Resources.Fendaren_Char_Default

                Case "BUY"
                    picBuySell.Image = My.Resources.Fendaren_Char_Buy

                Case "SELL"
                    picBuySell.Image = My.Resources.Fendaren_Char_Sell
            End Select

            TxtSecCode.Text = GridView.GetFocusedDataRow()("qStockCode").ToString
            TxtSecName.Text = GridView.GetFocusedDataRow()("StockName").ToString
            TxtSecCurrency.Text = GridView.GetFocusedDataRow()("StockCurrency").ToString
            TxtExchange.Text = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", GridView.GetFocusedDataRow()("qStockCode").ToString, "")
            ' FormatNumber gives 12 decimals, no leading zero and digit grouping, so 0.25 shows as
            ' ".250000000000" and 1234.5 as "1,234.500000000000".
            TxtLastPrice.Text = FormatNumber(DTStockDetails(0)("PriceClose").ToString, 12, TriState.False, TriState.UseDefault, TriState.True)

            TxtIssuerCode.Text = DTStockDetails(0)("qIssuerCode")
            TxtIssuerGrp.Text = DTStockDetails(0)("qIssuerGrpCode")
            TxtSectorCode.Text = DTStockDetails(0)("qKLSESector")
            TxtSectorName.Text = DTStockDetails(0)("SectorName")

            ' Runs last, after the panel fields for the focused stock are filled.
            LoadValidBroker()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The caption is both the broker name and the visibility flag: a column shows only when its
    ''' caption is not empty.
    ''' </summary>
    Private Sub HideUnUseBrokerColumn()
        If gvColBroker1.Caption = "" Then
            gvColBroker1.Visible = False
        Else
            gvColBroker1.Visible = True
        End If
        If gvColBroker2.Caption = "" Then
            gvColBroker2.Visible = False
        Else
            gvColBroker2.Visible = True
        End If
        If gvColBroker3.Caption = "" Then
            gvColBroker3.Visible = False
        Else
            gvColBroker3.Visible = True
        End If
        If gvColBroker4.Caption = "" Then
            gvColBroker4.Visible = False
        Else
            gvColBroker4.Visible = True
        End If
        If gvColBroker5.Caption = "" Then
            gvColBroker5.Visible = False
        Else
            gvColBroker5.Visible = True
        End If
    End Sub

    Private Sub LoadFavBrokers()
        Try
            ' The user's saved row supplies all five captions at once; only the first returned row
            ' is used.
            Dim pDT = FendarenServiceRef.FendarenServices.SDFEquityService.GetFavBrokerByUserID(FendarenServiceRef.SecurityManager.CurrentUser.U_ID)

            If pDT.Rows.Count > 0 Then
                gvColBroker1.Caption = pDT(0).Broker1
                gvColBroker2.Caption = pDT(0).Broker2
                gvColBroker3.Caption = pDT(0).Broker3
                gvColBroker4.Caption = pDT(0).Broker4
                gvColBroker5.Caption = pDT(0).Broker5
            Else
                MessageBox.Show(MYLanguage.Str_FavBrokerNotFound, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' With no saved favourites, the broker form opens modally and its five values
                ' become the captions.
                Dim frm As New FormRadarStockBrokers
                frm.Init()
                frm.ShowDialog()
                gvColBroker1.Caption = frm.Broker1
                gvColBroker2.Caption = frm.Broker2
                gvColBroker3.Caption = frm.Broker3
                gvColBroker4.Caption = frm.Broker4
                gvColBroker5.Caption = frm.Broker5
                frm.Dispose()
                frm = Nothing

                ' The service is asked again after the form closes. If a row now exists, its
                ' values replace the ones taken from the form.
                pDT = FendarenServiceRef.FendarenServices.SDFEquityService.GetFavBrokerByUserID(FendarenServiceRef.SecurityManager.CurrentUser.U_ID)

                If pDT.Rows.Count > 0 Then
                    gvColBroker1.Caption = pDT(0).Broker1
                    gvColBroker2.Caption = pDT(0).Broker2
                    gvColBroker3.Caption = pDT(0).Broker3
                    gvColBroker4.Caption = pDT(0).Broker4
                    gvColBroker5.Caption = pDT(0).Broker5
                End If
            End If
            ' Runs on both paths, so columns left blank by either source are hidden.
            HideUnUseBrokerColumn()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The broker number is used as a column position in DTValidBroker, so broker 3 reads column
    ''' index 3. Any value other than 1 to 4, including 0 or 6, reads column 5.
    ''' </summary>
    Private Function CheckValidBroker(ByVal v_strFundCode As String, ByVal v_iBroker As Integer) As Boolean
        Try
            ' Only the first row whose FundCode matches is used. If none matches, or a handled
            ' exception is not rethrown, the function ends without Return and yields False.
            For i = 0 To DTValidBroker.Rows.Count - 1
                If v_strFundCode = DTValidBroker(i)("FundCode").ToString Then
                    If v_iBroker = 1 Then
                        Return DTValidBroker(i)(v_iBroker)
                    ElseIf v_iBroker = 2 Then
                        Return DTValidBroker(i)(v_iBroker)
                    ElseIf v_iBroker = 3 Then
                        Return DTValidBroker(i)(v_iBroker)
                    ElseIf v_iBroker = 4 Then
                        Return DTValidBroker(i)(v_iBroker)
                    Else
                        Return DTValidBroker(i)(5)
                    End If
                End If
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    Private Function ValidateBrokerOnSave() As Boolean
        Try
            ' DT is reset to the grid's current data source, so edits made in the grid are
            ' checked.
            DT = GridOrder.DataSource
            ' A broker is checked only where its amount is above zero. For example, a row with
            ' Broker2 = 100 fails the save if broker 2 is invalid for the fund. An empty table
            ' returns True, and a DBNull amount makes CDbl throw.
            For i = 0 To DT.Rows.Count - 1
                If CDbl(DT(i)("Broker1")) > 0 Then
                    If CheckValidBroker(CmbFundCode.Text, 1) = False Then
                        Return False
                    End If
                End If
                If CDbl(DT(i)("Broker2")) > 0 Then
                    If CheckValidBroker(CmbFundCode.Text, 2) = False Then
                        Return False
                    End If
                End If
                If CDbl(DT(i)("Broker3")) > 0 Then
                    If CheckValidBroker(CmbFundCode.Text, 3) = False Then
                        Return False
                    End If
                End If
                If CDbl(DT(i)("Broker4")) > 0 Then
                    If CheckValidBroker(CmbFundCode.Text, 4) = False Then
                        Return False
                    End If
                End If
                If CDbl(DT(i)("Broker5")) > 0 Then
                    If CheckValidBroker(CmbFundCode.Text, 5) = False Then
                        Return False
                    End If
                End If
            Next
            Return True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ' Called after a batch upload with the order table; its result is not read. Written from that
    ' caller: the percentage of the fund that the listed stocks hold now (CPercent summed).
    Private Function GetFundDP(ByVal v_DT As DataTable) As Double
        ' Rows with a DBNull CPercent are skipped, so 2.5, DBNull and 1.25 give 3.75.
        Dim dTotal As Double = 0
        For Each dr As DataRow In v_DT.Rows
            If Not IsDBNull(dr("CPercent")) Then dTotal += CDbl(dr("CPercent"))
        Next
        Return dTotal
    End Function

End Class
