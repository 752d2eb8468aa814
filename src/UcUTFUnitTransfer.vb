' Records, lists, edits and cancels unit transfers of one security from a source fund and agent to
' a destination fund and agent. Each transfer is stored as two position transaction rows sharing
' one group ID: a "UK" leg with negative units that carries the transfer fee, and a "UJ" leg with
' positive units. The constructor wires the lookup combos, then Init resets the form and LoadGrid
' fills the grid with an Edit/Cancel button column. Picking the stock, source fund and agent
' fetches the units available on the trade date. BtnSave_Click checks the entry against those
' figures, then either inserts both legs or rewrites the legs loaded by the grid's Edit button;
' the caption on BtnSave chooses which.
Imports FendarenServiceRef
Imports FendarenMultilingual
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository.RepositoryItem
Imports System.Math

''' <summary>
''' Form state lives in the editors and labels plus the fields below. The grid, the combos and
''' BtnSave's caption together decide whether a save inserts a new transfer or updates an existing
''' one.
''' </summary>
Public Class UcUTFUnitTransfer
    Private dtBizDate As DateTime
    ''' <summary>
    ''' Last available units and value returned for the chosen stock, source fund and source agent.
    ''' The edit path, the from-side change handlers and the transfer-all toggle refresh them. They
    ''' are read back only to build the availability labels and to fill the unit box.
    ''' </summary>
    Private TotalUnit As Double = 0
    Private TotalValue As Double = 0
    ''' <summary>
    ''' Button editor for the grid's "Edit" column. LoadGrid discards and recreates it each time it
    ''' finds rows.
    ''' </summary>
    Private _RIButton As New RepositoryItemButtonEdit
    ''' <summary>
    ''' Far-future date assigned to the expected-settle, settle, approval, cancel and group date
    ''' columns of each new transfer row. The date picker handler uses the same year as its upper
    ''' bound.
    ''' </summary>
    Public g_dtDefaultDate As DateTime = FendarenCommonLib.ClassCommonLib.ConvertStrToDate("01-Jan-3000 00:00:00")

    Public Sub New()
        InitializeComponent()
        ' Captions are applied before Init, so Init's literal "Save" caption on BtnSave replaces
        ' the translated one that ApplyUIText sets.
        ApplyUIText()

        ' All five lookups share one pair of handlers. LoadCmb tells them apart by control name,
        ' so the names must stay in step with its Select Case.
        AddHandler CmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundFrom.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAgentFrom.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundTo.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbAgentTo.ButtonPressed, AddressOf CmbControl_ButtonPressed

        AddHandler CmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbFundFrom.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAgentFrom.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbFundTo.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbAgentTo.ProcessNewValue, AddressOf CmbControl_ProcessNewValue


        Init()
    End Sub
    ''' <summary>
    ''' Resets the whole form to a blank new-transfer state and reloads the grid. It runs from the
    ''' constructor, from the Reset button, and after each successful save or update.
    ''' </summary>
    Private Sub Init() Handles btnReset.Click
        Try

            ' The business date seeds both date pickers here and is later stamped as the cancel
            ' date when a transfer is cancelled.
            dtBizDate = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Dim dt As New DataTable
            dtpAccDate.DateTime = dtBizDate
            dtpValueDate.DateTime = dtBizDate

            'Clearing all to null
            CmbStockCode.SetMyValue("")
            ' Both SetMyValue and Text are cleared so that the lookup value and the displayed text
            ' both end up empty. The Text checks in the change handlers and in BtnSave_Click rely
            ' on that text.
            CmbFundFrom.SetMyValue("")
            CmbAgentFrom.SetMyValue("")
            CmbFundTo.SetMyValue("")
            CmbAgentTo.SetMyValue("")
            CmbStockCode.Text = ""
            CmbFundFrom.Text = ""
            CmbAgentFrom.Text = ""
            CmbFundTo.Text = ""
            CmbAgentTo.Text = ""

            CalcUnit.Value = 0
            ' The unit and value boxes stay locked until a stock, source fund and source agent are
            ' all chosen; the from-side change handlers unlock them.
            CalcUnit.Enabled = False
            CalcValue.Value = 0
            CalcValue.Enabled = False

            CalcTransferFee.Value = 0
            LblTransferID.Text = ""
            ' BtnSave_Click picks its branch from this exact caption, so this caption must stay
            ' "Save", and the edit path's caption must stay "Update".
            BtnSave.Text = "Save"

            LblAvailableUnit.Visible = False
            GCUnitTransfer.DataSource = Nothing

            CmbStockCode.Enabled = True
            ' The fund combos open only after a stock code is entered;
            ' CmbFundCode_EditValueChanged toggles them.
            CmbFundFrom.Enabled = False
            CmbFundTo.Enabled = False
            lblMode.Visible = False

            ceTransferAll.Checked = False

            ' The grid is reloaded even though the pickers were just set; LoadGrid does not read
            ' the trade date, so the result does not depend on it.
            LoadGrid()

        Catch ex As Exception
            ' The exception policy decides whether the exception is rethrown to the caller. When
            ' it returns False, the error is absorbed and the form stays as far as it got.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub
    ''' <summary>
    ''' Copies captions and super tips from the current language object onto the groups, checkboxes,
    ''' buttons and labels. It runs once, from the constructor.
    ''' </summary>
    Private Sub ApplyUIText()
        Dim l_MyLanguage As FendarenMultilingual.Class_EN_US
        l_MyLanguage = MainMdl.MYLanguage

        grpUnitTransferDetails.Text = l_MyLanguage.Str_UnitTransferDetails
        grpUnitTransferTransaction.Text = l_MyLanguage.Str_UnitTransferTransaction
        ceNoCost.Text = l_MyLanguage.Str_NoCost
        ceTransferAll.Text = l_MyLanguage.Str_TransferAll

        BtnSave.Text = l_MyLanguage.Btn_Save
        btnReset.Text = l_MyLanguage.Btn_Reset

        lblAccDate.Text = l_MyLanguage.Lbl_TradeDate
        lblFundFrom.Text = l_MyLanguage.Lbl_FundFrom
        lblFundTo.Text = l_MyLanguage.Lbl_FundTo
        lblAgentFrom.Text = l_MyLanguage.Lbl_AgentFrom
        lblAgentTo.Text = l_MyLanguage.Lbl_AgentTo
        lblStockCode.Text = l_MyLanguage.Lbl_StockCode
        lblMode.Text = l_MyLanguage.Lbl_Mode
        lblTransferFee.Text = l_MyLanguage.Lbl_TransferFee
        lblUnits.Text = l_MyLanguage.Lbl_Units
        lblValue.Text = l_MyLanguage.Lbl_Value
        lblValueDate.Text = l_MyLanguage.Lbl_ValueDate
        LblAvailableUnit.Text = l_MyLanguage.Lbl_AvailableUnit
        LblAvailableValue.Text = l_MyLanguage.Lbl_AvailableValue
        LblTransferID.Text = l_MyLanguage.Lbl_TransferID

        BtnSave.SuperTip = ModClientUtility.GetSuperTips(l_MyLanguage.Stt_Save, l_MyLanguage.Stc_Save)
        btnReset.SuperTip = ModClientUtility.GetSuperTips(l_MyLanguage.Stt_Reset, l_MyLanguage.Stc_Reset)

        l_MyLanguage = Nothing
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the transfer service and attaches a fresh button editor with an
    ''' "Edit" button and an added "Cancel" button. If the query returns no rows, the grid stays
    ''' empty and no button column is configured.
    ''' </summary>
    Private Sub LoadGrid()
        Try

            GCUnitTransfer.DataSource = Nothing

            Dim dt As RS_RadarUTF.DsProUTFFo.sp_GetUnitTransferByDateNGroupIDDataTable
            ' The query receives the literal "%%" rather than the trade date, so a reload
            ' triggered by a date change returns the same set of transfers.
            dt = FendarenServices.RadarUTFService.GetUnitTransferByGroupID("%%")

            If dt.Rows.Count > 0 Then
                GCUnitTransfer.DataSource = dt

                Dim btn As New DevExpress.XtraEditors.Controls.EditorButton
                ' Detaching the handler and removing the previous editor before creating a new one
                ' keeps repeated reloads from stacking click handlers or leaving stale editors in
                ' the grid's repository.
                RemoveHandler _RIButton.ButtonClick, AddressOf RBtnEdit_ButtonClick
                GCUnitTransfer.RepositoryItems.Remove(_RIButton)
                _RIButton = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
                With btn
                    .Width = 50
                    ' RBtnEdit_ButtonClick treats any caption other than "Edit" as a cancel
                    ' request, so this caption only matters for display.
                    .Caption = "Cancel"
                    .Kind = ButtonPredefines.Glyph
                    .IsLeft = True
                End With

                With _RIButton
                    .Name = "RBtnEdit"
                    ' A newly created button editor already holds one default button, which is
                    ' reused here as the Edit button; the Cancel button is added after it.
                    .Buttons(0).Width = 50
                    .Buttons(0).Caption = "Edit"
                    .Buttons(0).Kind = ButtonPredefines.Glyph
                    .Buttons(0).IsLeft = True
                    .ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
                    .Buttons.Add(btn)
                End With

                GCUnitTransfer.RepositoryItems.Add(_RIButton)
                ' This needs a column named "Edit" to exist in the view; it is not created here.
                GVUnitTransfer.Columns("Edit").ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
                GVUnitTransfer.Columns("Edit").ColumnEdit = _RIButton

                FormatColumn(GVUnitTransfer, {"Units", "Amount"})

                ' The handler is attached only after the editor is configured and placed on the
                ' column, and the same instance is detached on the next reload.
                AddHandler _RIButton.ButtonClick, AddressOf RBtnEdit_ButtonClick
                GVUnitTransfer.BestFitColumns()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Handles both grid buttons through e.Button.Caption. Rows whose trimmed "Uploaded" status is
    ''' C, X or T are refused first. Edit copies the focused transfer into the form and switches the
    ''' form into update mode. Cancel asks for confirmation and then marks the whole group as
    ''' cancelled.
    ''' </summary>
    Private Sub RBtnEdit_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.Click
        Try

            Dim msg As String = ""
            ' Only C, X and T block the action; new and updated rows are written with "F", which
            ' falls through to the button's own branch.
            Select Case Trim(GVUnitTransfer.GetFocusedRowCellValue("Uploaded"))
                Case "C"
                    msg = "Transaction Cancelled!"
                Case "X"
                    msg = "Transaction Rejected!"
                Case "T"
                    msg = "Transaction Uploaded!"
            End Select
            If msg <> "" Then
                ' The status text is joined to a fixed suffix; for example, "X" shows "Transaction
                ' Rejected! Unable to Edit|Cancel!".
                MsgBox(msg + " Unable to Edit|Cancel!")
                Exit Sub
            ElseIf e.Button.Caption = "Edit" Then

                ' The rounding digits are looked up from the row's fund code. They set how many
                ' decimals the loaded unit count and the availability label keep.
                Dim iUnitRound As Integer = FendarenServices.UtilityService.GetDesc("UnitRounding", "aaUTFSecurityPdf", "qUTFLink", GVUnitTransfer.GetFocusedRowCellValue("gccFundCode"), "")

                CmbStockCode.Enabled = True
                CmbFundFrom.Enabled = True
                CmbFundTo.Enabled = True
                CalcUnit.Enabled = True
                CalcTransferFee.Enabled = True
                CmbStockCode.SetMyValue(GVUnitTransfer.GetFocusedRowCellValue("StockCode"))
                CmbFundFrom.SetMyValue(GVUnitTransfer.GetFocusedRowCellValue("FundFrom"))
                CmbAgentFrom.SetMyValue(GVUnitTransfer.GetFocusedRowCellValue("AgentFrom"))
                CmbFundTo.SetMyValue(GVUnitTransfer.GetFocusedRowCellValue("FundTo"))
                CmbAgentTo.SetMyValue(GVUnitTransfer.GetFocusedRowCellValue("AgentTo"))
                Dim dtTrade As Date = CDate(GVUnitTransfer.GetFocusedRowCellValue("TradeDate"))
                ' The date handler is detached while the trade date is set. That handler calls
                ' LoadGrid, which resets the data source and would move the focused row before the
                ' remaining cells of this row are read.
                RemoveHandler dtpAccDate.EditValueChanged, AddressOf dtpAccDate_EditValueChanged
                dtpAccDate.DateTime = dtTrade
                AddHandler dtpAccDate.EditValueChanged, AddressOf dtpAccDate_EditValueChanged
                dtpValueDate.DateTime = CDate(GVUnitTransfer.GetFocusedRowCellValue("ValueDate"))
                ' For example, with 4 rounding digits, a stored 100.12345 loads as 100.1235,
                ' because midpoints round away from zero.
                CalcUnit.Value = Math.Round(GVUnitTransfer.GetFocusedRowCellValue("Units"), iUnitRound, MidpointRounding.AwayFromZero)
                CalcTransferFee.Value = CDec(GVUnitTransfer.GetFocusedRowCellValue("TransferFee"))
                ' The row's ID is kept in this label because the update branch of BtnSave_Click
                ' later fetches the group's legs by this text.
                LblTransferID.Text = GVUnitTransfer.GetFocusedRowCellValue("ID")
                ceNoCost.Checked = CBool(GVUnitTransfer.GetFocusedRowCellValue("ExcludeCost"))
                ceTransferAll.Checked = CBool(GVUnitTransfer.GetFocusedRowCellValue("FullTransfer"))


                ' This caption is what sends the next save through the update branch instead of
                ' inserting a new pair.
                BtnSave.Text = "Update"

                ' Availability is taken for the row's own trade date, source fund, stock and
                ' agent. Every focused-row read has to happen before the row is deleted from the
                ' grid just below.
                Dim AvailUnitst As New RS_RadarUTF.DsProUTFFo.sp_UTFGetCurrentUnitnValueForRedeemptionDataTable
                AvailUnitst = FendarenServices.RadarUTFService.GetCurrentUnitsValueforRedemption(CDate(GVUnitTransfer.GetFocusedRowCellValue("TradeDate")), GVUnitTransfer.GetFocusedRowCellValue("FundFrom"), GVUnitTransfer.GetFocusedRowCellValue("StockCode"), " ", GVUnitTransfer.GetFocusedRowCellValue("AgentFrom"), g_CurrentCompanyID)

                'Delete Row After Edit
                GVUnitTransfer.DeleteRow(GVUnitTransfer.FocusedRowHandle)
                ' The deleted row only leaves the grid's current list; nothing is written to the
                ' service until Save is pressed, and Reset reloads the row from the service.
                CalcUnit.Enabled = True

                ' If the lookup returns no row, the label and mode stay hidden and the unit box
                ' stays enabled.
                If AvailUnitst.Rows.Count >= 1 Then
                    TotalUnit = Convert.ToDouble(AvailUnitst.Item(0).TotalUnits)
                    TotalValue = AvailUnitst.Item(0).TotalValues
                    LblAvailableUnit.Text = "Total Units Available: " & FormatNumber(TotalUnit, iUnitRound)
                    LblAvailableUnit.Visible = True
                    lblMode.Visible = True
                    ' A transfer-all row keeps the unit box locked, matching the state that
                    ' ceTransferAll_EditValueChanged produces.
                    If ceTransferAll.Checked = True Then
                        CalcUnit.Enabled = False
                    Else
                        CalcUnit.Enabled = True
                    End If
                End If
            ElseIf MsgBox("Do you wish to cancel this Unit Transfer Transaction?", MsgBoxStyle.OkCancel, "Cancel Transfer") = MsgBoxResult.Ok Then
                'Update Status to Cancel
                Dim CancelId As String = GVUnitTransfer.GetFocusedRowCellValue("ID")
                ' Cancelling loads every row that shares the transfer's group ID, which covers
                ' both the out and the in legs. Each row is stamped "C" with the current user and
                ' business date, and they are written back in a single update before the grid
                ' reloads.
                Dim dtFoUTFPositionTrn As New RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnDataTable
                dtFoUTFPositionTrn = FendarenServices.RadarUTFService.GetFOUTFTrnByGrpID(CancelId)
                For Each Row As RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnRow In dtFoUTFPositionTrn
                    Row.Uploaded = "C"
                    Row.CancelBy = SecurityManager.CurrentUser.U_ID
                    Row.CancelDate = dtBizDate
                Next
                FendarenServices.RadarUTFService.UpdateFoUTFPositionTrn(dtFoUTFPositionTrn)

                MsgBox("Cancel Done", MsgBoxStyle.OkOnly, "Cancel Transfer")
                LoadGrid()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Makes the grid's columns read-only and gives each listed numeric column a "{0:n}" display
    ''' format plus a footer sum of its field. Under en-US formatting, 1234.5 displays as
    ''' "1,234.50". A name in v_sCol that has no matching column ends up in the exception policy.
    ''' </summary>
    Private Sub FormatColumn(ByVal v_GV As GridView, ByVal v_sCol() As String)

        Try
            Dim oObj As Object

            For Each oObj In GVUnitTransfer.Columns
                ' The column whose text is "Edit" keeps in-place editing so that its buttons still
                ' receive clicks; in-place editing is turned off on every other column.
                If oObj.ToString() <> "Edit" Then oObj.OptionsColumn.AllowEdit = False
                oObj.OptionsColumn.ReadOnly = True
            Next

            '格式化金额Format Col Desc
            For Each strCol As String In v_sCol
                With v_GV.Columns(strCol)
                    .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    .DisplayFormat.FormatString = "{0:n}"
                    .SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                    .SummaryItem.FieldName = strCol
                    .SummaryItem.DisplayFormat = "{0:n}"
                End With
            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' The ellipsis button loads the full list with an empty key and opens the popup. The delete
    ''' button clears the value, which fires the combo's own change handler. The sender is
    ''' late-bound, so it must be a lookup editor with ShowPopup and EditValue.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCmb(sender, "")
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Delete Then 'Clear 
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fires when typed text matches no list entry. The list is reloaded, filtered by that text,
    ''' and the popup reopens so the user can choose a real entry.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text IsNot Nothing Then
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the lookup list from the editor's name and loads it, filtered by v_sKey; an empty
    ''' key means no filter. A name not listed here leaves the editor unchanged.
    ''' </summary>
    Public Sub LoadCmb(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            Select Case v_ObjCmb.Name
                Case "CmbFundFrom", "CmbFundTo"
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CmbAgentFrom", "CmbAgentTo"
                    ModClientUtility.QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CmbStockCode"
                    ModClientUtility.QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Handles stock code changes. Clearing the stock also clears all four fund and agent lookups,
    ''' locks both fund combos and zeroes the units, so no fund or agent can stay tied to a stock
    ''' that is gone.
    ''' </summary>
    Private Sub CmbFundCode_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbStockCode.EditValueChanged
        Try
            ' The test uses the displayed text, so a value that has no display text is treated as
            ' blank.
            If CmbStockCode.Text = "" Then
                CmbFundFrom.SetMyValue("")
                CmbAgentFrom.SetMyValue("")
                CmbFundTo.SetMyValue("")
                CmbAgentTo.SetMyValue("")
                CmbFundFrom.Enabled = False
                CmbFundTo.Enabled = False
                LblAvailableUnit.Visible = False
                CalcUnit.Enabled = False
                CalcUnit.Value = 0

            Else
                CmbFundFrom.Enabled = True
                CmbFundTo.Enabled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' When the source fund changes, it is paired with that fund's agent from the fund table. Once
    ''' the stock, source fund and source agent are all filled, the available units and value for
    ''' the trade date are fetched and shown.
    ''' </summary>
    Private Sub CmbAccountFrom_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFundFrom.EditValueChanged
        If CmbFundFrom.Text <> "" Then
            ' This lookup sits outside the Try, so an error here reaches the caller without
            ' passing through the exception policy.
            CmbAgentFrom.SetMyValue(FendarenServices.UtilityService.GetDesc("AgentCode", "aaAAAFundSdf", "qFundCode", CmbFundFrom.Text, ""))
        End If

        Try
            If CmbStockCode.Text <> "" And CmbFundFrom.Text <> "" And CmbAgentFrom.Text <> "" Then

                ' The rounding digits only shape the label. For example, with 2 digits, 1234.5678
                ' available units show as "1,234.57".
                Dim iUnitRound As Integer = FendarenServices.RadarUTFService.GetUnitRounding(CmbStockCode.Text)
                Dim AvailUnitst As New RS_RadarUTF.DsProUTFFo.sp_UTFGetCurrentUnitnValueForRedeemptionDataTable
                AvailUnitst = FendarenServices.RadarUTFService.GetCurrentUnitsValueforRedemption(dtpAccDate.DateTime, CmbFundFrom.Text, CmbStockCode.Text, " ", CmbAgentFrom.Text, g_CurrentCompanyID)

                CalcUnit.Enabled = True


                ' When no position row comes back, the unit box is still enabled, but the labels
                ' keep whatever text and visibility they had before.
                If AvailUnitst.Rows.Count >= 1 Then
                    TotalUnit = Convert.ToDouble(AvailUnitst.Item(0).TotalUnits)
                    TotalValue = AvailUnitst.Item(0).TotalValues
                    LblAvailableUnit.Text = "Total Units Available: " & FormatNumber(TotalUnit, iUnitRound)
                    LblAvailableValue.Text = "Total Value Available: " & FormatNumber(TotalValue, 2)
                    LblAvailableUnit.Visible = True
                End If

            Else
                ' If any of the three from-side values is blank, the availability is hidden and
                ' the units are zeroed and locked.
                LblAvailableUnit.Visible = False
                CalcUnit.Enabled = False
                CalcUnit.Value = 0
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Repeats the availability lookup from the fund handler, so that choosing or changing the
    ''' source agent directly also refreshes the figures shown.
    ''' </summary>
    Private Sub CmbAgentFrom_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAgentFrom.EditValueChanged
        Try
            If CmbStockCode.Text <> "" And CmbFundFrom.Text <> "" And CmbAgentFrom.Text <> "" Then

                Dim iUnitRound As Integer = FendarenServices.RadarUTFService.GetUnitRounding(CmbStockCode.Text)
                Dim AvailUnitst As New RS_RadarUTF.DsProUTFFo.sp_UTFGetCurrentUnitnValueForRedeemptionDataTable
                AvailUnitst = FendarenServices.RadarUTFService.GetCurrentUnitsValueforRedemption(dtpAccDate.DateTime, CmbFundFrom.Text, CmbStockCode.Text, " ", CmbAgentFrom.Text, g_CurrentCompanyID)
                CalcUnit.Enabled = True

                'Enable  and Show Available Unit

                If AvailUnitst.Rows.Count >= 1 Then
                    TotalUnit = Convert.ToDouble(AvailUnitst.Item(0).TotalUnits)
                    TotalValue = AvailUnitst.Item(0).TotalValues
                    LblAvailableUnit.Text = "Total Units Available: " & FormatNumber(TotalUnit, iUnitRound)
                    LblAvailableValue.Text = "Total Value Available: " & FormatNumber(TotalValue, 2)
                    LblAvailableUnit.Visible = True
                End If
            Else
                LblAvailableUnit.Visible = False
                CalcUnit.Enabled = False
                CalcUnit.Value = 0
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Only fills the destination agent from the fund table; there is no availability check because
    ''' units leave only from the source side.
    ''' </summary>
    Private Sub CmbAccountTo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFundTo.EditValueChanged
        If CmbFundTo.Text <> "" Then
            CmbAgentTo.SetMyValue(FendarenServices.UtilityService.GetDesc("AgentCode", "aaAAAFundSdf", "qFundCode", CmbFundTo.Text, ""))
        End If
    End Sub

    Private Sub dtpAccDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpAccDate.EditValueChanged
        Try
            ' The grid reloads only for dates strictly between the two bounds. A year-1 value from
            ' an emptied picker, or a date of 1-Jan-3000 or later, is ignored.
            If dtpAccDate.DateTime > CDate("1-Jan-1900") And dtpAccDate.DateTime < CDate("1-Jan-3000") Then
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Validates the entry, warns when it goes beyond what is available, and then inserts a new
    ''' out/in pair or rewrites an existing group, depending on the button caption. Every warning
    ''' can be overridden with Yes; only missing lookups or a zero amount block the save outright.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        If CmbStockCode.Text <> "" AndAlso CmbFundFrom.Text <> "" AndAlso CmbAgentFrom.Text <> "" AndAlso CmbFundTo.Text <> "" AndAlso CmbAgentTo.Text <> "" Then
            Dim AvailUnitst As New RS_RadarUTF.DsProUTFFo.sp_UTFGetCurrentUnitnValueForRedeemptionDataTable
            AvailUnitst = FendarenServices.RadarUTFService.GetCurrentUnitsValueforRedemption(dtpAccDate.DateTime, CmbFundFrom.Text, CmbStockCode.Text, " ", CmbAgentFrom.Text, g_CurrentCompanyID)
            ' The checks are tried in order, and only the first one that applies prompts. With 100
            ' units worth 500 available, entering 120 units warns about units and skips the value
            ' test. Entering 80 units with a value of 600 warns about value instead.
            If AvailUnitst.Rows.Count > 0 Then
                If AvailUnitst(0).TotalUnits = 0 Then
                    If MessageBox.Show("System detected no available Units for the moment.", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                        Exit Sub
                    End If
                Else
                    If CalcUnit.Value > AvailUnitst(0).TotalUnits Then

                        If MessageBox.Show("Unit more than Available Unit. Are you sure to continue?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                            Exit Sub
                        End If
                    Else
                        If Convert.ToDouble(CalcValue.Value) > AvailUnitst(0).TotalValues Then
                            If MessageBox.Show("Value more than Available Value. Are you sure to continue?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            Else
                If MessageBox.Show("System detected no available Units for the moment.", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                    Exit Sub
                End If
            End If
        Else
            MessageBox.Show("Please insert all details(yellow textbox) before Save.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' A transfer-all entry may be saved with zero units and zero value; otherwise at least one
        ' of the two must be non-zero.
        If CalcUnit.Value = 0 AndAlso CalcValue.Value = 0 AndAlso ceTransferAll.Checked = False Then
            MessageBox.Show("Kindly key in Unit before save.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Try

            ' The table starts empty for a new save. The update branch replaces it with the rows
            ' already stored for the group.
            Dim dt_FoUTFPositionTrn As New RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnDataTable
            'Save
            Select Case sender.Text
                ' The branch comes from the clicked button's caption; a caption other than
                ' "Update" or "Save" saves nothing.
                Case "Update"
                    If MsgBox("Do you wish to update this transaction?", MsgBoxStyle.OkCancel, "Update Transfer Transaction") = MsgBoxResult.Ok Then

                        ' Every leg returned for the group gets the form's dates, stock, flags and
                        ' keying user. Each leg's status is reset to "F" with empty remarks, so
                        ' the edited transfer counts as new again.
                        dt_FoUTFPositionTrn = FendarenServices.RadarUTFService.GetFOUTFTrnByGrpID(LblTransferID.Text)
                        For Each row As RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnRow In dt_FoUTFPositionTrn
                            Dim iUnitRound As Integer = FendarenServices.RadarUTFService.GetUnitRounding(CmbStockCode.Text)
                            row.TradeDate = dtpAccDate.DateTime
                            row.ValueDate = dtpValueDate.DateTime
                            row.qStockCode = CmbStockCode.Text
                            row.Uploaded = "F"
                            row.Remarks = ""
                            row.ExcludeCost = ceNoCost.Checked
                            row.FullRedemption = ceTransferAll.Checked
                            row.KeyInBy = SecurityManager.CurrentUser.U_ID
                            row.KeyInDate = Now
                            ' The "UK" leg is the outgoing side: it takes the source fund and
                            ' agent, negative units and the fee. Any other leg takes the
                            ' destination side and positive units. For example, with 2 rounding
                            ' digits, 10.005 units are stored as -10.01 and +10.01.
                            If row.qTrnCode = "UK" Then
                                row.qFundCode = CmbFundFrom.Text
                                row.qAgentCode = CmbAgentFrom.Text
                                row.TranUnit = -Math.Round(CalcUnit.Value, iUnitRound, MidpointRounding.AwayFromZero)
                                row.NetProceed = 0
                                row.GrossProceed = 0
                                row.TransferFee = CalcTransferFee.Value
                            Else
                                row.qFundCode = CmbFundTo.Text
                                row.qAgentCode = CmbAgentTo.Text
                                row.TranUnit = Math.Round(CalcUnit.Value, iUnitRound, MidpointRounding.AwayFromZero)
                                row.NetProceed = 0
                                row.GrossProceed = 0
                            End If
                        Next

                        FendarenServices.RadarUTFService.UpdateFoUTFPositionTrn(dt_FoUTFPositionTrn)

                        MsgBox("Update Done", MsgBoxStyle.OkOnly, "Successful")
                        ' Init restores the "Save" caption, so the next save inserts a new
                        ' transfer unless Edit is pressed again.
                        Init()
                    End If
                Case "Save"
                    If MsgBox("Do you wish to add this Unit Transfer Transaction?", MsgBoxStyle.OkCancel, "New Unit Transfer") = MsgBoxResult.Ok Then

                        Dim dr As RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnRow

                        Dim iUnitRound As Integer = FendarenServices.RadarUTFService.GetUnitRounding(CmbStockCode.Text)

                        ' One group number is drawn for the pair and written to both legs; edit
                        ' and cancel later find both legs through it.
                        Dim UTFGroupID As String = FendarenServices.UtilityService.GetFendarenRunNo("UTG")
                        '//Unit Transfer Out 
                        dr = dt_FoUTFPositionTrn.NewFoUTFPositionTrnRow
                        ' Each leg draws its own transaction number with its own transaction code,
                        ' separate from the shared group number.
                        dr.qUTFTrnID = FendarenServices.UtilityService.GetFendarenRunNoWithTrnCode("UTF", "UK")
                        dr.qUTFOrderID = ""
                        dr.qTrnCode = "UK"
                        dr.qFundCode = CmbFundFrom.Text
                        dr.qStockCode = CmbStockCode.Text
                        dr.qAgentCode = CmbAgentFrom.Text
                        dr.qCampaignCode = "N/A"
                        dr.qChargeCode = "N/A"
                        dr.TradeDate = dtpAccDate.DateTime
                        dr.ValueDate = dtpValueDate.DateTime
                        dr.ExpSettleDate = g_dtDefaultDate
                        dr.SettleDate = g_dtDefaultDate
                        dr.SettleMethod = "N/A"
                        dr.qBankAccNo = "N/A"
                        dr.qCPCode = "N/A"
                        dr.ReconKey = ""
                        ' The order currency comes from the security's table row, and the same
                        ' lookup is repeated for the in leg.
                        dr.OrderCurr = FendarenServices.UtilityService.GetDesc("StockCurrency", "aaAAASecuritySdf", "qStockCOde", CmbStockCode.Text, "")
                        ' Order units and transaction units on the out leg are the rounded entry
                        ' negated, which mirrors the positive figures on the in leg.
                        dr.OrderUnit = -Math.Round(CalcUnit.Value, iUnitRound, MidpointRounding.AwayFromZero)
                        dr.OrderProceed = 0
                        dr.OrderExRate = 1
                        dr.TranPrice = 0
                        dr.TranUnit = -Math.Round(CalcUnit.Value, iUnitRound, MidpointRounding.AwayFromZero)
                        dr.GrossProceed = 0
                        dr.TranCost = 0
                        dr.NetProceed = 0
                        dr.NetInvAmt = 0
                        dr.UpfrontRate = 0
                        dr.UpfrontCharge = 0
                        dr.CpgUpFrAmt = 0
                        dr.UpfrontRebate = 0
                        dr.BankCharges = 0
                        dr.GSTAmount = 0
                        dr.BaseCommRate = 0
                        dr.BaseCommAmt = 0
                        dr.CpgCommAmt = 0
                        dr.CommAdj = 0
                        dr.SwitchFee = 0
                        ' Only the outgoing leg carries the transfer fee; the incoming leg's fee
                        ' is fixed at zero below.
                        dr.TransferFee = CalcTransferFee.Value
                        dr.ExchgRateSF = 1
                        dr.FCNetProceed = 0
                        dr.ThirdPartyRefId = ""
                        dr.EPFTransactionCode = FendarenServices.UtilityService.GetDesc("EPFTrnCode", "aaAAATransactionSdf", "qTrnCode", "UK", "")
                        dr.ReleaseControl = ""
                        dr.FullRedemption = ceTransferAll.Checked
                        dr.Remarks = ""
                        ' "F" is the status that lets the grid's Edit and Cancel buttons act on
                        ' the row; C, X and T block them.
                        dr.Uploaded = "F"
                        dr.ErrDesc = ""
                        dr.qBreachID = ""
                        dr.qApprovalID = ""
                        dr.ApprovedDate = g_dtDefaultDate
                        dr.qUTFGroupID = UTFGroupID
                        dr.qOrderBreachID = ""
                        dr.ExcludeCost = ceNoCost.Checked
                        dr.DealerKeyInDate = Now
                        dr.DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                        dr.CancelDate = g_dtDefaultDate
                        dr.CancelBy = ""
                        dr.KeyInDate = Now
                        dr.KeyInBy = SecurityManager.CurrentUser.U_ID
                        dr.PRSContributeType = 0
                        dr.RptSendStatus = "N"
                        dr.SwitchType = 0
                        dr.SwithcInPerc = 0
                        dr.SettleGroup = ""
                        dr.qGroupEmailID = "N/A"
                        dr.GroupDate = g_dtDefaultDate
                        dr.GroupBy = "N/A"
                        dr.Mode = "OFFLINE"
                        ' The out leg is added first, and both rows are sent together in the
                        ' single update call after the in leg is built.
                        dt_FoUTFPositionTrn.Rows.Add(dr)
                        '////////////////////////Unit Transfer In
                        dr = dt_FoUTFPositionTrn.NewFoUTFPositionTrnRow
                        dr.qUTFTrnID = FendarenServices.UtilityService.GetFendarenRunNoWithTrnCode("UTF", "UJ")
                        dr.qUTFOrderID = ""
                        dr.qTrnCode = "UJ"
                        dr.qFundCode = CmbFundTo.Text
                        dr.qStockCode = CmbStockCode.Text
                        dr.qAgentCode = CmbAgentTo.Text
                        dr.qCampaignCode = "N/A"
                        dr.qChargeCode = "N/A"
                        dr.TradeDate = dtpAccDate.DateTime
                        dr.ValueDate = dtpValueDate.DateTime
                        dr.ExpSettleDate = g_dtDefaultDate
                        dr.SettleDate = g_dtDefaultDate
                        dr.SettleMethod = "N/A"
                        dr.qBankAccNo = "N/A"
                        dr.qCPCode = "N/A"
                        dr.ReconKey = ""
                        dr.OrderCurr = FendarenServices.UtilityService.GetDesc("StockCurrency", "aaAAASecuritySdf", "qStockCOde", CmbStockCode.Text, "")
                        dr.OrderUnit = Math.Round(CalcUnit.Value, iUnitRound, MidpointRounding.AwayFromZero)
                        dr.OrderProceed = 0
                        dr.OrderExRate = 1
                        dr.TranPrice = 0
                        dr.TranUnit = Math.Round(CalcUnit.Value, iUnitRound, MidpointRounding.AwayFromZero)
                        dr.GrossProceed = 0
                        dr.TranCost = 0
                        dr.NetProceed = 0
                        dr.NetInvAmt = 0
                        dr.UpfrontRate = 0
                        dr.UpfrontCharge = 0
                        dr.CpgUpFrAmt = 0
                        dr.UpfrontRebate = 0
                        dr.BankCharges = 0
                        dr.GSTAmount = 0
                        dr.BaseCommRate = 0
                        dr.BaseCommAmt = 0
                        dr.CpgCommAmt = 0
                        dr.CommAdj = 0
                        dr.SwitchFee = 0
                        dr.TransferFee = 0
                        dr.ExchgRateSF = 1
                        dr.FCNetProceed = 0
                        dr.ThirdPartyRefId = ""
                        dr.EPFTransactionCode = FendarenServices.UtilityService.GetDesc("EPFTrnCode", "aaAAATransactionSdf", "qTrnCode", "UJ", "")
                        dr.ReleaseControl = ""
                        dr.FullRedemption = ceTransferAll.Checked
                        dr.Remarks = ""
                        dr.Uploaded = "F"
                        dr.ErrDesc = ""
                        dr.qBreachID = ""
                        dr.qApprovalID = ""
                        dr.ApprovedDate = g_dtDefaultDate
                        dr.qUTFGroupID = UTFGroupID
                        dr.qOrderBreachID = ""
                        dr.ExcludeCost = ceNoCost.Checked
                        dr.DealerKeyInDate = Now
                        dr.DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                        dr.CancelDate = g_dtDefaultDate
                        dr.CancelBy = ""
                        dr.KeyInDate = Now
                        dr.KeyInBy = SecurityManager.CurrentUser.U_ID
                        dr.PRSContributeType = 0
                        dr.RptSendStatus = "N"
                        dr.SwitchType = 0
                        dr.SwithcInPerc = 0
                        dr.SettleGroup = ""
                        dr.qGroupEmailID = "N/A"
                        dr.GroupDate = g_dtDefaultDate
                        dr.GroupBy = "N/A"
                        dr.Mode = "OFFLINE"
                        dt_FoUTFPositionTrn.Rows.Add(dr)
                        ' A single call writes both legs, so neither one is sent to the service
                        ' without the other.
                        FendarenServices.RadarUTFService.UpdateFoUTFPositionTrn(dt_FoUTFPositionTrn)


                        MsgBox("Unit Transfer Created", MsgBoxStyle.OkOnly, "Successful")

                        Init()
                    End If
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Rounds every unit entry to the stock's unit digits, or to 2 digits while no stock is chosen.
    ''' For example, with 2 digits, 1.005 becomes 1.01. Writing back an already rounded value leaves
    ''' it unchanged, so the change event raised by this assignment ends after one more pass.
    ''' </summary>
    Private Sub CalcUnit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CalcUnit.EditValueChanged
        Dim iUnitRound As Integer

        If CmbStockCode.Text = "" Then iUnitRound = 2 Else iUnitRound = FendarenServices.RadarUTFService.GetUnitRounding(CmbStockCode.Text)
        CalcUnit.Value = Math.Round(CalcUnit.Value, iUnitRound, MidpointRounding.AwayFromZero)
    End Sub

    ''' <summary>
    ''' Checking Transfer All locks the unit box and, when the stock, source fund and agent are all
    ''' chosen, refreshes the available units shown. Unchecking it simply re-enables the unit box.
    ''' </summary>
    Private Sub ceTransferAll_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceTransferAll.EditValueChanged
        If ceTransferAll.Checked Then
            If CmbStockCode.Text <> "" And CmbFundFrom.Text <> "" And CmbAgentFrom.Text <> "" Then
                CalcUnit.Enabled = False
                Dim iUnitRound As Integer = FendarenServices.RadarUTFService.GetUnitRounding(CmbStockCode.Text)
                Dim AvailUnitst As New RS_RadarUTF.DsProUTFFo.sp_UTFGetCurrentUnitnValueForRedeemptionDataTable
                AvailUnitst = FendarenServices.RadarUTFService.GetCurrentUnitsValueforRedemption(dtpAccDate.DateTime, CmbFundFrom.Text, CmbStockCode.Text, " ", CmbAgentFrom.Text, g_CurrentCompanyID)

                ' With no position row returned, the handler leaves at once, so the unit box stays
                ' locked with whatever value it held.
                If AvailUnitst.Rows.Count >= 1 Then
                    TotalUnit = Convert.ToDouble(AvailUnitst.Item(0).TotalUnits)
                    TotalValue = AvailUnitst.Item(0).TotalValues
                    LblAvailableUnit.Text = "Total Units Available: " & FormatNumber(TotalUnit, iUnitRound)
                    LblAvailableUnit.Visible = True
                    CalcUnit.EditValue = FormatNumber(TotalUnit, iUnitRound)
                Else
                    Exit Sub
                End If
            End If
            CalcUnit.EditValue = 0
            CalcUnit.Enabled = False
        Else
            ' Unchecking does not restore the earlier unit count; the box keeps its current value.
            CalcUnit.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Selecting all text on entry is deferred with BeginInvoke so that it runs after focus
    ''' handling completes. If it ran immediately, the click that focused the editor could place the
    ''' caret and drop the selection.
    ''' </summary>
    Private Sub calcEdit_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcTransferFee.Enter, CalcValue.Enter, CalcUnit.Enter
        BeginInvoke(New EditorSelectAllProc(AddressOf EditorSelectAll), CType(sender, Control))
    End Sub

    Delegate Sub EditorSelectAllProc(ByVal c As Control)
    Private Sub EditorSelectAll(ByVal c As Control)
        ' The editor's first child control is cast to TextBox. If that child is not a TextBox,
        ' CType raises InvalidCastException.
        CType(c.Controls(0), TextBox).SelectAll()
    End Sub

End Class
