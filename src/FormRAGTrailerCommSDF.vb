' A DevExpress dialog creates or edits one trailer commission rate row, keyed by effective date,
' agent commission category, rank and currency. The caller passes an existing key through setCode
' before the form is shown. On Load, an empty category means a new record; otherwise the stored
' row is fetched, its values fill the editors, and the key editors are locked. Lookup lists load
' on demand when their drop-down button is pressed or text is typed, and ellipsis buttons open
' maintenance screens. Save builds a new row or changes the fetched rows in a typed data table,
' sends it to the SDFCP service and closes the form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenMultilingual
Imports FendarenServiceRef.RS_SDFCP

Public Class FormRAGTrailerCommSDF
    ''' <summary>
    ''' The four m_ fields hold the key of the record being edited; they stay empty for a new
    ''' record, and Load and Save read them to pick the mode.
    ''' </summary>
    Dim m_AgentCommCat As String = ""
    Dim m_Rank As String = ""
    Dim m_EffectiveDate As Date = Nothing
    Dim m_Currency As String = ""
    ''' <summary>
    ''' Fetched from the utility service when the form is constructed; used only as the default
    ''' effective date for a new record.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)

#Region "Setcode"
    ''' <summary>
    ''' Must run before the form loads, because FormSDFCommissionChart_Load reads these fields;
    ''' m_Rank must hold an integer string, since Load and Save pass it through CInt.
    ''' </summary>
    Public Sub setCode(ByVal v_sAgentCommCat As String, ByVal v_sRank As String, ByVal v_dtEffectiveDate As Date, ByVal v_sCurrency As String)
        m_AgentCommCat = v_sAgentCommCat
        m_Rank = v_sRank
        m_EffectiveDate = v_dtEffectiveDate
        m_Currency = v_sCurrency
    End Sub
#End Region

#Region "Form Related"
    ''' <summary>
    ''' Picks the lookup source from the control's upper-cased name and passes v_sKey through to
    ''' QuickCMBLoad; a name not listed here loads nothing.
    ''' </summary>
    Public Sub LoadCmb(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            Select Case v_ObjCmb.Name.ToString.ToUpper
                Case "CMBAGENTCOM"
                    QuickCMBLoad("AGENTCOMMCAT", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBTRAILERCOMTYPE"
                    QuickCMBLoad("TRAILERCOMMTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBRANK"
                    ' The rank list is filtered by the category currently chosen. Appending ""
                    ' turns a null EditValue into an empty string, and doubling single quotes
                    ' keeps a value such as O'Neil from breaking the filter expression.
                    QuickCMBLoad("AGENTRANKSDF", v_ObjCmb, v_sKey, "qAgentComCategory = '" & Replace(CmbAgentCom.EditValue & "", "'", "''") & "'", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBTHCHARGECODE"
                    QuickCMBLoad("AGENTCHARGECODE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCURRENCY"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' Exceptions go to the presentation policy and are rethrown only when the policy asks
            ' for it.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Marking the spin as handled stops the editor from stepping to another value by mouse wheel
    ''' or arrow keys.
    ''' </summary>
    Private Sub CmbControl_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        e.Handled = True
    End Sub

    Private Sub CmbControl_ButtonPressed(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The list is reloaded on every drop-down press, so the rank list follows a category
            ' changed since the last press.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCmb(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                ' cmbCurrency has no case here, so its ellipsis button does nothing.
                Select Case sender.Name.ToString.ToUpper
                    Case "CMBAGENTCOM"
                        ShowNewRecord("I_AgentComCategorySdf")
                    Case "CMBTRAILERCOMTYPE"
                        ShowNewRecord("I_AgentTrailerComTypeSdf")
                    Case "CMBRANK"
                        ShowNewRecord("I_AgentRankSdf")
                    Case "CMBTHCHARGECODE"
                        Using MyForm As New FormRAGChargeCodeSDF
                            MyForm.ShowDialog()
                        End Using
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        If sender.Text IsNot Nothing Then
            ' The typed text becomes the key for reloading the list before the popup opens.
            LoadCmb(sender, sender.text)
            sender.ShowPopup()
        End If
    End Sub

    ''' <summary>
    ''' Each of the five lookup editors shares the same three handlers; cmbBaseFlag is not wired
    ''' here and uses its own SelectedIndexChanged handler.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler CmbAgentCom.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAgentCom.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAgentCom.Spin, AddressOf CmbControl_Spin
        AddHandler CmbTrailerComType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbTrailerComType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbTrailerComType.Spin, AddressOf CmbControl_Spin
        AddHandler cmbRank.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbRank.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbRank.Spin, AddressOf CmbControl_Spin
        AddHandler cmbThChargeCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbThChargeCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbThChargeCode.Spin, AddressOf CmbControl_Spin
        AddHandler cmbCurrency.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCurrency.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbCurrency.Spin, AddressOf CmbControl_Spin

        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        With MYLanguage
            Me.Text = .Hdr_TrailerCommSDF
            LblTitle.Text = .Hdr_TrailerCommSDF

            lblEffectiveDate.Text = .lbl_EffectiveDate
            LblAgentCommCat.Text = .Lbl_AgentComCat
            LblRank.Text = .Lbl_Rank
            LblTrailerCommType.Text = .Lbl_TrailerCommType
            LblBaseFlag.Text = .Lbl_BaseFlag
            LblTrailerRate.Text = .Lbl_TrailerRate
            ' These two labels and the two tips below use fixed English text, so they do not
            ' change with MYLanguage.
            lblOvrTrailerRate.Text = "Overriding Trailer Rate:"
            lblThChargeCode.Text = "Charge Code (Threshold):"
            lblCurrency.Text = .Lbl_Currency

            btnSave.Text = .Btn_Save

            dtpEffectiveDate.SuperTip = GetSuperTips(.Col_EffectiveDate, .Stc_EffectiveDate)
            CmbAgentCom.SuperTip = GetSuperTips(.Stt_AgentComCat, .Stc_AgentComCat)
            cmbRank.SuperTip = GetSuperTips(.Stt_AGRank, .Stc_AGRank)
            CmbTrailerComType.SuperTip = GetSuperTips(.Stt_TrailerCommType, .Stc_TrailerCommType)
            cmbBaseFlag.SuperTip = GetSuperTips(.Stt_BaseFlag, .Stc_BaseFlag)
            TxtTrailerRate.SuperTip = GetSuperTips(.Stt_TrailerRate, .Stc_TrailerRate)
            TxtOvrTrailerRate.SuperTip = GetSuperTips("Overriding Tailer Rate", "Please Enter Overriding Trailer Rate (%)")
            cmbThChargeCode.SuperTip = GetSuperTips("Charge Code (Threshold)", "Please Select Charge Code for Threshold Calculation")
            btnSave.SuperTip = GetSuperTips(.Stt_SaveAGDetails, .Stc_SaveAGDetails)
            cmbCurrency.SuperTip = GetSuperTips(.Stt_Currency, .Stc_Currency)

        End With
    End Sub

