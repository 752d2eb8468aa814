' Lets the user move unit-pricing transactions and strategies from one value date to another, or
' create a new transaction for a fund, on two tab pages. On the first tab, browse loads rows for
' the current value date into the grid, filtered by fund code or pool ID. UpdateChanges then packs
' the ticked rows into "fund|type|pool" strings and sends them to the pricing service with the old
' and new dates. On the second tab, SaveNew asks the service to create a transaction between a
' last value date and a new one. The business date is read once when the form is built; Initialize
' uses it to reset both tabs and as the earliest allowed target date.
Imports FendarenServiceRef

Public Class FormACChangeValDate
    ''' <summary>
    ''' Holds the most recent browse result; each browse replaces it and binds it to the grid.
    ''' </summary>
    Dim DT As FendarenServiceRef.RS_AssetClassPricingService.DsProGenAc.pBoAAAACUnitPricingTrnSelectACTrnNStrategyDataTable = New FendarenServiceRef.RS_AssetClassPricingService.DsProGenAc.pBoAAAACUnitPricingTrnSelectACTrnNStrategyDataTable
    ''' <summary>
    ''' Read once when the form is created, so the defaults and minimum dates stay the same for the
    ''' form's lifetime.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    ''' <summary>
    ''' Set by browse. Whichever of the fund code or pool ID is not being filtered on is set to
    ''' "%%".
    ''' </summary>
    Dim suFundCode As String
    Dim sPoolID As String


#Region "Form load & Initialization"
    ''' <summary>
    ''' Both lookup combos share the same two handlers; LoadCMB tells them apart by control name.
    ''' Initialize runs last so the reset state overrides designer values.
    ''' </summary>
    Sub New()
        InitializeComponent()
        ApplyUIText()

        AddHandler cmbSelectBy.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbSelectBy.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbuFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbuFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        Initialize()

    End Sub

    Private Sub ApplyUIText()
        lblCurrValueDate.Text = MYLanguage.Lbl_ValueDate
        lblNewValueDate.Text = MYLanguage.Lbl_NewValueDate
        lbluFundCode.Text = MYLanguage.Lbl_uFundCode
        lblValueDate.Text = MYLanguage.Lbl_ValueDate
        lblLastValDate.Text = MYLanguage.Lbl_LastValueDate

        gccSelect.Caption = MYLanguage.Col_Select
        gccuFundName.Caption = MYLanguage.Col_uFundName
        gccTypeName.Caption = MYLanguage.Col_Type
        gccPoolID.Caption = MYLanguage.Str_PoolID
        gccCloseFlag.Caption = MYLanguage.Col_CloseFlag
        gccValueDate.Caption = MYLanguage.Col_ValueDate

        btnBrowse.Text = MYLanguage.Btn_Browse
        btnSave.Text = MYLanguage.Btn_Save
        btnCancel.Text = MYLanguage.Btn_Cancel
        btnSaveNew.Text = MYLanguage.Btn_Save

        Me.Text = MYLanguage.Hdr_MultiAssetClassPricing
        gcEdit.Text = MYLanguage.Col_Edit
        gcFilterInfo.Text = MYLanguage.Hdr_FilterInformation
        gcSelectBy.Text = MYLanguage.Lbl_SelectBy
        TPChangeDate.Text = MYLanguage.Hdr_ChangeTransactionDate
        TPCreateTrn.Text = MYLanguage.Hdr_CreateNewTransaction

        RGSelectBy.Properties.Items(0).Description = MYLanguage.Col_uFundCode
        RGSelectBy.Properties.Items(1).Description = MYLanguage.Str_PoolID
        chkAll.Text = MYLanguage.Str_SelectAll

        cmbSelectBy.SuperTip = GetSuperTips(MYLanguage.Col_uFundCode & " / " & MYLanguage.Str_PoolID, MYLanguage.Stc_uFundCode & " / " & vbCrLf & MYLanguage.Stc_SearchPoolID)
        RGSelectBy.SuperTip = GetSuperTips(MYLanguage.Col_uFundCode & " / " & MYLanguage.Str_PoolID, MYLanguage.Stc_MACSelectBy)
        btnBrowse.SuperTip = GetSuperTips(MYLanguage.Stt_Browse, MYLanguage.Stc_MACViewBy)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_Reset)
        btnSaveNew.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_MACAddNewTran)
        dtpCurrValDate.SuperTip = GetSuperTips(MYLanguage.Stt_ValueDate, MYLanguage.Stc_ValueDate)
        dtpNewValDate.SuperTip = GetSuperTips(MYLanguage.Stt_NewValueDate, MYLanguage.Stc_NewValueDate)
        cmbuFundCode.SuperTip = GetSuperTips(MYLanguage.Col_uFundCode, MYLanguage.Stc_uFundCode)
        dtpValDate.SuperTip = GetSuperTips(MYLanguage.Stt_ValueDate, MYLanguage.Stc_ValueDate)
        dtpLastValDate.SuperTip = GetSuperTips(MYLanguage.Col_LastValueDate, MYLanguage.Stc_LastValueDate)
        chkAll.SuperTip = GetSuperTips(MYLanguage.Stt_SelectAll, MYLanguage.Stc_SelectAll)

    End Sub

    ''' <summary>
    ''' Resets both tabs to their starting state. It runs on construction, on Cancel and after each
    ''' successful save.
    ''' </summary>
    Private Sub Initialize()
        TCChangeValDate.SelectedTabPageIndex = 0
        dtpCurrValDate.EditValue = dtBizDate
        dtpNewValDate.EditValue = dtBizDate
        dtpLastValDate.EditValue = dtBizDate
        dtpValDate.EditValue = dtBizDate
        chkAll.CheckState = CheckState.Unchecked


        ' Unbinds the grid so rows from a previous browse cannot be saved against the reset dates.
        gcACTrnNStrategy.DataSource = Nothing
        RGSelectBy.SelectedIndex = 0
        lblSelectBy.Text = MYLanguage.Lbl_uFundCode
        ' New target dates may not fall before the business date.
        dtpNewValDate.Properties.MinValue = dtBizDate
        dtpValDate.Properties.MinValue = dtBizDate
    End Sub

    ''' <summary>
    ''' Only the ellipsis button fills the lookup; it reloads the list from the service each time
    ''' before opening the popup.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(ByVal sender As Object,
                    ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(ByVal sender As Object,
                            ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB, comparing a string with Nothing treats an empty string as equal, so blank
            ' text opens no popup.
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

    Private Sub LoadCMB(v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Try
            ' The name is upper-cased so the match ignores case; a combo with any other name is
            ' left unchanged.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSELECTBY"
                    ' The list follows the radio choice: index 0 lists fund codes with names,
                    ' index 1 lists pool IDs. Field names, captions and widths are pipe-separated
                    ' lists paired by position.
                    If RGSelectBy.SelectedIndex = 0 Then
                        Dim DT As New DataTable
                        DT = FendarenServices.UtilityService.GetLookUpData("uFundCode|uFundName", "aaAAAACFundSdf", "", "Active = 0", "", "")
                        SetCMB(v_ObjCmb, DT, "uFundCode|uFundName", MYLanguage.Col_uFundCode & "|" & MYLanguage.Col_uFundName, "100|250", 0, 0)
                    ElseIf RGSelectBy.SelectedIndex = 1 Then
                        Dim DT As New DataTable
                        DT = FendarenServices.AssetClassPricingService.GetPoolID("%%")
                        SetCMB(v_ObjCmb, DT, "qPoolID|PoolIDName", MYLanguage.Str_PoolID & "|" & MYLanguage.Str_PoolIDName, "100|250", 0, 0)
                    End If
                Case "CMBUFUNDCODE"
                    Dim DT As New DataTable
                    DT = FendarenServices.UtilityService.GetLookUpData("uFundCode|uFundName", "aaAAAACFundSdf", "", "Active = 0", "", "")
                    SetCMB(v_ObjCmb, DT, "uFundCode|uFundName", MYLanguage.Col_uFundCode & "|" & MYLanguage.Col_uFundName, "100|250", 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Collects the ticked grid rows and asks the service to move them from the current value date
    ''' to the new one.
    ''' </summary>
    Sub UpdateChanges()
        Try
            Dim sTemp As String = ""
            Dim sResult As String
            Dim ArrTemp As String()
            Dim sSelectBy As String

            ' By pool, the pool text goes with the mode, for example "POOL|P1"; by fund, only
            ' "FUND" is sent.
            If RGSelectBy.SelectedIndex = 0 Then
                sSelectBy = "FUND"
            Else
                sSelectBy = "POOL|" & cmbSelectBy.Text
            End If

            For i As Integer = 0 To gvACTrnNStrategy.RowCount - 1
                If gvACTrnNStrategy.GetRowCellValue(i, gccSelect) = True Then
                    sResult = gvACTrnNStrategy.GetRowCellValue(i, gccuFundCode) & "|" & gvACTrnNStrategy.GetRowCellValue(i, gccType) & "|" & gvACTrnNStrategy.GetRowCellValue(i, gccPoolID)
                    ' Each entry gets a leading comma. For two ticked rows A|T1|P1 and B|T2|P2,
                    ' sTemp becomes ",A|T1|P1,B|T2|P2".
                    sTemp = sTemp & "," & sResult
                End If
            Next
            ' Still empty means no row was ticked, so the service is not called.
            If sTemp = "" Then
                MessageBox.Show(MYLanguage.Str_NoRecordSelected & "!", MYLanguage.Str_NoSelection, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' Drops the first character, the leading comma, giving "A|T1|P1,B|T2|P2". The
                ' split then yields one "fund|type|pool" element per ticked row.
                sTemp = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Trim(sTemp), Microsoft.VisualBasic.Len(Microsoft.VisualBasic.Trim(sTemp)) - 1)
                ArrTemp = sTemp.ToString().Split(CType(",", Char))

                ' Only a True result shows success and resets the form. A False result leaves the
                ' form as it is, with no message.
                If FendarenServices.AssetClassPricingService.ChangeTrnNStgyValDate(ArrTemp, dtpCurrValDate.EditValue, dtpNewValDate.EditValue, sSelectBy) Then
                    MessageBox.Show(MYLanguage.Str_UpdateDone, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Initialize()
                End If
            End If
        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown or handled here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Creates a new transaction for the chosen fund between the last value date and the new value
    ''' date.
    ''' </summary>
    Sub SaveNew()
        Try
            If FendarenServices.AssetClassPricingService.CreateTrnNStrategy(cmbuFundCode.EditValue, dtpLastValDate.DateTime, dtpValDate.DateTime) Then
                MessageBox.Show(MYLanguage.Str_CreateUFundTrn & " " & dtpValDate.DateTime, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Initialize()
                ' Initialize switches back to the first tab, so this returns the user to the
                ' create tab after a successful save.
                TCChangeValDate.SelectedTabPageIndex = 1
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Event Handlers"
    ''' <summary>
    ''' Loads transactions and strategies for the current value date using the active filter mode.
    ''' </summary>
    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Try
            ' Unchecking fires chkAll_CheckedChanged, which clears the Select flags and re-enables
            ' that column before the grid is reloaded.
            chkAll.CheckState = CheckState.Unchecked
            If RGSelectBy.SelectedIndex = 0 Then
                sPoolID = "%%"
                suFundCode = cmbSelectBy.EditValue
            ElseIf RGSelectBy.SelectedIndex = 1 Then
                suFundCode = "%%"
                sPoolID = cmbSelectBy.EditValue
            End If

            DT = FendarenServices.AssetClassPricingService.GetAcTrnNStrategy(dtpCurrValDate.EditValue, suFundCode, sPoolID)


            ' Adds the Boolean Select column that the grid's check column and UpdateChanges read;
            ' new rows start unticked.
            QuickDTColumn(DT, "Select,Boolean,false")

            gcACTrnNStrategy.DataSource = DT
            gvACTrnNStrategy.ExpandAllGroups()
            gvACTrnNStrategy.BestFitColumns()


            ' By pool, checking chkAll fires its handler, which ticks every row and locks the
            ' Select column. The whole pool is therefore always submitted together.
            If RGSelectBy.SelectedIndex = 1 Then
                chkAll.CheckState = CheckState.Checked
                chkAll.Enabled = False
            Else
                chkAll.CheckState = CheckState.Unchecked
                chkAll.Enabled = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Switching mode clears the typed key and the grid, so results from the other mode cannot be
    ''' saved under the new one.
    ''' </summary>
    Private Sub RGSelectBy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RGSelectBy.SelectedIndexChanged
        If RGSelectBy.SelectedIndex = 0 Then
            lblSelectBy.Text = MYLanguage.Lbl_uFundCode
            cmbSelectBy.Text = MYLanguage.Col_uFundCode
            cmbSelectBy.Text = ""
            gcACTrnNStrategy.DataSource = Nothing
        ElseIf RGSelectBy.SelectedIndex = 1 Then
            lblSelectBy.Text = MYLanguage.Lbl_PoolID
            cmbSelectBy.Text = MYLanguage.Str_PoolID
            cmbSelectBy.Text = ""
            gcACTrnNStrategy.DataSource = Nothing
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Initialize()
    End Sub

    ''' <summary>
    ''' Sets Select on every grid row to match chkAll. While it is checked, the Select column is
    ''' read-only, so single rows cannot be unticked.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        If chkAll.Checked = True Then
            For i As Integer = 0 To gvACTrnNStrategy.RowCount - 1
                gvACTrnNStrategy.SetRowCellValue(i, gccSelect, True)
            Next
            gccSelect.OptionsColumn.AllowEdit = False
        ElseIf chkAll.Checked = False Then
            For i As Integer = 0 To gvACTrnNStrategy.RowCount - 1
                gvACTrnNStrategy.SetRowCellValue(i, gccSelect, False)
            Next
            gccSelect.OptionsColumn.AllowEdit = True
        End If
    End Sub

    ''' <summary>
    ''' Save on the change-date tab.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        UpdateChanges()
    End Sub

    ''' <summary>
    ''' Save on the create-transaction tab.
    ''' </summary>
    Private Sub btnSaveNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveNew.Click
        SaveNew()
    End Sub
#End Region


End Class
