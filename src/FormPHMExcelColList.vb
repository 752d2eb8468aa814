' Edits one custodian's Excel column mapping, which holds the column names for external fund code,
' stock code and units, and stores it through the matching engine service. A caller may pass a
' custodian code to SetExtCode before the form is shown. Load then fetches that custodian's saved
' mapping, fills the text boxes and locks the custodian picker. Otherwise the user picks a
' custodian from a lookup that is filled from the utility service only when opened or typed into.
' Save decides at that moment whether to update the existing row or insert a new one, then closes
' the form.
Imports FendarenCommonLib
Imports FendarenControls
Imports ObreRo.MainMdl
Imports FendarenServiceRef

Public Class FormPHMExcelColList
    ''' <summary>
    ''' An empty value puts the form in new-mapping mode; Load checks its length.
    ''' </summary>
    Private m_sCPCode As String = ""

    Private Sub ApplyUIText()
        Me.Text = "Central Trade Matching: Excel Column Mapping"
        'title top
        Me.LblSubTitle.Text = "Central Trade Matching: Excel Column Mapping"
        'user control 
        Me.LblExtFundCol.Text = "Ext. Port. Fund Code Column:"
        Me.LblCPCode.Text = "Custodian:"
        Me.LblExtStockCol.Text = "Ext. Stock Code Column:"
        Me.LblExtUFVCol.Text = "Ext. Units Column:"
        Me.BtnSave.Text = MYLanguage.Btn_Save
        Me.GrpContain.Text = MYLanguage.Str_MappingInformation
        'Super tips 
        Me.BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        Me.CmbCPCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Custodian, MYLanguage.Stc_Custodian)
        Me.TxtExtFundCol.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_CTMExtFundCode, MYLanguage.Stc_CTMExtFundCode)
        Me.TxtExtStockCol.SuperTip = ModClientUtility.GetSuperTips("CTM Ext. Stock Code Column", "Please Enter CTM Ext. Stock Code Column for Mapping")
        Me.TxtExtUFVCol.SuperTip = ModClientUtility.GetSuperTips("CTM Ext. Units Column", "Please Enter CTM Ext. Units Column for Mapping")

    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' The lookup stays empty until one of these handlers fires, so nothing is fetched when the
        ' form is constructed.
        AddHandler CmbCPCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCPCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

    End Sub
    ''' <summary>
    ''' Chooses its query by the upper-cased control name, so a control whose name matches no Case
    ''' is left unchanged. v_sKey is passed to GetLookUpData as a filter and is Nothing when the
    ''' list is opened from the dropdown button.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = Nothing)
        Dim objCmbProp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = v_ObjCmb.Properties
        Dim sDataMember, sHDText, sSize, sTable As String, dt As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        dt = New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable()
        Try
            Select Case UCase(v_ObjCmb.Name)

                Case "CMBCPCODE"
                    ' These three pipe-separated lists run in parallel: entry i of each describes
                    ' the same column, so qCPCode gets the header "Custodian Code" and width 100.
                    sDataMember = "qCPCode|CPName"
                    sHDText = "Custodian Code|Custodian Name"
                    sSize = "100|250"
                    ' Distinct lists each code and name pair once, even when several counterparty
                    ' rows share it.
                    sTable = "(Select Distinct qCPCode,CPName from aaAAACounterPartySdf where qCPType = 4) as Custodian"
                    dt = FendarenServices.UtilityService.GetLookUpData(sDataMember, sTable, v_sKey, Nothing, Nothing, Nothing)
                    SetCMB(v_ObjCmb, dt, sDataMember, sHDText, sSize, 0, 0)

            End Select
        Catch ex As Exception
            ' The policy's result decides whether to rethrow; otherwise the error counts as
            ' handled and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the dropdown arrow reloads the list; other buttons do nothing here.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' The typed text becomes the lookup key, so the list is reloaded narrowed to it and
            ' reopened.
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
    ''' Must be called before the form loads, because Load reads the value only once.
    ''' </summary>
    Public Sub SetExtCode(v_sCPCode As String)
        m_sCPCode = v_sCPCode
    End Sub
    Private Sub FormPHMExcelColList_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' An empty code, or one with no stored rows, leaves the fields blank and the picker
            ' enabled.
            If m_sCPCode.Length > 0 Then
                Dim odt As RS_MatchingEngine.DsProGenBo.BoAAAPHMExcelColDataTable = FendarenServices.MatchingEngineService.GetDataByCPCode(m_sCPCode)
                If odt.Rows.Count > 0 Then
                    CmbCPCode.SetMyValue(odt.Item(0).qCPCode)
                    ' Locking the picker keeps the later save bound to the same custodian that was
                    ' loaded.
                    CmbCPCode.Enabled = False
                    TxtExtFundCol.Text = odt.Item(0).ExtFundCodeCol
                    TxtExtStockCol.Text = odt.Item(0).ExtStockCodeCol
                    TxtExtUFVCol.Text = odt.Item(0).ExtUFVCol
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

            ' If validation fails, nothing is fetched or saved and the form stays open.
            If dvpSave.Validate = True Then
                ' The lookup is repeated at save time, so an existing row is modified in place and
                ' a missing one is added as a new row.
                Dim odt As RS_MatchingEngine.DsProGenBo.BoAAAPHMExcelColDataTable = FendarenServices.MatchingEngineService.GetDataByCPCode(CmbCPCode.Text)

                If odt.Rows.Count > 0 Then
                    odt.Item(0).ExtFundCodeCol = TxtExtFundCol.Text
                    odt.Item(0).ExtStockCodeCol = TxtExtStockCol.Text
                    odt.Item(0).ExtUFVCol = TxtExtUFVCol.Text

                Else
                    Dim odr As RS_MatchingEngine.DsProGenBo.BoAAAPHMExcelColRow = odt.NewBoAAAPHMExcelColRow

                    odr.qCPCode = CmbCPCode.Text
                    odr.ExtFundCodeCol = TxtExtFundCol.Text
                    odr.ExtStockCodeCol = TxtExtStockCol.Text
                    odr.ExtUFVCol = TxtExtUFVCol.Text

                    odt.Rows.Add(odr)

                End If

                FendarenServices.MatchingEngineService.UpdatePHMExcelCol(odt)
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Closing happens only after the update succeeds; an exception skips both the
                ' message and the close.
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
