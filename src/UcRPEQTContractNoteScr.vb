' A user control for entering contract notes on transactions, chosen by trade date and
' counterparty. Changing either filter calls LoadGrid, which replaces the shared DT table with
' that day's transactions for the counterparty and adds an "Edited" flag column. Editing a
' ContractNote cell stamps the current user, the time and the flag. Saving walks DT, fetches each
' flagged transaction fresh by its event ID, copies those three fields onto it and sends the
' update. The counterparty list is fetched again for the selected trade date whenever the dropdown
' opens or new text is typed.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base

Public Class UcRPEQTContractNoteScr
    ''' <summary>
    ''' Rows currently bound to the grid. LoadGrid replaces it and the save handler reads the Edited
    ''' flags from it, so it must be the same table the grid edits.
    ''' </summary>
    Private DT As New FendarenServiceRef.RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable()
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        ' The lookup's list is reloaded on demand rather than once here, so it always matches the
        ' trade date selected at that moment.
        AddHandler CmbCPCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler CmbCPCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
    End Sub
    Private Sub ApplyUIText()
        LblTradeDate.Text = MYLanguage.Lbl_TradeDate
        LblCPCode.Text = MYLanguage.Lbl_CPOrAgentCode

        GvColTranID.Caption = MYLanguage.Col_TransactionID
        GvColStockCode.Caption = MYLanguage.Col_StockCode
        GvColFundCode.Caption = MYLanguage.Col_FundCode
        GvColUnitFV.Caption = MYLanguage.Col_UnitFaceValue
        GvColCost.Caption = MYLanguage.Col_Cost
        GvColNetProceed.Caption = MYLanguage.Col_NetProceed
        GvColTradeDate.Caption = MYLanguage.Col_TradeDate
        GvColValueDate.Caption = MYLanguage.Col_ValueDate
        GvColCDSAcc.Caption = MYLanguage.Col_CDSAcc
        GvColNote.Caption = MYLanguage.Col_Note
        BtnSave.Text = MYLanguage.Btn_Save
        GrpContrateNote.Text = MYLanguage.Str_ContractNote
        'Tooltip field
        DtTradedate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        CmbCPCode.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyCode, MYLanguage.Stc_CounterPartyCode)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveAll)
    End Sub

    ''' <summary>
    ''' Runs when typed text matches no list entry. If there is text, the list is refilled for the
    ''' current date and reopened.
    ''' </summary>
    Private Sub ComboControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            ' sender is typed Object, so text and showpopup are resolved at run time and assume a
            ' lookup editor.
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The pipe-separated strings give field names, captions and widths for the two columns,
    ''' matched by position: qCPCode shows as "Counter Party Code" at width 100.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Try
            Dim lstring As String
            Dim lColCaption As String
            Dim lColWidth As String
            Dim lCmbTabel As New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.BoAAAPositionTrn_CPListByTradeDate_EQTSBLDataTable
            lstring = "qCPCode|CPName"
            lColCaption = "Counter Party Code | Counter Party Name"
            lColWidth = "100|250"
            ' The list depends on the selected trade date, so reopening after a date change shows
            ' that date's counterparties.
            lCmbTabel = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetBoAAAPositionTrnCPListByTradeDate(DtTradedate.DateTime)
            SetCMB(v_ObjCtrl, lCmbTabel, lstring, lColCaption, lColWidth, 0, 0)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub ComboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' Only the dropdown arrow reloads the list; other buttons are ignored.
            If e.Button.Kind = ButtonPredefines.Combo Then
                LoadCmbCtrl(sender)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub UcRPEQTContractNoteScr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Initialize()
            ' Setting the date raises DtTradedate_EditValueChanged, which calls LoadGrid again
            ' after Initialize has run.
            DtTradedate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSaveTrn_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If MessageBox.Show(MYLanguage.Str_ConfirmSave, MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                For i As Integer = 0 To DT.Rows.Count - 1
                    ' Rows whose ContractNote was never edited keep Edited False from LoadGrid and
                    ' are skipped.
                    If DT(i)("Edited") = True Then
                        Dim DTUpd As New FendarenServiceRef.RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable
                        ' The stored record is read fresh so only the note and key-in fields
                        ' change and its other columns keep their stored values. If no record is
                        ' found, the row is skipped without notice.
                        DTUpd = FendarenServiceRef.FendarenServices.TransactionService.GetTranByEventID(DT(i).qEventTrxID)
                        If DTUpd.Rows.Count > 0 Then
                            DTUpd(0).ContractNote = DT(i).ContractNote
                            DTUpd(0).KeyInDate = DT(i).KeyInDate
                            DTUpd(0).KeyInBy = DT(i).KeyInBy
                            FendarenServiceRef.FendarenServices.TransactionService.UpdateBoAAAPositionTrn(DTUpd)
                        End If
                    End If
                Next

                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reloads the grid, which resets every Edited flag to False, then clears the
                ' counterparty.
                Initialize()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Only ContractNote edits mark a row. Changes to any other field, including the three set
    ''' here, match no Case and do nothing.
    ''' </summary>
    Private Sub GridViewCN_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewCN.CellValueChanged
        Try
            Dim rowindex As Integer = e.RowHandle
            Dim FieldName As String = e.Column.FieldName
            Select Case FieldName
                Case "ContractNote"
                    GridViewCN.SetRowCellValue(e.RowHandle, "KeyInBy", FendarenServiceRef.SecurityManager.CurrentUser.U_ID)
                    GridViewCN.SetRowCellValue(e.RowHandle, "KeyInDate", Date.Now)
                    GridViewCN.SetRowCellValue(e.RowHandle, "Edited", True)

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbCPCode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbCPCode.EditValueChanged
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub DtTradedate_EditValueChanged(sender As Object, e As EventArgs) Handles DtTradedate.EditValueChanged
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub Initialize()
        Try
            LoadGrid()
            CmbCPCode.SetMyValue("")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadGrid()
        Try
            ' Both the date and the counterparty need text. Otherwise the grid is unbound and
            ' shows nothing.
            If DtTradedate.Text.Length > 0 And CmbCPCode.Text.Length > 0 Then
                DT = FendarenServiceRef.FendarenServices.TransactionService.GetBoAAAPositionTrnByTradeDateCP_EQTSBL(DtTradedate.DateTime.Date, CType(CmbCPCode.EditValue, Object).ToString)
                Try
                    ' A freshly fetched table may not have this column. The exception from Remove
                    ' is swallowed so the Add below always starts with no Edited column.
                    DT.Columns.Remove("Edited")
                Catch ex As Exception

                End Try
                DT.Columns.Add(New System.Data.DataColumn("Edited", GetType(Boolean)))
                For Each row In DT.Rows
                    ' Every row starts unedited, so a save sends only rows changed after this
                    ' load.
                    row("Edited") = False
                Next
                GridTran.DataSource = DT
                ' Sizes the columns to the loaded content.
                GridViewCN.BestFitColumns()
            Else
                GridTran.DataSource = Nothing
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
