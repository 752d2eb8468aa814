' Shows order details for a chosen value date, filtered by stock, fund, process group, company and
' transaction mode, and runs a booking process over the same filters. Empty lookup values become
' the "%%" wildcard before they reach the services. LoadGrid is the common refresh point: filter
' changes, lookup buttons, the refresh button and a finished run all call it. BtnProcess_Click
' checks a company setting and asks for confirmation before it calls the processing service inside
' a wait form. It then splits the returned message text into the warning list.
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraTreeList.Demo
Imports FendarenMultilingual
Imports FendarenServiceRef

Public Class UcUTFBookingProcess
    Inherits DevExpress.XtraEditors.XtraUserControl
    ''' <summary>
    ''' Setting the date in Initialise can already raise the date handler and reload the grid; the
    ''' explicit LoadGrid afterwards runs once every default is in place.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        ' The four lookups share one pair of handlers; LoadCmb tells them apart by control Name,
        ' so renaming a control stops its list from loading.
        AddHandler cmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbUTFProcessGrp.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbUTFProcessGrp.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFundCoID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFundCoID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        Initialise()
        LoadGrid()
        ApplyUIText()
    End Sub
    Private Sub Initialise()

        dtpValueDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        cmbStockCode.SetMyValue("")
        cmbFundCode.SetMyValue("")
        CmbUTFProcessGrp.SetMyValue("")
        cmbFundCoID.SetMyValue("")
        CmbCycle.SelectedIndex = 0
        CmbTranMode.SelectedIndex = 0
    End Sub
    Private Sub ApplyUIText()

        Dim langRM As Class_EN_US = MYLanguage
        LblBookingProcess.Text = langRM.Lbl_BookingProcess
        LblBookingProcessScreen.Text = langRM.Lbl_BookingProcessScreen

        LblMode.Text = langRM.Lbl_TransactionType
        lblValueDate.Text = langRM.Lbl_ValueDate
        LblStockCode.Text = langRM.Lbl_StockCode
        LblFundCode.Text = langRM.Lbl_FundCode
        LblMessage.Text = langRM.Lbl_Message
        LblCycle.Text = langRM.Lbl_Cycle

        ' These two captions are fixed strings and do not follow the language object used for the
        ' other labels.
        lblUTFProcessGrp.Text = "Process Grroup"
        lblFundCoID.Text = "Company ID:"
        btnRefresh.Text = langRM.Btn_Refresh

        BtnProcess.Text = langRM.Btn_Process

        langRM = Nothing
    End Sub

    Private Sub LoadGrid()
        Try

            ' Every reload clears the grid's column filters, so any filter the user typed into the
            ' grid is dropped.
            Grid_Data.DataSource = Nothing
            GridView.ClearColumnsFilter()

            Dim dt As New RS_RadarUTF.DsProUTFFo.sp_UTFGetOrderDetailsDataTable
            ' Each empty lookup is sent as "%%". For example, stock empty and fund "ABC" send "%%"
            ' and "ABC". The cycle is passed as the combo's index.
            dt = FendarenServices.RadarUTFService.GetDataByValueDateNStockCode(CmbTranMode.EditValue, dtpValueDate.EditValue,
                                                                                IIf(cmbStockCode.EditValue = "", "%%", cmbStockCode.EditValue),
                                                                                CmbCycle.SelectedIndex,
                                                                               IIf(CmbUTFProcessGrp.EditValue = "", "%%", CmbUTFProcessGrp.EditValue),
                                                                                  IIf(cmbFundCode.EditValue = "", "%%", cmbFundCode.EditValue),
                                                                                  IIf(cmbFundCoID.EditValue = "", "%%", cmbFundCoID.EditValue))

            Grid_Data.DataSource = dt

            Dim iPRocessed As Integer = 0
            Dim iUnProcessed As Integer = 0

            For Each row In dt.Rows
                ' Only an "Uploaded" value of "T" after trimming counts as processed; any other
                ' value is counted as pending.
                If Trim(row("Uploaded")) = "T" Then
                    iPRocessed += 1
                Else
                    iUnProcessed += 1
                End If
            Next

            GridView.BestFitColumns()
            LblProceesed.Text = iPRocessed.ToString & " processed record(s)"
            LblUnprocessed.Text = iUnProcessed.ToString & " record(s) pending process."
        Catch ex As Exception
            ' The exception policy decides whether to rethrow; when it returns False the error is
            ' swallowed and the grid stays empty.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub UcUTFBookingProcess_Load(sender As Object, e As EventArgs) Handles Me.Load


    End Sub

    Private Sub BtnProcess_Click(sender As Object, e As EventArgs) Handles BtnProcess.Click

        Dim strCurRowFilter As String = ""

        Try

            ' A setting of "0", or one that converts to False, blocks the run; a value CBool
            ' cannot convert throws and goes to the Catch below.
            If FendarenServices.UtilityService.GetCompanySetting("EODCompleted_OP_UW") = "0" OrElse CBool(FendarenServices.UtilityService.GetCompanySetting("EODCompleted_OP_UW")) = False Then
                XtraMessageBox.Show("End of day integration for OnePortfolio and UWealth is in process, cannot proceed at this time.", "Cannot Proceed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If XtraMessageBox.Show("Confirm to proceed with Booking Process?", MYLanguage.Hdr_Confirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                XtraMessageBox.Show("Booking Process Cancelled!", "Cancel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim sStrMessage As String = ""
            ListWarning.Items.Clear()

            Dim strTrnCode As String = ""
            Dim strtranmode As String = CmbTranMode.EditValue
            Dim strValueDate As Date = dtpValueDate.EditValue
            Dim strStockCode As String = ""
            Dim strFundCode As String = ""
            Dim strcmbUTFProcessGrp As String = ""
            Dim strcmbFundCoID As String = ""

            ' Maps the mode to pipe-separated transaction codes; for example "Transfer" gives
            ' "UJ|UK". A mode not listed leaves the code list empty.
            If strtranmode = "Order" Then
                strTrnCode = "UP|US|UN|UT"
            End If
            If strtranmode = "Transfer" Then
                strTrnCode = "UJ|UK"
            End If
            If strtranmode = "Switch" Then
                strTrnCode = "UO|UI"
            End If
            If strtranmode = "ALL" Then
                strTrnCode = "UO|UI|UJ|UK|UP|US|UN|UT"
            End If

            ' Uses the same wildcard rule as LoadGrid, so the run receives the same filters the
            ' grid was loaded with.
            strStockCode = IIf(cmbStockCode.EditValue = "", "%%", cmbStockCode.EditValue)
            strFundCode = IIf(cmbFundCode.EditValue = "", "%%", cmbFundCode.EditValue)
            strcmbUTFProcessGrp = IIf(CmbUTFProcessGrp.EditValue = "", "%%", CmbUTFProcessGrp.EditValue)
            strcmbFundCoID = IIf(cmbFundCoID.EditValue = "", "%%", cmbFundCoID.EditValue)

            ' The grid's current filter expression is sent to the service together with the lookup
            ' filters.
            strCurRowFilter = GridView.ActiveFilterString

            ' The wait form stays open for the whole service call; the Catch closes it if the call
            ' fails.
            ShowWaitForm(True)
            FendarenServices.ProcessingService.UTFTranProcessing(CmbCycle.SelectedIndex, 0, 0, 0, sStrMessage, "%%", strTrnCode, strFundCode,
                                                              strStockCode, strcmbUTFProcessGrp, strValueDate, strcmbFundCoID, strCurRowFilter)

            ShowWaitForm(False)

            If sStrMessage <> "" Then

                If ListWarning.Items.Count <> 0 Then
                    sStrMessage = Chr(13) & Chr(10) + sStrMessage
                End If

                ' Splitting on CR and then stripping stray CR and LF turns "A" CR LF "B" into "A"
                ' and "B". Blank pieces are skipped.
                Dim lines() As String = sStrMessage.Split(Chr(13))
                Dim iIndex As Integer = 0
                For iIndex = 0 To lines.Length - 1
                    Dim strOneLine As String = lines(iIndex)
                    strOneLine = strOneLine.Replace(Chr(13), "")
                    strOneLine = strOneLine.Replace(Chr(10), "")
                    If strOneLine.Trim.Length > 0 Then
                        ListWarning.Items.Add(strOneLine)
                        ' Selecting the newest line keeps the last warning in view.
                        ListWarning.SelectedIndex = ListWarning.Items.Count - 1
                    End If
                Next

            End If

            System.Windows.Forms.MessageBox.Show("Process Done.", "Booking Process Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
            LoadGrid()
        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
            ' Reached only when the policy does not rethrow, so the grid still shows the state
            ' after a partial run.
            LoadGrid()
        End Try

    End Sub
    ''' <summary>
    ''' Handles both the date change and the refresh button. A cleared date skips the reload,
    ''' because the services need a value date.
    ''' </summary>
    Private Sub dtpValueDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpValueDate.EditValueChanged, btnRefresh.Click

        Try

            If dtpValueDate.EditValue Is Nothing Then Exit Sub
            LoadGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Picks the lookup source from the upper-cased control name. v_sKey narrows the lookup to
    ''' matching entries.
    ''' </summary>
    Private Sub LoadCmb(ByVal v_ObjCmb As LookUpEdit, Optional v_sKey As String = "")

        Try

            Select Case UCase(v_ObjCmb.Name)

                Case "CMBSTOCKCODE"
                    ModClientUtility.QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, "", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFUNDCODE"
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, "", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBUTFPROCESSGRP"
                    ModClientUtility.QuickCMBLoad("UTFPROCESSGROUP", v_ObjCmb, v_sKey, "", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFUNDCOID"
                    Dim dt As New DataTable
                    Dim dtLU As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qCompanyID|CompanyName", "aaAAACompanySdf", v_sKey, "", Nothing, Nothing)
                    ' VB treats "" as equal to Nothing, so the default key also gets the "ALL"
                    ' row. Selecting that row yields "%%", the same wildcard as an empty value.
                    If v_sKey = Nothing Then
                        Dim rowAll As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                        rowAll = dtLU.NewGeneralLookUpRow
                        rowAll("qCompanyID") = "%%"
                        rowAll("CompanyName") = "ALL"
                        dtLU.Rows.InsertAt(rowAll, 0)
                    End If
                    ' ToTable with distinct set to True keeps one row for each ID and name pair
                    ' before the combo is bound.
                    dt = dtLU.DefaultView.ToTable(True, {"qCompanyID", "CompanyName"})
                    Call SetCMB(v_ObjCmb, dt, "qCompanyID|CompanyName", "Company ID|Company Name", "100|250", 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Ellipsis reloads the list and opens it, and Redo clears the value. The grid is reloaded
    ''' after any button, including other kinds.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)

        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCmb(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Redo Then
                sender.SetMyValue("")
            End If
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The typed text becomes the lookup key, so the popup opens already narrowed to matching
    ''' entries.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)

        Try

            If sender.Text Is Nothing Then Exit Sub
            LoadCmb(sender, sender.text)
            sender.ShowPopup()
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try


    End Sub


    ''' <summary>
    ''' Index 0 takes GetBoBizDate(0, 0) and any other index takes GetBoBizDate(1, 0). The date
    ''' change then reloads the grid through the date handler.
    ''' </summary>
    Private Sub CmbCycle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCycle.SelectedIndexChanged

        Try

            If CmbCycle.SelectedIndex = 0 Then
                dtpValueDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Else
                dtpValueDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(1, 0)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try


    End Sub

    ''' <summary>
    ''' Despite its name, this runs on value changes of three lookups; company ID is not listed and
    ''' reloads only through its button and new-value handlers.
    ''' </summary>
    Private Sub cmbFundCode_LostFocus(sender As Object, e As EventArgs) Handles CmbUTFProcessGrp.EditValueChanged, cmbFundCode.EditValueChanged, cmbStockCode.EditValueChanged

        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' True closes any open splash before showing FormProcessing, so a second call never stacks two
    ''' forms. Passing False to CloseForm avoids an error when nothing is open.
    ''' </summary>
    Private Sub ShowWaitForm(bCaption As Boolean)
        Try

            If bCaption Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Works only while a wait form is shown. " Please wait..." is appended to the description, so
    ''' "Booking" becomes "Booking Please wait...".
    ''' </summary>
    Private Sub SetWaitFormText(v_sCaption As String, Optional v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
