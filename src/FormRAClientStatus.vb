' A dialog that adds or edits one AML client status record, keyed by fund code. The caller sets
' IsEditMode and the Set* values, then calls Init. Init fills the status and source combos, and
' ApplyMode loads the distinct fund codes from the service's client status list and prefills the
' editors. Save checks the required fields and reloads the whole list. It then updates the first
' row with that fund code or adds a new row, and writes the table back through the service.
' Exceptions go to ExceptionPolicy under "PresentationPolicy" and are rethrown only when it
' returns True.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCompliance
Public Class FormRAClientStatus

    ''' <summary>
    ''' Must be set before Init: ApplyMode reads it to choose between a prefilled form with a locked
    ''' fund code and a blank one, and the duplicate check in CMBFundCode_EditValueChanged runs only
    ''' when it is False.
    ''' </summary>
    Public Property IsEditMode As Boolean = False

    ''' <summary>
    ''' Fixed items for the status and source combos; with the text editor hidden, the user can only
    ''' pick one of these or clear it.
    ''' </summary>
    Private StatusOptions() As String = {"Safe", "Watchlist"}
    Private SourceOptions() As String = {"Manual", "Auto"}
    ''' <summary>
    ''' These hold the Set* values until ApplyMode copies them into the editors in edit mode;
    ''' btnSave_Click reads the editors, not these fields.
    ''' </summary>
    Private m_strFundCode As String = ""
    Private m_strStatus As String = ""
    Private m_strSource As String = ""
    Private m_strReason As String = ""
    ''' <summary>
    ''' btnSave_Click replaces this with a fresh list from the service before matching, so the
    ''' initial empty table is never saved.
    ''' </summary>
    Private DTClientStatus As New dsSDFCompliance.AML_ClientStatusListDataTable

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        ' Both handlers are attached only to the fund code lookup, so its dropdown and new-value
        ' events are routed through LoadCMB.
        AddHandler CMBFundCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CMBFundCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub

    ''' <summary>
    ''' ApplyMode later overwrites btnSave.Text and Me.Text according to the mode.
    ''' </summary>
    Private Sub ApplyUIText()
        LabelControl1.Text = MYLanguage.Lbl_FundCode
        LabelControl3.Text = MYLanguage.Lbl_Status
        LabelControl2.Text = MYLanguage.Lbl_Source
        LabelControl4.Text = MYLanguage.Lbl_Reason
        btnSave.Text = MYLanguage.Btn_Save
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveCDS)
        CMBStatus.SuperTip = GetSuperTips(MYLanguage.Stt_CMBStatus, MYLanguage.Stc_CMBStatus)
        CMBFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_CMBFundCode, MYLanguage.Stc_CMBFundCode)
        CMBSource.SuperTip = GetSuperTips(MYLanguage.Stt_CMBSource, MYLanguage.Stc_CMBSource)
        GrpAML.Text = MYLanguage.Hdr_AML
        LblTitle.Text = MYLanguage.Hdr_AML
        Me.Text = MYLanguage.Hdr_AMLClientStatus
    End Sub

