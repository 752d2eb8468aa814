' A user control for running a multi-step batch over a chosen process group. Picking a group in
' the lookup does three things: it counts the sequence rows under root "UTF", loads the group's
' cycle, current sequence and process date from the service layer, and fills the grid with one row
' per script, marked completed or pending. Run first checks the cycle lock. RunProcess then checks
' dates and, optionally, end-of-day and unit pricing prerequisites, runs each pending script in
' grid order, stops at the first failure and collects warnings into the list. The shared fields
' are set by GetLstSeqNo and RefreshStatus and read by LoadScripts and RunProcess, so those two
' must run first.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarUTF

Public Class UcUTFBatchProcess
    ''' <summary>
    ''' Grid data source, replaced on each LoadScripts call with a fresh table from the service plus
    ''' three display columns.
    ''' </summary>
    Private DT As New DataTable
    ''' <summary>
    ''' Root script key last passed to LoadScripts; RunProcess reloads the grid with it after a full
    ''' run.
    ''' </summary>
    Dim sRootID As String = "UTF"
    ''' <summary>
    ''' Number of sequence rows under root "UTF", set by GetLstSeqNo; it is the denominator of the
    ''' progress bar and marks the final step in LoadScripts.
    ''' </summary>
    Private iLstSeqNo As Integer
    ''' <summary>
    ''' Cycle of the selected group, used for the EOD lock check, the business date and the flag
    ''' setting name.
    ''' </summary>
    Private iCycle As Integer
    Private iCurSeq As Integer
    ''' <summary>
    ''' Process date of the selected group, compared with the cycle's business date before running
    ''' and advanced after a confirmed run.
    ''' </summary>
    Private dtProcessDate As Date
    '--------------------------------------------------------------
    'PURPOSE: Constructor
    'PARAMETER: 
    '--------------------------------------------------------------
    Sub New()
        InitializeComponent()
        ' The lookup's button and new-value events are wired here rather than through Handles.
        AddHandler CmbUTFProcessGrp.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbUTFProcessGrp.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        ApplyUIText()
        ' With no group chosen yet, RefreshStatus takes its branch that clears the labels and the
        ' progress bar.
        RefreshStatus()
    End Sub

    '--------------------------------------------------------------
    'PURPOSE: Applying UI label and button based on Language
    'PARAMETER: 
    '--------------------------------------------------------------
    Private Sub ApplyUIText()

        ' Local reference to the shared language object; clearing it at the end only drops this
        ' reference.
        Dim myLang As FendarenMultilingual.Class_EN_US = MYLanguage

        lblUTFProcessGrp.Text = myLang.Lbl_Process
        lblUTFProcessGrp.Text = myLang.Lbl_ProcessType
        LblInfoSeq.Text = myLang.Lbl_Sequence
        LblInfoCurrentProcess.Text = myLang.Lbl_CurrentProcess

        col_No.Caption = myLang.Col_Sequence
        col_Script.Caption = myLang.Col_Script
        col_ScriptID.Caption = myLang.Col_ScriptID
        col_CurStatus.Caption = myLang.Col_Progress
        col_Message.Caption = myLang.Col_Information
        GvCol_Completed.Caption = myLang.Col_Status

        BtnCheckTran.Text = myLang.Btn_ReasonCheck
        BtnRun.Text = myLang.Btn_Run

        ' Each SuperTip is built from a title text and a content text.
        BtnCheckTran.SuperTip = ModClientUtility.GetSuperTips(myLang.Stt_CheckTransaction, myLang.Stc_CheckTransaction)
        CmbUTFProcessGrp.SuperTip = ModClientUtility.GetSuperTips(myLang.Stt_ProcessTypeID, myLang.Stc_ProcessTypeID)

        myLang = Nothing
    End Sub

    '--------------------------------------------------------------
    'PURPOSE: Loading Combobox
    'PARAMETER: v_ObjCmb-> current control, v_sKey-> partial wordings that will be searched
    '--------------------------------------------------------------
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Matching on the upper-cased control name means only the process group lookup is
            ' loaded; any other control passed in is ignored.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBUTFPROCESSGRP"
                    ' Filled from the "UTFPROCESSGROUP" source; v_sKey is Nothing when called from
                    ' the ellipsis button and the typed text when called from ProcessNewValue.
                    QuickCMBLoad("UTFPROCESSGROUP", v_ObjCmb, v_sKey, "", Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown to the caller or handled
            ' here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    '--------------------------------------------------------------
    'PURPOSE: Applying function to Combobox
    'PARAMETER: 
    '--------------------------------------------------------------
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Ellipsis reloads the full list and opens it.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            Else
                Select Case e.Button.Kind
                    Case DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
                        ' Clearing to an empty string does not reload anything, because the
                        ' EditValueChanged handler compares the value with Nothing and VB treats
                        ' an empty string as equal to Nothing.
                        sender.EditValue = ""
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    '--------------------------------------------------------------
    'PURPOSE: Processing new value from Combobox
    'PARAMETER: 
    '--------------------------------------------------------------
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Typed text that is not yet in the list is used as a search key, and the list is
            ' reopened with the matches.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    '--------------------------------------------------------------
    'PURPOSE: Event when process group Combobox value changed
    'PARAMETER: v_obj-> sender, e-> event
    '--------------------------------------------------------------
    Private Sub CmbUTFProcessGrp_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbUTFProcessGrp.EditValueChanged
        Try
            ' The order matters. GetLstSeqNo sets iLstSeqNo, and RefreshStatus sets iCurSeq and
            ' iCycle. Only then can LoadScripts compute progress and completion from them.
            ' Swapping the calls would build the grid from the previously selected group's values.
            If CmbUTFProcessGrp.EditValue <> Nothing Then
                Call GetLstSeqNo()
                Call RefreshStatus()
                Call LoadScripts("UTF")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    '--------------------------------------------------------------
    'PURPOSE: Event when check button pressed
    'PARAMETER: v_obj-> sender, e-> event
    '--------------------------------------------------------------
    Private Sub BtnCheckTran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCheckTran.Click
        Try
            ' The form gets the cycle cached by the last RefreshStatus and is shown modeless,
            ' owned by this control.
            Dim ObjFrmCkTran As New FormCheckTran(Me.iCycle)
            ObjFrmCkTran.Show(Me)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    '--------------------------------------------------------------
    'PURPOSE: Refresh status from combobox value
    'PARAMETER: 
    '--------------------------------------------------------------
    Public Sub RefreshStatus()
        ' Reads only the first row returned for the group, so the service is expected to return at
        ' least one row for any selectable group.
        If CmbUTFProcessGrp.EditValue <> "" Then
            Dim DoUTFProcessGrp As New DsProUTFFo.BoUTFProcessGrpSdfDataTable
            DoUTFProcessGrp = FendarenServices.RadarUTFService.GetUTFProcessGrpByID(CmbUTFProcessGrp.EditValue)

            Dim drProcessGrp As DataRow
            drProcessGrp = DoUTFProcessGrp(0)

            lblCycle.Text = DoUTFProcessGrp(0).qCycle.ToString
            lblProcessDesc.Text = DoUTFProcessGrp(0).Description
            lblCurSeq.Text = DoUTFProcessGrp(0).CurSeq
            ' The current step's description is looked up by matching CurSeq against the Sequence
            ' column of the sequence table.
            lblCurrProcess.Text = FendarenServices.UtilityService.GetDesc("Description", "BoUTFProcessSequenceSdf", "Sequence", DoUTFProcessGrp(0).CurSeq, "")
            lblProcessDate.Text = DoUTFProcessGrp(0).ProcessDate.ToString("dd-MMM-yyyy")
            ' These cached values drive LoadScripts and the checks in BtnRun_Click and RunProcess.
            Me.iCurSeq = DoUTFProcessGrp(0).CurSeq
            Me.iCycle = DoUTFProcessGrp(0).qCycle
            Me.dtProcessDate = DoUTFProcessGrp(0).ProcessDate
        Else
            lblProcessDesc.Text = ""
            lblCycle.Text = ""
            lblCurSeq.Text = ""
            lblCurrProcess.Text = ""
            lblProcessDate.Text = ""
            PBarCycle.Position = Nothing
        End If
    End Sub

    '--------------------------------------------------------------
    'PURPOSE: Loading scripts
    'PARAMETER: 
    '--------------------------------------------------------------
    Private Sub LoadScripts(ByVal v_sRootID As String)
        ' Progress counts the steps before the current one. For example, CurSeq 3 with 8 steps
        ' gives (3-1)/8*100 = 25, and CurSeq 1 gives 0.
        PBarCycle.Position = Math.Round(((Me.iCurSeq - 1) / Me.iLstSeqNo) * 100, 0)
        Me.sRootID = v_sRootID
        ' A new table arrives on every call, so adding the three columns below never meets columns
        ' that already exist.
        Me.DT = FendarenServices.RadarUTFService.GetProcessSequecebyRootScript(v_sRootID)

        Me.DT.Columns.Add(New DataColumn("col_Status", GetType(String)))
        Me.DT.Columns.Add(New DataColumn("col_Message", GetType(String)))
        Me.DT.Columns.Add(New DataColumn("Col_Completed", GetType(Boolean)))

        For Each _row In Me.DT.Rows
            ' Steps below the current sequence are done. When the current sequence equals the step
            ' count, every row is marked done. With 5 steps and CurSeq 3, rows 1 and 2 are
            ' complete and 3 to 5 are pending; with CurSeq 5, all five are complete.
            If _row("Sequence") < iCurSeq Or iCurSeq = iLstSeqNo Then
                ' DataTable column lookup ignores case when the name is unique, so "Col_Status"
                ' here reaches the "col_Status" column added above.
                _row("Col_Status") = 100
                _row("col_Message") = "100% Completed"
                _row("Col_Completed") = True
            Else
                _row("Col_Status") = 0
                _row("col_Message") = "Pending"
                _row("Col_Completed") = False
            End If
        Next

        GridSeq.DataSource = Me.DT

    End Sub

    '--------------------------------------------------------------
    'PURPOSE: Event when run button clicked
    'PARAMETER: v_obj-> sender, e-> event
    '--------------------------------------------------------------
    Private Sub BtnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRun.Click

        Try
            ' Stops before any service call when the validation provider's rules fail for the
            ' editors it covers.
            If Not dvpUTFProcess.Validate Then
                Exit Sub
            End If

            ' Only the exact text "True" in the cycle's EODLock blocks the run; any other value,
            ' including an empty one, lets it proceed.
            If FendarenServices.UtilityService.GetDesc("EODLock", "_aaAAACycleSdf", "qCycle", iCycle, "") <> "True" Then
                ' Buttons are disabled for the whole run so a second click cannot start a parallel
                ' run; RunProcess turns them back on at each of its exits.
                Call EnableControl(False)
                ' Run Process
                Call RunProcess()
            Else
                XtraMessageBox.Show(MYLanguage.Str_EODCycleLock, MYLanguage.Hdr_Locked, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            ' Re-enables the buttons if the lock lookup or the run throws.
            Call EnableControl(True)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    '--------------------------------------------------------------
    'PURPOSE: Get last sequence number
    'PARAMETER: 
    '--------------------------------------------------------------
    Public Sub GetLstSeqNo()
        Dim DoRadarUTF As New DsProUTFFo.BoUTFProcessSequenceSdfDataTable
        ' Always counts the rows under root "UTF", independent of sRootID.
        DoRadarUTF = FendarenServices.RadarUTFService.GetProcessSequecebyRootScript("UTF")
        Me.iLstSeqNo = DoRadarUTF.Rows.Count
    End Sub

    '--------------------------------------------------------------
    'PURPOSE: Run process
    'PARAMETER: 
    '--------------------------------------------------------------
    Private Sub RunProcess()
        Try
            Dim v_sRtnWarning As String = ""

            ' Re-reads the group first, so the checks below use the current cycle and process
            ' date.
            Call RefreshStatus()

            Dim dtCurrbizdate As Date = FendarenServices.UtilityService.GetBoBizDate(iCycle, 0)

            ' A process date past the cycle's business date stops the run before any script
            ' executes.
            If Me.dtProcessDate > dtCurrbizdate Then
                XtraMessageBox.Show("UTF Process Date is Greater than System Current Business Date (" & Me.lblCycle.Text & ")!", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                EnableControl(True)
                Exit Sub
            End If

            'control sequence
            If FendarenServices.UtilityService.GetCompanySetting("TransferAgency_EODUPCheck") = "True" Then

                If dtProcessDate = dtCurrbizdate Then
                    ' Cycle 0 reads the "EODFlag" setting; any other cycle reads "EODFlagDC1".
                    If FendarenServices.UtilityService.GetCompanySetting(IIf(Me.iCycle = 0, "EODFlag", "EODFlagDC1")) = "False" Then
                        XtraMessageBox.Show("End Of Day Cycle " & Me.lblCycle.Text.ToString & " not complete! Please proceed to complete EOD before execute UTF Batch Process!", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        EnableControl(True)
                        Exit Sub
                    End If

                    If FendarenServices.UnitPricingService.CheckUPGenFlagForTA(Me.dtProcessDate, CmbUTFProcessGrp.EditValue) = False Then
                        XtraMessageBox.Show("Unit Pricing Process for " & CmbUTFProcessGrp.EditValue & " not complete! Please proceed to Generate Unit Pricing before execute UTF Batch Process!", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        EnableControl(True)
                        Exit Sub
                    End If
                End If
            End If

            ' Warnings are shown per run, so the list starts empty each time.
            Me.ListWarning.Items.Clear()

            ' Stays True while every script succeeds; the first failure sets it False, which ends
            ' the loop and skips the completion prompt and reload.
            Dim lock As Boolean = True
            ' The focused grid row moves along with the loop, so the user can see which step is
            ' running.
            Dim view As ColumnView = CType(GridSeq.FocusedView, ColumnView)
            view.MoveFirst()

            For Each _row In CType(GridSeq.DataSource, DataTable).Rows
                Dim v_sMessage As String = ""
                Dim v_sLogID As String = ""
                Dim v_sRtnWarningScript As String = ""
                ' Rows already marked complete by LoadScripts are skipped, so a rerun resumes at
                ' the first pending step.
                If _row("Col_Completed").ToString <> "True" Then
                    ' The service runs one script for the group and returns its message, log ID
                    ' and per-script warning; v_sRtnWarning is declared outside the loop and is
                    ' later shown in the confirmation prompt.
                    If FendarenServices.RadarUTFService.UTFBatchProcess(CmbUTFProcessGrp.EditValue, _row("qScriptID"), v_sMessage, v_sLogID, v_sRtnWarningScript, v_sRtnWarning) = True Then
                        _row("Col_Completed") = True
                        _row("col_Status") = "100"
                        _row("col_Message") = v_sMessage
                    Else
                        ' On failure, the box shows the log ID when there is one, otherwise
                        ' "Process Aborted!"; the row message uses the log ID, or else the service
                        ' message.
                        XtraMessageBox.Show(IIf(v_sLogID = "", "Process Aborted!", v_sLogID), MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        _row("col_Message") = If(v_sLogID = "", v_sMessage, v_sLogID)
                        lock = False
                    End If

                    ' Warnings are extracted before the failure exit, so a failing script's
                    ' warnings still reach the list and the exceptions log.
                    Call ExtractWarningMsg(v_sRtnWarningScript, _row("qScriptID").ToString)

                    If Not lock Then
                        Exit For
                    End If

                End If
                ' Re-reads the group after each row so the labels follow the server-side progress
                ' of the current step.
                Call RefreshStatus()

                If Not view.IsLastRow Then
                    view.MoveNext()
                End If
                ' Lets the grid and labels repaint between the blocking service calls.
                Application.DoEvents()
            Next

            If lock Then
                ' Only Yes commits the run: it writes a process log entry, moves the group to the
                ' next weekday after the process date and updates the group data.
                If XtraMessageBox.Show("Confirm UTF Process Completed for UTF Process Group : " & CmbUTFProcessGrp.EditValue & " (" & Me.dtProcessDate.ToString("dd-MMM-yyyy") & ")?" & vbCrLf & v_sRtnWarning, "Complete UTF Processing", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Call FendarenServices.CommonService.AddProcessLog("UTFProcess", 0, "UTF Process Completed for " & Me.CmbUTFProcessGrp.EditValue.ToString & " (" & Me.dtProcessDate.ToString("dd-MMM-yyyy") & ")", "UTFProcess")
                    Dim bizdate As Date = FendarenServices.UtilityService.GetWeekDay(Me.dtProcessDate, 1)
                    FendarenServices.RadarUTFService.UpdateUTFProcessGrpData(CmbUTFProcessGrp.EditValue, 1, bizdate, Me.dtProcessDate)
                End If

                ' Runs whether or not the prompt was confirmed, so the labels and grid always show
                ' the server's state after a full run.
                Call RefreshStatus()
                Call LoadScripts(Me.sRootID)
                Application.DoEvents()
            End If

            EnableControl(True)
        Catch ex As Exception
            EnableControl(True)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    '--------------------------------------------------------------
    'PURPOSE: Lock controls while running
    'PARAMETER: 
    '--------------------------------------------------------------
    Public Sub EnableControl(ByVal v_bEnable As Boolean)
        Try
            ' Only the two action buttons are toggled; the group lookup stays usable during a run.
            BtnRun.Enabled = v_bEnable
            BtnCheckTran.Enabled = v_bEnable
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub ExtractWarningMsg(ByVal v_sRtnWarning As String, ByVal v_sScriptID As String)
        Try


            ' An empty warning adds nothing to the list and is not logged.
            If v_sRtnWarning.Length > 0 Then
                ' Each script's warning text is split into list items in its own way.
                Select Case UCase(v_sScriptID.ToUpper)
                    Case "UTFROLLTB"
                        Dim strWarning As String() = v_sRtnWarning.Split(vbCrLf)
                        For Each Item In strWarning
                            If Item.Trim.Length > 0 Then
                                Me.ListWarning.Items.Add(Item)
                                Me.ListWarning.SelectedIndex = Me.ListWarning.Items.Count - 1
                            End If
                        Next
                    Case "UTFVALUATION"
                        Dim strWarning As String() = v_sRtnWarning.Split(vbCrLf)
                        For Each Item In strWarning
                            ' Leftover CR and LF characters are removed from each piece before the
                            ' blank check, so blank pieces are dropped.
                            Dim oItem As String = Item.Replace(vbCr, "").Replace(vbLf, "")
                            If oItem.Trim.Length > 0 Then
                                Me.ListWarning.Items.Add(oItem)
                                Me.ListWarning.SelectedIndex = Me.ListWarning.Items.Count - 1
                            End If
                        Next
                    Case "UTFBATCHPROCESSING"
                        ' When the list already has entries, a leading line break is added; the
                        ' split produces an empty first piece, which is skipped, and the text
                        ' logged below also begins with that break.
                        If Me.ListWarning.Items.Count <> 0 Then
                            v_sRtnWarning = vbCrLf & v_sRtnWarning
                        End If

                        Dim strWarning As String() = v_sRtnWarning.Split(vbCrLf)
                        For i As Integer = 0 To strWarning.Length - 1
                            Dim Item As String = strWarning(i).Replace(vbCr, "").Replace(vbLf, "")
                            ' Lines ending in "- OK" are left out. For example, "Fund A - OK" is
                            ' skipped, while "Fund A - price missing" is listed.
                            If Item.Trim.Length > 0 And Strings.Right(Item.Trim, 4) <> "- OK" Then
                                Me.ListWarning.Items.Add(Item)
                                Me.ListWarning.SelectedIndex = Me.ListWarning.Items.Count - 1
                            End If
                        Next
                    Case Else
                        ' Any other script's warning goes into the list whole, as one item.
                        Me.ListWarning.Items.Add(v_sRtnWarning)
                End Select

                'Log all warning messages of this batch run to the EOD/SOD exceptions report
                Call FendarenServices.SettingService.AddSODEODExcp("", v_sScriptID.ToUpper, v_sRtnWarning)

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
