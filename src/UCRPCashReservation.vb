' Enters, edits, lists and bulk-uploads cash reservations: a fund, currency, amount, remark and a
' reserve date range that must not fall before the fund's business date. Load and the New button
' call Init to clear the form, picking a fund swaps in that fund's business date, and Save sends
' either a new reservation or an update of the record that Edit/Delete loaded from the listing
' dialog. The Save button's caption is the mode flag shared by btnEdit_Click, btnSave_Click and
' Init. The Excel upload reads a "CSH" sheet row by row, stops at the first bad row, and sends the
' rows as one batch only when every row passes.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports FendarenServiceRef

Public Class UCRPCashReservation
    ''' <summary>
    ''' Business date that the reserve dates keyed on screen are checked against. It starts as the
    ''' cycle-0 date, Init reloads it, and picking a fund replaces it with that fund's cash-cycle
    ''' date. Validation uses whichever value was set last; the Excel upload checks each row against
    ''' its own fund's date.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private sGlobalCountryCode As String = FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency")
    ''' <summary>
    ''' Fills the captions, tooltips and public message strings from MYLanguage. It must run before
    ''' Init, because Init copies strSave onto the Save button and strCashFlowIndicator onto the
    ''' amount label; the constructor runs it before the Load event calls Init.
    ''' </summary>
    Private Sub ApplyUIText()
        GcCashReservationHeader.Text = MYLanguage.Str_HeaderCashReservation
        lblFundCode.Text = MYLanguage.Lbl_FundCode
        lblReserveDateStart.Text = MYLanguage.Lbl_ReserveDateStart
        lblReserveDateEnd.Text = MYLanguage.Lbl_ReserveDateEnd
        lblAmountReserve.Text = MYLanguage.Lbl_AmountToBeReserved
        lblCurrency.Text = MYLanguage.Lbl_Currency
        lblRemarks.Text = MYLanguage.Lbl_Remarks
        lblKeyinFundNDate.Text = MYLanguage.Lbl_KeyinFundNDate
        btnNew.Text = MYLanguage.Btn_New
        btnEdit.Text = MYLanguage.Btn_EditS & "/" & MYLanguage.Btn_Delete
        btnSave.Text = MYLanguage.Btn_Save
        btnList.Text = MYLanguage.Btn_ListOnly
        btnExcelUpload.Text = MYLanguage.Btn_ExcelUpload
        gcFundCode.Caption = MYLanguage.Col_FundCode
        gcAmount.Caption = MYLanguage.Col_AmountToReserve
        gcReserveDateStart.Caption = MYLanguage.Col_ReserveDateStart
        gcReserveDateTill.Caption = MYLanguage.Col_AmountToReserveTill
        gcRemarks.Caption = MYLanguage.Col_Remarks
        gcReserveID.Caption = MYLanguage.Col_ReserveID
        gcCurrencyCode.Caption = MYLanguage.Col_CurrencyCode

        strLoading = MYLanguage.Str_Loading
        strReady = MYLanguage.Str_Ready
        strSave = MYLanguage.Str_Save
        strInvalidDate = MYLanguage.Str_InvalidDate
        strValidateReserveDateSmallerThanBizDate = MYLanguage.Str_ValidateReserveDateSmallerThanBizDate
        strValidateMsgReserveDateStartSmallerThanBizDate = MYLanguage.Str_ValidateMsgReserveDateStartSmallerThanBizDate
        strValidateMsgReserveDateEndSmallerThanBizDate = MYLanguage.Str_ValidateMsgReserveDateEndSmallerThanBizDate
        strMsgDataValidationFail = MYLanguage.Str_MsgDataValidationFail
        strMsgHdrDataValidationFail = MYLanguage.Str_MsgHdrDataValidationFail
        strModeUpdate = MYLanguage.Str_ModeUpdate
        strUpdateDone = MYLanguage.Str_UpdateDone
        strMsgSave = MYLanguage.Str_RecordSaved
        strErrDuringSaveCashReservation = MYLanguage.Str_ErrDuringSaveCashReservation
        strErrDuringUpdateCashReservation = MYLanguage.Str_ErrDuringUpdateCashReservation
        strPositiveInflow = MYLanguage.Str_PositiveInflow
        strNegativeOutflow = MYLanguage.Str_NegativeOutflow
        strCashFlowIndicator = MYLanguage.Str_CashFlowIndicator

        'Super Tips
        cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        dtReserveStartDate.SuperTip = GetSuperTips(MYLanguage.Stt_ReserveDate, MYLanguage.Stc_ReserveDate)
        dtReserveEndDate.SuperTip = GetSuperTips(MYLanguage.Stt_ReserveDateEnd, MYLanguage.Stc_ReserveDateEnd)
        txtAmount.SuperTip = GetSuperTips(MYLanguage.Stt_AmountToBeReserved, MYLanguage.Stc_AmountToBeReserved)
        cmbSettCur.SuperTip = GetSuperTips(MYLanguage.Stt_Currency, MYLanguage.Stc_Currency)
        btnNew.SuperTip = GetSuperTips(MYLanguage.Stt_New, MYLanguage.Stc_New)
        btnEdit.SuperTip = GetSuperTips(MYLanguage.Stt_Edit, MYLanguage.Stc_Edit)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        btnList.SuperTip = GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_List)
        btnExcelUpload.SuperTip = GetSuperTips(MYLanguage.Stt_Upload, MYLanguage.Stc_Upload)
    End Sub
    ''' <summary>
    ''' Both lookups share one pair of handlers, and LoadCMB tells them apart by control name, so
    ''' renaming either control stops its list from loading.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            ApplyUIText()

            AddHandler cmbSettCur.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbSettCur.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        Catch ex As Exception
            ' Exceptions go to the "PresentationPolicy" handler and are rethrown only when it
            ' returns True; most handlers below follow the same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Chooses the data source by the upper-cased control name, so the letter case of the name does
    ''' not matter; a control with any other name loads nothing. v_sKey carries text the user typed
    ''' and is passed on unchanged.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Select Case UCase(v_ObjCmb.Name)
            Case Is = "CMBFUNDCODE"
                QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            Case Is = "CMBSETTCUR"
                QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
        End Select
    End Sub
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Button kind 4 is ignored; kind 1 and every other kind reload the list and open its
            ' popup, so the first and last branches do the same thing.
            If e.Button.Kind = CType(1, DevExpress.XtraEditors.Controls.ButtonPredefines) Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines) Then

            Else
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the typed text is not in the list: the text goes to LoadCMB as the key and the
    ''' popup reopens. Empty text is skipped, because VB treats "" as equal to Nothing in this
    ''' comparison.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub UCRPCashReservation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Returns the form to a blank new-entry state. It re-reads the cycle-0 business date, dropping
    ''' any date taken from a previously picked fund, and sets both date pickers to it. Restoring
    ''' the Save caption to strSave puts btnSave_Click back in SAVE mode, and re-enabling Edit
    ''' undoes btnEdit_Click. It also runs after each successful save and when the listing returns
    ''' an empty selection.
    ''' </summary>
    Public Sub Init()
        Try
            dtBoBizDate = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            dtReserveStartDate.DateTime = dtBoBizDate
            dtReserveEndDate.DateTime = dtBoBizDate
            ' Clearing the fund leaves cmbFundCode_EditValueChanged with empty text, so it does
            ' not replace the cycle-0 date just set.
            cmbFundCode.EditValue = ""
            cmbFundCode.Text = ""
            cmbSettCur.Text = ""
            cmbSettCur.EditValue = ""
            txtAmount.EditValue = ""
            txtAmount.Text = ""
            rtbRemarks.Text = ""
            txtTrnID.Text = ""
            lblAmtIndicator.Text = strCashFlowIndicator
            gcCshTrn.DataSource = Nothing
            btnEdit.Enabled = True
            btnSave.Text = strSave
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Only warns. Focus still moves on and the value stays, so a past date is actually rejected by
    ''' ValidateCashEntry at save time. With dtBoBizDate on the 10th, a start on the 9th warns and a
    ''' start on the 10th does not.
    ''' </summary>
    Private Sub dtReserveStartDate_Validated(sender As Object, e As EventArgs) Handles dtReserveStartDate.Validated
        Try
            If dtReserveStartDate.DateTime < dtBoBizDate Then
                MessageBox.Show(strValidateReserveDateSmallerThanBizDate & vbNewLine & strValidateMsgReserveDateStartSmallerThanBizDate, strInvalidDate, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Same warning-only check as the start date, applied to the end date and shown with the
    ''' end-date message.
    ''' </summary>
    Private Sub dtReserveEndDate_Validated(sender As Object, e As EventArgs) Handles dtReserveEndDate.Validated
        Try
            If dtReserveEndDate.DateTime < dtBoBizDate Then
                MessageBox.Show(strValidateReserveDateSmallerThanBizDate & vbNewLine & strValidateMsgReserveDateEndSmallerThanBizDate, strInvalidDate, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The mode comes from the Save button's caption. strSave means a new record; any other
    ''' caption, such as the strModeUpdate caption set by btnEdit_Click, means an update of the
    ''' record whose ID is in txtTrnID.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If btnSave.Text = strSave Then
                SaveCashDeal("SAVE")
            Else
                SaveCashDeal("UPDATE")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Validates the entries, converts the amount and calls AddCashReservation with the mode; the
    ''' reserve ID is blank for SAVE and taken from txtTrnID for UPDATE. Init clears the form only
    ''' after a successful call. If validation fails or the call returns False, the method exits
    ''' with the entries left in place so the user can correct them.
    ''' </summary>
    Private Sub SaveCashDeal(ByVal sMode As String)
        Try
            Dim sFundCode As String = Trim(cmbFundCode.Text)
            Dim sCurrency As String = Trim(cmbSettCur.Text)
            Dim sRemarks As String = Trim(rtbRemarks.Text)
            Dim dReserveDate As Date = dtReserveStartDate.DateTime
            Dim dReserveEndDate As Date = dtReserveEndDate.DateTime
            If ValidateCashEntry() = False Then
                MessageBox.Show(strMsgDataValidationFail, strMsgHdrDataValidationFail, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Runs only after validation has confirmed the amount is not blank. CDec of text that
            ' is not a number throws, which lands in the Catch below.
            Dim decAmount As Double = CDec(txtAmount.Text)

            If sMode = "SAVE" Then
                If FendarenServices.CashService.AddCashReservation(sFundCode, sCurrency, dReserveDate, dReserveEndDate, sRemarks, decAmount, "SAVE", "") = False Then
                    MessageBox.Show(strErrDuringSaveCashReservation, strModeUpdate, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                MessageBox.Show(strMsgSave, strSave, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                If FendarenServices.CashService.AddCashReservation(sFundCode, sCurrency, dReserveDate, dReserveEndDate, sRemarks, decAmount, "UPDATE", txtTrnID.Text) = False Then
                    MessageBox.Show(strErrDuringUpdateCashReservation, strModeUpdate, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                MessageBox.Show(strUpdateDone, strModeUpdate, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Returns True unless a required field is blank or either reserve date is before dtBoBizDate.
    ''' Because dtBoBizDate follows the last picked fund, the check uses that fund's cycle date. For
    ''' example, with the business date on the 10th, an end date on the 9th fails even when the
    ''' start date is valid.
    ''' </summary>
    Private Function ValidateCashEntry() As Boolean
        Try
            ValidateCashEntry = True
            If Trim(cmbFundCode.Text) = "" OrElse Trim(cmbSettCur.Text) = "" OrElse Trim(txtAmount.Text) = "" _
                OrElse Trim(dtReserveEndDate.DateTime) = "" OrElse Trim(dtReserveStartDate.DateTime) = "" Then
                ValidateCashEntry = False
            ElseIf dtReserveEndDate.DateTime < dtBoBizDate _
                OrElse dtReserveStartDate.DateTime < dtBoBizDate Then
                ValidateCashEntry = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function
    ''' <summary>
    ''' Opens the chosen workbook through Excel automation and copies each data row into a
    ''' DataTable. The rows are then copied into typed BoAAACashReservationTrn rows and sent in one
    ''' AddBatchCashReservation call. A bad row shows its row number and jumps to CloseWorkbook, so
    ''' nothing from the file is saved.
    ''' </summary>
    Private Sub BtnExcelUpload_Click(sender As Object, e As EventArgs) Handles btnExcelUpload.Click
        Dim app As Microsoft.Office.Interop.Excel.Application
        Dim objFd As New OpenFileDialog
        Dim dsa As New FendarenServiceRef.RS_CashService.DsProCshBo.BoAAACashReservationTrnDataTable
        objFd.ShowDialog()

        Try
            ' A cancelled dialog leaves FileName empty, so nothing is opened.
            If objFd.FileName <> "" And objFd.FileName <> Nothing Then
                Dim sFileName As String = objFd.FileName
                app = New Microsoft.Office.Interop.Excel.Application
                Dim xlpid As IntPtr = Nothing

                Dim wb As Microsoft.Office.Interop.Excel.Workbook
                Dim ws As Microsoft.Office.Interop.Excel.Worksheet
                Dim handle As IntPtr
                Dim iRows As Integer = 0

                Dim sSheet As String = "CSH"

                Dim bExceedRows = False

                handle = New IntPtr(app.Parent.Hwnd)
                wb = app.Workbooks.Open(sFileName)
                ' The sheet must be named "CSH". If it is missing, this lookup throws and the
                ' Catch below closes Excel.
                ws = wb.Sheets(sSheet)

                ' The row count is the number of non-blank cells in column A, with row 1 taken as
                ' the header row; for example, 11 filled cells give data rows 2 to 11. Column A
                ' must have no gaps. A gap makes the count stop short of the last row, and the
                ' blank row itself fails the empty check.
                iRows = app.WorksheetFunction.CountA(ws.Range("A:A"))

                Dim dtUpdate As New System.Data.DataTable

                dtUpdate.Columns.Add(New Data.DataColumn("fund", GetType(String)))
                dtUpdate.Columns.Add(New Data.DataColumn("startdate", GetType(Date)))
                dtUpdate.Columns.Add(New Data.DataColumn("enddate", GetType(Date)))
                dtUpdate.Columns.Add(New Data.DataColumn("amount", GetType(Double)))
                dtUpdate.Columns.Add(New Data.DataColumn("currency", GetType(String)))
                dtUpdate.Columns.Add(New Data.DataColumn("remark", GetType(String)))

                ' bExceedRows becomes True only when the loop reaches the last counted row, so the
                ' batch is sent only after every row has passed. A sheet with only a header row
                ' never enters the loop and sends nothing.
                For iLoop = 2 To iRows
                    If iLoop = iRows Then
                        bExceedRows = True
                    End If

                    ' The columns are A fund, B start date, C end date, D amount, E currency and F
                    ' an optional remark. Assigning the cells to Date and Double converts them, so
                    ' text in a date or amount cell throws and goes to the Catch.
                    Dim fundCode As String = ws.Range("A" & iLoop).Value
                    Dim startDate As Date = ws.Range("B" & iLoop).Value
                    Dim endDate As Date = ws.Range("C" & iLoop).Value
                    Dim Amount As Double = ws.Range("D" & iLoop).Value
                    Dim Currency As String = ws.Range("E" & iLoop).Value
                    Dim Remark As String = ws.Range("F" & iLoop).Value

                    Dim dsRwNW As DataRow = dtUpdate.NewRow()

                    ' Each value is compared with its type's default, so a zero amount counts as
                    ' empty and rejects the row, just like a blank fund or currency. A blank date
                    ' cell reads as the default date and is caught as well.
                    If fundCode = Nothing Or startDate = Nothing Or endDate = Nothing Or Amount = Nothing Or Currency = Nothing Then
                        MessageBox.Show("Row " & iLoop.ToString() & ": " & vbCrLf & "At least one empty column is detected", strMsgHdrDataValidationFail, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        GoTo CloseWorkbook
                    End If

                    ' Each row is checked against the business date of its own fund's cash cycle.
                    Dim dtRowBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(FendarenServices.UtilityService.GetCashCycle(fundCode, ""), 0)
                    ' The form's dtBoBizDate is neither read nor changed here, so the upload does
                    ' not depend on the fund picked on screen.
                    If startDate < dtRowBizDate Then
                        MessageBox.Show("Row " & iLoop.ToString() & ": " & strValidateReserveDateSmallerThanBizDate & vbNewLine & strValidateMsgReserveDateStartSmallerThanBizDate, strInvalidDate, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        GoTo CloseWorkbook
                    End If

                    If endDate < dtRowBizDate Then
                        MessageBox.Show("Row " & iLoop.ToString() & ": " & strValidateReserveDateSmallerThanBizDate & vbNewLine & strValidateMsgReserveDateEndSmallerThanBizDate, strInvalidDate, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        GoTo CloseWorkbook
                    End If

                    ' A blank remark becomes "", so the remark column is never left null.
                    If Remark = Nothing Then
                        Remark = ""
                    End If

                    dsRwNW("fund") = fundCode
                    dsRwNW("startdate") = startDate
                    dsRwNW("enddate") = endDate
                    dsRwNW("amount") = CDec(Amount)
                    dsRwNW("currency") = Currency
                    dsRwNW("remark") = Remark

                    dtUpdate.Rows.Add(dsRwNW)
                Next

                ' Rows are copied into the typed dataset only after the whole sheet has passed.
                If bExceedRows = True Then
                    For i = 0 To dtUpdate.Rows.Count - 1
                        Dim dr As FendarenServiceRef.RS_CashService.DsProCshBo.BoAAACashReservationTrnRow = dsa.NewBoAAACashReservationTrnRow()
                        dr.qFundCode = dtUpdate(i)("fund")
                        dr.qCurrencyCode = dtUpdate(i)("currency")
                        dr.ReserveDate = dtUpdate(i)("startdate")
                        dr.ReserveDateTill = dtUpdate(i)("enddate")
                        dr.Remarks = dtUpdate(i)("remark")
                        dr.Amount = dtUpdate(i)("amount")
                        ' The row index ("0", "1" and so on) fills qReserveID, and KeyInBy and
                        ' KeyInDate get fixed values.
                        dr.qReserveID = i.ToString()
                        dr.KeyInBy = ""
                        dr.KeyInDate = "3000-01-01"
                        dsa.AddBoAAACashReservationTrnRow(dr)
                    Next
                    ' A False result shows no message.
                    If FendarenServices.CashService.AddBatchCashReservation(dsa) = True Then
                        MessageBox.Show(strMsgSave + vbNewLine + "You may click on List > Reserve ID to view your uploaded records", strSave, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End If

' Reached both after a full pass and after a row rejected by GoTo. On either path the workbook is
' closed, Excel quits, and the worksheet, workbook and application are released in child-to-parent
' order.
CloseWorkbook:
                wb.Close()
                app.Quit()

                ReleaseObject(ws)
                ReleaseObject(wb)
                ReleaseObject(app)
            End If
        Catch ex As Exception
            ' Unlike most handlers, this one never rethrows; it only closes any open workbooks,
            ' quits Excel and releases the application.
            ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            app.Workbooks.Close()
            app.Quit()
            ReleaseObject(app)
        End Try
    End Sub

    ''' <summary>
    ''' Drops the COM reference, then forces garbage collection and waits for finalizers so the
    ''' Excel process can exit once nothing holds it. FinalReleaseComObject sets the reference count
    ''' to zero, covering any references ReleaseComObject left. Errors are swallowed, and the
    ''' collection still runs through Finally.
    ''' </summary>
    Private Sub ReleaseObject(obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            System.Runtime.InteropServices.Marshal.FinalReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the listing dialog modally and loads the first row it returns into the form. A return
    ''' of Nothing leaves the form untouched, while an empty table resets it with Init. After a
    ''' load, the Save caption becomes strModeUpdate, so the next save updates the ID placed in
    ''' txtTrnID, and Edit stays disabled until Init runs.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Try
            Dim FormListCashTrn As New FormRPCashReservationListing
            DTGrid = New DataTable
            Cursor = Cursors.WaitCursor
            FormListCashTrn.Init()
            FormListCashTrn.ShowDialog()
            DTGrid = FormListCashTrn.ReturnSelectedTran()
            If DTGrid Is Nothing Then
                Cursor = Cursors.Default
                Exit Sub
            ElseIf DTGrid.Rows.Count = 0 Then
                Cursor = Cursors.Default
                Init()
                Exit Sub
            End If
            ' The fund is written before the dates, so any date reset made by
            ' cmbFundCode_EditValueChanged would be overwritten by the stored dates rather than
            ' replace them.
            cmbFundCode.Text = DTGrid(0)("qFundCode").ToString
            dtReserveStartDate.DateTime = DTGrid(0)("ReserveDate")
            dtReserveEndDate.DateTime = DTGrid(0)("ReserveDateTill")
            txtAmount.Text = CDbl(DTGrid(0)("Amount"))
            rtbRemarks.Text = DTGrid(0)("Remarks").ToString
            cmbSettCur.Text = DTGrid(0)("qCurrencyCode").ToString
            txtTrnID.Text = DTGrid(0)("qReserveID").ToString
            Cursor = Cursors.Default
            btnEdit.Enabled = False
            btnSave.Text = strModeUpdate
            btnSave.Enabled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Passes the fund and the start date picker's value to ListCashReservationTrn and binds the
    ''' result to the grid, then fits the columns to their contents.
    ''' </summary>
    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click
        Try
            Dim dtStartDate As Date = dtReserveStartDate.DateTime
            Dim sFund As String = cmbFundCode.EditValue
            ' An unset EditValue compares equal to "" in VB, so both no selection and an empty
            ' selection send "%%" in place of a fund code.
            If sFund = "" Then
                sFund = "%%"
            End If
            DTCsh = FendarenServices.CashService.ListCashReservationTrn(sFund, dtStartDate)
            gcCshTrn.DataSource = DTCsh
            gcCshTrnView.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' The empty check comes first with OrElse, so "" is never converted; any other text is
    ''' converted to a number for the comparisons with 0.
    ''' </summary>
    Private Sub txtAmount_EditValueChanged(sender As Object, e As EventArgs) Handles txtAmount.EditValueChanged
        ' The sign of the amount picks the label: empty or 0 shows the neutral indicator, "1,250.00" shows
        ' inflow and "-1,250.00" shows outflow.
        If txtAmount.Text = "" OrElse txtAmount.Text = 0 Then
            lblAmtIndicator.Text = strCashFlowIndicator
        ElseIf txtAmount.Text > 0 Then
            lblAmtIndicator.Text = strPositiveInflow
        Else
            lblAmtIndicator.Text = strNegativeOutflow
        End If
    End Sub
    ''' <summary>
    ''' Looks up the fund's cash cycle, takes that cycle's business date as the new dtBoBizDate and
    ''' resets both date pickers to it. Dates keyed before a fund is picked are therefore lost, and
    ''' later validation uses this fund's date. Empty text leaves everything unchanged.
    ''' </summary>
    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        Try
            Dim iCDCycleNo As Integer
            If cmbFundCode.Text <> "" Then
                iCDCycleNo = FendarenServices.UtilityService.GetCashCycle(cmbFundCode.Text, "")
                dtBoBizDate = FendarenServices.UtilityService.GetBoBizDate(iCDCycleNo, 0)
                dtReserveStartDate.DateTime = dtBoBizDate
                dtReserveEndDate.DateTime = dtBoBizDate
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' DTGrid holds the selection returned by the listing dialog in btnEdit_Click, and DTCsh holds
    ''' what the grid shows after List.
    ''' </summary>
    Public DTGrid As DataTable
    Public DTCsh As DataTable
    ''' <summary>
    ''' These texts stay empty until ApplyUIText fills them from MYLanguage. btnSave_Click compares
    ''' the Save caption with strSave, so strSave must be filled before the first save.
    ''' </summary>
    Public strLoading As String = ""
    Public strReady As String = ""
    Public strSave As String = ""
    Public strInvalidDate As String = ""
    Public strValidateReserveDateSmallerThanBizDate As String = ""
    Public strValidateMsgReserveDateStartSmallerThanBizDate As String = ""
    Public strValidateMsgReserveDateEndSmallerThanBizDate As String = ""
    Public strMsgDataValidationFail As String = ""
    Public strMsgHdrDataValidationFail As String = ""
    Public strModeUpdate As String = ""
    Public strUpdateDone As String = ""
    Public strMsgSave As String = ""
    Public strErrDuringSaveCashReservation As String = ""
    Public strErrDuringUpdateCashReservation As String = ""
    Public strPositiveInflow As String = ""
    Public strNegativeOutflow As String = ""
    Public strCashFlowIndicator As String = ""
End Class
