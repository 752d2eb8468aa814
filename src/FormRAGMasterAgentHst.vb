' Edits one agent master history record, identified by close date, entitled agent, base agent,
' commission asset class and fund commission category. Calling setCode with a non-empty agent code
' before the form loads puts it in edit mode. Otherwise it adds a new record. Lookup editors fill
' their lists on demand from the utility service when their dropdown is pressed or unknown text is
' typed. Save either inserts a new row after a duplicate check or rewrites the non-key columns of
' the stored record, then sends the table to UpdateMasterAgentHst and closes the form.
Imports FendarenServiceRef

Public Class FormRAGMasterAgentHst
    ''' <summary>
    ''' These fields hold the record key passed to setCode. An empty m_AgentCode means add mode, and
    ''' Load, Save and the agent-code change handler all branch on it.
    ''' </summary>
    Private m_HistoryDate As Date = Nothing
    Private m_AgentCode As String = ""
    Private m_SubAgentCode As String = ""
    Private m_CommAssetClass As String = ""
    Private m_FundCommCat As String = ""

    ''' <summary>
    ''' Must be called before the form's Load event, because Load reads these fields to fetch and
    ''' display the stored record. Passing an empty agent code keeps the form in add mode.
    ''' </summary>
    Public Sub setCode(ByVal v_dtHistoryDate As Date, ByVal v_sAgentCode As String, ByVal v_sSubAgentCode As String, ByVal v_sCommAssetClass As String, ByVal v_sFundCommCat As String)
        m_HistoryDate = v_dtHistoryDate
        m_AgentCode = v_sAgentCode
        m_SubAgentCode = v_sSubAgentCode
        m_CommAssetClass = v_sCommAssetClass
        m_FundCommCat = v_sFundCommCat
    End Sub
    Public Sub New()
        InitializeComponent()

        ' Each lookup editor gets the same three handlers, which dispatch on the sender's name.
        AddHandler CmbAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAgentCode.Spin, AddressOf CmbControl_Spin

        AddHandler CmbSubAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbSubAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbSubAgentCode.Spin, AddressOf CmbControl_Spin


        AddHandler CmbLstLinkAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbLstLinkAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbLstLinkAgentCode.Spin, AddressOf CmbControl_Spin


        AddHandler cmbCloseDate.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCloseDate.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbCloseDate.Spin, AddressOf CmbControl_Spin


        AddHandler cmbOvrCalcBasis.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbOvrCalcBasis.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbOvrCalcBasis.Spin, AddressOf CmbControl_Spin


        AddHandler cmbAgentRank.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbAgentRank.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbAgentRank.Spin, AddressOf CmbControl_Spin


        AddHandler cmbSubAgentRank.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbSubAgentRank.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbSubAgentRank.Spin, AddressOf CmbControl_Spin


        AddHandler cmbLstLinkAgentRank.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbLstLinkAgentRank.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbLstLinkAgentRank.Spin, AddressOf CmbControl_Spin

        AddHandler cmbCommAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCommAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbCommAssetClass.Spin, AddressOf CmbControl_Spin


        AddHandler cmbFundCommCat.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFundCommCat.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFundCommCat.Spin, AddressOf CmbControl_Spin

        ' ApplyUIText has an empty body, so this call changes nothing.
        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
    End Sub

    ''' <summary>
    ''' Picks the list source from the editor's upper-cased name. v_sKey is passed to the loader to
    ''' narrow the list to the typed text, and an empty key loads the full list. A name matching no
    ''' Case leaves the editor's list untouched.
    ''' </summary>
    Public Sub LoadCmb(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = "")

        Try
            Dim objData As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            Dim NewRow As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpRow

            ' Upper-casing makes this match independent of the designer's casing, unlike the
            ' exact-case Select in CmbControl_ButtonPressed.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBAGENTCODE", "CMBSUBAGENTCODE", "CMBLSTLINKAGENTCODE"
                    QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, "", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCLOSEDATE"
                    ' The closing-date list ignores v_sKey and is ordered newest first.
                    objData = FendarenServices.UtilityService.GetLookUpData("ClosingDate", "_AgencyClosingDateHst", "", "", Nothing, "ClosingDate Desc")
                    SetCMB(v_ObjCmb, objData, "ClosingDate", "Closing Date", "200", 0, 0)
                Case "CMBOVRCALCBASIS"
                    QuickCMBLoad("AGENTCOMMCALCBASIS", v_ObjCmb, v_sKey, "", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBAGENTRANK"
                    ' Ranks are limited to the commission category of the agent currently chosen
                    ' in the matching code editor, so that code should be set first. Wrapping
                    ' EditValue as "" & turns Nothing into an empty string. Doubling quotes keeps
                    ' the value inside the SQL literal; for example, O'Neil becomes O''Neil.
                    QuickCMBLoad("AGENTRANKSDF", v_ObjCmb, v_sKey, "qAgentComCategory = (Select qAgentComCategory from _AgentSdf where qAgentCode = '" & Replace("" & CmbAgentCode.EditValue, "'", "''") & "')", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSUBAGENTRANK"
                    QuickCMBLoad("AGENTRANKSDF", v_ObjCmb, v_sKey, "qAgentComCategory = (Select qAgentComCategory from _AgentSdf where qAgentCode = '" & Replace("" & CmbSubAgentCode.EditValue, "'", "''") & "')", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBLSTLINKAGENTRANK"
                    QuickCMBLoad("AGENTRANKSDF", v_ObjCmb, v_sKey, "qAgentComCategory = (Select qAgentComCategory from _AgentSdf where qAgentCode = '" & Replace("" & CmbLstLinkAgentCode.EditValue, "'", "''") & "')", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCOMMASSETCLASS"
                    objData = FendarenServices.UtilityService.GetLookUpData("qCommAssetClass|CommAssetClassDesc", "_AgentCommAssetClassSdf", v_sKey, "", Nothing, Nothing)
                    SetCMB(v_ObjCmb, objData, "qCommAssetClass|CommAssetClassDesc", "Comm. Asset Class|Description", "100|250", 0, 0)
                Case "CMBFUNDCOMMCAT"
                    objData = FendarenServices.UtilityService.GetLookUpData("CommissionCat|Description", "_AgencyFundCommCatSdf", v_sKey, "", Nothing, Nothing)
                    ' In VB an empty string equals Nothing, so the full-list load from the
                    ' dropdown button also gets an "ALL" row inserted at position 0, above the
                    ' service rows.
                    If v_sKey = Nothing Then
                        NewRow = objData.NewGeneralLookUpRow
                        NewRow.Item("CommissionCat") = "ALL"
                        NewRow.Item("Description") = "ALL"
                        objData.Rows.InsertAt(NewRow, 0)
                    End If
                    SetCMB(v_ObjCmb, objData, "CommissionCat|Description", "Account Comm. CAT|Description", "100|250", 0, 0)
                Case "CMBUTFCOMMCATEGORY"
                    objData = FendarenServices.UtilityService.GetLookUpData("qUTFComCategory|Description", "aaUTFComCategorySdf", v_sKey, "", Nothing, Nothing)
                    ' Same "ALL" handling as the fund category list, but for the UTF commission
                    ' category columns.
                    If v_sKey = Nothing Then
                        NewRow = objData.NewGeneralLookUpRow
                        NewRow.Item("qUTFComCategory") = "ALL"
                        NewRow.Item("Description") = "ALL"
                        objData.Rows.InsertAt(NewRow, 0)
                    End If
                    SetCMB(v_ObjCmb, objData, "qUTFComCategory|Description", "UTF Commission Category|Description", "100|250", 0, 0)

            End Select

        Catch ex As Exception
            ' HandleException returns True when the policy asks for the exception to be rethrown.
            ' Otherwise it is swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Marking the spin as handled stops the editor from stepping through list values when spun.
    ''' </summary>
    Private Sub CmbControl_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)

        e.Handled = True

    End Sub
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The Combo button reloads the full, unfiltered list each time before opening the
            ' popup. The Plus button opens the agent maintenance form, but only for the three
            ' agent-code editors.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCmb(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then

                ' This comparison is case-sensitive against the designer names, unlike the
                ' upper-cased match in LoadCmb.
                Select Case sender.Name
                    Case "CmbAgentCode", "CmbSubAgentCode", "CmbLstLinkAgentCode"
                        Using objForm = New FormAgent
                            objForm.ShowDialog()
                        End Using
                End Select

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Raised when typed text is not in the current list. The list is reloaded filtered by that
    ''' text and the popup is reopened so the user can pick a match.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        If sender.Text IsNot Nothing Then
            LoadCmb(sender, sender.text)
            sender.ShowPopup()
        End If
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Nothing is saved unless the validation provider accepts every validated editor.
        If dvpData.Validate Then
            Dim ActualTable As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentMasterHstDataTable
            Dim ActualRow As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentMasterHstRow
            ActualTable = New FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentMasterHstDataTable
            ' In add mode the entered key is looked up first. A result of exactly one row means
            ' the record already exists, so saving stops with an error. Any other count builds a
            ' new row from every editor.
            If m_AgentCode = "" Then
                ActualTable = FendarenServices.SDFCPService.GetMasterAgentHst(cmbCloseDate.EditValue, CmbAgentCode.EditValue, CmbSubAgentCode.EditValue, cmbCommAssetClass.EditValue, cmbFundCommCat.EditValue)
                If ActualTable.Rows.Count() = 1 Then
                    MessageBox.Show("Close Date : " & cmbCloseDate.EditValue & vbCrLf & "Entitled Agent Code : " & CmbAgentCode.EditValue & vbCrLf & "Base Agent Code : " & CmbSubAgentCode.EditValue & vbCrLf & "already exist in the system!", "Unable to Save!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    ActualRow = ActualTable.New_AgentMasterHstRow()


                    ActualRow.HistoryDate = cmbCloseDate.EditValue
                    ActualRow.qAgentCode = CmbAgentCode.EditValue
                    ActualRow.qSubAgentCode = CmbSubAgentCode.EditValue
                    ActualRow.qCommAssetClass = cmbCommAssetClass.EditValue
                    ActualRow.FundCommCat = cmbFundCommCat.EditValue

                    ActualRow.qLstLinkAgentCode = CmbLstLinkAgentCode.EditValue
                    ActualRow.AgentRank = cmbAgentRank.EditValue
                    ActualRow.SubAgentRank = cmbSubAgentRank.EditValue
                    ActualRow.LstLinkAgentRank = cmbLstLinkAgentRank.EditValue
                    ActualRow.AgencySharingRate = CalcAgySharingRate.EditValue
                    ActualRow.OverrideRate = CalcOvrRate.EditValue
                    ActualRow.OvrCalcBasis = cmbOvrCalcBasis.EditValue

                    ' The audit columns take the current user's ID and the service's system time.
                    ActualRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                    ActualRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    ActualTable.Rows.Add(ActualRow)
                End If
            Else

                ' In edit mode the record is re-fetched by the original key stored by setCode.
                ' Only the non-key columns of every returned row are overwritten, matching the key
                ' editors that Load disabled.
                ActualTable = FendarenServices.SDFCPService.GetMasterAgentHst(m_HistoryDate, m_AgentCode, m_SubAgentCode, m_CommAssetClass, m_FundCommCat)
                For Each ActualRow In ActualTable.Rows()

                    ActualRow.qLstLinkAgentCode = CmbLstLinkAgentCode.EditValue
                    ActualRow.AgentRank = cmbAgentRank.EditValue
                    ActualRow.SubAgentRank = cmbSubAgentRank.EditValue
                    ActualRow.LstLinkAgentRank = cmbLstLinkAgentRank.EditValue
                    ActualRow.AgencySharingRate = CalcAgySharingRate.EditValue
                    ActualRow.OverrideRate = CalcOvrRate.EditValue
                    ActualRow.OvrCalcBasis = cmbOvrCalcBasis.EditValue


                    ActualRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                    ActualRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow

                Next

            End If
            ' Both branches send the whole table through the same update call. The confirmation
            ' message and the close happen only if that call returns without throwing.
            FendarenServices.SDFCPService.UpdateMasterAgentHst(ActualTable)
            MessageBox.Show("Data Successfully Saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
    End Sub

    Private Sub FormRAGMasterAgentHst_Load(sender As Object, e As EventArgs) Handles Me.Load


        Try
            ' In edit mode the key editors are locked, because Save finds the record again by the
            ' key stored in the fields rather than by what the editors show.
            If Not m_AgentCode = "" Then
                CmbAgentCode.Enabled = False
                CmbSubAgentCode.Enabled = False
                cmbCloseDate.Enabled = False
                cmbCommAssetClass.Enabled = False
                cmbFundCommCat.Enabled = False
                Dim ActualTable As New FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentMasterHstDataTable

                ActualTable = FendarenServices.SDFCPService.GetMasterAgentHst(m_HistoryDate, m_AgentCode, m_SubAgentCode, m_CommAssetClass, m_FundCommCat)

                ' Each returned row overwrites every control, so if several rows come back, the
                ' last one's values stay on screen.
                For Each ActualRow In ActualTable
                    cmbCloseDate.SetMyValue(ActualRow.HistoryDate)
                    CmbAgentCode.SetMyValue(ActualRow.qAgentCode)
                    CmbSubAgentCode.SetMyValue(ActualRow.qSubAgentCode)
                    cmbCommAssetClass.SetMyValue(ActualRow.qCommAssetClass)
                    cmbFundCommCat.SetMyValue(ActualRow.FundCommCat)
                    CmbLstLinkAgentCode.SetMyValue(ActualRow.qLstLinkAgentCode)
                    cmbAgentRank.SetMyValue(ActualRow.AgentRank)
                    cmbSubAgentRank.SetMyValue(ActualRow.SubAgentRank)
                    cmbLstLinkAgentRank.SetMyValue(ActualRow.LstLinkAgentRank)
                    CalcAgySharingRate.EditValue = ActualRow.AgencySharingRate
                    CalcOvrRate.EditValue = ActualRow.OverrideRate
                    cmbOvrCalcBasis.SetMyValue(ActualRow.OvrCalcBasis)

                Next

            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shared by all three agent-code editors. In add mode, choosing an agent fills the matching
    ''' rank editor with that agent's Rank from _AgentSdf. In edit mode nothing happens, so ranks
    ''' loaded from the stored record are kept.
    ''' </summary>
    Private Sub CmbAgentCode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbAgentCode.EditValueChanged, CmbSubAgentCode.EditValueChanged, CmbLstLinkAgentCode.EditValueChanged
        Try
            If m_AgentCode = "" Then
                ' The looked-up Rank is converted to Integer on assignment, so a non-numeric
                ' result raises an exception that is passed to the presentation policy.
                Dim sAgyRank As Integer = FendarenServices.UtilityService.GetDesc("Rank", "_AgentSdf", "qAgentCode", sender.editvalue, "")
                Select Case UCase(sender.name)

                    Case "CMBAGENTCODE"
                        cmbAgentRank.SetMyValue(sAgyRank)
                    Case "CMBSUBAGENTCODE"
                        cmbSubAgentRank.SetMyValue(sAgyRank)
                    Case "CMBLSTLINKAGENTCODE"
                        cmbLstLinkAgentRank.SetMyValue(sAgyRank)
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
