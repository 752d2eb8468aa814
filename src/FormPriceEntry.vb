' Provides a price entry screen where the user builds a batch of price rows in an in-memory table
' shown in a grid, then saves them all at once. Choosing a stock code looks up its product type
' into sPdtType. For forward products that value enables the maturity date and makes BtnAdd append
' the maturity date to the stored code. An override toggle makes BtnAdd take the code from a
' free-text box instead of the lookup combo. Saving sends the whole table to the service, then
' passes qualifying rows to a portfolio service.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFRateRef

Public Class FormPriceEntry

#Region " Local Variables / Properties "

    ''' <summary>
    ''' Evaluated when the form is constructed, so every later reset goes back to this same business
    ''' date for the rest of the form's life.
    ''' </summary>
    Private dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Holds the pending rows. It is bound to the grid on load, filled by BtnAdd, trimmed by the
    ''' grid delete button and sent as a whole on save.
    ''' </summary>
    Private DTPrice As New dsSDFRateRef.aaAAAPriceSdfDataTable
    ''' <summary>
    ''' Set by CmbStockCode_EditValueChanged and read by BtnAdd_Click, so it reflects the last code
    ''' picked in the combo.
    ''' </summary>
    Private sPdtType As String
#End Region

#Region "Initialize"
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        ' The ellipsis button loads the full stock list; typing a value that is not in the list
        ' loads a list filtered by that text.
        AddHandler Me.CmbStockCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler Me.CmbStockCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub
#End Region

#Region "Apply UI Text"
    Private Sub ApplyUIText()
        LabelControl1.Text = MYLanguage.Lbl_StartDate
        LabelControl2.Text = MYLanguage.Lbl_StockCode
        LabelControl3.Text = MYLanguage.Lbl_Source
        LabelControl4.Text = MYLanguage.Lbl_Price
        LabelControl5.Text = MYLanguage.Lbl_MaturityDate
        LabelControl6.Text = MYLanguage.Lbl_YTM
        btnAdd.Text = MYLanguage.Btn_Add
        btnSave.Text = MYLanguage.Btn_Save
        grpNewPrice.Text = MYLanguage.Hdr_NewPrice
        LblTitle.Text = MYLanguage.Hdr_PriceEntry
        Me.Text = MYLanguage.Hdr_PriceEntry
        ' Grid Captions
        gvColPriceDate.Caption = MYLanguage.Col_PriceDate
        gvColStockCode.Caption = MYLanguage.Col_StockCode
        gvColSource.Caption = MYLanguage.Col_Source
        gvColPrice.Caption = MYLanguage.Col_Price
        gvColYTM.Caption = MYLanguage.Col_YTM
        ' SuperTips
        dtpPriceDate.SuperTip = GetSuperTips(MYLanguage.Stt_PriceDate, MYLanguage.Stc_PriceDate)
        CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        cmbSource.SuperTip = GetSuperTips(MYLanguage.Stt_Source, MYLanguage.Stc_Source)
        calPrice.SuperTip = GetSuperTips(MYLanguage.Stt_Price, MYLanguage.Stc_Price)
        btnAdd.SuperTip = GetSuperTips(MYLanguage.Stt_Add, MYLanguage.Stc_Add)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        dtpMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_MaturityDate)
        calYTM.SuperTip = GetSuperTips(MYLanguage.Stt_YTM, MYLanguage.Stc_YTM)
    End Sub
#End Region