#Region "Layout"
    ''' <summary>
    ''' sender is a late-bound Object, so Name and ShowPopup are resolved at runtime; the Combo
    ''' button reloads the list before opening the popup.
    ''' </summary>
    Private Sub ComboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Plus Then
                Select Case UCase(sender.Name)
                    Case "CMBCDSACC"
                        AutoWizard.ShowNewRecord("IaaAAACDSSdf")
                End Select
            End If

        Catch ex As Exception
            ' A True result from the policy means rethrow; otherwise the exception is handled
            ' there and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Typed text is passed to LoadCMB as the search key, and the popup is reopened on the filtered
    ''' result.
    ''' </summary>
    Private Sub ComboControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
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
    ''' Dispatches on the upper-cased control name to a QuickCMBLoad key; a name that matches no
    ''' case does nothing. v_sKey is Nothing when the list is opened from the button.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBCDSACC"
                    QuickCMBLoad("CDSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCOUNTERPARTYCODE"
                    QuickCMBLoad("BROKERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "Set & Get Data / State"

    ''' <summary>
    ''' These setters only store values; call them before Init so that ApplyMode can use them.
    ''' </summary>
    Public Sub SetFundCode(v_strFundCode As String)
        m_strFundCode = v_strFundCode
    End Sub
    Public Sub SetStatus(v_strStatus As String)
        m_strStatus = v_strStatus
    End Sub
    Public Sub SetSource(v_strSource As String)
        m_strSource = v_strSource
    End Sub
    Public Sub SetReason(v_strReason As String)
        m_strReason = v_strReason
    End Sub

#End Region
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' A null EditValue becomes an empty string, so a cleared combo fails the required
            ' checks below.
            Dim fundCode As String = If(CMBFundCode.EditValue?.ToString(), String.Empty)
            Dim status As String = If(CMBStatus.EditValue?.ToString(), String.Empty)
            Dim source As String = If(CMBSource.EditValue?.ToString(), String.Empty)
            Dim reason As String = If(txtReason.EditValue?.ToString(), String.Empty)
            ' Time and user are read once, so StartDate and KeyInDate get the same value on both
            ' paths.
            Dim currentTime As DateTime = FendarenServices.UtilityService.g_dtSysNow()
            Dim currentUser As String = FendarenServiceRef.SecurityManager.CurrentUser.U_ID

            ' Fund code, status and source are checked in that order, and only the first missing
            ' one is reported; reason may be empty.
            If String.IsNullOrEmpty(fundCode) Then
                MessageBox.Show("Fund Code is required.", "Validation Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If String.IsNullOrEmpty(status) Then
                MessageBox.Show("Status is required.", "Validation Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If String.IsNullOrEmpty(source) Then
                MessageBox.Show("Source is required.", "Validation Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            DTClientStatus = FendarenServices.SDFComplianceService.GetAML_ClientStatusList()

            ' Single quotes are doubled for the DataTable.Select filter, e.g. O'Neil becomes
            ' qFundCode = 'O''Neil'. Only existingRows(0) is changed if several rows match.
            Dim existingRows As dsSDFCompliance.AML_ClientStatusListRow() = DTClientStatus.Select(String.Format("qFundCode = '{0}'", fundCode.Replace("'", "''"))).Cast(Of dsSDFCompliance.AML_ClientStatusListRow)().ToArray()

            Dim actionTitle As String
            Dim actionMessage As String

            If existingRows.Length > 0 Then
                With existingRows(0)
                    .StatusType = status
                    .SourceType = source
                    .Reason = reason
                    .StartDate = currentTime
                    ' A fixed far-future date stands for an open-ended period; 1/1 reads the same
                    ' in day-first and month-first cultures.
                    .EndDate = CDate("1/1/3000")
                    .KeyInDate = currentTime
                    .KeyInBy = currentUser
                End With
                actionTitle = MYLanguage.Str_Updated
                actionMessage = MYLanguage.Str_ClientStatusUpdated
            Else
                ' The row is created from the same table so that it has its schema; Rows.Add marks
                ' it as added.
                Dim newRow As dsSDFCompliance.AML_ClientStatusListRow = DTClientStatus.NewAML_ClientStatusListRow()
                With newRow
                    .qFundCode = fundCode
                    .StatusType = status
                    .SourceType = source
                    .Reason = reason
                    .StartDate = currentTime
                    .EndDate = CDate("1/1/3000")
                    .KeyInDate = currentTime
                    .KeyInBy = currentUser
                End With
                DTClientStatus.Rows.Add(newRow)
                actionTitle = MYLanguage.Str_Added
                actionMessage = MYLanguage.Str_NewClientStatusAdded
            End If

            ' The whole table, including unchanged rows, is passed back to the service.
            FendarenServices.SDFComplianceService.UpdateAML_ClientStatusList(DTClientStatus)
            MessageBox.Show(actionMessage, actionTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' DialogResult OK is set only after a save; a validation failure or exception leaves
            ' the form open.
            Me.DialogResult = DialogResult.OK
            Me.Close()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' The order matters: the combos get their items and buttons first, then ApplyMode loads the
    ''' fund code data source and assigns values.
    ''' </summary>
    Public Sub Init()
        SetupComboBox(CMBStatus, StatusOptions)
        SetupComboBox(CMBSource, SourceOptions)
        SetupLookUpEdit(CMBFundCode)
        ApplyMode()
    End Sub
    ''' <summary>
    ''' The buttons are replaced by Delete and Combo, and with the text editor hidden, values come
    ''' only from the list.
    ''' </summary>
    Private Sub SetupLookUpEdit(lue As FendarenLookUpEdit)
        If lue Is Nothing Then Exit Sub
        lue.Properties.Buttons.Clear()
        lue.Properties.Buttons.Add(New EditorButton(ButtonPredefines.Delete))
        lue.Properties.Buttons.Add(New EditorButton(ButtonPredefines.Combo))
        lue.Properties.TextEditStyle = TextEditStyles.HideTextEditor
    End Sub
    ''' <summary>
    ''' Clearing first keeps the items from duplicating, because ApplyMode calls this again after
    ''' Init has.
    ''' </summary>
    Private Sub SetupComboBox(cmb As ComboBoxEdit, options() As String)
        If cmb Is Nothing Then Exit Sub
        cmb.Properties.Items.Clear()
        cmb.Properties.Items.AddRange(options)
        cmb.Properties.TextEditStyle = TextEditStyles.HideTextEditor
        cmb.Properties.Buttons.Clear()
        cmb.Properties.Buttons.Add(New EditorButton(ButtonPredefines.Delete))
    End Sub
    ''' <summary>
    ''' The fund code list is loaded before EditValue is set, so that the value can match a data
    ''' source row. In edit mode the lookup is disabled, so the record key cannot change.
    ''' </summary>
    Private Sub ApplyMode()
        LoadFundCodeCombo()
        If IsEditMode Then
            If Not String.IsNullOrEmpty(m_strFundCode) Then
                CMBFundCode.EditValue = m_strFundCode
            End If
            CMBFundCode.Enabled = False
        Else
            ' Assigning Nothing fires EditValueChanged, which returns at its empty check.
            CMBFundCode.EditValue = Nothing
            CMBFundCode.Enabled = True
        End If

        SetupComboBox(CMBStatus, StatusOptions)
        SetupComboBox(CMBSource, SourceOptions)

        CMBStatus.EditValue = If(IsEditMode, m_strStatus, Nothing)
        CMBSource.EditValue = If(IsEditMode, m_strSource, Nothing)
        txtReason.EditValue = If(IsEditMode, m_strReason, Nothing)

        btnSave.Text = If(IsEditMode, MYLanguage.Btn_Update, MYLanguage.Btn_Save)
        ' These literal captions override the localized window title set in ApplyUIText.
        Me.Text = If(IsEditMode, "Edit Client Status", "Add New Client Status")
    End Sub
    ''' <summary>
    ''' In add mode, choosing a code already in the service list shows a warning and clears the
    ''' selection.
    ''' </summary>
    Private Sub CMBFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles CMBFundCode.EditValueChanged
        If Not IsEditMode Then
            Dim selectedCode = CMBFundCode.EditValue?.ToString()
            If Not String.IsNullOrEmpty(selectedCode) AndAlso IsFundCodeDuplicate(selectedCode) Then
                MessageBox.Show($"Fund code '{selectedCode}' already exists." & vbCrLf & "Use Edit instead of new record.",
                                "Duplicate Fund Code",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Warning)
                ' Clearing fires this handler again with an empty value, which stops at the
                ' IsNullOrEmpty test.
                CMBFundCode.EditValue = Nothing
            End If
        End If
    End Sub
    Private Function IsFundCodeDuplicate(fundCode As String) As Boolean
        ' This makes a fresh service call on every change and compares the strings exactly, so the
        ' check is case-sensitive.
        Return FendarenServices.SDFComplianceService.GetAML_ClientStatusList().AsEnumerable().Any(Function(r) r.Field(Of String)("qFundCode") = fundCode)
    End Function
    ''' <summary>
    ''' Builds a one-column table of distinct fund codes in first-seen order; e.g. rows A, B, A give
    ''' A, B. DisplayMember and ValueMember are both FundCode, so EditValue holds the code string.
    ''' </summary>
    Private Sub LoadFundCodeCombo()
        Try
            Dim dt As New DataTable()
            dt.Columns.Add("FundCode")

            Dim dataSDF As dsSDFCompliance.AML_ClientStatusListDataTable = FendarenServices.SDFComplianceService.GetAML_ClientStatusList()
            For Each r In dataSDF
                If Not dt.AsEnumerable().Any(Function(x) x.Field(Of String)("FundCode") = r.qFundCode) Then
                    dt.Rows.Add(r.qFundCode)
                End If
            Next
            CMBFundCode.Properties.DataSource = dt
            CMBFundCode.Properties.DisplayMember = "FundCode"
            CMBFundCode.Properties.ValueMember = "FundCode"

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
