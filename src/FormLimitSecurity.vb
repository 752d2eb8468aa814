' Edits one compliance limit attribute row for a stock, keyed by stock code, limit type and
' attribute. Callers set these keys through the three setters before the form loads. On load the
' form looks up the matching row through the SDF compliance service and fills the limit-type combo
' and the attribute box. The combo list is loaded on demand through LoadCMB. Save either rewrites
' the fetched row or adds a new one, checking with ValidationBeforeSave that the edited key is not
' already used.
Imports FendarenServiceRef

Public Class FormLimitSecurity
    ''' <summary>
    ''' These three keys start empty. Load skips the lookup unless all three are set, and Save uses
    ''' them to find the row being edited.
    ''' </summary>
    Private m_StockCode As String = ""
    Private m_LimitType As String = ""
    Private m_Attribute As String = ""

    Public Sub Set_StockCode(ByVal v_sStockCode As String)
        m_StockCode = v_sStockCode
    End Sub

    Public Sub Set_LimitType(ByVal v_sLimitType As String)
        m_LimitType = v_sLimitType
    End Sub
    Public Sub Set_Attribute(ByVal v_sAttribute As String)
        m_Attribute = v_sAttribute
    End Sub

    Public Sub New()
        InitializeComponent()
        ' add the suitable event handlers to each combobox (no auto binding possable in combobox)
        AddHandler CmbLimitType.ButtonPressed, AddressOf ComboControl_ButtonPressed
        ' Only CmbLimitType is wired here, so only it gets on-demand list loading and the wizard
        ' button.
        AddHandler CmbLimitType.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_SecurityAtribute
        ' The stock code is joined into the title here, so Set_StockCode must run before Load to
        ' appear in it.
        LblTitle.Text = MYLanguage.Str_SecurityFor + m_StockCode
        GrpFundGrpLimitType.Text = MYLanguage.Str_SecurityAttributeDetails
        BtnSave.Text = MYLanguage.Btn_Save
        LblLimitType.Text = MYLanguage.Lbl_LimitType
        LblAttribute.Text = MYLanguage.Lbl_Attribute

        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        CmbLimitType.SuperTip = GetSuperTips(MYLanguage.Stt_LimitType, MYLanguage.Stc_LimitType)
        TxtAttribute.SuperTip = GetSuperTips(MYLanguage.Stt_Attribute, MYLanguage.Stc_Attribute)
    End Sub

    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Down Then
                'show dropdown on arrow  down button click
                LoadCMB(sender)
                ' sender is typed Object, so ShowPopup and Name are resolved late and only work on
                ' controls that expose them.
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                'show inistance on dots button click
                Select Case UCase(sender.Name)
                    Case "CMBLIMITTYPE"
                        ' The ellipsis button opens a new-record wizard instead of loading the
                        ' list.
                        AutoWizard.ShowNewRecord("I_LimitTypeSdf")
                End Select
            End If
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In Visual Basic an empty string equals Nothing, so blank text neither reloads nor
            ' pops up the list.
            If sender.Text <> Nothing Then
                LoadCMB(sender, CStr(sender.text))
                'show drop-down
                sender.ShowPopup()
            End If
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                'use CmbLimitType for quick loading by start typing method only
                'CmbLimitType
                Case "CMBLIMITTYPE"
                    ' The typed text is passed as the key to filter the quick load. From the arrow
                    ' button the key is Nothing.
                    QuickCMBLoad("LIMITTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormLimitSecurity_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ApplyUIText()
            ' If any key is empty the form opens blank, and Save then goes down the new-row
            ' branch.
            If m_StockCode <> "" And m_LimitType <> "" And m_Attribute <> "" Then
                Dim dt As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_StockAttributeDataTable
                dt = FendarenServices.SDFComplianceService.GetStockAttributeByStockCode_LimitType_Attribute(m_StockCode, m_LimitType, m_Attribute)
                ' Only the first returned row is shown; no match leaves the controls empty.
                If dt.Rows.Count > 0 Then
                    CmbLimitType.SetMyValue(dt.Item(0).LimitType)
                    TxtAttribute.Text = dt.Item(0).Attribute
                End If
            End If
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If dvpSave.Validate Then
                Dim dt As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_StockAttributeDataTable
                ' The row is fetched again by the original keys, not the edited values, so the
                ' edit replaces the row the form was opened for.
                dt = FendarenServices.SDFComplianceService.GetStockAttributeByStockCode_LimitType_Attribute(m_StockCode, m_LimitType, m_Attribute)
                If dt.Rows.Count > 0 Then
                    dt.Item(0).LimitType = CmbLimitType.Text
                    dt.Item(0).Attribute = TxtAttribute.Text
                    dt.Item(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    dt.Item(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                    ' The attribute was just overwritten with the text box value, so this compares
                    ' new against old. For example, old type T and attribute A, saved as T and A:
                    ' the key is unchanged and no duplicate check is needed. Saved as T and B: the
                    ' key changes, so ValidationBeforeSave must confirm that (stock, T, B) does
                    ' not already exist.
                    If m_LimitType = CmbLimitType.Text And dt.Item(0).Attribute = m_Attribute Then
                        FendarenServices.SDFComplianceService.Update_Limit_StockAttribute(dt)
                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    Else
                        If ValidationBeforeSave() Then
                            FendarenServices.SDFComplianceService.Update_Limit_StockAttribute(dt)
                            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.Close()
                        Else
                            MessageBox.Show(MYLanguage.Str_RecordExist, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                Else
                    ' No row matched the original keys, so a new row is built from the stock code
                    ' and the edited values.
                    Dim row As FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_StockAttributeRow = dt.New_Limit_StockAttributeRow
                    row.qStockCode = m_StockCode
                    row.LimitType = CmbLimitType.Text
                    row.Attribute = TxtAttribute.Text
                    row.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    row.KeyInBy = SecurityManager.CurrentUser.U_ID
                    dt.Rows.Add(row)
                    ' The row is already in the table, but nothing is sent to the service unless
                    ' validation passes.
                    If ValidationBeforeSave() Then
                        FendarenServices.SDFComplianceService.Update_Limit_StockAttribute(dt)
                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    Else
                        MessageBox.Show(MYLanguage.Str_RecordExist, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Function ValidationBeforeSave() As Boolean
        Try
            Dim dt As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_StockAttributeDataTable
            ' The lookup uses the edited combo and text values. Any existing row means the new key
            ' would duplicate one, so it returns False.
            dt = FendarenServices.SDFComplianceService.GetStockAttributeByStockCode_LimitType_Attribute(m_StockCode, CmbLimitType.Text, TxtAttribute.Text)
            If dt.Rows.Count > 0 Then
                Return False
            Else
                Return True
            End If
        Catch Ex As Exception
            ' If the exception is handled and not rethrown, the function ends without a Return and
            ' yields False, so Save reports an existing record.
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then Throw
        End Try
    End Function
End Class
