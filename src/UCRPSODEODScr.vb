' Runs a cycle's start-of-day, end-of-day or ad hoc script list from a DevExpress user control and
' shows each script's progress in a grid. The screen type given to the constructor decides which
' process choices exist. The radio choice, cycle combo and process-type combo then drive LoadGrid,
' which binds the script rows and marks those before the cycle's current sequence as completed.
' RefreshCycleStat pulls cycle labels and progress from the SDFSODEOD service and is called from
' the cycle, radio and run paths. BtnRun_Click validates, checks the cycle lock and disables
' input; RunProcess then walks the grid rows, executes each unfinished script through the
' processing service and stops at the first failure or declined prompt.
Imports FendarenControls.FendarenLookUpEdit
Imports FendarenServiceRef
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing
Imports System.ComponentModel
Imports FendarenCommonLib
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Cycle position is held in the labels lblCurSeq, lblEOD, lblBusinessDate and lblDesc, which
''' RefreshCycleStat fills, and in the bound grid table, which RunProcess updates row by row;
''' sScrType is the only field.
''' </summary>
Public Class UcRPSODEODScr
    ''' <summary>
    ''' Either "SODEOD" or "ADHOC" from the caller, set once in the constructor and read by
    ''' ApplyUIText, Init and RefreshCycleStat; any other value leaves the radio group with no
    ''' items.
    ''' </summary>
    Private sScrType As String
    Sub New(v_sScrType As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        sScrType = v_sScrType
        ' Both handlers take sender as Object and call it late-bound, so they can serve any lookup
        ' combo whose name LoadCMB recognises.
        AddHandler CmbProcessTypeID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbProcessTypeID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' ApplyUIText must come before Init: it adds the radio items that RefreshCycleStat
        ' selects, and Init's setting of CmbCycle can lead to RefreshCycleStat through
        ' CmbCycle_EditValueChanged.
        ApplyUIText()
        Init()
    End Sub
    Private Sub ApplyUIText()
        With MainMdl.MYLanguage
            LblCycle.Text = .Lbl_Cycle
            LblProcess.Text = .Lbl_Process
            LblProcessTypeID.Text = .Lbl_ProcessType
            LblInfoBizDate.Text = .Lbl_BusinessDate
            LblInfoEOD.Text = .Lbl_EODFlag
            LblInfoSeq.Text = .Lbl_Sequence
            LblInfoCurrentProcess.Text = .Lbl_CurrentProcess
            col_No.Caption = .Col_Sequence
            col_Script.Caption = .Col_Script
            col_ScriptID.Caption = .Col_ScriptID
            col_CurStatus.Caption = .Col_Progress
            col_Message.Caption = .Col_Information
            GvCol_Completed.Caption = .Col_Status
            BtnTargetEOD.Text = .Btn_TargetedEOD
            BtnCheckHolding.Text = .Btn_CheckHolding
            BtnCheckTran.Text = .Btn_ReasonCheck
            BtnRun.Text = .Btn_Run
            ChkSkip.Text = .Str_SkipSettlement
            ChkSkip2.Text = .Str_SkipPriceUpload
            If sScrType = "SODEOD" Then 'if started from grid will be SODEOD else it is ADHOC
                RadioGrpProcess.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem("SOD", .Str_StartOfDay))
                RadioGrpProcess.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem("EOD", .Str_EndOfDay))
                RadioGrpProcess.SuperTip = GetSuperTips(.Stt_Process, .Stc_SelectSODEOD)
                BtnRun.SuperTip = GetSuperTips(.Stt_Run, .Stc_RunSODEOD)
            ElseIf sScrType = "ADHOC" Then 'if started from grid will be SODEOD else it is ADHOC
                RadioGrpProcess.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem("ADHOC", .Str_AdHocProcess))
                BtnTargetEOD.Visible = False
                BtnCheckHolding.Visible = False
                BtnCheckTran.Visible = False
                BtnSecLossMonitoring.Visible = False
                BtnUploadFile.Visible = False
                RadioGrpProcess.SuperTip = GetSuperTips("", "")
                BtnRun.SuperTip = GetSuperTips(.Stt_Run, .Stc_RunAdHocProc)
                RadioGrpProcess.Size = New Size(150, 28)
            End If
            'Rollout Price Download only to selected user 
            btnPriceDownload.Visible = False
            ' Permissions are fetched for the form name "FormOnePortFolioMain". The loop compares
            ' each row's item ID to the button key without regard to case, and any match makes the
            ' price download button visible; with no match it stays hidden.
            Dim dtPermission As RS_Security.dsClSecurity.v_UserRolePermissionDataTable = FendarenServices.SecurityService.GetUserFormPermission(SecurityManager.CurrentUser.U_ID, "FormOnePortFolioMain")
            For count = 0 To dtPermission.Rows.Count - 1
                If dtPermission(count).qItemID.Equals("BtnRPPriceDownload", StringComparison.OrdinalIgnoreCase) Then
                    btnPriceDownload.Visible = True
                End If
            Next
            ChkSkip.SuperTip = GetSuperTips(.Stt_SkipSettlement, .Stc_SelectToSkipSettlement)
            ChkSkip2.SuperTip = GetSuperTips(.Stt_SkipPriceUpload, .Stc_SelectToSkipPriceUpload)
            LblCycle.SuperTip = GetSuperTips(.Stt_Cycle, .Stc_Cycle)
            BtnTargetEOD.SuperTip = GetSuperTips(.Stt_TargetedEOD, .Stc_TargetedEOD)
            BtnCheckHolding.SuperTip = GetSuperTips(.Stt_CheckHolding, .Stc_CheckHolding)
            BtnCheckTran.SuperTip = GetSuperTips(.Stt_CheckTransaction, .Stc_CheckTransaction)
            CmbProcessTypeID.SuperTip = GetSuperTips(.Stt_ProcessTypeID, .Stc_ProcessTypeID)
        End With
    End Sub
    ''' <summary>
    ''' Loads lookup data only for a combo named CmbProcessTypeID (compared upper-cased); any other
    ''' control passes through unchanged. v_sKey, when given, is the text the user typed and goes
    ''' straight to QuickCMBLoad with the "SODEODPROCESSTYPE" list key.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBPROCESSTYPEID"
                    QuickCMBLoad("SODEODPROCESSTYPE", v_ObjCmb, v_sKey)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Ellipsis reloads the list before opening the popup so it reflects current data. Delete sets
    ''' EditValue to "", which CmbProcessTypeID_EditValueChanged treats as empty, so the grid is not
    ''' reloaded. Redo opens the ad hoc setup form modally; the combo list only refreshes on the
    ''' next Ellipsis or typed value.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.EditValue = ""
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Redo Then
                Dim SDFFrm As New FormSODEODAdHocSdf
                SDFFrm.ShowDialog()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Raised when typed text matches no list item; the typed text is passed as the key for a fresh
    ''' load and the popup is reopened for the user to pick from. Empty text does nothing.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' In VB an empty string compares equal to Nothing, so clearing the combo (Delete button,
    ''' SetMyValue("")) skips the reload. Otherwise LoadGrid runs with default arguments and, for an
    ''' ad hoc selection, rebinds the grid to the chosen process type's scripts.
    ''' </summary>
    Private Sub CmbProcessTypeID_EditValueChanged(sender As Object, e As EventArgs) Handles CmbProcessTypeID.EditValueChanged
        Try
            If CmbProcessTypeID.EditValue <> Nothing Then
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRun_Click(sender As Object, e As EventArgs) Handles BtnRun.Click
        Try
            ' EditValue.ToString throws when no process is selected; the catch below then
            ' re-enables input and passes the error to the presentation policy. Ad hoc runs are
            ' validated against DvpAdHoc, which guards the process-type combo, and the others
            ' against DvpProcess.
            Dim bAdHoc As Boolean = RadioGrpProcess.EditValue.ToString = "ADHOC"
            If bAdHoc Then
                If DvpAdHoc.Validate = False Then Exit Sub
            Else
                If DvpProcess.Validate = False Then Exit Sub
            End If

            If bAdHoc = False Then
                ' The lock is read as the EODLock column of the cycle table for the selected cycle
                ' index, and only the exact string "True" blocks the run. Ad hoc runs skip this
                ' check.
                If FendarenServices.UtilityService.GetDesc("EODLock", "_aaAAACycleSdf", "qCycle", CmbCycle.SelectedIndex.ToString) = "True" Then
                    XtraMessageBox.Show(MYLanguage.Str_EODCycleLock, MYLanguage.Hdr_Locked, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            ' The run is synchronous, so input stays locked until RunProcess re-enables it. If it
            ' throws, its own catch re-enables it.
            EnableControl(False)
            RunProcess()
        Catch ex As Exception
            EnableControl(True)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    ''' <summary>
    ''' Raised by the user and also when code changes the selection, such as RefreshCycleStat. Both
    ''' checkboxes are re-enabled first so each branch starts from the same state, and the process
    ''' type is cleared so an ad hoc selection does not carry over after a mode switch.
    ''' </summary>
    Private Sub RadioGrpProcess_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGrpProcess.SelectedIndexChanged

        Try
            Me.ChkSkip.Enabled = True
            Me.ChkSkip2.Enabled = True

            CmbProcessTypeID.SetMyValue("")

            If RadioGrpProcess.EditValue = "SOD" Then
                Me.ChkSkip.Visible = True
                Me.ChkSkip.Text = MainMdl.MYLanguage.Str_SkipDeclaration

                Me.ChkSkip2.Visible = False
                LblProcessTypeID.Visible = False
                CmbProcessTypeID.Visible = False
            ElseIf RadioGrpProcess.EditValue = "EOD" Then
                ' With the company setting AutoSettleALLProduct true, settlement cannot be skipped
                ' in EOD: the box is disabled and keeps whatever visibility it had. EnableControl
                ' applies the same rule whenever input is re-enabled.
                If CBool(FendarenServices.UtilityService.GetCompanySetting("AutoSettleALLProduct")) Then 'Auto settle all product set to True
                    Me.ChkSkip.Enabled = False
                    Me.ChkSkip.Text = MainMdl.MYLanguage.Str_SkipSettlement
                Else
                    Me.ChkSkip.Visible = True
                    Me.ChkSkip.Text = MainMdl.MYLanguage.Str_SkipSettlement
                End If
                Me.ChkSkip2.Visible = True
                LblProcessTypeID.Visible = False
                CmbProcessTypeID.Visible = False
            ElseIf RadioGrpProcess.EditValue = "ADHOC" Then
                Me.ChkSkip.Visible = False
                Me.ChkSkip2.Visible = True
                LblProcessTypeID.Visible = True
                CmbProcessTypeID.Visible = True
            Else
                ' Any other value, including no selection, falls here.
                Me.ChkSkip.Visible = False
                Me.ChkSkip2.Visible = True
                LblProcessTypeID.Visible = False
                CmbProcessTypeID.Visible = False
            End If
            ' Passing False stops RefreshCycleStat from overwriting the choice just made with the
            ' service's current root script for the cycle; it still reloads the grid for the
            ' chosen mode.
            RefreshCycleStat(CmbCycle.SelectedIndex.ToString, False)
            ' When lblEOD reads "True" the grid is loaded with sequence 0, so no row is marked
            ' completed. Otherwise rows before lblCurSeq are marked; for example, lblCurSeq "4"
            ' marks sequences 1 to 3.
            LoadGrid(IIf(lblEOD.Text = "True", "0", lblCurSeq.Text))

            ' The warning list holds the last run's output; a mode change discards it.
            ListWarning.Items.Clear()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Uses the default arguments, so on the SODEOD screen the radio choice is reset to the new
    ''' cycle's current root script and the grid is reloaded.
    ''' </summary>
    Private Sub CmbCycle_EditValueChanged(sender As Object, e As EventArgs) Handles CmbCycle.EditValueChanged
        Try
            RefreshCycleStat(CmbCycle.SelectedIndex.ToString)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnCheckTran_Click(sender As Object, e As EventArgs) Handles BtnCheckTran.Click
        Try
            ' The cycle index, not its text, is what the helper forms and service calls take as
            ' the cycle.
            Dim iCycle As Integer = CmbCycle.SelectedIndex
            Dim ChkTran As New FormCheckTran(iCycle)
            ChkTran.Show(Me)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnCheckHolding_Click(sender As Object, e As EventArgs) Handles BtnCheckHolding.Click
        Try

            Dim CheckHold As New FormCheckHolding()
            CheckHold.Show(Me)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnTargetEOD_Click(sender As Object, e As EventArgs) Handles BtnTargetEOD.Click
        Try
            Dim iCycle As Integer = CmbCycle.SelectedIndex
            Dim TrgtEOD As New FormTargetEOD(iCycle)
            ' The form is only shown when the cycle's EODLock value is not "True", the same test
            ' BtnRun_Click applies.
            If FendarenServices.UtilityService.GetDesc("EODLock", "_aaAAACycleSdf", "qCycle", CmbCycle.SelectedIndex.ToString) = "True" Then
                XtraMessageBox.Show(MYLanguage.Str_EODCycleLock, MYLanguage.Hdr_Locked, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            TrgtEOD.Show(Me)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Initialize SODEOD UserControl
    ''' </summary>
    Sub Init()
        Try
            ' Company "UC" gets the custodian import button and loses the transaction check,
            ' targeted EOD, loss monitoring and upload buttons whatever the screen type. Every
            ' other company gets those buttons only on the SODEOD screen.
            If g_CurrentCompanyID = "UC" Then
                BtnMIDENOCustodianDataImport.Visible = True
                BtnCheckTran.Visible = False
                BtnTargetEOD.Visible = False
                BtnSecLossMonitoring.Visible = False
                BtnUploadFile.Visible = False
            Else
                BtnMIDENOCustodianDataImport.Visible = False
                BtnCheckTran.Visible = sScrType <> "ADHOC"
                BtnTargetEOD.Visible = sScrType <> "ADHOC"
                BtnSecLossMonitoring.Visible = sScrType <> "ADHOC"
                BtnUploadFile.Visible = sScrType <> "ADHOC"
            End If
            ' Selecting the first cycle raises CmbCycle_EditValueChanged when the index actually
            ' changes, which runs RefreshCycleStat for that cycle.
            CmbCycle.SelectedIndex = 0
            ListWarning.Items.Clear()
            ' Clearing the process type and its validation error resets the ad hoc input, so Init
            ' can be rerun after an import without leaving an old error mark.
            CmbProcessTypeID.SetMyValue("")
            DvpAdHoc.RemoveControlError(CmbProcessTypeID)

            Dim dtAuditLog As New RS_Common.dsSDFGeneral.aaAAAAuditLogDataTable
            ' Looks up the last custodian import for the back-office business date. The first
            ' returned row's ActionDate is shown in green, or "-" in the default colour when there
            ' is none. BtnMIDENOCustodianDataImport_Click writes an audit entry tagged CYBERBOS
            ' and then calls Init, which refreshes this label.
            dtAuditLog = FendarenServices.CommonService.GetAuditLogLastCyberBOS(FendarenServices.UtilityService.GetBoBizDate())
            If dtAuditLog.Rows.Count > 0 Then
                LblCustLastRunTime.Text = dtAuditLog(0).ActionDate
                LblCustLastRunTime.ForeColor = Color.Green
            Else
                LblCustLastRunTime.Text = "-"
                LblCustLastRunTime.ForeColor = DefaultForeColor
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Refresh Cycle data
    ''' </summary>
    ''' <param name="v_bSkipAutoDetermineRadioButton">Radio control should be set base on bizdate and cycle except for respective control unless otherwise</param>
    ''' <param name="v_bLoadGrid">whether to reload grid</param>
    Sub RefreshCycleStat(ByVal v_iCycle As Integer, Optional ByVal v_bSkipAutoDetermineRadioButton As Boolean = True, Optional ByVal v_bLoadGrid As Boolean = True)

        ' v_iCycle is Integer while callers pass SelectedIndex.ToString, and VB converts it back.
        ' On the SODEOD screen with v_bSkipAutoDetermineRadioButton True (the default), the radio
        ' value is set to the service's current root script for the cycle and the grid reloaded;
        ' False keeps the current choice. On the ad hoc screen the single item is selected
        ' instead.
        Try
            If sScrType = "SODEOD" Then
                If v_bSkipAutoDetermineRadioButton = True Then
                    RadioGrpProcess.EditValue = FendarenServices.SDFSODEODService.GetCurrentSeqRootScriptIDByCycle(v_iCycle)
                    LoadGrid()
                End If
            Else
                RadioGrpProcess.SelectedIndex = 0
            End If

            Dim iSeq As Integer = 0
            Dim iTot As Integer = 0

            ' The labels and both counters go to the service with the cycle and chosen root.
            ' LoadGrid and RunProcess read lblCurSeq, lblEOD and lblBusinessDate afterwards.
            FendarenServices.SDFSODEODService.GetCycleInfoByCycleRootScriptID(v_iCycle, RadioGrpProcess.EditValue, lblBusinessDate.Text, lblCurSeq.Text, iSeq, iTot, lblDesc.Text, lblEOD.Text)

            ' Progress is set only when both counters are non-zero, so a zero total leaves the bar
            ' unchanged instead of dividing by zero. Example: iSeq 3 of iTot 8 gives 37.5, which
            ' Math.Round takes to the even 38.
            If (iSeq <> 0 And iTot <> 0) Then
                PBarCycle.Position = Math.Round(Math.Round(iSeq / iTot * 100))
            End If

            ' v_bLoadGrid False lets RunProcess refresh the labels and bar after each script
            ' without replacing the table it is iterating.
            LoadGrid(IIf(lblEOD.Text = "True", "0", lblCurSeq.Text), v_bLoadGrid)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Read and display of Scripts to be processed
    ''' </summary>
    Private Sub LoadGrid(Optional ByVal v_iCurSeq As Integer = 0, Optional ByVal v_bLoadGrid As Boolean = True)
        ' Binds the script list for the selected mode. A mode other than SOD, EOD or ADHOC leaves
        ' the grid as it is, and v_bLoadGrid False skips binding.
        Dim sSODEOD As String = Nothing
        Try

            sSODEOD = ModClientUtility.CheckNothing(RadioGrpProcess, "")

            If sSODEOD = "SOD" Or sSODEOD = "EOD" Then
                If v_bLoadGrid Then
                    Dim dtSeq As New RS_SDFSODEOD.dsSDFSODEOD.sp_GetCycleScriptListByCycleRootScriptIDDataTable
                    dtSeq = FendarenServices.SDFSODEODService.GetCycleScriptListByCycleRootScriptID(CmbCycle.SelectedIndex, sSODEOD)

                    ' Status, message and completion columns are added on the client side, and
                    ' RunProcess writes into them while executing. Column lookup by name falls
                    ' back to ignoring case when there is no exact match, so "Col_Status" below
                    ' reaches "col_Status".
                    dtSeq.Columns.Add(New DataColumn("col_Status", GetType(String)))
                    dtSeq.Columns.Add(New DataColumn("col_Message", GetType(String)))
                    dtSeq.Columns.Add(New DataColumn("Col_Completed", GetType(Boolean)))

                    ' The loop stops at the first row whose SequenceNo is at or past v_iCurSeq, so
                    ' it relies on rows arriving in sequence order. Example: v_iCurSeq 4 marks
                    ' sequences 1, 2 and 3 completed and stops at 4; v_iCurSeq 0 marks none.
                    For Each dr In dtSeq
                        If dr.SequenceNo >= v_iCurSeq Then Exit For
                        dr("Col_Completed") = True
                        dr("Col_Status") = 100
                        dr("col_Message") = "100% Completed"
                    Next
                    GridSeq.DataSource = dtSeq
                End If
            ElseIf sSODEOD = "ADHOC" Then
                If v_bLoadGrid Then
                    ' Ad hoc rows are never pre-marked: Col_Completed stays DBNull, whose ToString
                    ' is empty, so RunProcess treats every row as pending.
                    Dim dtSeq As New RS_SDFSODEOD.dsSDFSODEOD.pBoAAASODEODAdHocSdfDataTable
                    dtSeq = FendarenServices.SDFSODEODService.GetAdHocSODEODListByProcessID(CmbProcessTypeID.EditValue)
                    dtSeq.Columns.Add(New DataColumn("col_Status", GetType(String)))
                    dtSeq.Columns.Add(New DataColumn("col_Message", GetType(String)))
                    dtSeq.Columns.Add(New DataColumn("Col_Completed", GetType(Boolean)))
                    ' SequenceNo is added as a copy of Sequence, so the ad hoc table has the same
                    ' sequence column name as the SOD/EOD table.
                    Dim dcSeqNo As DataColumn = New DataColumn("SequenceNo", GetType(Integer))
                    dtSeq.Columns.Add(dcSeqNo)
                    For count = 0 To dtSeq.Rows.Count - 1
                        dtSeq(count)("SequenceNo") = dtSeq(count).Sequence
                    Next
                    GridSeq.DataSource = dtSeq
                End If
            End If
            Dim dtPrice As DataTable

            dtPrice = FendarenServices.SDFSODEODService.GetAllPriceUploadList(CmbCycle.SelectedIndex)
            Dim progress As DataColumn = New DataColumn("Progress", GetType(Integer))
            dtPrice.Columns.Add(progress)
            Dim bState As DataColumn = New DataColumn("Select", GetType(Boolean))
            dtPrice.Columns.Add(bState)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Binds the scripts the service returns for the selected cycle with an empty root ID; new
    ''' col_Status cells default to False.
    ''' </summary>
    Sub LoadAutoSODEODGrid()

        Try

            Dim dtAutoSeq As New RS_SDFSODEOD.dsSDFSODEOD.BoAAASODEODSdfDataTable

            Dim sEOD As String = Nothing

            Dim iCycle As Integer = 0

            iCycle = CmbCycle.SelectedIndex
            sEOD = ""

            dtAutoSeq = FendarenServices.SDFSODEODService.GetScriptByCycleNRootID(iCycle, sEOD)

            dtAutoSeq.Columns.Add("col_Status").DefaultValue = False
            dtAutoSeq.Columns.Add("col_Message")

            GridSeq.DataSource = dtAutoSeq
            Dim dtPrice As DataTable

            dtPrice = FendarenServices.SDFSODEODService.GetAllPriceUploadList(iCycle)
            Dim progress As DataColumn = New DataColumn("Progress", GetType(Integer))
            dtPrice.Columns.Add(progress)
            Dim bState As DataColumn = New DataColumn("Select", GetType(Boolean))
            dtPrice.Columns.Add(bState)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Run selected SODEOD script function
    ''' </summary>
    Private Sub RunProcess()
        Dim iOutStanding As DataTable
        Dim sErrMsg As String = ""
        Dim sOutPos As String = ""
        Dim sEOD_WrnMsg As String = ""
        Dim bResult As Boolean = True
        ' For ad hoc runs, iAdHocCache takes the chosen process type's SODEODFlag, converted from
        ' the returned text, and bResult starts False. Both go to every ExecFunction call,
        ' together with the two skip boxes.
        Dim iAdHocCache As Integer = 0
        Try
            If RadioGrpProcess.EditValue.ToString = "ADHOC" Then
                bResult = False
                iAdHocCache = FendarenServices.UtilityService.GetDesc("SODEODFlag", "BoAAASODEODProcessTypeSdf", "qProcessTypeID", CmbProcessTypeID.EditValue.ToString)
            End If
            ' Called with defaults, so on the SODEOD screen the radio choice and grid are re-read
            ' from the service before the checks below use EditValue, and the grid holds fresh
            ' completed marks.
            RefreshCycleStat(CmbCycle.SelectedIndex)

            ListWarning.Items.Clear() 'Remove last run warning

            ' CycleSODCheck gets False only for SOD and True for EOD and ad hoc. When it fails,
            ' sErrMsg is shown and nothing runs.
            If FendarenServices.SDFSODEODService.CycleSODCheck(CmbCycle.SelectedIndex, IIf(RadioGrpProcess.EditValue.ToString = "SOD", False, True), sErrMsg) Then
                If RadioGrpProcess.EditValue.ToString = "SOD" Then
                    ' SOD resets the cycle's sequence to 1 before any script runs.
                    FendarenServices.SDFSODEODService.UpdateSODSequenceTo1(CmbCycle.SelectedIndex)
                End If

                If RadioGrpProcess.EditValue.ToString <> "ADHOC" Then
                    FendarenServices.CommonService.AddProcessLog("SODEOD", 0, RadioGrpProcess.EditValue.ToString + " Started for " + CmbCycle.Text, "SODEOD")
                Else
                    Dim dtSODEODProcess As New RS_SDFSODEOD.dsSDFSODEOD.BoAAASODEODProcessTypeSdfDataTable
                    dtSODEODProcess = FendarenServices.SDFSODEODService.GetSODEODProcessTypeDesc(CmbProcessTypeID.EditValue.ToString)
                    ' An ad hoc process type with no description row stops the run before anything
                    ' is logged. Input must be re-enabled here because this early exit skips the
                    ' EnableControl call at the end.
                    If dtSODEODProcess.Rows.Count = 0 Then
                        XtraMessageBox.Show("Unable to get SOD EOD Flag for Ad Hoc Process: " + CmbProcessTypeID.EditValue.ToString, "Unable to Proceed SOD|EOD", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        EnableControl(True)
                        Exit Sub
                    End If
                    FendarenServices.CommonService.AddProcessLog("AHDOCSODEOD", 0, RadioGrpProcess.EditValue.ToString + "SODEOD Started for " + CmbCycle.Text, "AHDOCSOEOD")
                End If

                'Initialize Omnibus group for EOD
                If RadioGrpProcess.EditValue.ToString = "EOD" Then
                    ' Only for EOD, and only when the OmnibusGrpException company setting is true,
                    ' the settlement bank accounts are updated before the scripts.
                    If CBool(FendarenServices.UtilityService.GetCompanySetting("OmnibusGrpException")) Then
                        FendarenServices.ProcessingService.UpdateSettleBankAcc()
                    End If
                End If

                ' bSkipALL stays True only if every row is walked without a declined prompt or a
                ' failed script. It decides whether the completion step below runs.
                Dim bSkipALL As Boolean = True
                ' The focused row moves in step with the loop, so the grid highlights the script
                ' being processed.
                Dim oPBar As DevExpress.XtraGrid.Views.Base.ColumnView = GridSeq.FocusedView
                oPBar.MoveFirst() 'Set to first row of grid

                ' Iterates the bound table itself, so the values written to each row show in the
                ' grid.
                For Each row In GridSeq.DataSource
                    Dim sMsg As String = ""
                    Dim sResult As String = ""
                    Dim sEODWarnMsg As String = ""
                    If RadioGrpProcess.EditValue.ToString <> "ADHOC" Then
                        ' On a non-ad-hoc run, reaching sequence 1 while lblCurSeq reads 99 asks
                        ' for confirmation, showing a date the utility service derives from the
                        ' business date. No stops the loop and skips the completion step.
                        If CInt(row("SequenceNo")) = 1 And lblCurSeq.Text = 99 Then
                            If XtraMessageBox.Show("Confirm Start Of Day for " + CmbCycle.Text + " (" + FendarenServices.UtilityService.GetWeekDay(lblBusinessDate.Text, 1).ToShortDateString + ")?", "Start Of Day", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                                bSkipALL = False
                                Exit For
                            End If
                        End If
                    End If

                    ' Rows already marked completed are not run again, but they still refresh the
                    ' labels and advance the focused row.
                    If row("Col_Completed").ToString <> "True" Then
                        'Hardcode checking on Pending Pool allocation before running stock price upload and balance extraction
                        If row("qScriptID").ToString = "pdcAAATrnProc" Then
                            ' Before the pdcAAATrnProc script, a positive pending pool allocation
                            ' count asks whether to go on; No ends the run like a failure.
                            Dim iCount As Integer = FendarenServices.RadarStockService.CheckPendingPoolAllocationCount()

                            If iCount > 0 Then
                                'confirm start of run
                                If XtraMessageBox.Show("There are pending pool fund allocation, are you sure you want to proceed SODEOD? ", "Pending Pool Fund Allocation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                                    bSkipALL = False
                                    Exit For
                                End If
                            End If
                        End If

                        'Execute Scripts
                        If FendarenServices.ProcessingService.ExecFunction(row("qScriptID").ToString, CmbCycle.SelectedIndex, sMsg, sResult, sEODWarnMsg, ChkSkip.Checked, bResult, iAdHocCache, sEOD_WrnMsg, ChkSkip2.Checked) = True Then
                            row("Col_Completed") = True
                            row("col_Status") = "100"
                            row("col_Message") = sMsg
                        Else
                            'sResult returns error message. Need to stop and show the error message.
                            XtraMessageBox.Show(sResult, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            row("col_Message") = sResult
                            bSkipALL = False 'stop the loop
                        End If

                        ' Warnings are collected for failed scripts too, before the loop exits.
                        ExtractWarningMsg(sEODWarnMsg, row("qScriptID").ToString)

                        If bSkipALL = False Then Exit For
                    End If

                    ' Refreshes the labels and bar without rebinding, so the rows being written
                    ' stay bound to the grid.
                    RefreshCycleStat(CmbCycle.SelectedIndex.ToString, False, False)

                    If Not oPBar.IsLastRow Then
                        oPBar.MoveNext()
                    End If
                    ' Lets the grid and progress bar repaint during the synchronous run. The run
                    ' button and mode selectors stay disabled, so the events processed here cannot
                    ' start another run.
                    Application.DoEvents()
                Next

                ' For EOD, finishing every script is not enough. The cycle is only updated and
                ' logged as completed if the user confirms a prompt that appends any EOD warnings
                ' gathered from the scripts.
                If bSkipALL Then
                    If RadioGrpProcess.EditValue.ToString = "SOD" Then
                        XtraMessageBox.Show("Start Of Day Completed", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        FendarenServices.CommonService.AddProcessLog("SODEOD", 0, RadioGrpProcess.EditValue.ToString + " Completed for " + CmbCycle.Text, "SODEOD")
                    ElseIf RadioGrpProcess.EditValue.ToString = "EOD" Then
                        If XtraMessageBox.Show("Confirm End Of Day for " + CmbCycle.Text + " (" + lblBusinessDate.Text + ")?" + vbNewLine + sEOD_WrnMsg, "End Of Day", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            FendarenServices.ProcessingService.UpdateSODEOD(RadioGrpProcess.EditValue.ToString, CmbCycle.SelectedIndex) 'Force set EOD FALSE
                            FendarenServices.CommonService.AddProcessLog("SODEOD", 0, RadioGrpProcess.EditValue.ToString + " Completed for " + CmbCycle.Text, "SODEOD")
                        End If
                    ElseIf RadioGrpProcess.EditValue.ToString = "ADHOC" Then
                        XtraMessageBox.Show("ADHOC SODOED Completed", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        FendarenServices.CommonService.AddProcessLog("AHDOCSODEOD", 0, RadioGrpProcess.EditValue.ToString + "SODEOD Completed for " + CmbCycle.Text, "AHDOCSOEOD")
                    End If


                    ' Non-ad-hoc runs refresh with defaults, so the radio and grid move to the
                    ' cycle's next state; ad hoc runs keep the finished grid on screen.
                    If RadioGrpProcess.EditValue.ToString <> "ADHOC" Then
                        RefreshCycleStat(CmbCycle.SelectedIndex.ToString)
                    End If
                    Application.DoEvents()

                End If
                ' Reached both on completion and on an early stop.
                EnableControl(True)
            Else
                XtraMessageBox.Show(sErrMsg, "Unable to Proceed SOD|EOD", MessageBoxButtons.OK, MessageBoxIcon.Information)
                EnableControl(True)
            End If
        Catch ex As Exception
            EnableControl(True)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Lock unlock control
    ''' </summary>
    Sub EnableControl(ByVal v_bEnable As Boolean)
        ' All listed controls are toggled together. ChkSkip also stays disabled in EOD mode while
        ' AutoSettleALLProduct is true, matching RadioGrpProcess_SelectedIndexChanged, and
        ' Convert.ToString lets a missing selection pass without throwing. btnPriceDownload,
        ' btnCheckPending and the custodian import button are not toggled here.
        Try
            BtnRun.Enabled = v_bEnable
            RadioGrpProcess.Enabled = v_bEnable
            CmbCycle.Enabled = v_bEnable
            ChkSkip.Enabled = v_bEnable AndAlso Not (Convert.ToString(RadioGrpProcess.EditValue) = "EOD" AndAlso CBool(FendarenServices.UtilityService.GetCompanySetting("AutoSettleALLProduct")))
            ChkSkip2.Enabled = v_bEnable
            BtnCheckHolding.Enabled = v_bEnable
            BtnCheckTran.Enabled = v_bEnable
            BtnTargetEOD.Enabled = v_bEnable
            BtnSecLossMonitoring.Enabled = v_bEnable
            BtnUploadFile.Enabled = v_bEnable
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Blank warnings are ignored. For the listed script IDs the text is split into pieces, and
    ''' each non-blank piece becomes its own entry, with the newest selected so the list scrolls to
    ''' it; other scripts add the whole text as one entry. Every non-blank warning is then stored
    ''' with the upper-cased script ID. A Nothing warning throws on Length and goes to the
    ''' presentation policy.
    ''' </summary>
    Sub ExtractWarningMsg(ByVal v_sRtnWarning As String, ByVal v_sScriptID As String)
        Try
            If v_sRtnWarning.Length > 0 Then
                Select Case UCase(v_sScriptID.ToUpper)
                    Case "EODACCTB", "SODACCTB", "EODCSHFXAVGCOST", "EODTRANSFERCASHPRSNWWN"
                        Dim sWord() As String = v_sRtnWarning.Split(vbNewLine)
                        For Each sText In sWord
                            If sText.Trim.Length > 0 Then
                                ListWarning.Items.Add(sText)
                                ListWarning.SelectedIndex = ListWarning.Items.Count - 1
                            End If
                        Next

                    Case "EODBNDVALUATION"
                        Dim sWord() As String = v_sRtnWarning.Split(vbNewLine)
                        For Each sText In sWord
                            If sText.Trim.Length > 0 Then
                                ListWarning.Items.Add(sText)
                                ListWarning.SelectedIndex = ListWarning.Items.Count - 1
                            End If
                        Next

                    Case "EODEQTVALUATION"
                        Dim sWord() As String = v_sRtnWarning.Split(vbNewLine)
                        For Each sText In sWord
                            ' These cases also remove any carriage return or line feed left on
                            ' each piece before the blank test, so leftover line breaks do not
                            ' produce empty-looking entries.
                            Dim sList As String = sText.Replace(vbCr, "").Replace(vbLf, "")
                            If sList.Trim.Length > 0 Then
                                ListWarning.Items.Add(sList)
                                ListWarning.SelectedIndex = ListWarning.Items.Count - 1
                            End If
                        Next

                    Case "EODUTFVALUATION"
                        Dim sWord() As String = v_sRtnWarning.Split(vbNewLine)
                        For Each sText In sWord
                            Dim sList As String = sText.Replace(vbCr, "").Replace(vbLf, "")
                            If sList.Trim.Length > 0 Then
                                ListWarning.Items.Add(sList)
                                ListWarning.SelectedIndex = ListWarning.Items.Count - 1
                            End If
                        Next

                    Case "EODTRANSFERFXGAINS"
                        Dim sWord() As String = v_sRtnWarning.Split(vbNewLine)
                        For Each sText In sWord
                            Dim sList As String = sText.Replace(vbCr, "").Replace(vbLf, "")
                            If sList.Trim.Length > 0 Then
                                ListWarning.Items.Add(sList)
                                ListWarning.SelectedIndex = ListWarning.Items.Count - 1
                            End If
                        Next


                    Case Else
                        ListWarning.Items.Add(v_sRtnWarning)

                End Select

                'Insert Warning to SODEODExcp
                FendarenServices.SettingService.AddSODEODExcp("", v_sScriptID.ToUpper, v_sRtnWarning)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Opens the general file uploader modally; nothing on this screen is refreshed afterwards.
    ''' </summary>
    Private Sub BtnUploadFile_Click(sender As Object, e As EventArgs) Handles BtnUploadFile.Click
        Try
            Dim FileUploader As New FormGeneralFileUploader
            FileUploader.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSecLossMonitoring_Click(sender As Object, e As EventArgs) Handles BtnSecLossMonitoring.Click
        Dim v_Report As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Try

            ' The web viewer is used only when both company settings are non-empty and not "0";
            ' otherwise the report is previewed in an embedded control.
            Dim authServer As String = FendarenServices.UtilityService.GetCompanySetting("WebUrlAuthenticationServer")
            Dim webviewerServer As String = FendarenServices.UtilityService.GetCompanySetting("WebUrlCrystalReportWebViewer")

            If Not String.IsNullOrEmpty(authServer) AndAlso Not String.IsNullOrEmpty(webviewerServer) AndAlso Not authServer.Equals("0") AndAlso Not webviewerServer.Equals("0") Then


                Dim frm As New FormRRAutoParam
                frm.GetParamCrystalReport("CrSecurityLossMonitoring", v_Report, True)
                frm.ShowDialog()
                Dim param = frm.GetParamObj
                Dim dict As New Dictionary(Of String, String)
                ' Each parameter editor contributes its Name and EditValue, and two editors with
                ' the same name would make Dictionary.Add throw. Values are collected before the
                ' Cancel check, so a cancelled dialog is still read but opens nothing.
                For Each p In param
                    dict.Add(CType(p, DevExpress.XtraEditors.BaseEdit).Name, CType(p, DevExpress.XtraEditors.BaseEdit).EditValue)
                Next

                If frm.DialogResult = DialogResult.Cancel Then Exit Sub

                ' The parameters reach the web viewer form as the UTF-8 bytes of a JSON object
                ' keyed by editor name, along with the report path from the parameter form.
                Dim jsonString As String = Newtonsoft.Json.JsonConvert.SerializeObject(dict)
                Dim enc As System.Text.Encoding = New System.Text.UTF8Encoding()
                Dim data() = (enc.GetBytes(jsonString))

                Dim fcr As New FormRRCrystalReportWebViewer(frm.GetRptPath, data)
                fcr.Show()

            Else

                Dim UCRRReportPreview As New UCRRReportPreview
                Dim bResult As Boolean = True
                With UCRRReportPreview
                    Try
                        .SetRptID = "CrSecurityLossMonitoring"
                        ' Parameter entry can be abandoned in two ways: bResult coming back False,
                        ' or an exception whose message is exactly "CANCEL". Any other exception
                        ' is rethrown to the outer handler.
                        .SetParameter(Nothing, Nothing, bResult)
                        If bResult = False Then Exit Sub
                    Catch ex As Exception
                        If ex.Message = "CANCEL" Then Exit Sub
                        Throw ex
                    End Try
                    .Dock = DockStyle.Fill
                    .Visible = True

                    Try
                        Dim sParam As String = ""
                        For Each obj In .arrObj
                            sParam += obj.EditValue & "|"
                        Next
                        If sParam <> "" Then sParam = Mid(sParam, 1, Len(sParam) - 1)
                    Catch ex As Exception
                    End Try
                End With

                ' The preview is hosted in a new maximised form, which the docked control fills,
                ' and is shown without an owner.
                Dim UCReportForm As New Form
                UCReportForm.Controls.Add(UCRRReportPreview)
                UCReportForm.WindowState = FormWindowState.Maximized
                UCReportForm.Show()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnPriceDownload_Click(sender As Object, e As EventArgs) Handles btnPriceDownload.Click
        Try
            Dim PriceDownloadFrm As New FormPriceDownload
            ' Reachable only for users whose permissions made the button visible in ApplyUIText.
            PriceDownloadFrm.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnMIDENOCustodianDataImport_Click(sender As Object, e As EventArgs) Handles BtnMIDENOCustodianDataImport.Click
        Dim sErrorMsg As String = ""
        Dim sSuccessMsg As String = ""
        Dim sErrMsg As String = ""
        Try
            ' Any earlier splash is closed first so ShowForm is not called while one is open. The
            ' short sleep gives the processing splash time to appear before the blocking import
            ' call.
            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False)
            Threading.Thread.Sleep(300)
            ' An empty return means success, and sSuccessMsg is then placed before the fixed
            ' success text. The splash is closed before either message box, and again in the
            ' catch, so it does not stay over the message.
            sErrorMsg = FendarenServices.ProcessingService.ImportMIDENOCustodianTxtByCycle(CmbCycle.SelectedIndex, sSuccessMsg)
            SplashScreenManager.CloseForm(False)
            If sErrorMsg.Length > 0 Then
                XtraMessageBox.Show(sErrorMsg, MainMdl.MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                XtraMessageBox.Show(sSuccessMsg + "All data for selected cycle has been successfully imported and processed.", MainMdl.MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The audit entry records the current user and client IP. Init then reruns, so the
                ' last-run label reads the new entry and the cycle resets.
                FendarenServices.CommonService.AuditLogManual("INSERT", "-", "-", "CYBERBOS", SecurityManager.CurrentUser.U_ID, GetIPAddress())
                Init()
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub btnCheckPending_Click(sender As Object, e As EventArgs) Handles btnCheckPending.Click
        Try
            Dim iCycle As Integer = CmbCycle.SelectedIndex
            ' Opens modelessly with the cycle index, owned by this control.
            Dim ChkPendingSettlement As New FormCheckPendingSettlement(iCycle)
            ChkPendingSettlement.Show(Me)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FlowLayoutPanel1_Paint(sender As Object, e As PaintEventArgs) Handles FlowLayoutPanel1.Paint

    End Sub
End Class
