' Edits one mapping between an external fund code from a given source and a local code, which is a
' single fund or, when the CTMOmnibusMatch company setting is on, a fund group. A caller may call
' SetCode before the form loads. The load handler then reads that mapping through the
' matching-engine service, shows it and locks the external code and source boxes so the key cannot
' change. The lookup editor fills its list only on demand, from its ellipsis button or from typed
' text. Save re-reads the mapping by the key in the text boxes, updates the found row or adds a
' new one, sends the table back and closes the form.
Imports System.ServiceModel
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports FendarenControls.FendarenLookUpEdit
Imports ObreRo.MainMdl
Imports FendarenServiceRef

Public Class FormCTMMapFundSDF
    ''' <summary>
    ''' Key set by SetCode. An empty external code skips the lookup on load, so the form opens blank
    ''' for a new mapping.
    ''' </summary>
    Dim m_sExtCode As String = ""
    Dim m_sSourceType As String = ""

#Region "UI Translation"
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_CTMFundMap
        LblSubTitle.Text = MYLanguage.Str_CTMFundMap

        ' The same company setting is read again in LoadCMB to choose between the group list and
        ' the fund list, so the label and the list stay consistent.
        If CBool(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CTMOmnibusMatch")) = True Then
            LblLocalCode.Text = MYLanguage.Lbl_LocalFundGrp
        Else
            LblLocalCode.Text = MYLanguage.Lbl_LocalFundCode
        End If
        LblExtCode.Text = MYLanguage.Lbl_ExtFundCode
        LblSourceType.Text = MYLanguage.Lbl_Source
        BtnSave.Text = MYLanguage.Btn_Save
        GrpContain.Text = MYLanguage.Str_MappingInformation

        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        CmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        TxtExtCode.SuperTip = GetSuperTips(MYLanguage.Stt_CTMExtFundCode, MYLanguage.Stc_CTMExtFundCode)
    End Sub
#End Region

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        AddHandler CmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim l_bIsOmnibusMatch As Boolean = CBool(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CTMOmnibusMatch"))
            Select Case Microsoft.VisualBasic.UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"

                    ' The group list is used only when the setting is on and the stored source is
                    ' CTM. Any other source, including an empty one when SetCode was never called,
                    ' gets the plain fund list, whatever is typed in TxtSourceType.
                    If l_bIsOmnibusMatch = True And m_sSourceType = "CTM" Then
                        QuickCMBLoad("FUNDGRPSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    Else
                        QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    End If


            End Select
        Catch ex As Exception
            ' HandleException returns True when the named policy asks for a rethrow. The bare
            ' Throw then keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button triggers a load. Other buttons on the editor pass through
            ' untouched.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try

            ' Raised when the typed text is not in the current list. The text is handed to the
            ' loader as its key, and the popup is reopened on the new list.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Must be called before the form is shown, because Load reads these fields only once.
    ''' </summary>
    Public Sub SetCode(ByVal v_sExtCode As String, ByVal v_sSourceCode As String)
        m_sExtCode = v_sExtCode
        m_sSourceType = v_sSourceCode
    End Sub

    Private Sub FormEFMMapFundSDF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim l_Dt As RS_MatchingEngine.DsProGenFo.FoCTMMapFundPdfDataTable
            If m_sExtCode.Length > 0 Then
                l_Dt = FendarenServices.MatchingEngineService.GetFoCTMMapFundPdfBySourceType_ExtCode(m_sSourceType, m_sExtCode)
                If l_Dt.Rows.Count > 0 Then
                    TxtExtCode.Text = m_sExtCode
                    ' Only the first returned row is used. If no row matches, the fields stay
                    ' editable, as for a new mapping.
                    CmbFundCode.SetMyValue(l_Dt(0).qLocalCode)
                    TxtSourceType.Text = m_sSourceType
                    TxtExtCode.Enabled = False
                    TxtSourceType.Enabled = False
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
            Dim l_RowEx As RS_MatchingEngine.DsProGenFo.FoCTMMapFundPdfRow
            Dim l_Dt As RS_MatchingEngine.DsProGenFo.FoCTMMapFundPdfDataTable
            If dvpSave.Validate() Then
                ' Looks up by the key in the text boxes rather than reusing the load result. An
                ' existing mapping with this key is therefore updated instead of duplicated.
                l_Dt = FendarenServices.MatchingEngineService.GetFoCTMMapFundPdfBySourceType_ExtCode(TxtSourceType.Text, TxtExtCode.Text)
                If l_Dt.Rows.Count > 0 Then
                    ' Stores the editor's Text as the local code.
                    l_Dt(0).qLocalCode = CmbFundCode.Text
                    l_Dt(0).KeyInDate = DateTime.Now
                    l_Dt(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                Else
                    l_RowEx = l_Dt.NewFoCTMMapFundPdfRow
                    l_RowEx.qExtCode = TxtExtCode.Text
                    l_RowEx.qLocalCode = CmbFundCode.Text
                    l_RowEx.SourceType = TxtSourceType.Text
                    l_RowEx.KeyInDate = DateTime.Now
                    l_RowEx.KeyInBy = SecurityManager.CurrentUser.U_ID
                    l_Dt.Rows.Add(l_RowEx)
                End If
                ' Both branches send the same table, holding either the modified row or the one
                ' added row.
                FendarenServices.MatchingEngineService.UpdateFoCTMMapFundPdf(l_Dt)
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reached only after a successful update. On an exception the form stays open with
                ' its input intact.
                Me.Close()
            End If
        Catch ex As Exception
        If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
            Throw
        End If
        End Try
    End Sub
End Class
