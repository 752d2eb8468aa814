' A user control that lists bond or equity trades fetched through OmgeoService, narrows them by
' stock cycle, stock code and fund code, and sends the selected trades as new, amended or
' cancelled blocks. The selected tab page drives everything: which grid view LoadTrades rebuilds,
' which flag codes it fetches, and which trade-type code BtnSend_Click sends. LoadTrades builds
' columns through GenerateColumnsForTrade, fetches rows, narrows them with the filter helpers that
' read the lookup combos, and keeps the result in the shared DTBond or DTEquity list. On the
' status tab the five checkboxes then filter that kept list again. Flag codes are shown as
' readable captions and row colours.
Imports DevExpress.XtraEditors
Imports System
Imports System.Threading
Imports FendarenServiceRef
Public Class UCRPOmgeoAdapter
    ''' <summary>
    ''' Holds the last equity list loaded by LoadTrades, whichever tab loaded it.
    ''' chkValid_CheckedChanged filters this list instead of fetching again, so its content matches
    ''' the status grid only when the status tab was the last one loaded.
    ''' </summary>
    Dim DTEquity As New List(Of FendarenServiceRef.RS_OmgeoAdapter.DsProEqtFo.FoEqtPositionTrnRow)
    ''' <summary>
    ''' Bond counterpart of DTEquity, filled and read the same way. RgTradeType index 0 selects this
    ''' list, and any other index selects DTEquity.
    ''' </summary>
    Dim DTBond As New List(Of FendarenServiceRef.RS_OmgeoAdapter.dsProBndFo.FoBndPositionTrnRow)

    ''' <summary>
    ''' Order matters here. ApplyUIText fills controls that InitializeComponent creates.
    ''' ShowHideStatusCheckbox and the tab test below read the selected tab page, which also exists
    ''' only after the designer code has run.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ShowHideStatusCheckbox()

        ' Sending is not offered from the status tab, and BtnSend_Click also exits there because
        ' none of its tab tests match the status page. XtraTabStatus_SelectedPageChanged applies
        ' this rule again on every tab change.
        If XtraTabStatus.SelectedTabPage.Name = "XtraTabPageStatus" Then
            Me.GVStatus.OptionsSelection.EnableAppearanceFocusedRow = False
            Me.BtnSend.Enabled = False
        Else
            Me.BtnSend.Enabled = True
        End If

        ' Both lookup combos share the same two handlers. LoadCmbCtrl tells them apart by control
        ' name, so renaming cmbFundCode or cmbStockCode in the designer would stop their lookups
        ' from loading.
        AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
        AddHandler cmbStockCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
    End Sub

    ''' <summary>
    ''' Adds the stock-cycle choices without clearing the list first, so it relies on being called
    ''' once, from the constructor. Index 0 is the empty entry, which LoadCmbCtrl and the filter
    ''' helpers treat as "no cycle filter".
    ''' </summary>
    Public Sub ApplyUIText()
        Me.lblFundCode.Text = MYLanguage.Lbl_FundCode
        Me.lblStockCode.Text = MYLanguage.Lbl_StockCode
        Me.lblStockCycle.Text = MYLanguage.Lbl_StockCycle

        Me.cmbStockCycle.Properties.Items.Add("")
        Me.cmbStockCycle.Properties.Items.Add("LOCAL")
        Me.cmbStockCycle.Properties.Items.Add("FOREIGN")
        Me.cmbStockCycle.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Only the Plus button loads the lookup; any other button kind does nothing here. No search
    ''' key is passed, so LoadCmbCtrl puts the "%%" all-rows entry first. sender is Object, and
    ''' showpopup is called late-bound on the LookUpEdit controls these handlers are attached to.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then

                LoadCmbCtrl(sender)
                sender.showpopup()
            End If

        Catch ex As Exception
            ' The exception goes to the PresentationPolicy handler and is rethrown only when
            ' HandleException returns True; otherwise it ends here. The same pattern is used
            ' throughout the control.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Fires when the user types a value that is not in the lookup list; the typed text becomes the
    ''' search key for a fresh lookup.
    ''' </summary>
    Private Sub cmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Text that is Nothing or empty is skipped, because VB compares Nothing as an empty
            ' string.
            If sender.text <> Nothing Then
                ' Because a key is passed, LoadCmbCtrl does not insert the "%%" row, so the popup
                ' lists only what the service returns for that key.
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reloads a lookup combo from UtilityService.GetLookUpData and binds it through
    ''' ModClientUtility.SetCMB as two columns, 100 and 250 wide. It branches on the upper-cased
    ''' control Name, so only cmbStockCode and cmbFundCode get data; any other control is left
    ''' unchanged. Without a search key, a "%%" row is inserted first, which the filter helpers read
    ''' as "no filter". Each call first refreshes the online indicator, which is one more service
    ''' call per load.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As LookUpEdit, Optional ByVal v_skey As String = Nothing)

        CheckOmgeoSchedulerStatus()

        Dim ctlProp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = v_ObjCtrl.Properties
        Try


            With v_ObjCtrl


                Dim lstdat As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                Dim rowGDT As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                Dim sWhere As String = ""

                ' The clause depends on cmbStockCycle.SelectedText. Empty gives no clause, LOCAL
                ' gives StockCycle = 0 and FOREIGN gives StockCycle = 1, both compared
                ' case-insensitively. The clause is set only for the stock combo, so the fund
                ' lookup is never narrowed by cycle. Example: with FOREIGN selected, loading
                ' cmbStockCode sets sWhere to " StockCycle = 1 ".
                If Me.cmbStockCycle.SelectedText.Equals("") Then
                    sWhere = ""
                ElseIf Me.cmbStockCycle.SelectedText.Equals("LOCAL", StringComparison.OrdinalIgnoreCase) Then
                    If UCase(v_ObjCtrl.Name) = "CMBSTOCKCODE" Then
                        sWhere = " StockCycle = 0 "
                    End If
                ElseIf Me.cmbStockCycle.SelectedText.Equals("FOREIGN", StringComparison.OrdinalIgnoreCase) Then
                    If UCase(v_ObjCtrl.Name) = "CMBSTOCKCODE" Then
                        sWhere = " StockCycle = 1 "
                    End If

                End If

                Select Case UCase(v_ObjCtrl.Name)

                    Case "CMBSTOCKCODE"

                        ' The field list "qStockCode|StockName" must match the one passed to
                        ' SetCMB below, because the inserted row fills those same two columns by
                        ' name.
                        lstdat = FendarenServices.UtilityService.GetLookUpData("qStockCode|StockName", "aaAAASecuritySdf", v_skey, sWhere, Nothing, Nothing)
                        ' v_skey = Nothing is True for both Nothing and an empty key, so an empty
                        ' search also gets the all-rows entry.
                        If v_skey = Nothing Then
                            rowGDT = lstdat.NewGeneralLookUpRow
                            rowGDT("qStockCode") = "%%"
                            rowGDT("StockName") = "All Stock"
                            ' InsertAt 0 puts the "%%" entry at the top.
                            ' cmbStockCycle_SelectedValueChanged sets EditValue to "%%", which
                            ' matches this entry's key.
                            lstdat.Rows.InsertAt(rowGDT, 0)
                        End If


                        ModClientUtility.SetCMB(v_ObjCtrl, lstdat, "qStockCode|StockName",
                                               MYLanguage.Str_StockCode & "|" & MYLanguage.Str_StockName, "100|250", 0, 0)

                    Case "CMBFUNDCODE"

                        ' The fund source is a table function with the current company ID
                        ' formatted into it. The funds offered therefore depend on
                        ' MdlGlobalVariable.g_CurrentCompanyID when the list loads, and sWhere is
                        ' always empty for this combo.
                        lstdat = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", String.Format("dbo.fn_GetFundListByCompany('{0}')", MdlGlobalVariable.g_CurrentCompanyID), v_skey, sWhere, Nothing, Nothing)
                        If v_skey = Nothing Then
                            rowGDT = lstdat.NewGeneralLookUpRow
                            rowGDT("qFundCode") = "%%"
                            rowGDT("FundName") = "All Fund"
                            lstdat.Rows.InsertAt(rowGDT, 0)
                        End If


                        ModClientUtility.SetCMB(v_ObjCtrl, lstdat, "qFundCode|FundName",
                                                MYLanguage.Str_FundCode & "|" & MYLanguage.Str_FundName, "100|250", 0, 0)

                End Select

            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try


    End Sub


    ''' <summary>
    ''' Sends the trades selected in the current tab's grid. The tab sets the trade-type code: the
    ''' trade tab sends NEWM, the amend tab REPC and the cancel tab CAND; any other page exits at
    ''' once. Every selected data row needs both a stock mapping and a fund mapping. The first row
    ''' missing one shows a message and aborts the whole send, so a partly mapped selection sends
    ''' nothing. Only then are the collected block keys passed to GetBlockReferences, after which
    ''' the current tab is reloaded.
    ''' </summary>
    Private Sub BtnSend_Click(sender As Object, e As EventArgs) Handles BtnSend.Click
        Try
            Dim rowNumbers As Integer()
            Dim tradeType As String = ""
            Dim strMessage As String = " "
            ' Page names are compared as strings. The cancel page is named XtraTabCancel, unlike
            ' the other XtraTabPage names, and LoadTrades tests the same names.
            If XtraTabStatus.SelectedTabPage.Name = "XtraTabPageTrade" Then
                tradeType = "NEWM"
                rowNumbers = Me.GVTrades.GetSelectedRows()
                strMessage = " (NEW trade)"
            ElseIf XtraTabStatus.SelectedTabPage.Name = "XtraTabPageAmend" Then
                tradeType = "REPC"
                rowNumbers = Me.GVAmend.GetSelectedRows()
                strMessage = " (AMEND trade)"
            ElseIf XtraTabStatus.SelectedTabPage.Name = "XtraTabCancel" Then
                tradeType = "CAND"
                rowNumbers = Me.gvCancel.GetSelectedRows()
                strMessage = " (CANCEL trade)"
            Else
                Exit Sub
            End If

            ' rowNumbers is always assigned at this point, because every page not matched above
            ' has already exited.
            If rowNumbers.Count <= 0 Then
                MessageBox.Show("You didn't select any trade to send", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Button2 (No) is the default, so pressing Enter on the prompt cancels. strMessage
            ' names the kind of send, for example " (AMEND trade)" on the amend tab.
            If MessageBox.Show("Do you wish to send selected trades to Omgeo CTM?" + strMessage, "Confirm" + strMessage, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            'check if mapping of StockID and Fund is not exists, user would not be able process the records
            Dim oStockMapTable = FendarenServices.MatchingEngineService.GetFoCTMMapStockPdf
            Dim oFundMapTable = FendarenServices.MatchingEngineService.GetFoCTMMapFundPdf
            Dim blockList As New List(Of String)
            ' With the group-row checkbox enabled, whole blocks can be selected. Group rows have
            ' negative handles and are skipped by the num > -1 test, so only data rows supply keys
            ' and go through the mapping checks.
            For Each num In rowNumbers
                If num > -1 Then
                    ' The block key depends on the asset: bonds (index 0) use qBndTrnID and
                    ' equities use OrderGrpID. Several equity rows of one block share an
                    ' OrderGrpID, so blockList can hold the same key more than once, and it is
                    ' passed on as built.
                    If Me.RgTradeType.SelectedIndex = 0 Then
                        If XtraTabStatus.SelectedTabPage.Name = "XtraTabPageTrade" Then
                            ' The key is added before the mapping checks. A failed check exits the
                            ' method, so a partly built list is never sent.
                            blockList.Add(GVTrades.GetRowCellValue(num, "qBndTrnID").ToString())
                            Dim StockCode As String = GVTrades.GetRowCellValue(num, "qStockCode").ToString()
                            If Not CheckISINStockCodeExists(StockCode, oStockMapTable) Then
                                MessageBox.Show("StockCode: " & StockCode & " not able to map, please add ISIN source code mapping using 'Map Stock' function.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                            Dim fundCode As String = GVTrades.GetRowCellValue(num, "qFundCode").ToString()
                            If Not CheckISINFundCodeExists(fundCode, oFundMapTable) Then
                                MessageBox.Show("FundCode: " & fundCode & " not able to map, please add fund code mapping using 'Map Fund' function.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If

                        ElseIf XtraTabStatus.SelectedTabPage.Name = "XtraTabPageAmend" Then
                            blockList.Add(GVAmend.GetRowCellValue(num, "qBndTrnID").ToString())
                            Dim StockCode As String = GVAmend.GetRowCellValue(num, "qStockCode").ToString()
                            If Not CheckISINStockCodeExists(StockCode, oStockMapTable) Then
                                MessageBox.Show("StockCode: " & StockCode & " not able to map, please add ISIN source code mapping using 'Map Stock' function.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If

                            Dim fundCode As String = GVAmend.GetRowCellValue(num, "qFundCode").ToString()
                            If Not CheckISINFundCodeExists(fundCode, oFundMapTable) Then
                                MessageBox.Show("FundCode: " & fundCode & " not able to map, please add fund code mapping using 'Map Fund' function.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If


                        ElseIf XtraTabStatus.SelectedTabPage.Name = "XtraTabCancel" Then
                            blockList.Add(gvCancel.GetRowCellValue(num, "qBndTrnID").ToString())

                            Dim StockCode As String = gvCancel.GetRowCellValue(num, "qStockCode").ToString()
                            If Not CheckISINStockCodeExists(StockCode, oStockMapTable) Then
                                MessageBox.Show("StockCode: " & StockCode & " not able to map, please add ISIN source code mapping using 'Map Stock' function.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If

                            Dim fundCode As String = gvCancel.GetRowCellValue(num, "qFundCode").ToString()
                            If Not CheckISINFundCodeExists(fundCode, oFundMapTable) Then
                                MessageBox.Show("FundCode: " & fundCode & " not able to map, please add fund code mapping using 'Map Fund' function.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                        End If
                    Else
                        ' Equity branch: the same stock and fund checks as the bond branch, with
                        ' OrderGrpID as the key. The three tab branches differ only in which grid
                        ' view they read.
                        If XtraTabStatus.SelectedTabPage.Name = "XtraTabPageTrade" Then
                            blockList.Add(GVTrades.GetRowCellValue(num, "OrderGrpID").ToString())
                            Dim StockCode As String = GVTrades.GetRowCellValue(num, "qStockCode").ToString()
                            If Not CheckISINStockCodeExists(StockCode, oStockMapTable) Then
                                MessageBox.Show("StockCode: " & StockCode & " not able to map, please add ISIN source code mapping using 'Map Stock' function.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If

                            Dim fundCode As String = GVTrades.GetRowCellValue(num, "qFundCode").ToString()
                            If Not CheckISINFundCodeExists(fundCode, oFundMapTable) Then
                                MessageBox.Show("FundCode: " & fundCode & " not able to map, please add fund code mapping using 'Map Fund' function.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If

                        ElseIf XtraTabStatus.SelectedTabPage.Name = "XtraTabPageAmend" Then
                            blockList.Add(GVAmend.GetRowCellValue(num, "OrderGrpID").ToString())
                            Dim StockCode As String = GVAmend.GetRowCellValue(num, "qStockCode").ToString()
                            If Not CheckISINStockCodeExists(StockCode, oStockMapTable) Then
                                MessageBox.Show("StockCode: " & StockCode & " not able to map, please add ISIN source code mapping using 'Map Stock' function.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If

                            Dim fundCode As String = GVAmend.GetRowCellValue(num, "qFundCode").ToString()
                            If Not CheckISINFundCodeExists(fundCode, oFundMapTable) Then
                                MessageBox.Show("FundCode: " & fundCode & " not able to map, please add fund code mapping using 'Map Fund' function.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If

                        ElseIf XtraTabStatus.SelectedTabPage.Name = "XtraTabCancel" Then
                            blockList.Add(gvCancel.GetRowCellValue(num, "OrderGrpID").ToString())
                            Dim StockCode As String = gvCancel.GetRowCellValue(num, "qStockCode").ToString()
                            If Not CheckISINStockCodeExists(StockCode, oStockMapTable) Then
                                MessageBox.Show("StockCode: " & StockCode & " not able to map, please add ISIN source code mapping using 'Map Stock' function.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                            Dim fundCode As String = gvCancel.GetRowCellValue(num, "qFundCode").ToString()
                            If Not CheckISINFundCodeExists(fundCode, oFundMapTable) Then
                                MessageBox.Show("FundCode: " & fundCode & " not able to map, please add fund code mapping using 'Map Fund' function.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            Next

            ' The asset code sent with the keys follows the radio group: index 0 gives "BND" and
            ' anything else "EQU", matching the key column chosen in the loop.
            Dim trdTyp As String = String.Empty
            If Me.RgTradeType.SelectedIndex = 0 Then
                trdTyp = "BND"
            Else
                trdTyp = "EQU"
            End If
            Dim IsTradeBlocked As Boolean = False
            ' The boolean result decides the success message. IsTradeBlocked starts False and is
            ' read afterwards as the service's report that some keys were refused as already sent.
            ' The two messages are independent, so both can appear for one click.
            If FendarenServices.OmgeoService.GetBlockReferences(blockList.ToArray, trdTyp, Environment.MachineName, IsTradeBlocked, tradeType) Then
                MessageBox.Show("Selected trades successfully sent to Omgeo CTM", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            If IsTradeBlocked Then
                MessageBox.Show("Some selected trades can not be processed and sent to Omgeo CTM as they have been sent previously. If you do wish to sent again, please contact system administrator.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            ' The reload runs even when the send returned False, so the grid shows the flags as
            ' they stand after any attempt.
            LoadTrades()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the mapping table has a row for this local stock code with SourceType ISIN
    ''' and a non-null, non-empty qExtCode. A row with an empty external code does not count. Single
    ''' quotes are doubled for the DataTable.Select filter, so the code AB'C becomes 'AB''C'.
    ''' </summary>
    Private Function CheckISINStockCodeExists(stockCode As String, mappingTable As FendarenServiceRef.RS_MatchingEngine.DsProGenFo.FoCTMMapStockPdfDataTable) As Boolean
        Dim oFoCTMMapStockPdfDataRow = mappingTable.Select("ISNULL(qExtCode,'') <> '' AND SourceType = 'ISIN' AND qLocalCode = '" & Replace(stockCode, "'", "''") & "'")
        Return oFoCTMMapStockPdfDataRow.Count > 0
    End Function

    ''' <summary>
    ''' Looser than the stock check: any row whose qLocalCode equals the fund code counts as mapped,
    ''' whatever its other columns hold. Quotes are escaped the same way.
    ''' </summary>
    Private Function CheckISINFundCodeExists(fundCode As String, mappingTable As FendarenServiceRef.RS_MatchingEngine.DsProGenFo.FoCTMMapFundPdfDataTable) As Boolean
        Dim oFoCTMMapFundPdfDataRow = mappingTable.Select("qLocalCode = '" & Replace(fundCode, "'", "''") & "'")
        Return oFoCTMMapFundPdfDataRow.Count > 0
    End Function

    ''' <summary>
    ''' Handles BtnSearchTrades. It refreshes the online indicator, shows the processing splash for
    ''' about 300 ms, then resets the status checkboxes and reloads the current tab. The splash is
    ''' closed before LoadTrades runs, so it does not cover the fetch itself.
    ''' </summary>
    Private Sub BtnProcess_Click(sender As Object, e As EventArgs) Handles BtnSearchTrades.Click
        Try
            CheckOmgeoSchedulerStatus()
            ' Closes any splash still open, so that ShowForm is not called while one is already
            ' shown.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False)
            Thread.Sleep(300)

            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)


            ShowHideStatusCheckbox()
            LoadTrades()


        Catch ex As Exception
            ' Closing again on error stops a splash opened above from staying on screen if the
            ' exception came between ShowForm and CloseForm.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Switching tabs does not reload data; the new tab keeps whatever its grid held until the next
    ''' search. The checkboxes are reset, and Send is enabled on every tab except the status page.
    ''' </summary>
    Private Sub XtraTabStatus_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabStatus.SelectedPageChanged
        ShowHideStatusCheckbox()
        If XtraTabStatus.SelectedTabPage.Name = "XtraTabPageStatus" Then
            ' With focused-row appearance off, the focused status row is not painted with the
            ' focus colour and keeps its colour from GVStatus_RowStyle.
            Me.GVStatus.OptionsSelection.EnableAppearanceFocusedRow = False
            Me.BtnSend.Enabled = False
        Else
            Me.BtnSend.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Resets all five status filters to checked, meaning "show every status", and enables them
    ''' only on the status tab.
    ''' </summary>
    Private Sub ShowHideStatusCheckbox()
        Me.chkPendingConfirmation.Checked = True
        Me.chkPendingAmendment.Checked = True
        Me.chkCancelled.Checked = True
        Me.chkSent.Checked = True
        Me.chkFailed.Checked = True

        If XtraTabStatus.SelectedTabPage.Name = "XtraTabPageStatus" Then
            ' Called directly because setting Checked to a value it already holds raises no
            ' CheckedChanged. With all five boxes checked, the handler reloads the status grid
            ' through LoadTrades, provided the matching DTBond or DTEquity list is not empty.
            chkValid_CheckedChanged(Nothing, Nothing)
            Me.chkPendingConfirmation.Enabled = True
            Me.chkPendingAmendment.Enabled = True
            Me.chkCancelled.Enabled = True
            Me.chkSent.Enabled = True
            Me.chkFailed.Enabled = True
        Else
            Me.chkPendingConfirmation.Enabled = False
            Me.chkPendingAmendment.Enabled = False
            Me.chkCancelled.Enabled = False
            Me.chkSent.Enabled = False
            Me.chkFailed.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Colours status rows by the translated caption from ModifyColumnText, not by the raw flag
    ''' code. The order of tests matters: "Pending Response" must come before "Pending ". Example:
    ''' RN shows as "Pending Response(New)" and gets Beige, while PA shows as "Pending Amendment"
    ''' and gets LightBlue. Captions starting with "Cancelled" (C, C1, C2) get LightPink and
    ''' "Failed" gets Red. Everything else, such as "Sent", stays White.
    ''' </summary>
    Private Sub GVStatus_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GVStatus.RowStyle
        ' Negative handles are group or special rows, which keep their default look.
        If e.RowHandle < 0 Then
            Return
        End If

        Dim strValue As String = GVStatus.GetRowCellDisplayText(e.RowHandle, GVStatus.Columns("OmgeoFlag"))
        If strValue.StartsWith("Cancelled") Then
            e.Appearance.BackColor = Color.LightPink
        ElseIf strValue.StartsWith("Pending Response") Then
            e.Appearance.BackColor = Color.Beige
        ElseIf strValue.StartsWith("Pending ") Then
            e.Appearance.BackColor = Color.LightBlue
        ElseIf strValue.StartsWith("Failed") Then
            e.Appearance.BackColor = Color.Red
        Else
            e.Appearance.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Builds the grid columns for one view. A v_sTableName of "Equity" gives equity columns, and
    ''' any other value gives bond columns. v_sType picks the target view (Trade, Status, Amendment
    ''' or Cancel); any other value builds the columns and adds them nowhere. Columns are added
    ''' without clearing, so the caller must clear the view first, as LoadTrades does. Every set
    ''' includes an OmgeoFlag column, which ModifyColumnText and GVStatus_RowStyle find by field
    ''' name.
    ''' </summary>
    Public Sub GenerateColumnsForTrade(v_sTableName As String, v_sType As String)
        Dim arrColumns As New ArrayList
        Try
            If v_sTableName = "Equity" Then
                ' GroupIndex 0 groups equity rows by OrderGrpID in every view, status included, so
                ' each block shows as a group row. BtnSend_Click reads this same field as the
                ' equity block key.
                Dim col_OrderGrpID As New DevExpress.XtraGrid.Columns.GridColumn
                col_OrderGrpID.Caption = "BLOCK"
                col_OrderGrpID.FieldName = "OrderGrpID"
                col_OrderGrpID.GroupIndex = 0
                col_OrderGrpID.Visible = True
                col_OrderGrpID.VisibleIndex = 0
                arrColumns.Add(col_OrderGrpID)

                Dim col_qOrderID As New DevExpress.XtraGrid.Columns.GridColumn
                col_qOrderID.Caption = "qOrderID"
                col_qOrderID.FieldName = "qOrderID"
                col_qOrderID.Visible = True
                col_qOrderID.VisibleIndex = 1
                arrColumns.Add(col_qOrderID)

                Dim col_qFundCode As New DevExpress.XtraGrid.Columns.GridColumn
                col_qFundCode.Caption = "qFundCode"
                col_qFundCode.FieldName = "qFundCode"
                col_qFundCode.Visible = True
                col_qFundCode.VisibleIndex = 2
                arrColumns.Add(col_qFundCode)

                Dim col_qStockCode As New DevExpress.XtraGrid.Columns.GridColumn
                col_qStockCode.Caption = "qStockCode"
                col_qStockCode.FieldName = "qStockCode"
                col_qStockCode.Visible = True
                col_qStockCode.VisibleIndex = 3
                arrColumns.Add(col_qStockCode)

                Dim col_TradeDate As New DevExpress.XtraGrid.Columns.GridColumn
                col_TradeDate.Caption = "TradeDate"
                col_TradeDate.FieldName = "TradeDate"
                col_TradeDate.Visible = True
                col_TradeDate.VisibleIndex = 4
                arrColumns.Add(col_TradeDate)

                Dim col_AlloQty As New DevExpress.XtraGrid.Columns.GridColumn
                col_AlloQty.Caption = "AlloQty"
                col_AlloQty.FieldName = "AlloQty"
                col_AlloQty.Visible = True
                col_AlloQty.VisibleIndex = 5
                arrColumns.Add(col_AlloQty)

                Dim col_AlloPrice As New DevExpress.XtraGrid.Columns.GridColumn
                col_AlloPrice.Caption = "AlloPrice"
                col_AlloPrice.FieldName = "AlloPrice"
                col_AlloPrice.Visible = True
                col_AlloPrice.VisibleIndex = 6
                arrColumns.Add(col_AlloPrice)

                Dim col_ExchgRateSF As New DevExpress.XtraGrid.Columns.GridColumn
                col_ExchgRateSF.Caption = "ExchgRateSF"
                col_ExchgRateSF.FieldName = "ExchgRateSF"
                col_ExchgRateSF.Visible = True
                col_ExchgRateSF.VisibleIndex = 7
                arrColumns.Add(col_ExchgRateSF)

                Dim col_BrokerageFee As New DevExpress.XtraGrid.Columns.GridColumn
                col_BrokerageFee.Caption = "BrokerageFee"
                col_BrokerageFee.FieldName = "BrokerageFee"
                col_BrokerageFee.Visible = True
                col_BrokerageFee.VisibleIndex = 8
                arrColumns.Add(col_BrokerageFee)

                Dim col_ClearingFee As New DevExpress.XtraGrid.Columns.GridColumn
                col_ClearingFee.Caption = "ClearingFee"
                col_ClearingFee.FieldName = "ClearingFee"
                col_ClearingFee.Visible = True
                col_ClearingFee.VisibleIndex = 9
                arrColumns.Add(col_ClearingFee)

                Dim col_StampDuty As New DevExpress.XtraGrid.Columns.GridColumn
                col_StampDuty.Caption = "StampDuty"
                col_StampDuty.FieldName = "StampDuty"
                col_StampDuty.Visible = True
                col_StampDuty.VisibleIndex = 10
                arrColumns.Add(col_StampDuty)

                Dim col_OtherFee As New DevExpress.XtraGrid.Columns.GridColumn
                col_OtherFee.Caption = "OtherFee"
                col_OtherFee.FieldName = "OtherFee"
                col_OtherFee.Visible = True
                col_OtherFee.VisibleIndex = 11
                arrColumns.Add(col_OtherFee)

                Dim col_VAT As New DevExpress.XtraGrid.Columns.GridColumn
                col_VAT.Caption = "VAT"
                col_VAT.FieldName = "VAT"
                col_VAT.Visible = True
                col_VAT.VisibleIndex = 12
                arrColumns.Add(col_VAT)

                Dim col_GSTRevCharge As New DevExpress.XtraGrid.Columns.GridColumn
                col_GSTRevCharge.Caption = "GSTRevCharge"
                col_GSTRevCharge.FieldName = "GSTRevCharge"
                col_GSTRevCharge.Visible = True
                col_GSTRevCharge.VisibleIndex = 12
                arrColumns.Add(col_GSTRevCharge)

                Dim col_qCPCode As New DevExpress.XtraGrid.Columns.GridColumn
                col_qCPCode.Caption = "qCPCode"
                col_qCPCode.FieldName = "qCPCode"
                col_qCPCode.Visible = True
                col_qCPCode.VisibleIndex = 13
                arrColumns.Add(col_qCPCode)
                Dim col_SettCurrency As New DevExpress.XtraGrid.Columns.GridColumn
                col_SettCurrency.Caption = "SettCurrency"
                col_SettCurrency.FieldName = "SettCurrency"
                col_SettCurrency.Visible = True
                col_SettCurrency.VisibleIndex = 14
                arrColumns.Add(col_SettCurrency)


                Dim col_SettleDate As New DevExpress.XtraGrid.Columns.GridColumn
                col_SettleDate.Caption = "SettleDate"
                col_SettleDate.FieldName = "SettleDate"
                col_SettleDate.Visible = True
                col_SettleDate.VisibleIndex = 15
                arrColumns.Add(col_SettleDate)

                ' The caption differs from the field name, so code that looks this column up must
                ' use "OmgeoFlag".
                Dim col_OmgeoStatus As New DevExpress.XtraGrid.Columns.GridColumn
                col_OmgeoStatus.Caption = "OmgeoStatus"
                col_OmgeoStatus.FieldName = "OmgeoFlag"
                col_OmgeoStatus.VisibleIndex = 15
                col_OmgeoStatus.Visible = True
                arrColumns.Add(col_OmgeoStatus)

                ' The same column objects go to exactly one view, chosen by v_sType.
                If v_sType = "Trade" Then
                    For Each cols As DevExpress.XtraGrid.Columns.GridColumn In arrColumns
                        Me.GVTrades.Columns.Add(cols)
                    Next
                    ' ClearAndAddRange with a group count of 1 makes its single entry a grouping
                    ' column, with no sort order applied. The group-row checkbox lets the user
                    ' select every row of a block at once.
                    Me.GVTrades.SortInfo.ClearAndAddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GVTrades.Columns("OrderGrpID"), DevExpress.Data.ColumnSortOrder.None)}, 1)
                    Me.GVTrades.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.True

                ElseIf v_sType = "Status" Then
                    ' The status view gets no sort info, so equity status rows are grouped only
                    ' through the GroupIndex on OrderGrpID. LoadTrades then opens those groups
                    ' with ExpandAllGroups.
                    For Each cols As DevExpress.XtraGrid.Columns.GridColumn In arrColumns
                        Me.GVStatus.Columns.Add(cols)
                    Next
                ElseIf v_sType = "Amendment" Then
                    For Each cols As DevExpress.XtraGrid.Columns.GridColumn In arrColumns
                        Me.GVAmend.Columns.Add(cols)
                    Next
                    Me.GVAmend.SortInfo.ClearAndAddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GVAmend.Columns("OrderGrpID"), DevExpress.Data.ColumnSortOrder.None)}, 1)
                    Me.GVAmend.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.True
                ElseIf v_sType = "Cancel" Then
                    For Each cols As DevExpress.XtraGrid.Columns.GridColumn In arrColumns
                        Me.gvCancel.Columns.Add(cols)
                    Next
                    Me.gvCancel.SortInfo.ClearAndAddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvCancel.Columns("OrderGrpID"), DevExpress.Data.ColumnSortOrder.None)}, 1)
                    Me.gvCancel.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.True
                End If

            Else

                ' A hidden bond key column. It is added so the views can group by qBndTrnID and so
                ' BtnSend_Click can read it as the bond block key.
                Dim col_Block As New DevExpress.XtraGrid.Columns.GridColumn
                col_Block.Caption = "Block"
                col_Block.FieldName = "qBndTrnID"
                col_Block.Visible = False
                col_Block.VisibleIndex = 0
                arrColumns.Add(col_Block)

                Dim col_qOrderID As New DevExpress.XtraGrid.Columns.GridColumn
                col_qOrderID.Caption = "qBndOrderID"
                col_qOrderID.FieldName = "qBndOrderID"
                col_qOrderID.Visible = True
                col_qOrderID.VisibleIndex = 1
                arrColumns.Add(col_qOrderID)

                Dim col_qFundCode As New DevExpress.XtraGrid.Columns.GridColumn
                col_qFundCode.Caption = "qFundCode"
                col_qFundCode.FieldName = "qFundCode"
                col_qFundCode.Visible = True
                col_qFundCode.VisibleIndex = 2
                arrColumns.Add(col_qFundCode)

                Dim col_qStockCode As New DevExpress.XtraGrid.Columns.GridColumn
                col_qStockCode.Caption = "qStockCode"
                col_qStockCode.FieldName = "qStockCode"
                col_qStockCode.Visible = True
                col_qStockCode.VisibleIndex = 3
                arrColumns.Add(col_qStockCode)

                Dim col_qTrnCode As New DevExpress.XtraGrid.Columns.GridColumn
                col_qTrnCode.Caption = "qTrnCode"
                col_qTrnCode.FieldName = "qTrnCode"
                col_qTrnCode.Visible = True
                col_qTrnCode.VisibleIndex = 4
                arrColumns.Add(col_qTrnCode)


                Dim col_ValueDate As New DevExpress.XtraGrid.Columns.GridColumn
                col_ValueDate.Caption = "ValueDate"
                col_ValueDate.FieldName = "ValueDate"
                col_ValueDate.Visible = True
                col_ValueDate.VisibleIndex = 5
                arrColumns.Add(col_ValueDate)


                Dim col_PayDate As New DevExpress.XtraGrid.Columns.GridColumn
                col_PayDate.Caption = "PayDate"
                col_PayDate.FieldName = "PayDate"
                col_PayDate.Visible = True
                col_PayDate.VisibleIndex = 6
                arrColumns.Add(col_PayDate)

                Dim col_MaturityDate As New DevExpress.XtraGrid.Columns.GridColumn
                col_MaturityDate.Caption = "MaturityDate"
                col_MaturityDate.FieldName = "MaturityDate"
                col_MaturityDate.Visible = True
                col_MaturityDate.VisibleIndex = 7
                arrColumns.Add(col_MaturityDate)

                Dim col_FaceValue As New DevExpress.XtraGrid.Columns.GridColumn
                col_FaceValue.Caption = "FaceValue"
                col_FaceValue.FieldName = "FaceValue"
                col_FaceValue.Visible = True
                col_FaceValue.VisibleIndex = 8
                arrColumns.Add(col_FaceValue)

                Dim col_Price As New DevExpress.XtraGrid.Columns.GridColumn
                col_Price.Caption = "Price"
                col_Price.FieldName = "Price"
                col_Price.Visible = True
                col_Price.VisibleIndex = 9
                arrColumns.Add(col_Price)

                Dim col_Yield As New DevExpress.XtraGrid.Columns.GridColumn
                col_Yield.Caption = "Yield"
                col_Yield.FieldName = "Yield"
                col_Yield.Visible = True
                col_Yield.VisibleIndex = 10
                arrColumns.Add(col_Yield)


                Dim col_CPCode As New DevExpress.XtraGrid.Columns.GridColumn
                col_CPCode.Caption = "qCPCode"
                col_CPCode.FieldName = "qCPCode"
                col_CPCode.Visible = True
                col_CPCode.VisibleIndex = 11
                arrColumns.Add(col_CPCode)


                Dim col_Cost As New DevExpress.XtraGrid.Columns.GridColumn
                col_Cost.Caption = "Cost"
                col_Cost.FieldName = "Cost"
                col_Cost.Visible = True
                col_Cost.VisibleIndex = 12
                arrColumns.Add(col_Cost)

                Dim col_Proceed As New DevExpress.XtraGrid.Columns.GridColumn
                col_Proceed.Caption = "Proceed"
                col_Proceed.FieldName = "Proceed"
                col_Proceed.Visible = True
                col_Proceed.VisibleIndex = 13
                arrColumns.Add(col_Proceed)

                Dim col_SettCurrency As New DevExpress.XtraGrid.Columns.GridColumn
                col_SettCurrency.Caption = "SettCurrency"
                col_SettCurrency.FieldName = "SettCurrency"
                col_SettCurrency.Visible = True
                col_SettCurrency.VisibleIndex = 14
                arrColumns.Add(col_SettCurrency)

                Dim col_LCD As New DevExpress.XtraGrid.Columns.GridColumn
                col_LCD.Caption = "LCD"
                col_LCD.FieldName = "LCD"
                col_LCD.Visible = True
                col_LCD.VisibleIndex = 15
                arrColumns.Add(col_LCD)

                Dim col_NCD As New DevExpress.XtraGrid.Columns.GridColumn
                col_NCD.Caption = "NCD"
                col_NCD.FieldName = "NCD"
                col_NCD.Visible = True
                col_NCD.VisibleIndex = 16
                arrColumns.Add(col_NCD)


                Dim col_AccInt As New DevExpress.XtraGrid.Columns.GridColumn
                col_AccInt.Caption = "AccInt"
                col_AccInt.FieldName = "AccInt"
                col_AccInt.Visible = True
                col_AccInt.VisibleIndex = 17
                arrColumns.Add(col_AccInt)

                Dim col_OmgeoStatus As New DevExpress.XtraGrid.Columns.GridColumn
                col_OmgeoStatus.Caption = "Status"
                col_OmgeoStatus.FieldName = "OmgeoFlag"
                col_OmgeoStatus.VisibleIndex = 18
                col_OmgeoStatus.Visible = True
                arrColumns.Add(col_OmgeoStatus)

                If v_sType = "Trade" Then
                    For Each cols As DevExpress.XtraGrid.Columns.GridColumn In arrColumns
                        Me.GVTrades.Columns.Add(cols)
                    Next
                    ' For bonds, the group count of 1 groups by the hidden qBndTrnID column,
                    ' giving bonds the same group-and-select behaviour that equities get from
                    ' OrderGrpID. The bond status view is not grouped.
                    Me.GVTrades.SortInfo.ClearAndAddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GVTrades.Columns("qBndTrnID"), DevExpress.Data.ColumnSortOrder.None)}, 1)
                    Me.GVTrades.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.True

                ElseIf v_sType = "Status" Then
                    For Each cols As DevExpress.XtraGrid.Columns.GridColumn In arrColumns
                        Me.GVStatus.Columns.Add(cols)
                    Next
                ElseIf v_sType = "Amendment" Then
                    For Each cols As DevExpress.XtraGrid.Columns.GridColumn In arrColumns
                        Me.GVAmend.Columns.Add(cols)
                    Next
                    Me.GVAmend.SortInfo.ClearAndAddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GVAmend.Columns("qBndTrnID"), DevExpress.Data.ColumnSortOrder.None)}, 1)
                    Me.GVAmend.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.True
                ElseIf v_sType = "Cancel" Then
                    For Each cols As DevExpress.XtraGrid.Columns.GridColumn In arrColumns
                        Me.gvCancel.Columns.Add(cols)
                    Next
                    Me.gvCancel.SortInfo.ClearAndAddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvCancel.Columns("qBndTrnID"), DevExpress.Data.ColumnSortOrder.None)}, 1)
                    Me.gvCancel.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.True
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Refreshes the online indicator and colours the legend panels to match GVStatus_RowStyle:
    ''' Pending Amendment LightBlue, Pending Confirmation Beige, Cancelled LightPink, Sent White and
    ''' Failed Red. Changing a colour in one place needs the same change in the other.
    ''' </summary>
    Private Sub UCRPOmgeoAdapter_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            CheckOmgeoSchedulerStatus()

            pPendingAmendment.BackColor = Color.LightBlue
            pPendingConfirmation.BackColor = Color.Beige
            pCancelled.BackColor = Color.LightPink
            pSent.BackColor = Color.White
            pFailed.BackColor = Color.Red


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the grid of the selected tab only. For that tab it detaches the data source, clears
    ''' and rebuilds the columns for the asset chosen in RgTradeType, fetches rows by flag code,
    ''' narrows them by the combos and binds the result. The result is also kept in DTBond or
    ''' DTEquity for the status checkboxes.
    ''' </summary>
    Private Sub LoadTrades()
        Try
            If XtraTabStatus.SelectedTabPage.Name = "XtraTabPageTrade" Then
                Me.GridControlTrades.DataSource = Nothing
                Me.GVTrades.Columns.Clear()


                If RgTradeType.SelectedIndex = 0 Then
                    GenerateColumnsForTrade("Bond", "Trade")
                    ' Two fetches are concatenated: MF rows (shown as New) first, then FN rows
                    ' (shown as Failed (New)). FN rows can therefore be selected and sent from
                    ' this tab just like MF rows.
                    DTBond = FendarenServices.OmgeoService.GetBondTrades("MF").ToList
                    DTBond.AddRange(FendarenServices.OmgeoService.GetBondTrades("FN").ToList)
                    filterBondResultsBasedOnSelection(DTBond)
                    GridControlTrades.DataSource = DTBond
                Else
                    GenerateColumnsForTrade("Equity", "Trade")

                    DTEquity = FendarenServices.OmgeoService.GetEquityTrades("MF").ToList
                    DTEquity.AddRange(FendarenServices.OmgeoService.GetEquityTrades("FN").ToList)
                    filterEquityResultsBasedOnSelection(DTEquity)
                    GridControlTrades.DataSource = DTEquity
                End If
                Me.GVTrades.BestFitColumns()

            ElseIf XtraTabStatus.SelectedTabPage.Name = "XtraTabPageStatus" Then
                Me.GridControlStatus.DataSource = Nothing
                Me.GVStatus.Columns.Clear()
                If RgTradeType.SelectedIndex = 0 Then
                    GenerateColumnsForTrade("Bond", "Status")
                    ' "All" is fetched and MF rows are dropped here, so rows flagged MF (shown as
                    ' New) never appear on the status tab.
                    DTBond = FendarenServices.OmgeoService.GetBondTrades("All").ToList.Where(Function(r) r.OmgeoFlag <> "MF").ToList
                    filterBondResultsBasedOnSelection(DTBond)
                    GridControlStatus.DataSource = DTBond

                Else
                    GenerateColumnsForTrade("Equity", "Status")
                    DTEquity = FendarenServices.OmgeoService.GetEquityTrades("All").Where(Function(r) r.OmgeoFlag <> "MF").ToList
                    filterEquityResultsBasedOnSelection(DTEquity)
                    GridControlStatus.DataSource = DTEquity
                End If
                Me.GVStatus.BestFitColumns()
                ' Expands the groups so grouped status rows are visible without opening each
                ' block.
                Me.GVStatus.ExpandAllGroups()
            ElseIf XtraTabStatus.SelectedTabPage.Name = "XtraTabPageAmend" Then
                Me.GridControlAmend.DataSource = Nothing
                Me.GVAmend.Columns.Clear()

                If RgTradeType.SelectedIndex = 0 Then
                    GenerateColumnsForTrade("Bond", "Amendment")
                    ' The amend tab combines PA (Pending Amendment) and FA (Failed (Amendmend))
                    ' rows, both of which BtnSend_Click sends with REPC.
                    DTBond = FendarenServices.OmgeoService.GetBondTrades("PA").ToList
                    DTBond.AddRange(FendarenServices.OmgeoService.GetBondTrades("FA").ToList)
                    filterBondResultsBasedOnSelection(DTBond)
                    GridControlAmend.DataSource = DTBond
                Else
                    GenerateColumnsForTrade("Equity", "Amendment")
                    DTEquity = FendarenServices.OmgeoService.GetEquityTrades("PA").ToList
                    DTEquity.AddRange(FendarenServices.OmgeoService.GetEquityTrades("FA").ToList)
                    filterEquityResultsBasedOnSelection(DTEquity)
                    GridControlAmend.DataSource = DTEquity
                End If
                Me.GVAmend.BestFitColumns()
            ElseIf XtraTabStatus.SelectedTabPage.Name = "XtraTabCancel" Then
                Me.GridControlCancel.DataSource = Nothing
                Me.gvCancel.Columns.Clear()

                If RgTradeType.SelectedIndex = 0 Then
                    GenerateColumnsForTrade("Bond", "Cancel")
                    ' The cancel tab keeps only PC (Pending Cancellation) and FC (Failed (Cancel))
                    ' rows out of the full fetch, and BtnSend_Click sends them with CAND.
                    DTBond = FendarenServices.OmgeoService.GetBondTrades("All").ToList.Where(Function(r) (r.OmgeoFlag = "PC" OrElse r.OmgeoFlag = "FC")).ToList
                    filterBondResultsBasedOnSelection(DTBond)
                    GridControlCancel.DataSource = DTBond
                Else
                    GenerateColumnsForTrade("Equity", "Cancel")
                    DTEquity = FendarenServices.OmgeoService.GetEquityTrades("All").Where(Function(r) (r.OmgeoFlag = "PC" OrElse r.OmgeoFlag = "FC")).ToList
                    filterEquityResultsBasedOnSelection(DTEquity)
                    GridControlCancel.DataSource = DTEquity
                End If

                Me.gvCancel.BestFitColumns()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Narrows bond rows by the combos and replaces the caller's list, hence ByRef. A specific
    ''' stock code other than "%%" keeps only that code. Otherwise, if a cycle is chosen, the stock
    ''' lookup is reloaded with the cycle clause, and a row survives only when its qStockCode is a
    ''' key in that lookup. The fund filter applies on top. Example: cycle LOCAL, stock "%%" and
    ''' fund F1 keep rows whose stock has StockCycle 0 and whose qFundCode is F1.
    ''' </summary>
    Private Sub filterBondResultsBasedOnSelection(ByRef datBond As List(Of FendarenServiceRef.RS_OmgeoAdapter.dsProBndFo.FoBndPositionTrnRow))
        If Me.cmbStockCode.EditValue IsNot Nothing AndAlso Me.cmbStockCode.EditValue.ToString <> "%%" Then
            datBond = datBond.Where(Function(r) r.qStockCode = Me.cmbStockCode.EditValue.ToString).ToList
        ElseIf Not String.IsNullOrEmpty(Me.cmbStockCycle.SelectedText) Then
            ' Reloading here replaces the combo's data source as a side effect. It also adds a
            ' lookup call and an indicator refresh to each filter pass.
            LoadCmbCtrl(Me.cmbStockCode)
            datBond = datBond.Where(Function(r) Me.cmbStockCode.Properties.GetDataSourceRowByKeyValue(r.qStockCode) IsNot Nothing).ToList
        End If
        If Me.cmbFundCode.EditValue IsNot Nothing AndAlso Me.cmbFundCode.EditValue.ToString <> "%%" Then
            datBond = datBond.Where(Function(r) r.qFundCode = Me.cmbFundCode.EditValue.ToString).ToList
        End If
    End Sub

    ''' <summary>
    ''' Equity twin of filterBondResultsBasedOnSelection with the same rules, so a change to one
    ''' should be mirrored in the other.
    ''' </summary>
    Private Sub filterEquityResultsBasedOnSelection(ByRef datEqt As List(Of FendarenServiceRef.RS_OmgeoAdapter.DsProEqtFo.FoEqtPositionTrnRow))
        If Me.cmbStockCode.EditValue IsNot Nothing AndAlso Me.cmbStockCode.EditValue.ToString <> "%%" Then
            datEqt = datEqt.Where(Function(r) r.qStockCode = Me.cmbStockCode.EditValue.ToString).ToList
        ElseIf Not String.IsNullOrEmpty(Me.cmbStockCycle.SelectedText) Then
            LoadCmbCtrl(Me.cmbStockCode)
            datEqt = datEqt.Where(Function(r) Me.cmbStockCode.Properties.GetDataSourceRowByKeyValue(r.qStockCode) IsNot Nothing).ToList
        End If
        If Me.cmbFundCode.EditValue IsNot Nothing AndAlso Me.cmbFundCode.EditValue.ToString <> "%%" Then
            datEqt = datEqt.Where(Function(r) r.qFundCode = Me.cmbFundCode.EditValue.ToString).ToList
        End If
    End Sub

    ''' <summary>
    ''' Calls OmgeoService.IsSystemReady on every call and shows the yes or no indicator with Online
    ''' or Offline. It only reports the state; nothing else in this control is disabled when the
    ''' result is offline.
    ''' </summary>
    Public Sub CheckOmgeoSchedulerStatus()
        If FendarenServices.OmgeoService.IsSystemReady Then
            pbSystemStatus.Image = My.Resources.Fendaren_Indicator_Yes
            lblStatus.Text = "Online"
        Else
            pbSystemStatus.Image = My.Resources.Fendaren_Indicator_No
            lblStatus.Text = "Offline"
        End If

    End Sub

    ''' <summary>
    ''' Filters the status grid by the five checkboxes. It does nothing on other tabs, or when the
    ''' list for the chosen asset is empty. With all five checked it reloads through LoadTrades;
    ''' otherwise it filters the kept DTBond or DTEquity list without calling the service. Each box
    ''' covers fixed codes: Pending Amendment PA and PC; Cancelled C; Pending Confirmation RA, RB,
    ''' RC, RD, RN and RM; Sent M, M1, C1, C2 and D; Failed FN, FA and FC.
    ''' </summary>
    Private Sub chkValid_CheckedChanged(sender As Object, e As EventArgs) Handles chkCancelled.CheckedChanged,
        chkPendingConfirmation.CheckedChanged, chkPendingAmendment.CheckedChanged, chkSent.CheckedChanged, chkFailed.CheckedChanged

        Try

            If XtraTabStatus.SelectedTabPage.Name = "XtraTabPageStatus" Then
                If RgTradeType.SelectedIndex = 0 And DTBond.Count > 0 Then ' Bond
                    If chkPendingConfirmation.Checked = True AndAlso chkCancelled.Checked AndAlso chkPendingAmendment.Checked AndAlso chkSent.Checked AndAlso chkFailed.Checked Then
                        LoadTrades()
                    Else
                        ' A group whose box is unchecked stays an empty list and adds nothing to
                        ' the union.
                        Dim datPA As New List(Of FendarenServiceRef.RS_OmgeoAdapter.dsProBndFo.FoBndPositionTrnRow)
                        Dim datPC As New List(Of FendarenServiceRef.RS_OmgeoAdapter.dsProBndFo.FoBndPositionTrnRow)
                        Dim datRN_RA As New List(Of FendarenServiceRef.RS_OmgeoAdapter.dsProBndFo.FoBndPositionTrnRow)
                        Dim datFA_FN As New List(Of FendarenServiceRef.RS_OmgeoAdapter.dsProBndFo.FoBndPositionTrnRow)
                        Dim datF1 As New List(Of FendarenServiceRef.RS_OmgeoAdapter.dsProBndFo.FoBndPositionTrnRow)
                        If chkPendingAmendment.Checked = True Then
                            datPA = DTBond.Where(Function(r) r.OmgeoFlag = "PA" OrElse r.OmgeoFlag = "PC").ToList
                        End If
                        If chkCancelled.Checked = True Then
                            datPC = DTBond.Where(Function(r) r.OmgeoFlag = "C").ToList
                        End If

                        If chkPendingConfirmation.Checked = True Then
                            datRN_RA = DTBond.Where(Function(r) r.OmgeoFlag = "RA" OrElse r.OmgeoFlag = "RB" OrElse r.OmgeoFlag = "RC" OrElse r.OmgeoFlag = "RD" OrElse r.OmgeoFlag = "RN" OrElse r.OmgeoFlag = "RM").ToList
                        End If

                        If chkSent.Checked = True Then
                            datFA_FN = DTBond.Where(Function(r) r.OmgeoFlag = "M" OrElse r.OmgeoFlag = "M1" OrElse r.OmgeoFlag = "C1" OrElse r.OmgeoFlag = "C2" OrElse r.OmgeoFlag = "D").ToList
                        End If

                        If chkFailed.Checked = True Then
                            datF1 = DTBond.Where(Function(r) r.OmgeoFlag = "FN" OrElse r.OmgeoFlag = "FA" OrElse r.OmgeoFlag = "FC").ToList
                        End If

                        ' The groups share no flag code, so Union just joins them in group order.
                        ' Example: with only Cancelled and Failed checked, C rows come first, then
                        ' FN, FA and FC rows. DTBond itself is left unchanged, so the next
                        ' checkbox change still filters the full loaded list.
                        GridControlStatus.DataSource = datPA.Union(datPC).Union(datRN_RA).Union(datFA_FN).Union(datF1).ToList
                    End If

                ElseIf RgTradeType.SelectedIndex <> 0 Then

                    If DTEquity.Count > 0 Then
                        If chkPendingConfirmation.Checked = True AndAlso chkCancelled.Checked AndAlso chkPendingAmendment.Checked AndAlso chkSent.Checked AndAlso chkFailed.Checked Then
                            LoadTrades()

                        Else
                            Dim datPA As New List(Of FendarenServiceRef.RS_OmgeoAdapter.DsProEqtFo.FoEqtPositionTrnRow)
                            Dim datPC As New List(Of FendarenServiceRef.RS_OmgeoAdapter.DsProEqtFo.FoEqtPositionTrnRow)
                            Dim datRN_RA As New List(Of FendarenServiceRef.RS_OmgeoAdapter.DsProEqtFo.FoEqtPositionTrnRow)
                            Dim datFA_FN As New List(Of FendarenServiceRef.RS_OmgeoAdapter.DsProEqtFo.FoEqtPositionTrnRow)
                            Dim datF1 As New List(Of FendarenServiceRef.RS_OmgeoAdapter.DsProEqtFo.FoEqtPositionTrnRow)

                            If chkPendingAmendment.Checked = True Then
                                datPA = DTEquity.Where(Function(r) r.OmgeoFlag = "PA" OrElse r.OmgeoFlag = "PC").ToList
                            End If
                            If chkCancelled.Checked = True Then
                                datPC = DTEquity.Where(Function(r) r.OmgeoFlag = "C").ToList
                            End If

                            If chkPendingConfirmation.Checked = True Then
                                datRN_RA = DTEquity.Where(Function(r) r.OmgeoFlag = "RA" OrElse r.OmgeoFlag = "RB" OrElse r.OmgeoFlag = "RC" OrElse r.OmgeoFlag = "RD" OrElse r.OmgeoFlag = "RN" OrElse r.OmgeoFlag = "RM").ToList
                            End If

                            If chkSent.Checked = True Then
                                datFA_FN = DTEquity.Where(Function(r) r.OmgeoFlag = "M" OrElse r.OmgeoFlag = "M1" OrElse r.OmgeoFlag = "C1" OrElse r.OmgeoFlag = "C2" OrElse r.OmgeoFlag = "D").ToList
                            End If

                            If chkFailed.Checked = True Then
                                datF1 = DTEquity.Where(Function(r) r.OmgeoFlag = "FN" OrElse r.OmgeoFlag = "FA" OrElse r.OmgeoFlag = "FC").ToList
                            End If

                            ' Same union for equities. Rows whose flag belongs to no group drop
                            ' out whenever any box is unchecked.
                            GridControlStatus.DataSource = datPA.Union(datPC).Union(datRN_RA).Union(datFA_FN).Union(datF1).ToList
                        End If

                    End If
                End If
            End If
        Catch ex As Exception
            ' Closes any splash left open before the policy handles the error.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' All four views route display text through ModifyColumnText, so a flag shows the same caption
    ''' on every tab.
    ''' </summary>
    Private Sub GVStatus_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GVStatus.CustomColumnDisplayText
        ModifyColumnText(e)
    End Sub
    Private Sub GVTrades_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GVTrades.CustomColumnDisplayText
        ModifyColumnText(e)
    End Sub
    Private Sub GVAmend_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GVAmend.CustomColumnDisplayText
        ModifyColumnText(e)
    End Sub
    Private Sub gvCancel_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles gvCancel.CustomColumnDisplayText
        ModifyColumnText(e)
    End Sub

    ''' <summary>
    ''' Translates OmgeoFlag codes into captions for display only. The bound value stays the raw
    ''' code, which the filters and status checkboxes compare against, and codes not listed keep
    ''' their raw text. Some codes share a caption: RN and RM both read "Pending Response(New)", RA
    ''' and RB "(Amendment)", RC and RD "(Cancellation)". GVStatus_RowStyle matches these captions
    ''' by prefix, so renaming one can change its row colour.
    ''' </summary>
    Private Sub ModifyColumnText(e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs)

        If e.Column.FieldName = "OmgeoFlag" Then
            Select Case e.DisplayText
                Case "MF"
                    e.DisplayText = "New"
                Case "M"
                    e.DisplayText = "Sent"
                Case "PA"
                    e.DisplayText = "Pending Amendment"
                Case "PC"
                    e.DisplayText = "Pending Cancellation"
                Case "C"
                    e.DisplayText = "Cancelled"
                Case "RN"
                    e.DisplayText = "Pending Response(New)"
                Case "RM"
                    e.DisplayText = "Pending Response(New)"
                Case "RA"
                    e.DisplayText = "Pending Response(Amendment)"
                Case "RB"
                    e.DisplayText = "Pending Response(Amendment)"
                Case "RC"
                    e.DisplayText = "Pending Response(Cancellation)"
                Case "RD"
                    e.DisplayText = "Pending Response(Cancellation)"
                Case "FN"
                    e.DisplayText = "Failed (New)"
                Case "FA"
                    e.DisplayText = "Failed (Amendmend)"
                Case "FC"
                    e.DisplayText = "Failed (Cancel)"
                Case "M1"
                    e.DisplayText = "Sent (Matched)"
                Case "C1"
                    e.DisplayText = "Cancelled (CANCELED)"
                Case "C2"
                    e.DisplayText = "Cancelled (Cancel Agreed)"
                Case "D"
                    e.DisplayText = "Sent (DISQUALIFIED)"
            End Select
        End If
    End Sub

    ''' <summary>
    ''' A new cycle resets both combos to the "%%" all entry, so a stock picked under the old cycle
    ''' does not carry into a search under the new one. The next filter pass then narrows stocks
    ''' through the cycle lookup.
    ''' </summary>
    Private Sub cmbStockCycle_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbStockCycle.SelectedValueChanged
        Me.cmbStockCode.SelectedText = ""
        Me.cmbStockCode.EditValue = "%%"
        Me.cmbFundCode.SelectedText = ""
        Me.cmbFundCode.EditValue = "%%"
    End Sub

    ''' <summary>
    ''' Opens the stock mapping list modally. BtnSend_Click fetches the mappings again on each send,
    ''' so changes saved here apply to the next send.
    ''' </summary>
    Private Sub btnMapStock_Click(sender As Object, e As EventArgs) Handles btnMapStock.Click
        Try
            Dim Form As New FormCTMMapStockList
            Form.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the fund mapping list modally. Its changes likewise count from the next send, when
    ''' BtnSend_Click fetches the fund mapping table again.
    ''' </summary>
    Private Sub BtnMapFund_Click(sender As Object, e As EventArgs) Handles BtnMapFund.Click
        Try
            Dim Form As New FormCTMMapFundList
            Form.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
