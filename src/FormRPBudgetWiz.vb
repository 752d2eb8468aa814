' A form for adding or editing one budget row, keyed by budget code, year, group title, currency
' and asset class. The constructor shows and locks any key values it is given. When all five are
' supplied, it loads the matching row through SDFGeneralService. The currency and asset class
' combos fill their lists only when a button is pressed or text is typed. Saving either edits the
' loaded row or builds a single new one in DT, sends DT to Update_Budget, and closes the form.
Imports FendarenCommonLib.FendarenToDataTable
Imports FendarenMultilingual
Imports FendarenServiceRef
Public Class FormRPBudgetWiz

    ''' <summary>
    ''' Starts True and becomes False only when all five keys are given and the lookup returns a
    ''' row. BtnSave_Click reads it to choose between editing DT(0) and building a new row.
    ''' </summary>
    Private M_bNewRecord As Boolean = True
    ''' <summary>
    ''' Holds the row loaded for editing, or the single new row built at save time. This is the
    ''' table handed to Update_Budget.
    ''' </summary>
    Private DT As New RS_SDFGeneral.dsSDFGeneral._BudgetDataTable
    ''' <summary>
    ''' Called right after InitializeComponent, so every captioned control already exists.
    ''' </summary>
    Private Sub ApplyUIText()
        LblGroupTitle.Text = MYLanguage.Lbl_GroupTitle
        LblCurrency.Text = MYLanguage.Lbl_Currency
        LblBudgetCode.Text = MYLanguage.Lbl_BudgetCode
        LblYear.Text = MYLanguage.Lbl_Year
        LblAssetClass.Text = MYLanguage.Lbl_AssetClass
        LblDescription.Text = MYLanguage.Lbl_Description
        LblValue.Text = MYLanguage.Lbl_Value


        ' Titles
        Me.Text = MYLanguage.Hdr_Budget
        LbTitle.Text = MYLanguage.Str_BudgetWizard
        LbSubTitle.Text = MYLanguage.Str_BudgetWizard

        ' Group Box
        GCBudgetInformation.Text = MYLanguage.Hdr_BudgetInformation

        ' Buttons 
        BtnSave.Text = MYLanguage.Btn_Save
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)


    End Sub
    Public Sub New(Optional ByVal v_qBudgetCode As String = "", Optional ByVal v_Year As String = "", Optional ByVal v_GroupTitle As String = "", Optional ByVal v_Currency As String = "", Optional ByVal v_qAssetClass As String = "")


        Try
            InitializeComponent()
            ApplyUIText()
            AddHandler Me.CmbCurrency.ProcessNewValue, AddressOf comboControl_ProcessNewValue
            AddHandler Me.CmbCurrency.ButtonPressed, AddressOf comboControl_ButtonPressed
            AddHandler Me.CmbAssetClass.ProcessNewValue, AddressOf comboControl_ProcessNewValue
            AddHandler Me.CmbAssetClass.ButtonPressed, AddressOf comboControl_ButtonPressed
            ' Edit mode needs all five keys. With only a code and year, those two fields are
            ' prefilled and locked, but saving still adds a new row.
            If v_qBudgetCode <> "" And v_Year <> "" And v_GroupTitle <> "" And v_qAssetClass <> "" And v_Currency <> "" Then M_bNewRecord = False
            If v_qBudgetCode <> "" Then
                txtBudgetCode.Text = v_qBudgetCode
                txtBudgetCode.Enabled = False


            End If
            If v_Year <> "" Then
                txtYear.Text = v_Year
                txtYear.Enabled = False

            End If
            If v_GroupTitle <> "" Then
                TxtGroupTitle.Text = v_GroupTitle
                TxtGroupTitle.Enabled = False

            End If
            If v_qAssetClass <> "" Then
                CmbAssetClass.SetMyValue(v_qAssetClass)
                CmbAssetClass.Enabled = False

            End If

            If v_Currency <> "" Then
                CmbCurrency.SetMyValue(v_Currency)
                CmbCurrency.Enabled() = False
            End If

            If Not M_bNewRecord Then
                DT = FendarenServices.SDFGeneralService.Get_BudgetDataByID(v_qBudgetCode, v_Year, v_GroupTitle, v_Currency, v_qAssetClass)
                If DT.Rows.Count > 0 Then
                    txtDesc.Text = DT(0).Description
                    txtValue.EditValue = DT(0).Value

                Else
                    ' No stored row matches, so the form falls back to new mode. This means
                    ' BtnSave never indexes DT(0) on an empty table.
                    M_bNewRecord = True
                End If
            End If
        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True. Otherwise it is
            ' swallowed and the form opens with whatever was filled so far.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try

    End Sub
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only a Close-kind button loads the full list (no filter key) and opens the popup.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' The typed text is used as the filter key for the list, and empty text skips the
            ' reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            ' The control's upper-cased Name picks the list key. A control with any other name
            ' loads nothing, so renaming a combo silently disables its list.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBCURRENCY"
                    ModClientUtility.QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBASSETCLASS"
                    ModClientUtility.QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Only description, value and the key-in stamps change, and the five key columns stay
            ' as loaded.
            If Not M_bNewRecord Then
                DT(0).Description = txtDesc.Text
                DT(0).Value = txtValue.EditValue
                DT(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                DT(0).KeyInBy = SecurityManager.CurrentUser.U_ID
            Else
                ' Clearing the table makes the new row the only one sent to the service.
                DT.Rows.Clear()
                Dim dr As RS_SDFGeneral.dsSDFGeneral._BudgetRow = DT.New_BudgetRow
                dr.qBudgetCode = txtBudgetCode.EditValue.ToString
                dr.Year = txtYear.EditValue.ToString
                dr.GroupTitle = TxtGroupTitle.EditValue.ToString
                ' Both combo columns take the displayed Text.
                dr.Currency = CmbCurrency.Text
                dr.qAssetClass = CmbAssetClass.Text
                dr.Description = txtDesc.Text
                dr.Value = txtValue.Text
                dr.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                dr.KeyInBy = SecurityManager.CurrentUser.U_ID
                DT.Rows.Add(dr)
            End If
            ' The whole table is sent in one call. The form closes only if this call does not
            ' throw; otherwise it stays open after policy handling.
            FendarenServices.SDFGeneralService.Update_Budget(DT)
            Me.Close()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
End Class
