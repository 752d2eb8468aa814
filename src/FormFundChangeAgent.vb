' Lets a user pick a principal and an account type, load that principal's portfolio funds into a
' grid, and then move every listed fund to a new agent from an effective date. Both lookup combos
' share one pair of handlers, which route through LoadCmb by control name and load active agents
' or active principals on demand. Search fills the grid. Save copies the grid rows that are not
' deleted, warns when any fund already has agent history after the effective date, and calls the
' change-agent service. A successful save, or Clear, resets the form through Init.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenCommonLib
Imports FendarenServiceRef

''' <summary>
''' Portfolio Account Change Agent Process
''' </summary>
Public Class FormFundChangeAgent
    ''' <summary>
    ''' Business date fetched once when the form is created; Init reuses this cached value as the
    ''' default effective date each time it resets the form.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    Public Sub New()
        Me.InitializeComponent()

        ' Both combos share the same handlers, and LoadCmb tells them apart only by control name,
        ' so renaming a control stops its list from loading.
        AddHandler cmbAgentTo.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbAgentTo.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbPrincipalCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbPrincipalCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        Me.ApplyUIText()
        ' Init runs after the handlers are attached and the captions are set, so the form opens in
        ' its reset state.
        Me.Init()

        Me.CenterToParent()
    End Sub

    Private Sub ApplyUIText()
        lblPrincipalCode.Text = "Principal Code:"
        LblAgentTo.Text = "Agent To:"
        lblAccType.Text = "Account Type:"
        lblEffectiveDate.Text = MYLanguage.lbl_EffectiveDate 'Effective Date
        BtnSave.Text = MYLanguage.Btn_Save
        btnClear.Text = MYLanguage.Btn_Cancel
        btnSearch.Text = MYLanguage.Btn_Search

        Me.Text = "Portfolio Fund Code Change Agent Process"

        chkTransferAsset.Text = "Transfer Asset"

        gccFundCode.Caption = MYLanguage.Col_FundCode
        gccCurrentAgent.Caption = "Current Agent Code"
        gccAgentName.Caption = MYLanguage.Stt_AgentName
    End Sub

    ''' <summary>
    ''' Resets the form to empty principal and agent selections, the cached business date, Transfer
    ''' Asset checked and the first account type. It also clears the grid, which makes Save stop at
    ''' its no-record message.
    ''' </summary>
    Private Sub Init()
        cmbPrincipalCode.SetMyValue("")
        cmbAgentTo.SetMyValue("")

        dtpEffectiveDate.EditValue = dtBizDate
        chkTransferAsset.Checked = True
        rgAccType.SelectedIndex = 0
        gcFundList.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Chooses the lookup source from the upper-cased control name and passes v_sKey as the typed
    ''' filter, which is empty for a full load. Only status 'A' agents or clients are requested; any
    ''' other control name loads nothing.
    ''' </summary>
    Private Sub LoadCmb(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            Select Case v_ObjCmb.Name.ToUpper
                Case "CMBAGENTTO"
                    QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, "Status = 'A'", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBPRINCIPALCODE"
                    QuickCMBLoad("AMLAPRINCIPALSDF", v_ObjCmb, v_sKey, "ClientStatus = 'A'", Nothing, Nothing, Nothing, 0, 0)

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button triggers a load, so the list is fetched when it is first
            ' opened rather than when the form opens.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                Me.LoadCmb(sender)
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
            ' Typed text that is not in the list becomes the search key, and the popup reopens
            ' with the filtered result; sender is late-bound, so Text and ShowPopup are resolved
            ' at run time.
            If sender.Text IsNot Nothing Then
                Me.LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave.Click
        Try
            ' Save builds a fresh table with only the fund code and agent columns; the two empty
            ' checks catch a grid with no data and a grid whose rows are all deleted.
            Dim dtFundSave As New RS_SDFTran.dsSDFTran.spGetFundListByPrincipalNTypeDataTable
            Dim drFundSave As RS_SDFTran.dsSDFTran.spGetFundListByPrincipalNTypeRow
            Dim dtFund As RS_SDFTran.dsSDFTran.spGetFundListByPrincipalNTypeDataTable = TryCast(gcFundList.DataSource, RS_SDFTran.dsSDFTran.spGetFundListByPrincipalNTypeDataTable)

            If dtFund Is Nothing OrElse dtFund.Rows.Count = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("No record(s) selected!", MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            For Each drFund As RS_SDFTran.dsSDFTran.spGetFundListByPrincipalNTypeRow In dtFund.Rows
                ' Rows marked deleted are skipped because their current field values cannot be
                ' read and they must not be sent.
                If drFund.RowState <> DataRowState.Deleted Then
                    drFundSave = dtFundSave.NewspGetFundListByPrincipalNTypeRow
                    drFundSave.qFundCode = drFund.qFundCode
                    drFundSave.AgentCode = drFund.AgentCode
                    drFundSave.AgentName = drFund.AgentName
                    dtFundSave.Rows.Add(drFundSave)
                End If

            Next
            If dtFundSave.Rows.Count = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("No record(s) selected!", MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim FundWithOldHstData As String = ""

            If dvpSave.Validate Then
                ' For each fund, asks for agent history dated after the effective date; matching
                ' codes are joined into a comma list, so funds F1 and F3 give "F1, F3".
                For cnt As Integer = 0 To dtFundSave.Rows.Count - 1
                    Dim dtAgyBo As New RS_SDFCP.DsProAgyBo._AgentFundHstDataTable
                    dtAgyBo = FendarenServices.SDFCPService.GetAgentFundDataByDateGreaterNFund(dtFundSave(cnt).qFundCode, CDate(dtpEffectiveDate.EditValue))
                    If dtAgyBo.Rows.Count > 0 Then
                        FundWithOldHstData += IIf(FundWithOldHstData = "", dtFundSave(cnt).qFundCode, ", " & dtFundSave(cnt).qFundCode)
                    End If
                Next

                If FundWithOldHstData <> "" Then
                    ' Answering No stops without saving; Yes goes on to the service call that
                    ' overwrites that later history.
                    If MessageBox.Show("There are Agent Portfolio Fund History Data greater than the selected date for Portfolio Fund : " & FundWithOldHstData & ". All Data will be overwritten with new Agent Code." & vbNewLine & "Click YES if you wish to continue!", "Validation", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub
                End If

                ' Sends the chosen agent, effective date and transfer-asset flag; the form resets
                ' only when the service returns True, otherwise the entries stay in place for
                ' another try.
                If FendarenServices.SDFCPService.ChangeAgentProcessByFund(dtFundSave, cmbAgentTo.EditValue, CDate(dtpEffectiveDate.EditValue), chkTransferAsset.Checked) Then
                    MessageBox.Show("Process Done!", "Change Agent Process by Portfolio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Init()
                End If
            End If


        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click
        Try
            Me.Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears the grid so that funds loaded for the other account type cannot be saved under the
    ''' new selection.
    ''' </summary>
    Private Sub rgAccType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgAccType.SelectedIndexChanged
        Try
            gcFundList.DataSource = Nothing
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            If dvpSearch.Validate Then
                Dim dtFund As New RS_SDFTran.dsSDFTran.spGetFundListByPrincipalNTypeDataTable
                ' Index 0 maps to "SINGLE" and any other index to "JOINT"; the result becomes the
                ' grid source that Save later reads back.
                dtFund = FendarenServices.SDFTranService.GetFundListByPrincipalNType(cmbPrincipalCode.EditValue, IIf(rgAccType.SelectedIndex = 0, "SINGLE", "JOINT"))

                gcFundList.DataSource = dtFund
                gvFundList.BestFitColumns()
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