#Region " Loolup Edit Ctrl "
    Private Sub ComboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button triggers a load; other buttons on the combo fall through
            ' with no action.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            ' When the policy returns True the exception is rethrown; otherwise it is swallowed
            ' here and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ComboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB a string compared with Nothing is compared with the empty string, so an empty
            ' entry skips the lookup.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Dispatches on the control's name in upper case. Only CmbStockCode has a loader, and
            ' any other control leaves the method without loading anything.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSTOCKCODE"
                    ' Loads the STOCKSDF list into the combo, narrowed by the optional key and by
                    ' the filter expression Inactive = 0.
                    ModClientUtility.QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, "Inactive = 0", Nothing, Nothing, Nothing, 0, 0)
                Case Else
                    Exit Sub
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region " Event "

    Private Sub FormPriceEntry_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            dtpPriceDate.DateTime = dtBoBizDate
            gcPrice.DataSource = DTPrice
            ' The maturity date starts disabled and is only enabled once a code with product type
            ' FWD is selected.
            LabelControl5.Enabled = False
            dtpMaturityDate.DateTime = dtBoBizDate
            dtpMaturityDate.Enabled = False
            ' The free-text code box stays hidden until the override toggle is checked.
            txtValCode.Visible = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try

            ' CmbStockCode is read-only only while the override is on, so this picks the combo
            ' path; the Else branch uses txtValCode with its own validator dvpAdd2.
            If Me.CmbStockCode.ReadOnly = False Then
                If dvpAdd.Validate = True Then
                    Dim DTPriceCheck As New dsSDFRateRef.aaAAAPriceSdfDataTable
                    Dim sCheckCode As String = CmbStockCode.EditValue.ToString
                    ' For forward products the code is built the same way as the stored qStockCode
                    ' below. If the two differ, a duplicate would not be found.
                    If sPdtType = "FWD" Then sCheckCode = sCheckCode & "*" & CDate(dtpMaturityDate.DateTime.Date).ToString("ddMMyyy")
                    DTPriceCheck = FendarenServices.SDFRateRefService.GetPriceCloseByDateCodeSource(CDate(dtpPriceDate.DateTime.Date), sCheckCode, (cmbSource.Text))

                    ' The check looks at rows the service already holds and at rows still waiting
                    ' in the grid, so the same entry cannot be added twice before saving.
                    If DTPriceCheck.Rows.Count > 0 OrElse DTPrice.FindByPriceDateqStockCodeSource(CDate(dtpPriceDate.DateTime.Date), sCheckCode, cmbSource.Text) IsNot Nothing Then
                        ' On a duplicate the inputs are left as entered and Reset is not called,
                        ' so the user can correct them.
                        MessageBox.Show(MYLanguage.Str_PriceDataAlreadyExistInTheSystem, MYLanguage.Str_RecordExist, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        Dim NewRow As dsSDFRateRef.aaAAAPriceSdfRow = DTPrice.NewaaAAAPriceSdfRow
                        NewRow.PriceDate = CDate(dtpPriceDate.DateTime.Date)
                        If sPdtType = "FWD" Then
                            ' Forward rows store the code with a "*" and the maturity date
                            ' appended. For example, code ABC maturing 5 March 2025 becomes
                            ' "ABC*05032025". The existence check above queries this same code.
                            NewRow.qStockCode = CmbStockCode.EditValue.ToString & "*" & CDate(dtpMaturityDate.DateTime.Date).ToString("ddMMyyy")
                        Else
                            NewRow.qStockCode = CmbStockCode.EditValue.ToString
                        End If
                        NewRow.Source = cmbSource.Text
                        NewRow.Price = calPrice.EditValue
                        ' Del and Sequence are always 0 on new rows. KeyInDate and KeyInBy record
                        ' the service's current time and the logged-in user.
                        NewRow.Del = 0
                        NewRow.YTM = calYTM.EditValue
                        NewRow.Sequence = 0
                        NewRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        NewRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                        ' The row is only in the local table at this point; nothing reaches the
                        ' service until BtnSave_Click.
                        DTPrice.Rows.Add(NewRow)

                        Reset()
                    End If
                End If
            Else
                If dvpAdd2.Validate = True Then
                    Dim DTPriceCheck As New dsSDFRateRef.aaAAAPriceSdfDataTable
                    ' The override path uses the typed code exactly as entered, with no maturity
                    ' suffix added, even for forward products.
                    DTPriceCheck = FendarenServices.SDFRateRefService.GetPriceCloseByDateCodeSource(CDate(dtpPriceDate.DateTime.Date), txtValCode.EditValue.ToString, (cmbSource.Text))

                    If DTPriceCheck.Rows.Count > 0 OrElse DTPrice.FindByPriceDateqStockCodeSource(CDate(dtpPriceDate.DateTime.Date), txtValCode.EditValue.ToString, cmbSource.Text) IsNot Nothing Then
                        MessageBox.Show(MYLanguage.Str_PriceDataAlreadyExistInTheSystem, MYLanguage.Str_RecordExist, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        Dim NewRow As dsSDFRateRef.aaAAAPriceSdfRow = DTPrice.NewaaAAAPriceSdfRow
                        NewRow.PriceDate = CDate(dtpPriceDate.DateTime.Date)
                        NewRow.qStockCode = txtValCode.EditValue.ToString
                        NewRow.Source = (cmbSource.Text)
                        NewRow.Price = calPrice.EditValue
                        NewRow.Del = 0
                        NewRow.YTM = calYTM.EditValue
                        NewRow.Sequence = 0
                        NewRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        NewRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                        DTPrice.Rows.Add(NewRow)

                        Reset()
                    End If
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Private Sub RepositoryItemButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonClick
        Try
            ' The confirmation is asked before the button index is checked, so every button on the
            ' cell prompts, but only button 0 deletes.
            If MessageBox.Show(MYLanguage.Str_AreYouSureToDeleteThisPriceData, MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                If e.Button.Index = 0 Then
                    ' Rows whose displayed code is empty are skipped.
                    If GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "qStockCode") <> String.Empty Then
                        ' A row still in the Added state is removed from the table outright when
                        ' deleted; a row that came from the data source would instead stay marked
                        ' as Deleted.
                        GridView.GetDataRow(GridView.FocusedRowHandle).Delete()
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If MessageBox.Show(MYLanguage.Str_AreYouSureToSaveNewPrices, MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                ' The whole table is passed at once, so every pending add and delete goes in this
                ' one call.
                FendarenServices.SDFRateRefService.UpdatePriceSDF(DTPrice)
                ' Runs after the update. An exception from the update skips this step and the
                ' success message.
                SELDALIX_CallProcessFundPriceAPI()
                MessageBox.Show(MYLanguage.Str_NewPriceDataAdded, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' The form closes after a save, so the table is never reused after it has been
                ' sent.
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbStockCode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbStockCode.EditValueChanged
        ' Reads qProductType from aaAAASecuritySdf for the code in the combo text; an empty string
        ' is passed as the last argument.
        sPdtType = FendarenServices.UtilityService.GetDesc("qProductType", "aaAAASecuritySdf", "qStockCode", CmbStockCode.Text, "")
        If sPdtType = "FWD" Then
            LabelControl5.Enabled = True
            dtpMaturityDate.Enabled = True
        Else
            LabelControl5.Enabled = False
            ' A non-forward code puts the maturity date back to the business date, so a value left
            ' over from an earlier forward pick is not kept.
            dtpMaturityDate.DateTime = dtBoBizDate
            dtpMaturityDate.Enabled = False
        End If
    End Sub

    Private Sub BtnOverride_CheckedChanged(sender As Object, e As EventArgs) Handles BtnOverride.CheckedChanged
        If BtnOverride.Checked = True Then
            ' BtnAdd_Click checks this ReadOnly flag to decide which code source to use.
            CmbStockCode.ReadOnly = True
            txtValCode.Visible = True
        Else
            CmbStockCode.ReadOnly = False
            txtValCode.Visible = False
        End If
    End Sub
#End Region

#Region " Methods "
    ''' <summary>
    ''' Fields not set here, such as calYTM and dtpMaturityDate, keep their values for the next
    ''' entry.
    ''' </summary>
    Private Sub Reset()
        Try
            dtpPriceDate.DateTime = dtBoBizDate
            CmbStockCode.SetMyValue("")
            cmbSource.SelectedIndex = -1
            calPrice.EditValue = 0
            ' Unchecking the override fires BtnOverride_CheckedChanged, which makes the combo
            ' editable again and hides the text box.
            BtnOverride.Checked = False
            txtValCode.EditValue = ""
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Private Sub SELDALIX_CallProcessFundPriceAPI()
        Try
            ' Walks every row in the table, including rows loaded from elsewhere, not only those
            ' added in this session.
            For Each DTRow As dsSDFRateRef.aaAAAPriceSdfRow In DTPrice
                ' A row is only forwarded when Source is 1 and the security's product type is UTF.
                ' For example, a UTF code with Source 2 is skipped.
                If DTRow.Source = 1 Then
                    Dim sProductType As String = FendarenServices.UtilityService.GetDesc("qProductType", "aaAAASecuritySdf", "qStockCode", DTRow.qStockCode, "")
                    If sProductType = "UTF" Then
                        ' Each qualifying row is sent on its own with its code, price and price
                        ' date.
                        FendarenServices.RadarPortFolioService.SELDALIX_ProcessFundPrice(DTRow.qStockCode, DTRow.Price, DTRow.PriceDate)
                    End If
                End If
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

#End Region


End Class
