' Hosts the SBL billing events screen, where the mode combo switches between reversing generated
' transactions (0), generating a month's billing (1) and a reversal view (2). Search calls
' LoadBillingTrn, which fetches rows for the accounting date and agent (plus security in mode 0),
' adds client-side Select and Status columns, and binds the grid. Save then either generates
' billing or reverses every ticked row through the services, after which Init resets the screen to
' mode 0 and it reloads. The grid paints the Select column itself, so rows with CshRollOverFlag 2
' show a disabled box and cannot be edited. Agent and security look-ups load their lists on
' demand, and only unfiltered lists get an ALL row.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenControls
Imports FendarenServiceRef
Public Class UcRSBLBillingEvents
    Inherits XtraUserControl
    ''' <summary>
    ''' Single off-screen CheckEdit reused by DrawCheckBox for every Select cell; CustomDrawCell
    ''' flips its Enabled before each paint, so its state reflects only the last cell drawn.
    ''' </summary>
    Dim edit As New DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Table bound in mode 0; chkSelectAll indexes into it, so it must be the table the grid is
    ''' showing when Select All is used. Mode-1 loads use a local table and leave this one
    ''' unchanged.
    ''' </summary>
    Dim DTTrn As New RS_Transaction.dsProLenBo.v_BoAAAPositionTrnXtraDataTable
    ''' <summary>
    ''' Kind of data last loaded (0 generated transactions, 1 billing amounts), set by
    ''' LoadBillingTrn and passed to the drill-down form.
    ''' </summary>
    Dim iMode As Integer
    ''' <summary>
    ''' Init runs before ApplyUI, so ApplyUI's localized caption replaces the literal "Save" that
    ''' Init sets; both look-up combos share one pair of handlers, which tell them apart by control
    ''' name.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Init()
        ApplyUI()
        AddHandler Me.cmbSecCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler Me.cmbAgency.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler Me.cmbSecCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler Me.cmbAgency.ButtonPressed, AddressOf comboControl_ButtonPressed
    End Sub

    ''' <summary>
    ''' Only enables the inputs each mode uses and switches the grid view; it does not reload, so
    ''' the grid keeps the previous rows until the next search.
    ''' </summary>
    Private Sub CmbMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbMode.SelectedIndexChanged
        Try
            Select Case CmbMode.SelectedIndex
                ' Mode 0 reverses existing transactions, so the settlement date and remarks used
                ' only by generation are locked and the reversal date is open.
                Case 0
                    Me.gcBillingTran.MainView = Me.GridView1
                    Me.btnSave.Enabled = True
                    Me.cmbAgency.Enabled = True
                    Me.cmbSecCode.Enabled = True
                    Me.dtpSettDate.Enabled = False
                    Me.lstRemarks.Enabled = False
                    Me.dtpReverseDate.Enabled = True
                    Me.btnSave.Text = MainMdl.MYLanguage.Btn_ReverseS
                    Me.chkSelectAll.Enabled = True
                ' Generation passes "%%" as the stock in btnSave, so the security filter is locked
                ' here, and Select All is off.
                Case 1

                    Me.gcBillingTran.MainView = Me.GridView1
                    Me.btnSave.Enabled = True
                    Me.cmbAgency.Enabled = True
                    Me.cmbSecCode.Enabled = False
                    Me.dtpSettDate.Enabled = True
                    Me.lstRemarks.Enabled = True
                    Me.dtpReverseDate.Enabled = False
                    Me.btnSave.Text = MainMdl.MYLanguage.Btn_Generate
                    Me.chkSelectAll.Enabled = False

                ' Switches to the reversal grid view and leaves the dates, remarks and Select All
                ' as the previous mode set them.
                Case 2
                    Me.gcBillingTran.MainView = Me.GridViewReversal
                    Me.btnSave.Enabled = True
                    Me.cmbAgency.Enabled = True
                    Me.cmbSecCode.Enabled = True
                    Me.btnSave.Text = MainMdl.MYLanguage.Btn_Save
            End Select
        Catch ex As Exception
            ' HandleException returns True when the policy wants the exception rethrown; otherwise
            ' it counts as handled and the UI carries on.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadBillingTrn()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' Save needs a prior search; with nothing bound there is nothing to generate or
            ' reverse.
            If IsNothing(gcBillingTran.DataSource) Then
                Exit Sub
            End If
            ' An empty agent and the look-up's ALL row both become "%%", so either one selects
            ' every agent. IIf evaluates both branches before choosing.
            Dim sCPCode As String = IIf(cmbAgency.EditValue = "", "%%", cmbAgency.EditValue)
            sCPCode = IIf(sCPCode = "ALL", "%%", sCPCode)
            Select Case CmbMode.SelectedIndex
                Case 1
                    ' The prompt names the month of the accounting date, e.g. an accounting date
                    ' in March shows "March"; the agent shown is the raw combo value, or "ALL
                    ' Agents" when it is empty.
                    If MsgBox("Are you Sure to generate SBL Billing for the month of" & " " & dtpAccDate.DateTime.ToString("MMMM") & " for " & IIf(cmbAgency.EditValue = "", "ALL Agents", cmbAgency.EditValue).ToString & "?", MsgBoxStyle.OkCancel, "Confirmation") = MsgBoxResult.Ok Then

                        FendarenServices.ProcessingService.GenerateSBLBillingArchiveMst("%%", sCPCode, dtpAccDate.DateTime, dtpSettDate.DateTime, dtpAccDate.DateTime, lstRemarks.Text)
                        DevExpress.XtraEditors.XtraMessageBox.Show("All SBL Billing Generated", MainMdl.MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' The grid is cleared whether or not the user confirmed; Init and the reload
                    ' below then rebuild it in mode 0.
                    gcBillingTran.DataSource = Nothing
                ' Modes 0 and 2 both reverse. Each row whose Select cell is True is reversed on
                ' the reversal date, and then its billing status is set to 0 for the same stock,
                ' agent, accounting date and master ID, one row at a time.
                Case Else

                    If MsgBox("Are you sure to reverse the selected transactions?", MsgBoxStyle.OkCancel, "Reverse Confirmation") = MsgBoxResult.Ok Then
                        Dim dt As New DataTable
                        ' Treats the bound source as a DataTable, which is what LoadBillingTrn
                        ' binds.
                        dt = gcBillingTran.DataSource
                        For i = 0 To dt.Rows.Count - 1
                            If dt(i).Item("Select") Then


                                FendarenServices.RadarPortFolioService.TranReverse(dt(i).Item("qEventTrxID"), dtpReverseDate.DateTime, Nothing)
                                FendarenServices.TransactionService.UpdateSBLBillingStatus(0, dt(i).Item("qStockCode"), dt(i).Item("qCPCode"), dt(i).Item("AccDate"), dt(i).Item("qMasterID"))
                                ' Progress counts all rows, ticked or not: with 4 rows, finishing
                                ' index 1 reports (1+1)/4*100 = 50.
                                FormWait.UpdateProgressBar(dt(i).Item("qEventTrxID") & " Reversed.", CDbl((i + 1) / dt.Rows.Count * 100), False)
                            End If
                        Next

                        ' The 100 update marks completion even when the last rows were unticked
                        ' and never reported.
                        FormWait.UpdateProgressBar("Done.", 100, False)
                        FormWait.UpdateProgressBar("Done.", -1, False)
                        MsgBox("Done", MsgBoxStyle.OkOnly, "Reversal Done")
                    End If
            End Select
            ' Init switches back to mode 0 and the business date, so the reload shows generated
            ' transactions rather than the filters the user had.
            Init()

            LoadBillingTrn()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        Try
            ' Status values come from the LoadBillingTrn defaults: Pending for billing rows and
            ' Done for generated rows. Anything else, such as Billed, gets LavenderBlush.
            If e.Column.FieldName = "Status" Then
                Select Case e.CellValue
                    Case "Pending"
                        e.Appearance.BackColor = System.Drawing.Color.OrangeRed
                    Case "Done"
                        e.Appearance.BackColor = System.Drawing.Color.LightGreen
                    Case Else
                        e.Appearance.BackColor = System.Drawing.Color.LavenderBlush
                End Select
            End If
            ' The Select cell is painted by hand so that rows with CshRollOverFlag 2 look
            ' disabled; setting Handled stops the grid's default painting of that cell.
            If e.Column.FieldName = "Select" Then
                Dim state As DevExpress.Utils.Drawing.ObjectState
                Dim bEditable As Boolean
                If GridView1.GetRowCellValue(e.RowHandle, "CshRollOverFlag") = 2 Then
                    edit.Enabled = False
                    state = DevExpress.Utils.Drawing.ObjectState.Disabled
                    bEditable = False
                Else
                    edit.Enabled = True
                    state = DevExpress.Utils.Drawing.ObjectState.Normal
                    bEditable = True
                End If
                DrawCheckBox(e.Graphics, e.Bounds, Convert.ToBoolean(e.CellValue), state, bEditable)
                e.Handled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub GridView1_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle
        Try
            ' Ticked rows are highlighted yellow; late binding on sender reads the cell through
            ' whichever view raised the event.
            If sender.GetRowCellValue(e.RowHandle, "Select") Then
                e.Appearance.BackColor = Color.Yellow
            Else
                e.Appearance.BackColor = Color.White
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridView1_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridView1.ShowingEditor
        Try
            ' The flag converts to Boolean, so any nonzero CshRollOverFlag cancels editing on the
            ' focused row and 0 allows it; this blocks every column of that row, not just Select.
            e.Cancel = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "CshRollOverFlag")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Paints one check box into the cell rectangle by borrowing the shared CheckEdit's view info
    ''' and painter, so no real editor is created per cell. CalcViewInfo runs after State, Editable
    ''' and Bounds are set because it lays out the glyph from them, and the GraphicsCache wrapping
    ''' the cell's Graphics is disposed right after drawing.
    ''' </summary>
    Protected Sub DrawCheckBox(ByVal g As System.Drawing.Graphics, ByVal r As System.Drawing.Rectangle, ByVal Checked As Boolean, state As DevExpress.Utils.Drawing.ObjectState, bEditable As Boolean)
        Try
            Dim info As DevExpress.XtraEditors.ViewInfo.CheckEditViewInfo
            Dim painter As DevExpress.XtraEditors.Drawing.CheckEditPainter
            Dim args As DevExpress.XtraEditors.Drawing.ControlGraphicsInfoArgs
            edit.EditValue = Checked
            edit.Text = ""
            info = TryCast(edit.Properties.CreateViewInfo(), DevExpress.XtraEditors.ViewInfo.CheckEditViewInfo)
            painter = TryCast(edit.Properties.CreatePainter(), DevExpress.XtraEditors.Drawing.CheckEditPainter)
            info.State = state
            info.Editable = bEditable
            info.Bounds = r
            info.CalcViewInfo(g)
            args = New DevExpress.XtraEditors.Drawing.ControlGraphicsInfoArgs(info, New DevExpress.Utils.Drawing.GraphicsCache(g), r)
            painter.Draw(args)
            args.Cache.Dispose()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Ticks or unticks only the rows currently visible in GridView1, writing straight into DTTrn
    ''' so the grid and btnSave see the change.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckedChanged

        Try
            Dim dRowEdit As Int32
            Dim itotal As Integer = GridView1.RowCount - 1

            For irow = 0 To itotal
                ' Row handles follow the grid's sorting and filtering, and converting to the
                ' data-source index makes the write hit the row the user sees. For example,
                ' visible row 0 may be table row 5 after a sort.
                dRowEdit = GridView1.ViewRowHandleToDataSourceIndex(irow)
                ' Rows flagged 2 are never ticked; Checked becomes True and Unchecked becomes
                ' False.
                If Not DTTrn(dRowEdit)("CshRollOverFlag") = 2 Then DTTrn(dRowEdit)("Select") = chkSelectAll.CheckState

            Next

            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Writes the grid's current view to the chosen file in XLS format.
    ''' </summary>
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click

        SaveFile.ShowDialog()
        SaveFile.OverwritePrompt = True
        SaveFile.AddExtension = True

        gcBillingTran.ExportToXls(SaveFile.FileName)
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Try
            Dim frm As New FormSBLBillingTrans
            frm.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub gcBillingTran_DoubleClick(sender As Object, e As EventArgs) Handles gcBillingTran.DoubleClick
        LoadBillingDetail()
    End Sub

    ''' <summary>
    ''' Collects the focused row's keys and amounts and builds the drill-down form from them.
    ''' </summary>
    Public Sub LoadBillingDetail()
        Try
            Dim sCPCode As String = GridView1.GetFocusedRowCellValue("qCPCode").ToString
            Dim sStockCode As String = GridView1.GetFocusedRowCellValue("qStockCode").ToString
            Dim dMonthEndDate As Date = GridView1.GetFocusedRowCellValue("MonthEndDate")
            Dim dbAmt As Double = GridView1.GetFocusedRowCellValue("BillingAmt")
            ' A zero BillingAmt falls back to SCNetProceed.
            If dbAmt = 0 Then dbAmt = GridView1.GetFocusedRowCellValue("SCNetProceed")

            Dim dbCommAmt As Double = GridView1.GetFocusedRowCellValue("TranExpenses")
            ' With no recorded expenses, commission is the amount times the agent's qRank, rounded
            ' to cents away from zero: 1000.50 × 0.0125 = 12.50625 becomes 12.51.
            If dbCommAmt = 0 Then
                Dim dbRank As Double = FendarenServices.UtilityService.GetDesc("qRank", "aaAAACounterPartySdf", "qCPCode", sCPCode, "")
                dbCommAmt = Math.Round(dbAmt * dbRank, 2, MidpointRounding.AwayFromZero)
            End If

            Dim frmBillDrill As New FormSBLBillingDrill(sStockCode, sCPCode, dMonthEndDate, iMode, dbAmt, dbCommAmt)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Resets the filters, sets every date to the current business date and returns to mode 0.
    ''' Setting SelectedIndex fires CmbMode_SelectedIndexChanged only when the index actually
    ''' changes, so the mode-0 control states are reapplied only then.
    ''' </summary>
    Private Sub Init()

        Me.dtpAccDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        Me.cmbAgency.EditValue = ""
        Me.cmbSecCode.EditValue = ""
        Me.btnSave.Text = "Save"
        Me.btnSave.Enabled = True
        Me.dtpAccDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        Me.dtpReverseDate.DateTime = dtpAccDate.DateTime
        Me.dtpSettDate.DateTime = dtpAccDate.DateTime
        CmbMode.SelectedIndex = 0
        Me.chkSelectAll.Checked = False
        Me.gcBillingTran.DataSource = Nothing
    End Sub
    ''' <summary>
    ''' Applies the localized captions from MainMdl.MYLanguage to the labels, the buttons and the
    ''' columns of both grid views.
    ''' </summary>
    Private Sub ApplyUI()
        Me.LblMode.Text = MainMdl.MYLanguage.Lbl_Mode
        Me.LblAgency.Text = MainMdl.MYLanguage.Lbl_Agency
        Me.lblSecCode.Text = MainMdl.MYLanguage.Lbl_SecCode
        Me.LblAccountingDate.Text = MainMdl.MYLanguage.Lbl_AccountingDate
        Me.LblRemarks.Text = MainMdl.MYLanguage.Lbl_Remarks
        Me.LblSettDate.Text = MainMdl.MYLanguage.Lbl_SettleDate
        Me.LblRevDate.Text = MainMdl.MYLanguage.Lbl_ReversalDate
        Me.btnNew.Text = MainMdl.MYLanguage.Btn_New
        Me.BtnSearch.Text = MainMdl.MYLanguage.Btn_Enquiry
        Me.btnSave.Text = MainMdl.MYLanguage.Btn_ReverseS
        Me.btnExport.Text = MainMdl.MYLanguage.Btn_Export
        Me.gccMaturityDate.Caption = MainMdl.MYLanguage.Col_MaturityDate
        Me.gccCPCode.Caption = MainMdl.MYLanguage.Col_Agent
        Me.gccFundCode.Caption = MainMdl.MYLanguage.Col_FundCode
        Me.gccStockCode.Caption = MainMdl.MYLanguage.Col_StockCode
        Me.gccMasterID.Caption = MainMdl.MYLanguage.Col_MasterID
        Me.GcStatus.Caption = MainMdl.MYLanguage.Col_Status
        Me.gccMonthEndDate.Caption = MainMdl.MYLanguage.Col_BillStatementDate
        Me.gccSCProceed.Caption = MainMdl.MYLanguage.Col_BillingAmount
        Me.GcRAccDate.Caption = MainMdl.MYLanguage.Col_AccDate
        Me.GcREventTrxID.Caption = MainMdl.MYLanguage.Col_TranID
        Me.GcRNetProceed.Caption = MainMdl.MYLanguage.Col_BillingAmount
        Me.GcRRevDate.Caption = MainMdl.MYLanguage.Col_ReversalDate
        Me.gcCPCode.Caption = MainMdl.MYLanguage.Col_Agent
        Me.GcRFund.Caption = MainMdl.MYLanguage.Col_FundCode
        Me.GcRSelectReverse.Caption = MainMdl.MYLanguage.Col_Select
        Me.GcRStock.Caption = MainMdl.MYLanguage.Col_StockCode
        Me.gcAccDate.Caption = MainMdl.MYLanguage.Col_AccDate
        Me.gccBillingAmt.Caption = MainMdl.MYLanguage.Col_BillingAmount
        Me.chkSelectAll.Text = MainMdl.MYLanguage.Str_SelectAll
        Me.GroupControlBillingInfo.Text = MainMdl.MYLanguage.Str_BillingInfo
    End Sub

    ''' <summary>
    ''' The ellipsis button reloads the full list, which includes the ALL row, then opens the popup.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCmbCtrl(sender)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Typed text that is not in the list reloads the look-up filtered by that text, without the
    ''' ALL row, and reopens the popup.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)

        Try
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the look-up query by the control's Name and leaves any other control untouched. The
    ''' pipe-separated field, header and width lists pair up entry by entry and go to SetCMB
    ''' together with the table.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Try
            Dim sfieldname As String
            Dim sHeader As String
            Dim sWidth As String
            Dim DTLookUp As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            Dim DRLookUp As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow

            Select Case v_ObjCtrl.Name
                Case "cmbSecCode"
                    sfieldname = "qStockCode|StockName"
                    sHeader = "Security Code|Security Name"
                    sWidth = "100|250"
                    ' Securities exclude product type CSH, and v_skey narrows the list when typed
                    ' text is given.
                    DTLookUp = FendarenServices.UtilityService.GetLookUpData(sfieldname, "aaAAASecuritySdf", v_skey, " qProductType <> 'CSH'", Nothing, Nothing)
                    ' The ALL row goes at index 0 only for unfiltered loads; the callers turn
                    ' "ALL" into "%%" before querying.
                    If v_skey = Nothing Then

                        DRLookUp = DTLookUp.NewGeneralLookUpRow()
                        DRLookUp!qStockCode = "ALL"
                        DRLookUp!StockName = "ALL Stock"
                        DTLookUp.Rows.InsertAt(DRLookUp, 0)
                    End If

                    SetCMB(v_ObjCtrl, DTLookUp, sfieldname, sHeader, sWidth, 0, 0)
                Case "cmbAgency"
                    sfieldname = "qCPCode|CPName"
                    sHeader = "Agent Code|Agent Name"
                    sWidth = "100|250"
                    ' Agents are limited to active counterparties of type 5.
                    DTLookUp = FendarenServices.UtilityService.GetLookUpData(sfieldname, "aaAAACounterPartySdf", v_skey, "Inactive =0 And qCPType in (5)", Nothing, Nothing)
                    If v_skey = Nothing Then

                        DRLookUp = DTLookUp.NewGeneralLookUpRow()
                        DRLookUp!qCPCode = "ALL"
                        DRLookUp!CPName = "ALL Agents"
                        DTLookUp.Rows.InsertAt(DRLookUp, 0)
                    End If

                    SetCMB(v_ObjCtrl, DTLookUp, sfieldname, sHeader, sWidth, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Fetches rows for the current filters and binds them, showing or hiding GridView1 columns by
    ''' position (0, 1, 2, 6, 7), so the grid's column order must match these indexes.
    ''' </summary>
    Private Function LoadBillingTrn()
        Try

            Dim sCPCode As String = IIf(Me.cmbAgency.EditValue = "", "%%", Me.cmbAgency.EditValue)
            Dim sStockCode As String = IIf(Me.cmbSecCode.EditValue = "", "%%", Me.cmbSecCode.EditValue)
            sCPCode = IIf(sCPCode = "ALL", "%%", sCPCode)
            sStockCode = IIf(sStockCode = "ALL", "%%", sStockCode)
            If Me.CmbMode.SelectedIndex = 0 Then
                Me.DTTrn = FendarenServices.TransactionService.GetSBLGeneratedTran(Me.dtpAccDate.DateTime, sStockCode, sCPCode)

                ' Select and Status are added on the client after the fetch. New rows get False
                ' and "Done", then rows with CshRollOverFlag 2 are relabelled "Billed", which
                ' CustomDrawCell paints LavenderBlush and which cannot be ticked.
                Dim chkbox As New DataColumn("Select", GetType(Boolean))
                chkbox.DefaultValue = False
                Me.DTTrn.Columns.Add(chkbox)
                Dim colStatus As New DataColumn("Status", GetType(String))
                colStatus.DefaultValue = "Done"
                Me.DTTrn.Columns.Add(colStatus)
                For i As Integer = 0 To Me.DTTrn.Rows.Count - 1
                    If Me.DTTrn(i).CshRollOverFlag = 2 Then Me.DTTrn(i)("Status") = "Billed"
                Next
                Me.GridView1.Columns(0).Visible = True
                Me.GridView1.Columns(1).Visible = False
                Me.GridView1.Columns(2).Visible = True
                Me.GridView1.Columns(6).Visible = False
                Me.GridView1.Columns(7).Visible = True
                Me.gcBillingTran.DataSource = Me.DTTrn

                Me.GridView1.BestFitColumns()
                iMode = 0
            Else

                ' Any mode other than 0 loads billing amounts by agent and date only, ignoring the
                ' security filter. This local table shadows the DTTrn field, which keeps the last
                ' mode-0 table.
                Dim DTTrn As New RS_Transaction.dsProLenBo.SBLBillingAmountTrnDataTable
                DTTrn = FendarenServices.TransactionService.GetSBLBillingTran(sCPCode, Me.dtpAccDate.DateTime)
                Dim dcStatus As New DataColumn("Status", GetType(String))
                ' Every billing row starts as Pending, which CustomDrawCell paints OrangeRed.
                dcStatus.DefaultValue = "Pending"
                DTTrn.Columns.Add(dcStatus)
                Me.GridView1.Columns(0).Visible = False
                Me.GridView1.Columns(1).Visible = True
                Me.GridView1.Columns(2).Visible = False
                Me.GridView1.Columns(6).Visible = True
                Me.GridView1.Columns(7).Visible = False
                Me.gcBillingTran.DataSource = DTTrn
                Me.GridView1.BestFitColumns()
                iMode = 1
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Function
End Class
