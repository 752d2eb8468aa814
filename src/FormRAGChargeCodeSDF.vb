' Creates a new agent charge code or updates an existing one; which of the two depends on whether
' setCode received a code before the form loaded. Load fills the text boxes from the service's row
' for that code. Save copies the boxes back into a typed _AgentChargeCodeSdf table, stamps the
' user and the service's current time, and sends the table to UpdateAgentChargeCodeSdf. The charge
' scale has a maximum, a minimum and four tiers, each with a fixed amount, a threshold and a rate.
Imports FendarenOne.SDFRAG
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCP
Imports FendarenServiceRef.RS_SDFCP.DsProAgyBo
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral
Imports FendarenServiceRef.RS_UtilityService
Imports DevExpress.XtraEditors
Imports FendarenServiceRef.RS_CommonModel.DsCommon

Public Class FormRAGChargeCodeSDF

    ''' <summary>
    ''' Empty means a new code is being entered; any other value is the code being edited. Both Load
    ''' and Save branch on it.
    ''' </summary>
    Private m_Code As String = ""

    ''' <summary>
    ''' Must run before the form is shown, because the Load handler reads m_Code once to decide
    ''' whether to lock and fill the code box.
    ''' </summary>
    Sub setCode(ByVal v_sCode As String)
        Me.m_Code = v_sCode
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' Nothing is read or saved unless every rule of the validation provider passes; a
            ' failed check leaves the form open.
            If Me.dvpData.Validate Then
                Dim MyRows As DsProAgyBo._AgentChargeCodeSdfRow

                Dim dt As New DsProAgyBo._AgentChargeCodeSdfDataTable

                ' New-code path: the typed code is looked up first so that an existing code is not
                ' added again. A lookup that returns exactly one row stops the save with a
                ' message.
                If Me.m_Code = "" Then
                    dt = FendarenServices.SDFCPService.GetChargeCodeDetails(Me.TxtCode.Text)

                    If dt.Rows.Count = 1 Then
                        MessageBox.Show(Me.TxtCode.Text & " already exist in the system!", "Unable to Save!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    ' The text of each box is converted to its column's type on assignment. Text
                    ' that cannot be converted raises an exception that goes to the Catch before
                    ' anything is sent.
                    MyRows = dt.New_AgentChargeCodeSdfRow

                    With MyRows
                        .qChargeCode = Me.TxtCode.Text
                        .Description = Me.TxtDesc.Text
                        .Maximum = Me.TxtMax.Text
                        .Minimum = Me.TxtMin.Text
                        .FixAmt1 = Me.TxtFixAmt1.Text
                        .ThresholdAmt1 = Me.TxtThresholdAmt1.Text
                        .ChargeRate1 = Me.TxtChargeRate1.Text
                        .FixAmt2 = Me.TxtFixAmt2.Text
                        .ThresholdAmt2 = Me.TxtThresholdAmt2.Text
                        .ChargeRate2 = Me.TxtChargeRate2.Text
                        .FixAmt3 = Me.TxtFixAmt3.Text
                        .ThresholdAmt3 = Me.TxtThresholdAmt3.Text
                        .ChargeRate3 = Me.TxtChargeRate3.Text
                        .FixAmt4 = Me.TxtFixAmt4.Text
                        .ThresholdAmt4 = Me.TxtThresholdAmt4.Text
                        .ChargeRate4 = Me.TxtChargeRate4.Text
                        .KeyInBy = SecurityManager.CurrentUser.U_ID
                        .KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    End With

                    ' New_AgentChargeCodeSdfRow leaves the row detached; it becomes part of the
                    ' table only once it is added here.
                    dt.Rows.Add(MyRows)
                Else
                    ' Edit path: every row returned for m_Code is overwritten with the form's
                    ' values. qChargeCode is not touched, because the code box is locked in this
                    ' mode. If no row comes back, an empty table is sent.
                    dt = FendarenServices.SDFCPService.GetChargeCodeDetails(Me.m_Code)

                    For Each MyRows In dt
                        With MyRows
                            .Description = Me.TxtDesc.Text
                            .Maximum = Me.TxtMax.Text
                            .Minimum = Me.TxtMin.Text
                            .FixAmt1 = Me.TxtFixAmt1.Text
                            .ThresholdAmt1 = Me.TxtThresholdAmt1.Text
                            .ChargeRate1 = Me.TxtChargeRate1.Text
                            .FixAmt2 = Me.TxtFixAmt2.Text
                            .ThresholdAmt2 = Me.TxtThresholdAmt2.Text
                            .ChargeRate2 = Me.TxtChargeRate2.Text
                            .FixAmt3 = Me.TxtFixAmt3.Text
                            .ThresholdAmt3 = Me.TxtThresholdAmt3.Text
                            .ChargeRate3 = Me.TxtChargeRate3.Text
                            .FixAmt4 = Me.TxtFixAmt4.Text
                            .ThresholdAmt4 = Me.TxtThresholdAmt4.Text
                            .ChargeRate4 = Me.TxtChargeRate4.Text
                            .KeyInBy = SecurityManager.CurrentUser.U_ID
                            .KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        End With
                    Next
                End If

                ' Both paths meet here with one table. The form closes only after this call
                ' returns, so a failed update keeps the entered values on screen.
                FendarenServices.SDFCPService.UpdateAgentChargeCodeSdf(dt)
                MessageBox.Show("Data Successfully Saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.Close()
            End If
        Catch ex As Exception
            ' The error is rethrown only when the policy's HandleException returns True; otherwise
            ' it counts as handled and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormCALSAVOChargeCode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim MyRows As DsProAgyBo._AgentChargeCodeSdfRow

            ' Edit mode only: the code box is filled and disabled so the key cannot change. In new
            ' mode the boxes keep their designer defaults.
            If Me.m_Code <> "" Then
                Me.TxtCode.Enabled = False
                Me.TxtCode.Text = Me.m_Code

                Dim dt As New DsProAgyBo._AgentChargeCodeSdfDataTable

                dt = FendarenServices.SDFCPService.GetChargeCodeDetails(Me.m_Code)

                ' CStr turns the stored numbers into text for the boxes. If more than one row is
                ' returned, the last row's values remain.
                For Each MyRows In dt
                    With MyRows
                        Me.TxtDesc.Text = .Description
                        Me.TxtMax.Text = CStr(.Maximum)
                        Me.TxtMin.Text = CStr(.Minimum)
                        Me.TxtFixAmt1.Text = CStr(.FixAmt1)
                        Me.TxtThresholdAmt1.Text = CStr(.ThresholdAmt1)
                        Me.TxtChargeRate1.Text = CStr(.ChargeRate1)
                        Me.TxtFixAmt2.Text = CStr(.FixAmt2)
                        Me.TxtThresholdAmt2.Text = CStr(.ThresholdAmt2)
                        Me.TxtChargeRate2.Text = CStr(.ChargeRate2)
                        Me.TxtFixAmt3.Text = CStr(.FixAmt3)
                        Me.TxtThresholdAmt3.Text = CStr(.ThresholdAmt3)
                        Me.TxtChargeRate3.Text = CStr(.ChargeRate3)
                        Me.TxtFixAmt4.Text = CStr(.FixAmt4)
                        Me.TxtThresholdAmt4.Text = CStr(.ThresholdAmt4)
                        Me.TxtChargeRate4.Text = CStr(.ChargeRate4)
                    End With
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Fills a lookup combo chosen by its control name. Only cmbCalcBasis is handled; any other
    ''' name leaves the combo as it is. v_sKey carries the text typed into the combo, or is empty.
    ''' </summary>
    Sub LoadCmb(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = "")

        Try

            Dim dt As New GeneralLookUpDataTable
            Dim v_strDataMember As String
            Dim v_strDisplayMember As String
            Dim v_strColumnWidth As String
            Dim v_ControlKey As String

            Select Case v_ObjCmb.Name
                Case "cmbCalcBasis"
                    ' The pipe-separated lists pair up by position: qValidGroup is shown as "Calc.
                    ' Basis" at width 100, and Description at width 250. Rows are filtered to the
                    ' AgentCommCalcBasis field and ordered by Sequence.
                    v_strDataMember = "qValidGroup|Description"
                    v_strDisplayMember = "Calc. Basis|Description"
                    v_strColumnWidth = "100|250"
                    v_ControlKey = "aaAAAGrpValidationCalsavo"
                    dt = FendarenServices.UtilityService.GetLookUpData(v_strDataMember, v_ControlKey, v_sKey, "qFieldName = 'AgentCommCalcBasis'", Nothing, "Sequence")
                    SetCMB(v_ObjCmb, dt, v_strDataMember, v_strDisplayMember, v_strColumnWidth, 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Marking the spin as handled stops the mouse wheel and the arrow keys from stepping through
    ''' the combo's values.
    ''' </summary>
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        'Suppressing Transfer to Control 
        e.Handled = True
    End Sub
    ''' <summary>
    ''' The list is fetched again each time the drop-down button is pressed. sender is late-bound,
    ''' so it must be a LookUpEdit for LoadCmb and ShowPopup to work.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCmb(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Typed text that matches no item becomes the lookup key; the list is reloaded with it and the
    ''' popup reopens.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text IsNot Nothing Then
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
