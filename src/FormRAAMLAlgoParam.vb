' Edits one AML breach parameter record, identified by product group and breach code, through
' SDFComplianceService. The constructor loads the matching record into the editors, locks the two
' key fields and shows the form modally, so constructing it blocks until the dialog closes. On OK,
' inside a TransactionScope, the form validates and asks for confirmation. It then re-fetches the
' same record, copies the editor values onto its first row with an audit stamp, and sends it back
' for update.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Transactions
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices

Public Class FormRAAMLAlgoParam

#Region "UI"
    Private Sub ApplyUIText()
        Me.LblTitle.Text = "AML Breach Parameter"
        Me.Label1.Text = "Product Group:"
        Me.Label2.Text = "Breach Code:"
        Me.Label3.Text = "Score:"
        Me.Label4.Text = "Lookback Months:"
        Me.Label5.Text = "Count Limit:"
        Me.Label6.Text = "Value Limit:"
    End Sub
#End Region

#Region "INITIALIZING"
    Public Sub New(ByVal ProductGroup As String, ByVal BreachCode As String)
        InitializeComponent()

        ApplyUIText()
        Dim AMLAlgoParam As RS_SDFCompliance.dsSDFCompliance.AML_AlgoParamDataTable
        AMLAlgoParam = New RS_SDFCompliance.dsSDFCompliance.AML_AlgoParamDataTable

        ' The empty table built just above is replaced by whatever the service returns for these
        ' keys.
        AMLAlgoParam = SDFComplianceService.GetAlgoParamByProductGroupAndBreachCode(ProductGroup, BreachCode)


        ' When no row matches, the editors keep their designer defaults.
        If AMLAlgoParam.Rows.Count > 0 Then

            txtProductGroup.EditValue = AMLAlgoParam(0).qProductGroup.ToString
            txtBreachCode.EditValue = AMLAlgoParam(0).qBreachCode.ToString
            calScore.EditValue = AMLAlgoParam(0).Score
            spinLookbackMonths.EditValue = AMLAlgoParam(0).LookbackMonths
            calCountLimit.EditValue = AMLAlgoParam(0).CountLimit
            calValueLimit.EditValue = AMLAlgoParam(0).ValueLimit
            calScoreCap.EditValue = AMLAlgoParam(0).ScoreCap
            dtEffectiveDate.EditValue = AMLAlgoParam(0).EffectiveDate
            dtEndDate.EditValue = AMLAlgoParam(0).EndDate

        End If


        ' The keys stay fixed so that saving re-fetches exactly the record loaded here.
        txtProductGroup.Enabled = False
        txtBreachCode.Enabled = False
        Me.ShowIcon = True
        Me.CenterToScreen()
        Me.ShowDialog()
    End Sub
#End Region

#Region "SAVING"
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Try
            Using ts As New TransactionScope
                ' If validation fails or the user answers No, the scope is disposed without
                ' Complete, so nothing is saved and the form stays open.
                If dvpAMLAlgoParam.Validate Then
                    If MessageBox.Show("Confirm Save AML Breach Parameter?", "Save", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        Dim AMLAlgoParam As RS_SDFCompliance.dsSDFCompliance.AML_AlgoParamDataTable
                        AMLAlgoParam = New RS_SDFCompliance.dsSDFCompliance.AML_AlgoParamDataTable
                        AMLAlgoParam = SDFComplianceService.GetAlgoParamByProductGroupAndBreachCode(txtProductGroup.EditValue.ToString, txtBreachCode.EditValue.ToString)

                        AMLAlgoParam(0).qProductGroup = txtProductGroup.EditValue.ToString
                        AMLAlgoParam(0).qBreachCode = txtBreachCode.EditValue.ToString
                        AMLAlgoParam(0).Score = CInt(calScore.EditValue)
                        AMLAlgoParam(0).LookbackMonths = CInt(spinLookbackMonths.EditValue)
                        AMLAlgoParam(0).CountLimit = CInt(calCountLimit.EditValue)
                        ' This goes through Double before Decimal, for example an EditValue of
                        ' 1500.5 becomes 1500.5D.
                        AMLAlgoParam(0).ValueLimit = CDec(CDbl(calValueLimit.EditValue))
                        AMLAlgoParam(0).ScoreCap = CInt(calScoreCap.EditValue)
                        AMLAlgoParam(0).EffectiveDate = CDate(dtEffectiveDate.EditValue)
                        AMLAlgoParam(0).EndDate = CDate(dtEndDate.EditValue)
                        ' These two fields record the system time and the current user's ID as the
                        ' audit trail.
                        AMLAlgoParam(0).KeyInDate = UtilityService.g_dtSysNow
                        AMLAlgoParam(0).KeyInBy = SecurityManager.CurrentUser.U_ID

                        SDFComplianceService.UpdateAMLAlgoParam(AMLAlgoParam)

                        ' Complete runs only after the update returns; if the update throws, the
                        ' scope rolls back instead.
                        ts.Complete()
                        MessageBox.Show("AML Breach Parameter's Changes Saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                End If
            End Using
        Catch ex As System.Exception
            ' Throw rethrows only when the exception policy asks for it, keeping the original
            ' stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

End Class
