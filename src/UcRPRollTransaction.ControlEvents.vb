' Code-behind event handlers for a roll-transaction screen. Changing the roll type decides which
' selectors and option groups are passed to ShowCtl as hidden or shown, sets the shared
' iRollIndex, and then calls LockUnlockObj. Other handlers read iRollIndex or react to the same
' controls. When roll index 22 is active, picking a fund code fills the two expense-flag combos
' from a service lookup. The expense-flag combo in turn locks or frees the GST flag. Every handler
' sends exceptions to the "PresentationPolicy" handling policy and rethrows only when that policy
' asks for it.
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu

Partial Public Class UcRPRollTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Builds a pipe-delimited string from the Value of each checked item, in list order. For
    ''' example, if items 0 and 2 are checked with values "A" and "C", the result is "A|C". It
    ''' returns "" when the list is disabled or nothing is checked.
    ''' </summary>
    Private Function GetAddProcess() As String
        Try
            GetAddProcess = ""
            If chkAddProcess.Enabled Then
                For X = 0 To chkAddProcess.Items.Count - 1
                    ' When the second item is checked and no stock code has been chosen, the stock
                    ' code is set to "ALL" as a side effect. This happens before that item's value
                    ' is appended.
                    If X = 1 And (cmbStockCode.EditValue = "" Or cmbStockCode.EditValue Is Nothing) And chkAddProcess.Items.Item(X).CheckState = CheckState.Checked Then
                        cmbStockCode.SetMyValue("ALL")
                    End If
                    If chkAddProcess.Items.Item(X).CheckState = CheckState.Checked Then
                        ' The first checked value starts the string, so there is no leading
                        ' separator.
                        If GetAddProcess = "" Then
                            GetAddProcess = CType(chkAddProcess.Items(X), DevExpress.XtraEditors.Controls.ListBoxItem).Value
                        Else
                            GetAddProcess = GetAddProcess & "|" & CType(chkAddProcess.Items(X), DevExpress.XtraEditors.Controls.ListBoxItem).Value
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function
    ''' <summary>
    ''' One handler serves the roll-type combo and all five option groups, and it branches on the
    ''' sender's name. Whichever control raised the event, it ends by calling LockUnlockObj with the
    ''' new iRollIndex.
    ''' </summary>
    Private Sub cboRollType_EditValueChanged(sender As Object, e As EventArgs) _
        Handles cboRollType.EditValueChanged, rgValuation.EditValueChanged, rgAdHocUpload.EditValueChanged, rgOthers.EditValueChanged, rgTran.EditValueChanged, rgDiminution.EditValueChanged
        Try
            Select Case UCase(sender.name)
                Case "CBOROLLTYPE"
                    ' Indexes 0 to 2 map to fixed roll indexes (0, 5 and 4) and show only the fund
                    ' group selector. Indexes 3 to 7 show the item panel with one option group and
                    ' take iRollIndex from that group's first item. An unknown index gives -1.
                    Select Case cboRollType.SelectedIndex
                        Case 0
                            ShowCtl(New Object() {pcRollItems, chkAddProcess, cmbFundCode}, False)
                            ShowCtl(New Object() {cmbFundGroup}, True)
                            iRollIndex = 0
                            LabelControl4.Text = MYLanguage.Lbl_FundGroupCode
                        Case 1
                            ShowCtl(New Object() {pcRollItems, chkAddProcess, cmbFundCode}, False)
                            ShowCtl(New Object() {cmbFundGroup}, True)
                            iRollIndex = 5
                            LabelControl4.Text = MYLanguage.Lbl_FundGroupCode
                        Case 2
                            ShowCtl(New Object() {pcRollItems, chkAddProcess, cmbFundCode}, False)
                            ShowCtl(New Object() {cmbFundGroup}, True)
                            iRollIndex = 4
                            LabelControl4.Text = MYLanguage.Lbl_FundGroupCode
                        Case 3 'Trf Transaction
                            ShowCtl(New Object() {rgValuation, rgOthers, rgDiminution, rgAdHocUpload, cmbFundCode}, False)
                            ShowCtl(New Object() {pcRollItems, rgTran, chkAddProcess, cmbFundGroup}, True)
                            ' Setting the group to its first item can raise this same handler
                            ' again with the group as sender. That route also leaves iRollIndex at
                            ' the item's value.
                            rgTran.SelectedIndex = 0
                            iRollIndex = rgTran.Properties.Items(0).Value
                            LabelControl4.Text = MYLanguage.Lbl_FundGroupCode
                        Case 4
                            ShowCtl(New Object() {rgTran, rgOthers, rgDiminution, rgAdHocUpload, cmbFundCode}, False)
                            ShowCtl(New Object() {pcRollItems, rgValuation, chkAddProcess, cmbFundGroup}, True)
                            rgValuation.SelectedIndex = 0
                            iRollIndex = rgValuation.Properties.Items(0).Value
                            LabelControl4.Text = MYLanguage.Lbl_FundGroupCode
                        Case 5 'Others
                            ShowCtl(New Object() {rgValuation, rgTran, rgDiminution, rgAdHocUpload, cmbFundGroup}, False)
                            ShowCtl(New Object() {pcRollItems, rgOthers, chkAddProcess, cmbFundCode}, True)
                            rgOthers.SelectedIndex = 0
                            iRollIndex = rgOthers.Properties.Items(0).Value
                            ' From index 5 on, the fund code combo replaces the fund group combo,
                            ' so the label caption switches to match.
                            LabelControl4.Text = MYLanguage.Lbl_FundCode
                        Case 6 'AdHocUpload
                            ShowCtl(New Object() {rgValuation, rgOthers, rgTran, rgDiminution, chkAddProcess, cmbFundGroup}, False)
                            ShowCtl(New Object() {pcRollItems, rgAdHocUpload, cmbFundCode}, True)
                            rgAdHocUpload.SelectedIndex = 0
                            iRollIndex = rgAdHocUpload.Properties.Items(0).Value
                            LabelControl4.Text = MYLanguage.Lbl_FundCode
                        Case 7 'Diminution
                            ShowCtl(New Object() {rgValuation, rgOthers, rgTran, chkAddProcess, rgAdHocUpload, cmbFundGroup}, False)
                            ShowCtl(New Object() {pcRollItems, rgDiminution, cmbFundCode}, True)
                            rgDiminution.SelectedIndex = 0
                            iRollIndex = rgDiminution.Properties.Items(0).Value
                            LabelControl4.Text = MYLanguage.Lbl_FundCode
                        Case Else
                            ' Covers -1, where nothing is selected, and keeps any earlier value
                            ' from lingering.
                            iRollIndex = -1
                    End Select
                Case Else
                    ' For an option group, the selected item's value becomes the roll index
                    ' directly. This relies on late binding of EditValue.
                    iRollIndex = (sender.EditValue)
            End Select
            LockUnlockObj()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub cboExpFlag_EditValueChanged(sender As Object, e As EventArgs) Handles cboExpFlag.EditValueChanged
        Try
            ' Choosing the second expense flag forces the GST flag to its second entry and locks
            ' it. Any other choice unlocks the GST flag but keeps its current value.
            Select Case cboExpFlag.SelectedIndex
                Case 0
                    cboGSTExpFlag.Enabled = True
                Case 1
                    cboGSTExpFlag.Enabled = False
                    cboGSTExpFlag.SelectedIndex = 1
                Case Else
                    cboGSTExpFlag.Enabled = True
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Also wired to the roll-type combo, so a roll-type change re-runs the lookup with the current
    ''' fund code. It reads iRollIndex, which cboRollType_EditValueChanged sets.
    ''' </summary>
    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged, cboRollType.EditValueChanged
        Try
            If iRollIndex = 22 And cmbFundCode.EditValue <> "" Then
                ' The looked-up text "False" selects index 0, and any other result, including "",
                ' selects index 1. GST is set first, so on a locked path the value assigned next
                ' to cboExpFlag can change its state through cboExpFlag_EditValueChanged.
                cboGSTExpFlag.SelectedIndex = If(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("GSTExpFlag", "aaaaaFundSdf", "qFundCode", cmbFundCode.EditValue, "") = "False", 0, 1)
                cboExpFlag.SelectedIndex = If(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("ExpFlag", "aaaaaFundSdf", "qFundCode", cmbFundCode.EditValue, "") = "False", 0, 1)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub cmbFundGroupNFundCode_LostFocus(sender As Object, e As EventArgs) Handles cmbFundCode.LostFocus, cmbFundGroup.LostFocus
        Try
            ' Turns an unset value into an empty string through SetMyValue when either selector
            ' loses focus, so later comparisons against "" see a string.
            If cmbFundGroup.EditValue = Nothing Then cmbFundGroup.SetMyValue("")
            If cmbFundCode.EditValue = Nothing Then cmbFundCode.SetMyValue("")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        Try
            fpInfo.ShowPopup(True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub fpInfo_ButtonClick(sender As Object, e As FlyoutPanelButtonClickEventArgs) Handles fpInfo.ButtonClick
        Try
            ' Only the button whose caption is exactly "Close" hides the panel; other flyout
            ' buttons are ignored.
            If e.Button.Caption = "Close" Then
                fpInfo.HidePopup(True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub chkAddProcess_EnabledChanged(sender As Object, e As EventArgs) Handles chkAddProcess.EnabledChanged
        Try
            ' Ties the check state of every process item to the list's enabled state: items are
            ' checked when enabled and unchecked when disabled. As a result, GetAddProcess returns
            ' values only while the list is enabled.
            If chkAddProcess.Enabled = True Then
                ChkAllAddProcessItems(True)
            Else
                ChkAllAddProcessItems(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnPendingRollList_Click(sender As Object, e As EventArgs) Handles BtnPendingRollList.Click
        Try
            Dim oFrm As New FormRollPendingList
            ' Show does not block, so LoadPendingRollList runs at once and does not wait for the
            ' form to close.
            oFrm.Show()
            LoadPendingRollList()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub dtpStartdate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpStartdate.EditValueChanged
    End Sub

End Class
