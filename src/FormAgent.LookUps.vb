' Fills the form's lookup editors from named lookup sources and stores a code and a mode in the
' form's fields. LoadCmb picks the source and filter by the editor's Name. Several filters read
' another editor's current EditValue, so the parent editors must hold values before their
' dependents are loaded. The chains are agency code to group, commission category and branch;
' group to upline and access agent; commission category to rank; and country to state to city for
' both address sets.
Partial Public Class FormAgent
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Stores the value in m_Code as given, with no check for null or empty.
    ''' </summary>
    Public Sub setCode(ByVal v_sCode As String)
        m_Code = v_sCode
    End Sub

    ''' <summary>
    ''' Stores the value in m_Mode as given, with no check for null or empty.
    ''' </summary>
    Public Sub setMode(ByVal v_sMode As String)
        m_Mode = v_sMode
    End Sub


    ''' <summary>
    ''' Dispatches on the control's Name string, not on the reference, so a control with an unlisted
    ''' name is left untouched; v_sKey defaults to empty and is passed through unchanged.
    ''' </summary>
    Public Sub LoadCmb(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            Select Case v_ObjCmb.Name
                Case "CmbAgentCom"
                    ' The filter embeds the agency code's current value, so agency A1 gives
                    ' qAgencyCode = 'A1'; with no agency chosen it matches an empty code.
                    ModClientUtility.QuickCMBLoad("AGENTCOMMCAT", v_ObjCmb, v_sKey, "qAgencyCode = '" & CmbAgencyCode.EditValue & "'", Nothing, Nothing, Nothing, 0, 0)
                Case "CmbBankAccount", "CmbBankAccount1"
                    ModClientUtility.QuickCMBLoad("AGENTBANKACC", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CmbUpline"
                    ' The OR keeps the row with code N/A in the list whatever group is selected.
                    ModClientUtility.QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, "qAgentGroup = '" & CmbAgentGroup.EditValue & "' OR qAgentCode = 'N/A'", Nothing, Nothing, Nothing, 0, 0)
                Case "cmbAgentType"
                    ModClientUtility.QuickCMBLoad("AGENTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CmbAgencyCode"
                    ModClientUtility.QuickCMBLoad("AGENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbSubAgentType"
                    ModClientUtility.QuickCMBLoad("SUBAGENTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CmbCompanyID"
                    ModClientUtility.QuickCMBLoad("COMPANYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbRank"
                    ' Rank depends on the commission category, which in turn depends on the agency
                    ' code.
                    ModClientUtility.QuickCMBLoad("AGENTRANKSDF", v_ObjCmb, v_sKey, "qAgentComCategory = '" & CmbAgentCom.EditValue & "'", Nothing, Nothing, Nothing, 0, 0)
                Case "cmbStatus"
                    ModClientUtility.QuickCMBLoad("AGENTSTATUS", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbPaymentFlag"
                    ModClientUtility.QuickCMBLoad("AGENTPAYMENTFLAG", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbBranchCode"
                    ModClientUtility.QuickCMBLoad("AGENTAGENCYBRANCHSDF", v_ObjCmb, v_sKey, "qAgencyCode = '" & CmbAgencyCode.EditValue & "'", Nothing, Nothing, Nothing, 0, 0)
                Case "cmbReferralType"
                    ModClientUtility.QuickCMBLoad("AGENTREFERRALTYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CmbAccessAgent"
                    ModClientUtility.QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, "qAgentGroup = '" & CmbAgentGroup.EditValue & "' OR qAgentCode = 'N/A'", Nothing, Nothing, Nothing, 0, 0)
                Case "CmbAgentGroup"
                    ModClientUtility.QuickCMBLoad("AGENTGROUP", v_ObjCmb, v_sKey, "qAgencyCode = '" & CmbAgencyCode.EditValue & "'", Nothing, Nothing, Nothing, 0, 0)
                Case "CmbAddress3"
                    ' Here the parent's raw EditValue is passed as the filter argument rather than
                    ' a built expression, so the city list follows the chosen state.
                    ModClientUtility.QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, CmbAddress4.EditValue, Nothing, Nothing, Nothing, 0, 0)
                Case "CmbMailAddress3"
                    ModClientUtility.QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, CmbMailAddress4.EditValue, Nothing, Nothing, Nothing, 0, 0)
                Case "CmbAddress4"
                    ModClientUtility.QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CmbAddress5.EditValue, Nothing, Nothing, Nothing, 0, 0)
                Case "CmbMailAddress4"
                    ModClientUtility.QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CmbMailAddress5.EditValue, Nothing, Nothing, Nothing, 0, 0)
                ' Both country editors share one unfiltered list at the top of the address chain.
                Case "CmbAddress5", "CmbMailAddress5"
                    ModClientUtility.QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select
        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True; otherwise it is
            ' absorbed and the editor keeps whatever it held.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
