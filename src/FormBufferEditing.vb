' Edits the buffer percentage and absolute buffer of one portfolio fund code and saves them
' through the RadarCash service. A caller can pass an existing fund code with SetExtCode before
' the form loads. Load then fetches that fund's setting, fills both value editors and locks the
' code lookup. Without a code, the user picks one from the lookup, which is filled only when its
' button is pressed or new text is entered. Save validates first and closes only after the update
' returns.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenServiceRef
Imports DevExpress.XtraEditors

Public Class FormBufferEditing
    ''' <summary>
    ''' Empty means a new entry. Callers should not set Nothing, because Load reads Length.
    ''' </summary>
    Private m_sExtCode As String = ""

#Region "Application Language"
    Private Sub ApplyUIText()
        Me.Text = "Buffer Setting Sdf"

        'label
        LblSubTitle.Text = "Buffer Setting Sdf"
        LblExtCode.Text = "Port. Fund Code"
        LblLocalCode.Text = "Buffer Percentage"
        LblSource.Text = "Buffer Absolute"

        'button
        BtnSave.Text = MYLanguage.Btn_Save

        ' groupcontrol
        GrpContain.Text = "Buffer Setting"

        'tooltips
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        txtExtCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
    End Sub
#End Region

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' The lookup is not populated at construction; these handlers fill it on demand.
        AddHandler txtExtCode.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf CmbControl_ButtonPressed)
        AddHandler txtExtCode.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)
    End Sub

    'FUNCTION ADD NEED TO ADD INTO THIS SUB
    Private Sub LoadCMB(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = Nothing)
        Try
            ' The name is upper-cased, so the match ignores case; a control with any other name
            ' loads nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "TXTEXTCODE"
                    ' v_sKey is Nothing when the button is pressed and holds the typed text when a
                    ' new value is entered.
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' Rethrowing only when the policy returns True; Throw keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Both branches do the same thing, so any button reloads the list and opens it.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then ' Check if the Ellipsis button is clicked
                LoadCMB(sender)
                sender.ShowPopup() ' Automatically open the dropdown
            Else
                LoadCMB(sender)
                sender.ShowPopup() ' Automatically open the dropdown
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' VB string comparison treats "" as equal to Nothing, so empty text skips the reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup() ' Automatically open the dropdown
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Must be called before the form is shown, since Load reads the code only once.
    ''' </summary>
    Public Sub SetExtCode(v_sExtCode As String)
        m_sExtCode = v_sExtCode
    End Sub

    Private Sub FormEFMMapFundSDF_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If m_sExtCode.Length > 0 Then
                Dim dData As RS_RadarCash.DsProCshFo.FoCshBufferSettingSdfDataTable = FendarenServices.RadarCashService.GetFoCshBufferSettingByFundCode(m_sExtCode)
                ' With no rows, the form stays in new-entry mode with the code editable.
                If dData.Rows.Count > 0 Then
                    Me.txtExtCode.SetMyValue(m_sExtCode)
                    Me.txtStockCode.EditValue = dData(0).BufferPercentage
                    Me.txtSource.EditValue = dData(0).BufferAbsolute
                    ' Disabled so a save updates the loaded fund and not another one.
                    Me.txtExtCode.Enabled = False
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If dvpSave.Validate Then
                ' The fund code comes from the lookup's Text, not its EditValue.
                FendarenServices.RadarCashService.UpdateBufferSetting(Me.txtExtCode.Text, Me.txtStockCode.EditValue, Me.txtSource.EditValue)
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' An exception in the update skips this, so the form stays open.
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
