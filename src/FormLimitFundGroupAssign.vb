' Edits which funds belong to one fund group. A caller passes the group code to Set_Code before
' the form loads, and Load then runs Init to fill the code, name and fund list from the service.
' Init lists every fund with shadow flag 0 and ticks those already assigned to the group. Save
' replaces the group's assignments wholesale: it deletes every stored row, adds one row per ticked
' fund and sends the table in a single update. Each handler passes errors to the
' "PresentationPolicy" exception policy, which decides whether to rethrow.
Imports System
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Public Class FormLimitFundGroupAssign

    ''' <summary>
    ''' Empty means no group was set; Init then skips the group lookup, so every fund starts
    ''' unticked.
    ''' </summary>
    Private m_FundGrpCode As String = ""

    ''' <summary>
    ''' Must be called before the form is shown, because the Load handler reads m_FundGrpCode
    ''' through Init.
    ''' </summary>
    Public Sub Set_Code(ByVal v_sCode As String)
        m_FundGrpCode = v_sCode
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_ComplianceFundGroup
        Me.LblTitle.Text = MYLanguage.Str_ComplianceFundGroup
        Me.LblCFG.Text = MYLanguage.Lbl_ComplianceFundGroupCode
        Me.LblCFGName.Text = MYLanguage.Lbl_ComplianceFundGroupName
        Me.LblFund.Text = MYLanguage.Lbl_Fund
        Me.ChkSelectAll.Text = MYLanguage.Str_SelectAll
        Me.ChkSelectAll.SuperTip = GetSuperTips(MYLanguage.Stt_SelectAll, MYLanguage.Stc_SelectAll)
        Me.BtnSave.Text = MYLanguage.Btn_Save
        Me.BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

    End Sub


    Public Sub Init()
        Try
            Dim l_dt_Fund As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable = FendarenServiceRef.FendarenServices.SDFTranService.GetFundByShadowFlag(0)
            Dim l_dt_FundAssign As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_FundGrpAssignSdfDataTable

            ' With an empty code, or a code that matches no group row, l_dt_FundAssign stays an
            ' empty new table, so the inner loop never runs and every fund is added unchecked.
            If Not m_FundGrpCode = "" Then
                Dim l_dt_GrpFundGroup As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_FundGrpSdfDataTable
                l_dt_GrpFundGroup = FendarenServiceRef.FendarenServices.SDFComplianceService.Get_Limit_FundGrpSdfByFundGrpCode(m_FundGrpCode)
                If l_dt_GrpFundGroup.Rows.Count > 0 Then
                    Me.TxtCode.Text = l_dt_GrpFundGroup(0).qFundGrpCode

                    Me.TxtName.Text = l_dt_GrpFundGroup(0).FundGrpName

                    l_dt_FundAssign = FendarenServiceRef.FendarenServices.SDFComplianceService.Get_Limit_FundGrpAssignSdfByFundGrpCode(m_FundGrpCode)
                End If
            End If
            Dim l_i As Integer
            Dim l_iFoundAt As Integer
            Dim l_Checkstate As CheckState
            ' Linear search per fund through the assignments, stopping at the first match, so the
            ' cost is funds times assignments. For example, funds A, B, C with assignment B give A
            ' unchecked, B checked, C unchecked.
            For l_i = 0 To l_dt_Fund.Rows.Count - 1
                l_Checkstate = CheckState.Unchecked
                For l_iFoundAt = 0 To l_dt_FundAssign.Rows.Count - 1
                    If l_dt_Fund(l_i).qFundCode = l_dt_FundAssign(l_iFoundAt).qFundCode Then
                        l_Checkstate = CheckState.Checked
                        Exit For
                    End If
                Next
                ' The fund code is stored as the item's value, which Save reads back; Init appends
                ' to the list without clearing it first.
                Me.ChkListFund.Items.Add(l_dt_Fund(l_i).qFundCode, l_Checkstate)
            Next


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub FormLimitFundGroupAssign_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            Dim l_dt_FundAssign As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_FundGrpAssignSdfDataTable
            ' The assignments are fetched again here, so the deletes below apply to the rows
            ' stored at save time.
            l_dt_FundAssign = FendarenServiceRef.FendarenServices.SDFComplianceService.Get_Limit_FundGrpAssignSdfByFundGrpCode(m_FundGrpCode)


            ' Marking every stored assignment deleted is what removes funds that were unticked;
            ' funds still ticked are deleted here and added again below.
            For Each ldr_Assign As FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_FundGrpAssignSdfRow In l_dt_FundAssign
                ldr_Assign.Delete()
            Next

            For l_i = 0 To Me.ChkListFund.Items.Count - 1
                If Me.ChkListFund.Items(l_i).CheckState = CheckState.Checked Then
                    Dim r_FundAssign As FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_FundGrpAssignSdfRow
                    r_FundAssign = l_dt_FundAssign.New_Limit_FundGrpAssignSdfRow
                    r_FundAssign.qFundGrpCode = m_FundGrpCode
                    ' Reads back the fund code that Init stored as the item value.
                    r_FundAssign.qFundCode = DirectCast(ChkListFund.Items(l_i), DevExpress.XtraEditors.Controls.CheckedListBoxItem).Value.ToString
                    r_FundAssign.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                    r_FundAssign.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                    l_dt_FundAssign.Rows.Add(r_FundAssign)
                End If
            Next
            ' One call carries both the deletions and the new rows; the message and Close run only
            ' if it returns without an exception.
            FendarenServiceRef.FendarenServices.SDFComplianceService.Update_Limit_FundGrpAssignSdf(l_dt_FundAssign)
            MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ChkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSelectAll.CheckedChanged
        Try
            ' Any state other than Checked, including Indeterminate, clears every tick, so
            ' toggling this box overrides choices made by hand.
            If Me.ChkSelectAll.CheckState = CheckState.Checked Then
                Me.ChkListFund.CheckAll()
            Else
                Me.ChkListFund.UnCheckAll()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
