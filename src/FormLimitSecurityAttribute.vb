' A dialog that links a security, picked by stock code, to one limit type and attribute pair.
' Callers pass the pair through Set_LimitType and Set_Attribute before the form loads, because the
' load handler puts both into the title and the save path writes them. The security combo fills
' its list on demand: pressing its dropdown button or typing text calls LoadCMB, which then opens
' the popup. Saving asks the compliance service whether the combination already exists, and only
' adds and sends a new row when it does not. Each handler passes exceptions to the
' "PresentationPolicy" handler and rethrows only when that handler says so.
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef
Public Class FormLimitSecurityAttribute
    Dim m_LimitType As String = ""
    Dim m_Attribute As String = ""
    Public Sub Set_LimitType(v_sLimitType As String)
        Me.m_LimitType = v_sLimitType
    End Sub
    Public Sub Set_Attribute(v_sAttribute As String)
        Me.m_Attribute = v_sAttribute
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' These handlers are attached here in code, not through Handles clauses, so both combo
        ' events reach the shared LoadCMB routine.
        AddHandler CmbSecurity.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbSecurity.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_SecurityAtribute
        LblTitle.Text = MYLanguage.Str_SecurityForLimitTypeAttribute & m_LimitType & " - " & m_Attribute
        GrpLimitSecurityAttribute.Text = MYLanguage.Str_SecurityAttributeDetails

        BtnSave.Text = MYLanguage.Btn_Save

        LblSecurity.Text = MYLanguage.Lbl_Security

        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

        CmbSecurity.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Security, MYLanguage.Stc_Security)

    End Sub

    Private Sub ComboControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the predefined dropdown arrow reloads the list, and other button kinds do
            ' nothing.
            If e.Button.Kind = ButtonPredefines.Down Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch err As Exception
            If ExceptionPolicy.HandleException(err, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub ComboControl_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                ' The typed text becomes the key for LoadCMB, so the popup shows a list built from
                ' what the user entered.
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch err As Exception
            If ExceptionPolicy.HandleException(err, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Dim objCmb
        Try
            objCmb = v_ObjCmb

            ' The control name is upper-cased before matching, so its case does not matter, and an
            ' unmatched name loads nothing.
            Select Case UCase(objCmb.Name)
                Case "CMBSECURITY"
                    ' The optional key from LoadCMB is passed through unchanged, and every other
                    ' argument is Nothing or zero.
                    QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub FormLimitSecurity_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ApplyUIText()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        Try
            ' The validation provider gates the whole save, so an invalid form makes no service
            ' call.
            If dvpSave.Validate() Then
                Dim dtStockAttributeDataTable As New RS_SDFCompliance.dsSDFCompliance._Limit_StockAttributeDataTable
                dtStockAttributeDataTable = FendarenServices.SDFComplianceService.GetStockAttributeByStockCode_LimitType_Attribute(CmbSecurity.Text, m_LimitType, m_Attribute)

                ' A lookup that returns any row for this stock code, limit type and attribute
                ' counts as a duplicate, and the form stays open after the error.
                If dtStockAttributeDataTable.Rows.Count > 0 Then
                    MessageBox.Show(MYLanguage.Str_RecordExist, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    Dim drStockAttribute As RS_SDFCompliance.dsSDFCompliance._Limit_StockAttributeRow
                    ' The new row comes from the empty table the lookup returned, so the table
                    ' sent to the service holds only this one added row.
                    drStockAttribute = dtStockAttributeDataTable.New_Limit_StockAttributeRow

                    With drStockAttribute
                        .qStockCode = CmbSecurity.Text
                        .LimitType = m_LimitType
                        .Attribute = m_Attribute
                        ' The key-in time is the system time kept by the utility service.
                        .KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        .KeyInBy = SecurityManager.CurrentUser.U_ID
                    End With
                    dtStockAttributeDataTable.Rows.Add(drStockAttribute)

                    FendarenServices.SDFComplianceService.Update_Limit_StockAttribute(dtStockAttributeDataTable)
                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The form closes only after a successful update, so a duplicate or a failed
                    ' save keeps the user's entry on screen.
                    Me.Close()

                End If

            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
