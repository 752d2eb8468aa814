' Implements the Next and page-change handlers of a wizard that loads bond transactions, lets the
' user pick one (or tick settlements), and prepares a status grid for editing or reversing them.
' NextClick on the criteria page queries the service and fills DTTran, and in settlement-only mode
' also fills DTSett and nests it under the transactions. SelectedPageChanging gates every page
' move on bValidated, which these handlers set only in NextClick. It loads DTRelatedTrn for the
' focused row or reroutes the settlement-only flow, and sets the row filter that
' SelectedPageChanged later reads when it builds the status table. The handlers share state
' through form fields: DTTran, DTSett, DTRelatedTrn, irowSelected, g_bSettOnly and sSelection.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraWizard
Imports FendarenCommonLib.ExceptionHandling
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarBond
Imports FendarenServiceRef.RS_RadarBond.DsProGenBo

Partial Public Class FormEditReversalWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Only the criteria page does work here; for PgStatus the Case is empty, and any other page
    ''' falls through the Select untouched.
    ''' </summary>
    Private Sub WizardEditReversalTran_NextClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardEditReversalTran.NextClick
        Try
            Dim sPageName As String = CType(e, WizardPageEventArgs).Page.Name
            Select Case sPageName
                Case "PgTrnCriteria"
                    ' Stored so SelectedPageChanging can later send the settlement-only flow
                    ' straight to the status page instead of the related-transaction page.
                    g_bSettOnly = Me.chkSettOnly.Checked

                    dvpByFund.Validate()
                    dvpByStock.Validate()
                    dvpByTradeDt.Validate()
                    dvpbyTrnMethod.Validate()

                    ' Uses Or, not OrElse, so all four inputs are read. If any is empty,
                    ' bValidated stays False and SelectedPageChanging cancels the move off this
                    ' page.
                    If (CmbProduct.EditValue = "") Or (CmbStep2Action.EditValue = "") Or cmbOptions.EditValue = "" Or dtpTradeDate.Text = "" Then
                        bValidated = False
                        Exit Sub
                    End If

                    bValidated = True
                    ' The option index chooses the service filter: 0 filters by fund, 1 by stock
                    ' and 2 by transaction mode, with the unused arguments passed as Nothing.
                    ' Product and trade date are always sent. Any other index exits with
                    ' bValidated already True and DTTran left as it was.
                    Select Case cmbOptions.SelectedIndex
                        Case 0
                            DTTran = FendarenServices.RadarBondService.GetTrnbyFundStockTradeDTProdType(CmbStep3Fund.EditValue, Nothing, CmbProduct.EditValue, Nothing, dtpTradeDate.DateTime)
                        Case 1
                            DTTran = FendarenServices.RadarBondService.GetTrnbyFundStockTradeDTProdType(Nothing, CmbStep3Stock.EditValue, CmbProduct.EditValue, Nothing, dtpTradeDate.DateTime)
                        Case 2
                            DTTran = FendarenServices.RadarBondService.GetTrnbyFundStockTradeDTProdType(Nothing, Nothing, CmbProduct.EditValue, cmbTrnMode.EditValue, dtpTradeDate.DateTime)
                        Case Else
                            Exit Sub
                    End Select

                    ' Action index 0 keeps only rows whose expenses equal the sum of their parts.
                    ' For example, VAT 10, brokerage 50 and stamp duty 5 keep a row only if
                    ' TranExpenses is 65.
                    If CmbStep2Action.SelectedIndex = 0 Then
                        DTTran.DefaultView.RowFilter = "TranExpenses = (VAT + BrokerageFee + StampDuty) "
                    End If

                    ' In the normal flow a single transaction is chosen by focusing a grid row, so
                    ' focus highlighting is on. In settlement-only mode the choice is made with
                    ' the Rselect check column instead.
                    If Not chkSettOnly.Checked Then
                        gcTransaction.DataSource = DTTran.DefaultView
                        gvTransaction.OptionsSelection.EnableAppearanceFocusedRow = True
                        gvTransaction.OptionsSelection.EnableAppearanceFocusedCell = True
                    Else
                        DTSett = FendarenServices.RadarBondService.GetSettlement4Reversal(dtpTradeDate.DateTime, CmbStep3Fund.EditValue) 'required to refine this query
                        ' Each row is initialised to False so the later filter "Rselect = True"
                        ' returns only the settlements the user ticked.
                        DTSett.Columns.Add("Rselect", GetType(Boolean))
                        For i = 0 To DTSett.Rows.Count - 1
                            DTSett(i)("Rselect") = False
                        Next
                        Dim ds As New DataSet
                        ds.Tables.Add(DTTran)
                        ds.Tables.Add(DTSett)

                        Dim dcParentGroupID1 As DataColumn = ds.Tables(0).Columns("SettleID")
                        Dim dcParentTrxID As DataColumn = ds.Tables(0).Columns("qEventTrxID")
                        Dim dcChildGroupID1 As DataColumn = ds.Tables(1).Columns("qSettleID")

                        ' The parent key is the pair of qEventTrxID and SettleID. The relation
                        ' passes False for createConstraints, so no unique or foreign-key
                        ' constraint is added: a settlement whose qSettleID matches no transaction
                        ' is still accepted.
                        ds.Tables(0).PrimaryKey = {dcParentTrxID, dcParentGroupID1}
                        ds.Relations.Add("Settlement", dcParentGroupID1, dcChildGroupID1, False)

                        gcTransaction.DataSource = ds.Tables(0)
                        gvTransaction.OptionsSelection.EnableAppearanceFocusedRow = False
                        gvTransaction.OptionsSelection.EnableAppearanceFocusedCell = False

                        ' The level-tree node name matches the relation name "Settlement", which
                        ' makes the grid show gvSettlementRev as the detail view. The Nothing
                        ' check stops a second node being added when the page is left and
                        ' revisited.
                        If gcTransaction.LevelTree.Nodes("Settlement") Is Nothing Then
                            gcTransaction.LevelTree.Nodes.Add("Settlement", gvSettlementRev)
                        End If
                    End If
                    gvTransaction.BestFitColumns()
                Case "PgStatus"
            End Select


        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown; a bare Throw keeps the
            ' original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds the status grid on arrival at PgStatus, but only in the normal flow where gcStatus
    ''' uses gvStatus. The settlement-only flow fills gcStatus in SelectedPageChanging instead.
    ''' </summary>
    Private Sub WizardEditReversalTran_SelectedPageChanged(sender As Object, e As WizardPageChangedEventArgs) Handles WizardEditReversalTran.SelectedPageChanged
        Dim dtbGrid As New DataTable
        Select Case CType(e, WizardPageEventArgs).Page.Name
            Case "PgStatus"
                If gcStatus.MainView Is gvStatus Then
                    PgStatus.DescriptionText = "Please wait while the transactions is being process"
                    PgStatus.Text = "Proccessing status"
                    ' The Clone result is replaced at once by ToTable. ToTable honours the
                    ' RowFilter set in SelectedPageChanging ("" for all rows, "Selection = True"
                    ' for the chosen row), so the copy holds only the rows to process.
                    dtbGrid = DTRelatedTrn.Clone
                    dtbGrid = DTRelatedTrn.DefaultView.ToTable()

                    ' Each copied row starts with Status 0 and a reversal date defaulted to its
                    ' accounting date. These changes go to the copy only and do not touch
                    ' DTRelatedTrn.
                    Dim rowStatus As New DataColumn("Status", GetType(Double))
                    dtbGrid.Columns.Add(rowStatus)
                    For i = 0 To dtbGrid.Rows.Count - 1
                        dtbGrid(i)("Status") = 0
                        dtbGrid(i)("RevDate") = dtbGrid(i)("AccDate")
                    Next

                    gcStatus.DataSource = dtbGrid

                End If


        End Select
    End Sub

    ''' <summary>
    ''' Validates and prepares each page move. Setting e.Cancel keeps the wizard on its current
    ''' page, and assigning e.Page redirects the move to another page.
    ''' </summary>
    Private Sub WizardEditReversalTran_SelectedPageChanging(sender As Object, e As WizardPageChangingEventArgs) Handles WizardEditReversalTran.SelectedPageChanging

        Try
            Dim dtbSDF As New FendarenServiceRef.RS_SDFBond.dsSDFBond.aaBndSecurityPdfDataTable
            If bValidated = False Then
                e.Cancel = True
                Exit Sub
            End If

            Dim pName As String = e.Page.Name
            Select Case pName
                Case "PgTrnSelection"
                    Dim strState As String = ""
                    ' An sSelection that starts with "E" gives edit wording; any other value gives
                    ' reverse wording.
                    If sSelection.StartsWith("E") Then
                        strState = MainMdl.MYLanguage.Str_Edit
                    Else
                        strState = MainMdl.MYLanguage.Stt_Reverse
                    End If
                    ' Both tables are checked with And, so the move is blocked only when neither
                    ' has rows.
                    If DTTran.Rows.Count < 1 And DTSett.Rows.Count < 1 Then
                        MsgBox(MainMdl.MYLanguage.Str_NoRecordFound, MsgBoxStyle.Information, MainMdl.MYLanguage.Str_NoRecord)
                        e.Cancel = True
                        Exit Sub
                    End If
                    If e.Direction = Direction.Forward Then
                        PgTrnSelection.DescriptionText = $"{MainMdl.MYLanguage.Hdr_TransactionSelectionDesc} {strState}"
                    End If
                Case "PgRelatedTrn"
                    If Not g_bSettOnly Then
                        If e.Direction = Direction.Forward Then
                            ' A row must be focused and irowSelected must be non-negative.
                            ' irowSelected keeps its last value even when focus moves to row
                            ' handle -1.
                            If gvTransaction.GetFocusedRow() Is Nothing Or irowSelected < 0 Then
                                MsgBox(MainMdl.MYLanguage.Str_SelectRecordtoProceed, MsgBoxStyle.Information, MainMdl.MYLanguage.Str_BndHoldingNilTitle)
                                e.Cancel = True
                                Exit Sub
                            End If
                            gcStatus.MainView = gvStatus
                            btnRun.Visible = True
                            Dim MasterBuyID As String = gvTransaction.GetRowCellValue(irowSelected, "MasterBuyID").ToString

                            ' Related transactions share the selected row's MasterBuyID and are
                            ' fetched for that row's AccDate.
                            DTRelatedTrn = FendarenServices.RadarBondService.GetTrnbyMstBuyIDAccDate(MasterBuyID, gvTransaction.GetRowCellValue(irowSelected, "AccDate"))

                            Dim dtbSecurity = FendarenServices.SDFBondService.GetBndSecurityByStockCode(gvTransaction.GetRowCellValue(irowSelected, "qStockCode"))

                            ' Five computed columns are added. They are filled below, where each
                            ' coupon date D gets a window from D minus 30 days to D plus 30 days.
                            Dim columnLCDMin As New DataColumn("LCDMin", GetType(Date))
                            DTRelatedTrn.Columns.Add(columnLCDMin)

                            Dim columnLCDMax As New DataColumn("LCDMax", GetType(Date))
                            DTRelatedTrn.Columns.Add(columnLCDMax)

                            Dim columnNCDMin As New DataColumn("NCDMin", GetType(Date))
                            DTRelatedTrn.Columns.Add(columnNCDMin)

                            Dim columnNCDMax As New DataColumn("NCDMax", GetType(Date))
                            DTRelatedTrn.Columns.Add(columnNCDMax)

                            Dim columnAI As New DataColumn("AccrInt", GetType(Double))
                            DTRelatedTrn.Columns.Add(columnAI)

                            For i = 0 To DTRelatedTrn.Rows.Count - 1
                                DTRelatedTrn(i)("LCDMin") = DateAdd(DateInterval.Day, -30, DTRelatedTrn(i).LCD)
                                DTRelatedTrn(i)("LCDMax") = DateAdd(DateInterval.Day, 30, DTRelatedTrn(i).LCD)
                                DTRelatedTrn(i)("NCDMin") = DateAdd(DateInterval.Day, -30, DTRelatedTrn(i).NCD)
                                DTRelatedTrn(i)("NCDMax") = DateAdd(DateInterval.Day, 30, DTRelatedTrn(i).NCD)
                                ' Amounts are stored as absolute values. AccrInt is the absolute
                                ' sum of income and pre-acquisition interest, so -120 and -30 give
                                ' 150.
                                DTRelatedTrn(i)("UnitFaceValue") = Math.Abs(DTRelatedTrn(i)("UnitFaceValue"))
                                DTRelatedTrn(i)("CostSC") = Math.Abs(DTRelatedTrn(i)("CostSC"))
                                DTRelatedTrn(i)("SCNetProceed") = Math.Abs(DTRelatedTrn(i)("SCNetProceed"))
                                DTRelatedTrn(i)("TranExpenses") = Math.Abs(DTRelatedTrn(i)("TranExpenses"))
                                DTRelatedTrn(i)("AccrInt") = Math.Abs(DTRelatedTrn(i)("TranIncome") + DTRelatedTrn(i)("TranPreAcq"))
                                ' For transaction codes ending in S or M (checked upper-cased),
                                ' TranYTM is replaced by SellYTM.
                                If DTRelatedTrn(i)("qTrnCode").ToString.ToUpper.EndsWith("S") Or DTRelatedTrn(i)("qTrnCode").ToString.ToUpper.EndsWith("M") Then
                                    DTRelatedTrn(i)("TranYTM") = DTRelatedTrn(i)("SellYTM")
                                End If
                            Next

                            gcRelatedTrnEdit.DataSource = DTRelatedTrn
                            gvRelatedTrnEdit.BestFitColumns()
                            ' Selection is added after the table is bound to the grid. It marks
                            ' True only the row whose qEventTrxID matches the chosen transaction,
                            ' and PgStatus filters on it when the user does not choose all rows.
                            Dim c As New DataColumn("Selection", GetType(Boolean))
                            DTRelatedTrn.Columns.Add(c)

                            For i = 0 To DTRelatedTrn.Rows.Count - 1
                                If DTRelatedTrn(i)("qEventTrxID") = gvTransaction.GetRowCellValue(irowSelected, "qEventTrxID") Then
                                    DTRelatedTrn(i)("Selection") = True
                                Else
                                    DTRelatedTrn(i)("Selection") = False
                                End If
                            Next

                            ' The first radio option's text follows the same edit-or-reverse
                            ' choice made from sSelection.
                            If sSelection.StartsWith("E") Then
                                lblRelatedTrn.Text = String.Format(MainMdl.MYLanguage.Str_RelatedTransContent, MainMdl.MYLanguage.Str_Edit)
                                Me.rgpSelection.Properties.Items(0).Description = MainMdl.MYLanguage.Str_RelatedTrnsEditAll
                            Else
                                lblRelatedTrn.Text = String.Format(MainMdl.MYLanguage.Str_RelatedTransContent, MainMdl.MYLanguage.Stt_Reverse)
                                Me.rgpSelection.Properties.Items(0).Description = MainMdl.MYLanguage.Str_RelatedTrnsReverseAll
                            End If
                        End If
                    Else
                        ' The settlement-only flow skips PgRelatedTrn in both directions: going
                        ' back lands on PgTrnSelection, and going forward lands on PgStatus with
                        ' the settlement status view.
                        If e.Direction = Direction.Backward Then
                            e.Page = PgTrnSelection
                        Else
                            e.Page = PgStatus
                            PgStatus.DescriptionText = "Please select the date you wish to reverse then click next"
                            PgStatus.Text = "Select reversal date"
                            gcStatus.MainView = gvSettStatus

                            ' The filter stays on DTSett's DefaultView after this step. ToTable
                            ' gives a separate copy holding only the ticked settlements, and if
                            ' none are ticked the move is cancelled.
                            DTSett.DefaultView.RowFilter = "Rselect = True"
                            Dim dtbSettPg As DataTable = DTSett.DefaultView.ToTable
                            If dtbSettPg.Rows.Count < 1 Then
                                MsgBox(MainMdl.MYLanguage.Str_SettReverseSelect, MsgBoxStyle.Information, MainMdl.MYLanguage.Str_BndHoldingNilTitle)
                                e.Cancel = True
                                Exit Sub
                            End If


                            For i = 0 To dtbSettPg.Rows.Count - 1
                                ' Reversal dates start equal to the accounting date in the copy;
                                ' the user then edits them on the status page.
                                dtbSettPg(i)("RevDate") = dtbSettPg(i)("AccDate")
                            Next

                            gcStatus.DataSource = dtbSettPg
                            gvSettStatus.BestFitColumns()


                            ' btnRun is hidden in this flow but made visible in the normal
                            ' related-transaction flow.
                            btnRun.Visible = False
                        End If
                    End If
                ' Runs when leaving PgStatus forward. The confirmation text and the DTRelatedTrn
                ' filter are both chosen from the same radio selection.
                Case "PgStatus"
                    If e.Direction = Direction.Forward Then
                        btnRun.Enabled = True

                        Dim strConfirmation As String
                        If sSelection.StartsWith("E") Then
                            strConfirmation = MainMdl.MYLanguage.Str_ConfirmEdit
                        Else
                            strConfirmation = MainMdl.MYLanguage.Str_ConfirmReverse
                        End If

                        ' Index 0 clears the filter so every related transaction is processed; any
                        ' other index keeps only the row marked Selection = True.
                        If rgpSelection.SelectedIndex = 0 Then
                            strConfirmation += MainMdl.MYLanguage.Str_AllBndTransaction
                            DTRelatedTrn.DefaultView.RowFilter = ""
                        Else
                            strConfirmation += MainMdl.MYLanguage.Str_SelectedBndTrans
                            DTRelatedTrn.DefaultView.RowFilter = "Selection = True"
                        End If

                        ' Choosing Cancel keeps the wizard on PgStatus; the filter set above stays
                        ' in place either way.
                        If MsgBox(strConfirmation, MsgBoxStyle.OkCancel, MainMdl.MYLanguage.Str_Confirmation) = MsgBoxResult.Cancel Then
                            e.Cancel = True
                        End If
                    End If
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvTransaction_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvTransaction.CellValueChanged

    End Sub

    ''' <summary>
    ''' Both the transaction view and the settlement detail view write their focused handle into
    ''' irowSelected. Handle -1 is ignored so the previous selection is kept.
    ''' </summary>
    Private Sub gvTransaction_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles gvTransaction.FocusedRowChanged, gvSettlementRev.FocusedRowChanged
        Try
            If e.FocusedRowHandle <> -1 Then
                irowSelected = e.FocusedRowHandle
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
