' Form for entering or editing the percentage tied to one strategy code and stock code pair. The
' constructor decides the mode. When both codes are passed, it locks both combos, loads the
' matching row into DT and shows its percentage. Otherwise the user picks the codes from combos,
' which fill on demand through LoadCMB. BtnSave_Click then either updates the loaded row or checks
' for a duplicate pair and appends a new row to DT, sending DT to UpdateStrategyStockSdf in both
' cases.
Imports DevExpress.Data
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenServiceRef

Public Class FormStrategyPercent
    ''' <summary>
    ''' Stays True unless the constructor gets both codes, and BtnSave_Click uses it to choose
    ''' between updating and inserting.
    ''' </summary>
    Dim M_bNewRecord As Boolean = True
    ''' <summary>
    ''' In edit mode this holds the row fetched by the constructor. In insert mode it starts empty
    ''' and receives the single new row, so UpdateStrategyStockSdf always gets the whole table.
    ''' </summary>
    Dim DT As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAStrategyStockSdfDataTable = New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAStrategyStockSdfDataTable
#Region "Init Language"
    Private Sub ApplyUIText()
        LblStrategyCode.Text = "Model Code"
        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblPerc.Text = MYLanguage.Lbl_Percentage
        Text = "Model Percentage"
        LblTitle.Text = "Model Percentage"
        GroupInformation.Text = "Model Percentage Information"
        BtnSave.Text = MYLanguage.Btn_Save

        'Control Tool Tip
        CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_Stock, MYLanguage.Stc_Stock)
        TxtPercent.SuperTip = GetSuperTips(MYLanguage.Stt_Percentage, MYLanguage.Stc_Percentage)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub

#End Region
    Public Sub New(Optional v_sStrategyCode As String = "", Optional v_sStockCode As String = "")

        ' This call is required by the designer.
        Try

            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            ApplyUIText()

            AddHandler CmbStrategyCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
            AddHandler CmbStockCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

            AddHandler CmbStrategyCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
            AddHandler CmbStockCode.ButtonPressed, AddressOf ComboControl_ButtonPressed

            ' For example, New("S1", "") leaves the form in insert mode with the strategy combo
            ' fixed to S1, and the user still chooses the stock.
            If v_sStrategyCode <> "" And v_sStockCode <> "" Then
                M_bNewRecord = False
            End If

            If v_sStrategyCode <> "" Then

                CmbStrategyCode.SetMyValue(v_sStrategyCode)
                CmbStrategyCode.Enabled = False
            End If

            If v_sStockCode <> "" Then

                CmbStockCode.SetMyValue(v_sStockCode)
                CmbStockCode.Enabled = False
            End If

            ' If the service returns no rows, the percentage box stays empty and DT.Rows.Count is
            ' 0. Save then falls through to the insert branch with its duplicate check.
            If M_bNewRecord = False Then

                DT = FendarenServices.SDFTranService.GetStrategyStockByStrategyCodeStockCode(v_sStrategyCode, v_sStockCode)
                If DT.Rows.Count > 0 Then
                    TxtPercent.EditValue = DT(0).StrategyPercentage
                End If
            End If


        Catch ex As Exception
            ' A True result from the policy means the exception is rethrown to the caller;
            ' otherwise it is absorbed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try


            ' Only the dropdown button reloads the list, so the items are fetched again each time
            ' the popup opens.
            If e.Button.Kind = ButtonPredefines.Dropdown Then

                LoadCMB(sender)
                sender.ShowPopup()
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Try

            ' This event fires when typed text does not match a list item. The list is reloaded
            ' using that text as the key, and the popup is reopened.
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

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)

        Try

            Dim l_sObjCmbName As Object

            ' The combo is identified by its upper-cased control name, so a name outside the two
            ' cases reaches Case Else and loads nothing.
            l_sObjCmbName = UCase(v_ObjCmb.Name)

            Select Case l_sObjCmbName

                Case "CMBSTRATEGYCODE"

                    QuickCMBLoad("STRATEGYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBSTOCKCODE"

                    QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Else

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try

            ' Edit path: the existing row is changed in place, and the stamp fields record the
            ' current system time and user before the update call.
            If M_bNewRecord = False AndAlso DT.Rows.Count > 0 Then

                DT(0).StrategyPercentage = TxtPercent.EditValue
                DT(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                DT(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                FendarenServices.SDFTranService.UpdateStrategyStockSdf(DT)
            Else

                ' If validation fails, the sub exits before Me.Close, so the form stays open for
                ' correction.
                If dvpStockCode.Validate Then
                    Dim DTCheck As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAStrategyStockSdfDataTable = New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAStrategyStockSdfDataTable
                    ' The pair is looked up first so that an existing strategy and stock
                    ' combination is reported instead of being added again.
                    DTCheck = FendarenServices.SDFTranService.GetStrategyStockByStrategyCodeStockCode(CmbStrategyCode.EditValue.ToString, CmbStockCode.EditValue.ToString)
                    If DTCheck.Rows.Count > 0 Then
                        MessageBox.Show(MYLanguage.Str_StrategyStockCodeExist, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        Dim DR As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAStrategyStockSdfRow
                        ' The row is created from DT's own schema, so it carries DT's columns
                        ' before it is filled and added.
                        DR = DT.NewaaAAAStrategyStockSdfRow
                        DR.qStrategyCode = CmbStrategyCode.EditValue.ToString
                        DR.qStockCode = CmbStockCode.EditValue.ToString
                        DR.StrategyPercentage = TxtPercent.EditValue
                        DR.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        DR.KeyInBy = SecurityManager.CurrentUser.U_ID
                        DT.Rows.Add(DR)

                        FendarenServices.SDFTranService.UpdateStrategyStockSdf(DT)

                    End If
                Else
                    Exit Sub
                End If


            End If
            ' This line is reached after an update, after an insert, or after the duplicate
            ' message. Only failed validation or an exception skips it.
            Me.Close()


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