#End Region

#Region "Save"
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' When validation fails, nothing is saved and the form stays open.
            If dvpData.Validate Then
                Dim dtTrailerCommList As DsProAgyBo._AgentTrailerCommSdfDataTable

                dtTrailerCommList = New DsProAgyBo._AgentTrailerCommSdfDataTable
                ' Save treats the record as new only when category, rank and date are all empty;
                ' Load decides by the category alone.
                If m_AgentCommCat = "" And m_Rank = "" And m_EffectiveDate = Nothing Then
                    Dim drTrailer As DsProAgyBo._AgentTrailerCommSdfRow

                    ' CInt throws when the rank text is not numeric, and the Catch below handles
                    ' it. A result of exactly one row means the key is already stored; any other
                    ' count leaves the returned table in use, and the new row is appended to it.
                    dtTrailerCommList = FendarenServiceRef.FendarenServices.SDFCPService.GetTrailerCommByDateAgentCommRankNCurr(dtpEffectiveDate.EditValue, CmbAgentCom.EditValue, CInt(cmbRank.Text), cmbCurrency.EditValue) 'To populate all the fields before checking duplicate
                    If dtTrailerCommList.Rows.Count = 1 Then
                        ' Placeholders {0} and {1} are unused, and {4} is a line break, so the
                        ' message lists four lines, for example "Effective Date : 01-Jan-2020",
                        ' then the category, rank and currency, and then "already exist in the
                        ' system!".
                        MessageBox.Show(String.Format("Effective Date : {5}{4}Agent Comm Category : {2}{4}Rank : {3}{4}Currency : {6}{4}", "", "", CmbAgentCom.EditValue, cmbRank.Text, vbCrLf, dtpEffectiveDate.DateTime.ToString("dd-MMM-yyyy"), cmbCurrency.EditValue) & "already exist in the system!", "Unable to Save!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    Else
                        drTrailer = dtTrailerCommList.New_AgentTrailerCommSdfRow
                        drTrailer.EffectiveDate = dtpEffectiveDate.EditValue
                        drTrailer.qAgentComCategory = CmbAgentCom.EditValue
                        drTrailer.qTrailerComType = CmbTrailerComType.EditValue
                        drTrailer.Rank = cmbRank.EditValue
                        ' The flag stored is the selected index, where 0 means no threshold charge
                        ' code and 1 enables it.
                        drTrailer.BaseFlag = cmbBaseFlag.SelectedIndex
                        drTrailer.TrailerRate = TxtTrailerRate.Text
                        ' CDec throws on empty or non-numeric text, which cancels the save through
                        ' the Catch.
                        drTrailer.OvrTrailerRate = CDec(TxtOvrTrailerRate.Text)
                        ' An empty charge code is stored as "N/A".
                        drTrailer.ThChargeCode = IIf(cmbThChargeCode.EditValue = "", "N/A", cmbThChargeCode.EditValue)
                        drTrailer.qCurrencyCode = cmbCurrency.EditValue
                        drTrailer.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                        drTrailer.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                        dtTrailerCommList.Rows.Add(drTrailer)
                    End If
                Else    ' Edit mode
                    Dim drTrailer As DsProAgyBo._AgentTrailerCommSdfRow
                    ' The rows are fetched again by the original key, and every returned row is
                    ' overwritten. The key columns other than currency are left as they are, and
                    ' the currency editor is disabled in edit mode.
                    dtTrailerCommList = FendarenServiceRef.FendarenServices.SDFCPService.GetTrailerCommByDateAgentCommRankNCurr(m_EffectiveDate, m_AgentCommCat, CInt(m_Rank), m_Currency)
                    For Each drTrailer In dtTrailerCommList
                        drTrailer.qTrailerComType = CmbTrailerComType.EditValue
                        drTrailer.BaseFlag = cmbBaseFlag.SelectedIndex
                        drTrailer.TrailerRate = TxtTrailerRate.Text
                        drTrailer.OvrTrailerRate = CDec(TxtOvrTrailerRate.Text)
                        drTrailer.ThChargeCode = IIf(cmbThChargeCode.EditValue = "", "N/A", cmbThChargeCode.EditValue)
                        drTrailer.qCurrencyCode = cmbCurrency.EditValue
                        drTrailer.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                        drTrailer.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                    Next
                End If

                ' One service call stores either the appended row or the changed rows; the
                ' confirmation and Close run only if it does not throw.
                FendarenServiceRef.FendarenServices.SDFCPService.UpdateAgentTrailerComm(dtTrailerCommList)
                MessageBox.Show(MYLanguage.Str_RecordsSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

    Private Sub FormSDFCommissionChart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If m_AgentCommCat = "" Then     ' new Trailer
                ' A new record starts at the back-office business date.
                dtpEffectiveDate.EditValue = dtBoBizDate
            Else        ' Edit trailer
                ' The key editors are locked, so an edit cannot move the record to another key.
                CmbAgentCom.Enabled = False
                cmbRank.Enabled = False
                dtpEffectiveDate.Enabled = False
                cmbCurrency.Enabled = False

                Dim dtTrailerCommList As New DsProAgyBo._AgentTrailerCommSdfDataTable
                dtTrailerCommList = FendarenServiceRef.FendarenServices.SDFCPService.GetTrailerCommByDateAgentCommRankNCurr(m_EffectiveDate, m_AgentCommCat, CInt(m_Rank), m_Currency)
                ' When several rows match, each overwrites the editors, so the last row's values
                ' remain.
                For Each drTrailer As DsProAgyBo._AgentTrailerCommSdfRow In dtTrailerCommList
                    dtpEffectiveDate.EditValue = drTrailer.EffectiveDate
                    CmbAgentCom.SetMyValue(drTrailer.qAgentComCategory)
                    CmbTrailerComType.SetMyValue(drTrailer.qTrailerComType)
                    cmbRank.SetMyValue(drTrailer.Rank)
                    TxtTrailerRate.Text = drTrailer.TrailerRate
                    TxtOvrTrailerRate.Text = drTrailer.OvrTrailerRate
                    ' BaseFlag must be set before the charge code. Setting it fires
                    ' cmbBaseFlag_SelectedIndexChanged, which clears the charge code when the
                    ' index is 0, so the reverse order would wipe the loaded value.
                    cmbBaseFlag.SelectedIndex = drTrailer.BaseFlag
                    cmbThChargeCode.SetMyValue(drTrailer.ThChargeCode)
                    cmbCurrency.SetMyValue(drTrailer.qCurrencyCode)
                Next
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbBaseFlag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBaseFlag.SelectedIndexChanged
        Try
            ' Index 0 disables and clears the threshold charge code, and Save then stores "N/A".
            ' Index 1 enables it and highlights it for entry. Any other index leaves the editor as
            ' it is.
            Select Case cmbBaseFlag.SelectedIndex
                Case 0
                    cmbThChargeCode.Enabled = False
                    cmbThChargeCode.BackColor = Color.WhiteSmoke
                    cmbThChargeCode.SetMyValue("")
                Case 1
                    cmbThChargeCode.Enabled = True
                    cmbThChargeCode.BackColor = Color.LightGoldenrodYellow
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
