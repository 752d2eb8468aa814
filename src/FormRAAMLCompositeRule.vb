' Shows one composite AML rule for viewing and editing, and shows itself modally from its
' constructor once the fields are loaded. The code, description and active flag come from the
' compliance service, and the rule's base breach codes are listed in a read-only memo. Saving
' validates, asks for confirmation, re-fetches the rule row by its code, overwrites its
' description, active flag and key-in stamp, then sends the table back inside a TransactionScope.
Imports DevExpress.XtraEditors
Imports System.Text
Imports System.Transactions
Imports FendarenCommonLib

Public Class FormRAAMLCompositeRule

    Private Sub ApplyUIText()
        LblTitle.Text = "AML Rules Combination"
        Label1.Text = "Composite Rule Code:"
        Label2.Text = "Description:"
        Label3.Text = "Rules Combination:"
        Label10.Text = "Is Active:"

    End Sub

    Public Sub New(ByVal CompositeRuleCode As String)
        InitializeComponent()

        ApplyUIText()

        ' The code box is locked because its value is the key the save handler uses to re-fetch
        ' the row.
        txtCompositeRuleCode.Enabled = False
        MemoEdit1.Enabled = False
        MemoEdit1.Properties.ReadOnly = True
        MemoEdit1.Properties.WordWrap = True
        Dim _dtAML_CompositeRule As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance.AML_CompositeRuleDataTable
        _dtAML_CompositeRule = FendarenServiceRef.FendarenServices.SDFComplianceService.GetAMLCompositeRuleByCompositeRuleCode(CompositeRuleCode)
        ' If no row comes back, the code, description and flag keep their designer defaults.
        If _dtAML_CompositeRule.Rows.Count > 0 Then
            txtCompositeRuleCode.EditValue = _dtAML_CompositeRule(0).CompositeRuleCode.ToString()
            txtDescription.EditValue = _dtAML_CompositeRule(0).Description.ToString()
            chkIsActive.Checked = _dtAML_CompositeRule(0).IsActive
        End If

        ' --- populate read-only QBreach list ---
        Dim _qbTable As FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance.AML_CompositeRuleDetailDataTable = FendarenServiceRef.FendarenServices.SDFComplianceService.GetAMLCompositeRuleDetailByCompositeRuleCode(CompositeRuleCode)
        Dim sb As New StringBuilder()

        ' A null or empty detail table gets a placeholder line, so the memo is never blank.
        If _qbTable IsNot Nothing AndAlso _qbTable.Rows.Count > 0 Then
            ' Each detail row adds its qBreachCode on its own line; rows Q1 and Q2 give "Q1",
            ' newline, "Q2", newline.
            For Each r As DataRow In _qbTable.Rows
                sb.AppendLine(r("qBreachCode").ToString())
            Next
        Else
            sb.AppendLine("No base rules configured.")
        End If

        MemoEdit1.Text = sb.ToString()

        Me.ShowIcon = True

        Me.CenterToScreen()
        ' ShowDialog blocks, so the caller's New returns only after the form closes.
        Me.ShowDialog()
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Try
            ' TS.Complete is reached only after the update returns; a failed validation, a "No"
            ' answer or an exception leaves the scope uncompleted.
            Using TS As New TransactionScope
                If dvpAMLCompositeRule.Validate Then
                    If MessageBox.Show("Confirm Save AML Rules Combination?", "Save", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        Dim _dtAML_CompositeRule As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance.AML_CompositeRuleDataTable
                        ' Row 0 is read without a count check, so the code must still exist; if it
                        ' doesn't, the exception goes to the Catch below.
                        _dtAML_CompositeRule = FendarenServiceRef.FendarenServices.SDFComplianceService.GetAMLCompositeRuleByCompositeRuleCode(txtCompositeRuleCode.EditValue.ToString)

                        _dtAML_CompositeRule(0).CompositeRuleCode = txtCompositeRuleCode.EditValue.ToString
                        _dtAML_CompositeRule(0).CompositeRuleName = _dtAML_CompositeRule(0).CompositeRuleName
                        _dtAML_CompositeRule(0).Description = txtDescription.EditValue.ToString
                        _dtAML_CompositeRule(0).KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow()
                        _dtAML_CompositeRule(0).KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                        If chkIsActive.Checked = True Then
                            _dtAML_CompositeRule(0).IsActive = True
                        Else
                            _dtAML_CompositeRule(0).IsActive = False
                        End If

                        FendarenServiceRef.FendarenServices.SDFComplianceService.UpdateAMLCompositeRule(_dtAML_CompositeRule)
                        TS.Complete()
                        MessageBox.Show("AML Rules Combination's Changes Saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                End If

            End Using
        Catch ex As Exception
            ' The exception is rethrown only when the PresentationPolicy handler returns True;
            ' otherwise it is swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

End Class
