' Lets a user look up unit-pricing settlement transactions for one fund or all funds from a given
' date, tick rows, and send them to the unit-pricing service to change their settlement date. The
' rows can be changed one by one in the grid or all at once to a bulk date. Initialize resets
' every input from the back-office business date, and HandleDate then sets the lower date limit
' for the chosen transaction type. FillGrid loads the results into a table with an added Select
' column. btnSave_Click sends only the ticked rows, and CheckAll_CheckedChanged ticks or clears
' all of them. Every event handler passes errors to the "PresentationPolicy" exception policy and
' rethrows only when that policy returns True.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports System.Windows.Forms
Imports FendarenServiceRef.RS_UnitPricing
Imports FendarenServiceRef.RS_UtilityService
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef.RS_UnitPricing.DsProGenUp
Imports FendarenMultilingual
Imports FendarenMultilingual.Class_EN_US


Public Class UcRUPChgSettDt

    Dim DT_grid As New DataTable
    ''' <summary>
    ''' Business date fetched in Initialize; it is the floor for the date pickers and the default
    ''' for the bulk settlement date.
    ''' </summary>
    Dim dtBoBizDate As Date

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        ' Type index 0 searches by trade date and index 1 by settlement date; HandleDate, FillGrid
        ' and btnSave_Click all read this index.
        cboType.SelectedIndex = 0
        Initialize()
        AddHandler CmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    ''' <summary>
    ''' Takes every caption, label and tooltip from the current language object.
    ''' </summary>
    Private Sub ApplyUIText()
        Dim objB As Class_EN_US = MainMdl.MYLanguage

        ' Labels
        Me.LblFundCode.Text = objB.Lbl_FundCode
        Me.LblSettDate.Text = objB.Lbl_TranDateGreaterEqual
        Me.lblType.Text = objB.Lbl_TransactionType
        Me.lblBulkSettleDate.Text = objB.Lbl_SettlementDate
        Me.lblRemarks.Text = " * " & objB.Str_SelectedSettDateLessBiz
        ' Grid columns
        Me.GridColEventTrxID.Caption = objB.Col_EventTrxID
        Me.GridColTranCode.Caption = objB.Col_TranCode
        Me.GridColSCNetProceed.Caption = objB.Col_SCNetProceed
        Me.GridColTradeDate.Caption = objB.Col_TradeDate
        Me.GridColSettDate.Caption = objB.Col_SettlementDate
        Me.GridColSettCurrency.Caption = objB.Col_SettleCurrency
        Me.GridColStockCode.Caption = objB.Col_StockCode
        Me.GridColFundCode.Caption = objB.Col_FundCode
        Me.GridColSelect.Caption = objB.Col_Select
        Me.GridColSettleID.Caption = objB.Col_SettleID
        ' Buttons
        Me.BtnShow.Text = objB.Btn_Show
        Me.btnSave.Text = objB.Btn_Save
        Me.btnClear.Text = objB.Btn_Clear

        'group control
        Me.GrpControlTitle.Text = objB.Hdr_ChangeSettDate

        Me.chkBulkChange.Text = objB.Str_BulkChange

        ' SuperTips (tooltips)
        Me.BtnShow.SuperTip = ModClientUtility.GetSuperTips(objB.Stt_Show, objB.Stc_Show)
        Me.btnSave.SuperTip = ModClientUtility.GetSuperTips(objB.Stt_Save, objB.Stc_Save)
        Me.btnClear.SuperTip = ModClientUtility.GetSuperTips(objB.Stt_Clear, objB.Stc_Clear)
        Me.cboType.SuperTip = ModClientUtility.GetSuperTips(objB.Stt_TransactionType, objB.Stc_DevTrnType)
        Me.CmbFundCode.SuperTip = ModClientUtility.GetSuperTips(objB.Stt_FundCode, objB.Stc_FundCode)
        Me.dtpTradeSettleDate.SuperTip = ModClientUtility.GetSuperTips(objB.Stt_TradeDate, objB.Stc_TradeDate)
        Me.chkBulkChange.SuperTip = ModClientUtility.GetSuperTips(objB.Stt_BulkChangeSettDate, objB.Stc_BulkChangeSettDate)
        Me.dtpBulkSettleDate.SuperTip = ModClientUtility.GetSuperTips(objB.Stt_SettDate, objB.Stc_SelectSettDate)
        objB = Nothing
    End Sub

    Public Sub Initialize()
        Try
            ' Every date limit set below comes from this one call, so a new business date takes
            ' effect the next time the control is reset.
            dtBoBizDate = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Me.GridView1.BestFitColumns()
            Me.dtpTradeSettleDate.Properties.MinValue = Me.dtBoBizDate
            Me.dtpTradeSettleDate.DateTime = Me.dtBoBizDate
            Me.dtpSettleDate.MinValue = Me.dtBoBizDate
            Me.dtpBulkSettleDate.EditValue = Me.dtBoBizDate
            Me.dtpBulkSettleDate.Properties.MinValue = Me.dtBoBizDate
            ' "%%" matches the "All Fund" row that LoadCMB puts at the top of the list, so a reset
            ' searches all funds.
            Me.CmbFundCode.SetMyValue("%%")
            Me.grdChgSettDt.DataSource = Nothing
            Me.GridView1.ClearSorting()
            ' Unchecking raises chkBulkChange_CheckedChanged, which makes per-row settlement dates
            ' editable again.
            Me.chkBulkChange.Checked = False
            Me.dtpBulkSettleDate.Enabled = False
            ' Runs last because it overrides the MinValue set above: for trade-date searches the
            ' floor drops to 1900, while settlement-date searches keep the business date as the
            ' floor.
            HandleDate()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub HandleDate()
        Select Case cboType.SelectedIndex
            Case 0
                LblSettDate.Text = MYLanguage.Lbl_TranDateGreaterEqual
                Me.dtpTradeSettleDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
                dtpTradeSettleDate.Properties.MinValue = "1-JAN-1900"
            Case 1
                LblSettDate.Text = MYLanguage.Lbl_SettleDateGreaterEqual
                Me.dtpTradeSettleDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SettDate, MYLanguage.Stc_SelectSettDate)
                Me.dtpTradeSettleDate.Properties.MinValue = dtBoBizDate
        End Select
    End Sub

    ''' <summary>
    ''' Chooses the lookup by the control's upper-cased name; any other name does nothing. With no
    ''' key it loads the whole fund list for the current company (UTFlag = 1, ShadowFlag = 0) and
    ''' adds an "All Fund" wildcard row at the top. With a key it loads only the filtered list,
    ''' without that row.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim CMBType As String = UCase(v_ObjCmb.Name)
            Select Case CMBType
                Case Is = "CMBFUNDCODE"
                    Dim dtPOLookUp As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    dtPOLookUp = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName",
                                                                            String.Format("dbo.fn_GetFundListByCompany('{0}')", g_CurrentCompanyID),
                                                                            v_sKey, " UTFlag = 1 AND ShadowFlag = 0", Nothing, Nothing)
                    If v_sKey = Nothing Then
                        Dim drNew As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = dtPOLookUp.NewGeneralLookUpRow
                        drNew("qFundCode") = "%%" : drNew("FundName") = "All Fund"
                        dtPOLookUp.Rows.InsertAt(drNew, 0)
                    End If
                    ' Binds the combo to two display columns, code and name, 100 and 250 pixels
                    ' wide.
                    ModClientUtility.SetCMB(v_ObjCmb, dtPOLookUp, "qFundCode|FundName", MYLanguage.Str_FundCode & "|" & MYLanguage.Str_FundName, "100|250", 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The ellipsis button reloads the full list before opening the popup, and the delete button
    ''' clears the value to an empty string. The sender is used late-bound as the lookup editor.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Delete Then
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs when typed text is not in the list. It reloads the list filtered by that text and opens
    ''' the popup; empty text is ignored.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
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

    Private Sub FillGrid()
        Dim s_FundCode As String = Me.CmbFundCode.EditValue
        Dim dtChgSettDt As New DsProGenUp.spChangeSettlementDateDataTable
        ' Passes the fund code (possibly "%%"), the date as shown in the picker, and the type
        ' index; the service decides whether the date means trade or settlement date.
        dtChgSettDt = FendarenServices.UnitPricingService.GetSettlementTrnByFundNDate(s_FundCode, Me.dtpTradeSettleDate.Text, Me.cboType.SelectedIndex)
        If dtChgSettDt.Rows.Count <> 0 Then
            ' Adds the tick-box column once and clears every tick, so an earlier selection never
            ' carries into a new search.
            If Not dtChgSettDt.Columns.Contains("Select") Then
                dtChgSettDt.Columns.Add("Select", GetType(Boolean))
            End If
            For i = 0 To dtChgSettDt.Rows.Count - 1
                dtChgSettDt.Item(i)("Select") = False
            Next
            Me.grdChgSettDt.DataSource = dtChgSettDt
            Me.grdChgSettDt.ForceInitialize()
            Me.GridView1.BestFitColumns()
        Else
            ' An empty result also clears the previous grid so stale rows cannot be saved.
            Me.grdChgSettDt.DataSource = Nothing
            MsgBox(MYLanguage.Str_NoRecordFound, vbOKOnly, MYLanguage.Str_NoRecord)
        End If

    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        Try
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub UpdateDate()
        Dim dtBoPos As New DsProGenBo.BoAAAPositionTrnDataTable
        Dim dtBoSettle As New DsProGenBo.BoAAASettlementTrnDataTable
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim dtChangeSetDt As New DataTable
            Dim dtFilter As New DataTable
            ' The grid's source is the table from FillGrid; with no search shown it is Nothing,
            ' the next line throws, and the error goes to the exception handler.
            dtChangeSetDt = Me.grdChgSettDt.DataSource
            ' Keeps only the ticked rows in the default view, copied into a table of the same
            ' type as the list's.
            dtChangeSetDt.DefaultView.RowFilter = "Select ='True'"
            dtFilter = dtChangeSetDt.Clone()
            For Each drv As DataRowView In dtChangeSetDt.DefaultView
                dtFilter.ImportRow(drv.Row)
            Next
            ' The index turns into a Boolean: 0 (trade date) gives False and 1 (settlement date)
            ' gives True.
            Dim bSettled As Boolean = Me.cboType.SelectedIndex
            Dim bChecked As Boolean = Me.chkBulkChange.Checked
            ' The bulk date is always sent; the bulk flag tells the service whether to use it or
            ' the per-row dates.
            Dim dtSettDate As Date = dtpBulkSettleDate.EditValue
            ' On success Initialize clears the grid and all ticks. On False nothing is shown and
            ' the grid stays as it was.
            If FendarenServices.UnitPricingService.UPChangeSettleDate(dtFilter, bSettled, bChecked, dtSettDate) Then
                MsgBox(MYLanguage.Str_SettlementDateUpdated, vbOKOnly, MYLanguage.Str_Done)
                Initialize()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Try
            ' If the index was not already 0, this raises cboType_SelectedIndexChanged, so
            ' Initialize runs twice.
            Me.cboType.SelectedIndex = 0
            Initialize()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Changing the type resets the whole form, which drops any rows already loaded.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        Try
            Initialize()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Bulk mode and per-row editing exclude each other. Checked, the bulk date picker is enabled
    ''' and the grid's settlement dates are locked (white). Unchecked, the picker is disabled and
    ''' the cells are editable (yellow).
    ''' </summary>
    Private Sub chkBulkChange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBulkChange.CheckedChanged
        Try
            If chkBulkChange.Checked = True Then
                dtpBulkSettleDate.Enabled = True
                GridColSettDate.OptionsColumn.AllowEdit = False
                GridColSettDate.AppearanceCell.BackColor = Color.White
            Else
                dtpBulkSettleDate.Enabled = False
                GridColSettDate.OptionsColumn.AllowEdit = True
                GridColSettDate.AppearanceCell.BackColor = Color.LightGoldenrodYellow
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sets every row's Select value to match the check-all box. It then rebinds and refits the
    ''' grid so the ticks show; with no data loaded nothing happens.
    ''' </summary>
    Private Sub CheckAll_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAll.CheckedChanged
        Try
            Dim dt As New DataTable
            dt = grdChgSettDt.DataSource
            Dim intCount As Integer
            If Not dt Is Nothing Then
                intCount = dt.Rows.Count
                For intLoop As Integer = 0 To (dt.Rows.Count - 1)
                    If CheckAll.EditValue = True Then
                        dt(intLoop)("Select") = True
                    Else
                        dt(intLoop)("Select") = False
                    End If
                Next
                grdChgSettDt.DataSource = dt
                grdChgSettDt.ForceInitialize()
                GridView1.BestFitColumns()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
