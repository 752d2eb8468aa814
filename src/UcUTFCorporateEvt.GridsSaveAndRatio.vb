' Builds and saves a corporate event for a UTF stock and turns it into per-holder transactions.
' Entering a declare ID loads the stored event into the editors, and the unit fields compute the
' ratio through the transaction service. Saving stores the event row first. In declare mode the
' user may then generate transactions at once. In live mode the "after event" grid is refreshed
' and sent for transfer with the event ID that the save returned. The shared flag bSaveRefreshGrid
' is raised whenever inputs that feed the grids change.
Imports FendarenServiceRef
Imports ObreRo.MainMdl
Imports FendarenServiceRef.RS_RadarUTF.DsProUTFFo

Partial Public Class UcUTFCorporateEvt
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Resets every editor to its empty or default state. When v_bNewRec is True the new-event
    ''' check box keeps its value, so a caller can clear the form without dropping the user's choice
    ''' to create a record. Date editors default to the current business date, and the accounting
    ''' date cannot be set past it. In live mode the grid columns use layout 2 and the holding basis
    ''' index 1; otherwise layout 0 and index 0.
    ''' </summary>
    Private Sub InitUserControl(Optional v_bNewRec As Boolean = False)
        Try

            Me.CmbEvtDeclareID.SetMyValue(String.Empty)
            If v_bNewRec = False Then
                Me.ChkNewEvt.EditValue = False
            End If

            Me.CmbStock.SetMyValue(String.Empty)
            Me.txtStockName.Text = String.Empty
            Me.CmbTranCode.SetMyValue(String.Empty)
            Me.txtTranDesc.Text = String.Empty
            Me.dtDeclareDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Me.dtExDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Me.RadioGroupRatio.SelectedIndex = 0
            Me.txtOldUnit.Text = 0
            Me.txtNewBonusUnit1.Text = 0
            Me.txtOldUnit2.Text = 0
            Me.txtTotalUnit1.Text = 0
            Me.txtRatio.Text = 0
            Me.CalcPrice.EditValue = 0
            Me.cboRoundingOpt.SelectedIndex = 0
            ' Index 2 is the default rounding decimal point, and LoadCorpEvtTran and
            ' SaveCorpEvtDec round-trip the same index.
            Me.cboRoundingDecPoint.SelectedIndex = 2
            Me.MemoEditRemarks.Text = String.Empty
            Me.dtAccDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Me.dtAccDate.Properties.MaxValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Me.dtSettleDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            EditMode(False)
            Me.BtnCorpNew.Text = MYLanguage.Btn_New
            RefreshUnDecCorpEvt()
            Me.CmbEvtDeclareID.Focus()
            If bLiveMode = True Then
                SetGridCorpColumn(2)
                Me.cboHoldBasis.SelectedIndex = 1
            Else
                SetGridCorpColumn(0)
                Me.cboHoldBasis.SelectedIndex = 0
            End If
            Me.BtnAnn.Visible = False
            ' Forces the next live save to reload both grids before it transfers.
            bSaveRefreshGrid = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Fills the form from the stored event whose declare ID is in the combo. If the lookup returns
    ''' no rows, the editors keep their current values, but the refresh flag is still raised.
    ''' </summary>
    Private Sub LoadCorpEvtTran()
        Try

            ' "N" is the declare ID SaveCorpEvtDec gives a new declared row, so it has no stored
            ' event to look up.
            If Me.CmbEvtDeclareID.Text = "N" Then
                Return
            End If

            Dim aUTFCorporateEventDataTable As New aaUTFCorporateEventDataTable
            Dim aaUTFSecurityPdfDataTable As New aaUTFSecurityPdfDataTable

            aUTFCorporateEventDataTable = FendarenServices.RadarUTFService.GetUTFEvtDeclareIDLookUp(Me.CmbEvtDeclareID.Text.ToString)
            If aUTFCorporateEventDataTable.Rows.Count > 0 Then
                Me.ChkNewEvt.EditValue = False
                FendarenServices.RadarUTFService.getUTFSecurity(aUTFCorporateEventDataTable(0).qStockCode)
                Me.CmbTranCode.SetMyValue(aUTFCorporateEventDataTable(0).qTrnCode)
                Me.CmbStock.SetMyValue(aUTFCorporateEventDataTable(0).qStockCode)
                Me.dtDeclareDate.DateTime = aUTFCorporateEventDataTable(0).DeclareDate
                Me.dtExDate.DateTime = aUTFCorporateEventDataTable(0).ExecuteDate
                ' TBasis is stored as the holding-basis combo index by SaveCorpEvtDec, so it is
                ' assigned back directly.
                Me.cboHoldBasis.SelectedIndex = aUTFCorporateEventDataTable(0).TBasis
                ' The stock and transaction code have just been set, so their description lookups
                ' now see the loaded values.
                LoadStockName()
                LoadTranCodeDesc()

                ' The stored RatioType is shifted down by one to get the radio index; for example,
                ' stored 1 selects the first option.
                Me.RadioGroupRatio.SelectedIndex = aUTFCorporateEventDataTable(0).RatioType - 1
                Me.txtOldUnit.Text = aUTFCorporateEventDataTable(0).OldUnit1
                Me.txtNewBonusUnit1.Text = aUTFCorporateEventDataTable(0).NewBonusUnit
                Me.txtOldUnit2.Text = aUTFCorporateEventDataTable(0).OldUnit2
                Me.txtTotalUnit1.Text = aUTFCorporateEventDataTable(0).NewTotalUnit
                Me.txtRatio.Text = aUTFCorporateEventDataTable(0).Ratio
                Me.CalcPrice.EditValue = aUTFCorporateEventDataTable(0).Price
                Me.cboRoundingOpt.SelectedIndex = aUTFCorporateEventDataTable(0).RoundOption
                Me.cboRoundingDecPoint.SelectedIndex = aUTFCorporateEventDataTable(0).RoundDecPoint
                Me.MemoEditRemarks.Text = aUTFCorporateEventDataTable(0).Remarks
                ' Editing stays enabled only while the event is not uploaded; SaveCorpEvtDec
                ' always writes "F".
                If aUTFCorporateEventDataTable(0).Uploaded = "F" Then
                    Me.BtnCorpSave.Enabled = True
                Else
                    Me.BtnCorpSave.Enabled = False
                End If
            End If
            bSaveRefreshGrid = True

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads the event after the user leaves the declare ID combo.
    ''' </summary>
    Private Sub CmbEvtDeclareID_Validated(sender As Object, e As EventArgs) Handles CmbEvtDeclareID.Validated
        Try
            LoadCorpEvtTran()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills the current-holdings grid for the stock, with the holding date chosen by the basis
    ''' combo. Basis 0 uses the last business date before the ex-date and labels the band T-1.
    ''' Otherwise it uses the weekday result for the ex-date and labels it as T holding. When that
    ''' weekday equals the current business date, the service gets the flag True and a fixed date
    ''' literal instead of the date.
    ''' </summary>
    Private Sub LoadCurCorpGrid()
        Try
            Dim CorpEvtTable As New pBoAAAPositionMstHstSelectUTFCurCorpDataTable
            Dim bTBasis As Boolean
            Dim dTBasis As DateTime
            If Me.cboHoldBasis.SelectedIndex = 0 Then
                bTBasis = False
                dTBasis = FendarenServices.UtilityService.GetLstBizDateByDate(CDate(Me.dtExDate.Text))
                BandedGridView1.Bands(0).Caption = MYLanguage.Str_CurrentCorpEvent & dTBasis & MYLanguage.Str_TMinus1Brac
            Else
                bTBasis = False
                dTBasis = FendarenServices.UtilityService.GetWeekDay(CDate(Me.dtExDate.Text), 0)
                BandedGridView1.Bands(0).Caption = MYLanguage.Str_CurrentCorpEvent & dTBasis & MYLanguage.Str_THoldingBrac
                If dTBasis = FendarenServices.UtilityService.GetBoBizDate(0, 0) Then
                    bTBasis = True
                    dTBasis = CDate("1/1/3000")
                End If
            End If


            CorpEvtTable = FendarenServices.RadarUTFService.GetCurUTFCorpList(bTBasis, dTBasis, Me.CmbStock.Text)

            ' The focused row is read before the data source is replaced, so the user keeps their
            ' place after the rebind; a negative handle is not restored.
            Dim currentFocusedRowHandle As Integer = BandedGridView1.FocusedRowHandle
            Me.GridControlCurrent.DataSource = CorpEvtTable
            If currentFocusedRowHandle >= 0 Then
                BandedGridView1.FocusedRowHandle = currentFocusedRowHandle
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Asks the service for the holdings as they stand after the event. It uses the basis index,
    ''' the ratio as the unit multiplier, the ex-date, the stock code, the rounding option index and
    ''' the rounding decimal text. A parse failure in the date or ratio text is shown in a message
    ''' box here rather than passed to the exception policy.
    ''' </summary>
    Private Sub LoadAfterCorpGrid()
        Dim CorpEvtCode As String
        Dim sTrxCode As String
        Dim CorpEvtDate As DateTime
        Dim UnitMultiply As Decimal = 0
        Dim iTBasis As Integer = 0
        Dim dTBasis As DateTime
        Try
            CorpEvtCode = Me.CmbStock.Text
            sTrxCode = Me.CmbTranCode.Text
            CorpEvtDate = CDate(Me.dtExDate.Text)
            UnitMultiply = CDec(Me.txtRatio.Text)
            dTBasis = CDate(Me.dtAccDate.DateTime.ToString)
            Dim currentFocusedRowHandle As Integer = BandedGridViewAfCorp.FocusedRowHandle

            If Me.cboHoldBasis.SelectedIndex = 0 Then
                iTBasis = 0
            Else
                iTBasis = 1
            End If

            ' The service result becomes the grid's data source. BtnCorpSave_Click and
            ' SaveCorpEvtDec later read it back as a DataView.
            GridControlCorp.DataSource = FendarenServices.RadarUTFService.GetDataAfterCorpEvt(iTBasis, UnitMultiply, CorpEvtDate, CorpEvtCode, Me.cboRoundingOpt.SelectedIndex, Me.cboRoundingDecPoint.Text)
            If currentFocusedRowHandle >= 0 Then
                Me.BandedGridViewAfCorp.FocusedRowHandle = currentFocusedRowHandle
            End If


        Catch ex As Exception

            MessageBox.Show(ex.Message, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The current grid loads first and the after-event grid second. An error in LoadAfterCorpGrid
    ''' is shown by that method and does not reach this handler.
    ''' </summary>
    Private Sub LoadGridDetail()
        Try
            LoadCurCorpGrid()
            LoadAfterCorpGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Saves the event. A ratio of zero is refused before anything is stored. In declare mode the
    ''' row is saved and the form is reset on success. In live mode the row is saved first so that
    ''' sEvtID holds the new event ID. The after-event grid is then copied and transferred with that
    ''' ID, and the form resets only when at least one record was created.
    ''' </summary>
    Private Sub BtnCorpSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCorpSave.Click
        Dim ratio As Decimal
        Dim sTrxCode As String
        Dim iRcT As Integer
        Dim sErrMsg As String
        Dim iTBasis As Integer = 0
        Dim rowCnt As Integer = 0
        Dim dtAfter As New DataTable
        Dim dv As Data.DataView
        Try
            sTrxCode = CmbTranCode.Text
            ratio = CDec(txtRatio.Text)

            ' When the button text is not the Save caption, the click does nothing.
            If BtnCorpSave.Text = MYLanguage.Btn_Save Then
                If CDbl(txtRatio.Text) = 0 Then
                    MsgBox(MYLanguage.Str_UnableSaveRatio0, MsgBoxStyle.Exclamation, MYLanguage.Str_RatioError)
                    Exit Sub
                End If

                ' Refreshes the grids only in live mode and only when inputs changed, so the
                ' transfer uses rows computed from the current ratio and rounding.
                If bSaveRefreshGrid = True And bLiveMode = True Then
                    LoadGridDetail()
                End If

                If bLiveMode = False Then
                    If SaveCorpEvtDec("Declare") = True Then
                        init()
                    End If
                Else
                    If SaveCorpEvtDec("Live") = True Then
                        iRcT = 0
                        dtAfter = New DataTable
                        sTrxCode = Me.CmbTranCode.Text
                        Dim dtAccDate As Date = Me.dtAccDate.DateTime
                        Dim sStockCode As String = Me.CmbStock.Text
                        Dim UnitMultiply As Decimal = 0
                        Dim iRows As Integer = Me.BandedGridViewAfCorp.RowCount - 1

                        ' This check runs after SaveCorpEvtDec has already stored the event row.
                        If Me.dtAccDate.Text = "" Then
                            MsgBox(MYLanguage.Str_AccDateNotFound, MsgBoxStyle.Critical, MYLanguage.Hdr_MissingAccDate)
                            Exit Sub
                        End If
                        If Me.cboHoldBasis.SelectedIndex = 0 Then
                            iTBasis = 0
                        Else
                            iTBasis = 1
                        End If

                        ' AcceptChanges commits pending grid edits into the table so that the copy
                        ' is a plain snapshot for the service.
                        dv = TryCast(Me.BandedGridViewAfCorp.DataSource, DataView)
                        dv.Table.AcceptChanges()
                        dtAfter = dv.Table.Copy

                        iRcT = FendarenServices.RadarUTFService.TransferUTFCorpEvt(dtAfter, Me.CmbTranCode.Text, Me.CmbStock.Text, Me.dtExDate.DateTime, Me.dtAccDate.DateTime, Me.dtSettleDate.DateTime, MemoEditRemarks.Text, iTBasis, sEvtID, ratio, CalcPrice.EditValue, sErrMsg)
                        ' A positive count is reported and the form is reset. Zero or less shows
                        ' the service's error text only if it returned any.
                        If iRcT > 0 Then
                            MsgBox(iRcT & " " & MYLanguage.Str_RecordSaved, MsgBoxStyle.Information, MYLanguage.Hdr_RecordSaved)
                            init()
                        Else
                            If sErrMsg <> "" Then
                                MessageBox.Show(sErrMsg, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End If
                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            ' Service errors whose message contains "Unable to Get" are shown as a warning; all
            ' other errors go through the presentation policy.
            If ex.Message.Contains("Unable to Get") Then
                MessageBox.Show(ex.Message, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                    Throw
                End If
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Asks the transaction service for the ratio, using the selected ratio type and the four unit
    ''' fields. The result overwrites the ratio box and raises the refresh flag. Non-numeric text in
    ''' any unit field makes CDec throw, and the policy handles it.
    ''' </summary>
    Private Sub CalRatio()
        Try
            Dim dtemp As Decimal
            dtemp = FendarenServices.TransactionService.CalRatio(Me.RadioGroupRatio.SelectedIndex, CDec(Me.txtOldUnit.Text), CDec(Me.txtNewBonusUnit1.Text), _
                                                              CDec(Me.txtOldUnit2.Text), CDec(Me.txtTotalUnit1.Text))
            Me.txtRatio.Text = dtemp
            bSaveRefreshGrid = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Each unit field's Validated handler recomputes the ratio once the field is left non-empty;
    ''' an empty field leaves the ratio as it was.
    ''' </summary>
    Private Sub TxtOldUnit_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOldUnit.Validated
        Try
            If txtOldUnit.Text = String.Empty Then
                Exit Sub
            End If
            CalRatio()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Each Modified handler picks the ratio type that the edited field belongs to. Old unit and
    ''' new bonus unit select index 0, old unit 2 and total unit select index 1, and typing the
    ''' ratio directly selects index 2.
    ''' </summary>
    Private Sub TxtNewBonusUnit1_Modified(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNewBonusUnit1.Modified
        Try
            Me.RadioGroupRatio.SelectedIndex = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub TxtNewBonusUnit1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNewBonusUnit1.Validated
        Try
            If txtNewBonusUnit1.Text = String.Empty Then
                Exit Sub
            End If

            CalRatio()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub TxtOldUnit2_Modified(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOldUnit2.Modified
        Try
            Me.RadioGroupRatio.SelectedIndex = 1
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub TxtOldUnit2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOldUnit2.Validated
        Try
            If txtOldUnit2.Text = String.Empty Then
                Exit Sub
            End If

            CalRatio()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub TxtTotalUnit1_Modified(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalUnit1.Modified
        Try
            Me.RadioGroupRatio.SelectedIndex = 1
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub TxtTotalUnit1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalUnit1.Validated
        Try
            If txtTotalUnit1.Text = String.Empty Then
                Exit Sub
            End If

            CalRatio()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' A hand-typed ratio is not recalculated; it only marks the grids for refresh.
    ''' </summary>
    Private Sub TxtRatio_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRatio.Validated
        Try
            If txtRatio.Text = String.Empty Then
                Exit Sub
            End If
            bSaveRefreshGrid = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TxtRatio_Modified(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRatio.Modified
        Try
            Me.RadioGroupRatio.SelectedIndex = 2
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TxtOldUnit_Modified(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOldUnit.Modified
        Try
            RadioGroupRatio.SelectedIndex = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds or updates the event row from the editors and saves it through the service. sEvtID is
    ''' cleared first and then set to the returned event ID, which BtnCorpSave_Click passes on in
    ''' live mode. Returns False when the service returns a blank ID. In any mode other than "Live",
    ''' the user is told the saved ID and asked whether to generate the transactions now.
    ''' </summary>
    Private Function SaveCorpEvtDec(ByVal sMode As String) As Boolean
        Try
            sEvtID = String.Empty
            Dim bNewRec As Boolean = False
            Dim iRet As Integer = 0
            Dim sErrMsg As String
            Dim sTrxCode As String
            Dim qStockCode As String
            Dim aUTFCorporateEventDataTable As New aaUTFCorporateEventDataTable
            Dim aUTFCorporateEventRow As aaUTFCorporateEventRow

            bNewRec = CType(Me.ChkNewEvt.EditValue, Boolean)

            ' An existing declare ID means its fetched row is edited in place. Otherwise a
            ' detached row is made whose declare ID is "L" for live saves or "N" for declared
            ' ones.
            aUTFCorporateEventDataTable = FendarenServices.RadarUTFService.GetUTFEvtDeclareIDLookUp(Me.CmbEvtDeclareID.Text.ToString)
            If aUTFCorporateEventDataTable.Rows.Count > 0 Then
                aUTFCorporateEventRow = aUTFCorporateEventDataTable(0)
            Else
                aUTFCorporateEventRow = CType(aUTFCorporateEventDataTable.NewRow, aaUTFCorporateEventRow)
                If sMode = "Live" Then
                    aUTFCorporateEventRow.qUTFDeclareID = "L"
                Else
                    aUTFCorporateEventRow.qUTFDeclareID = "N"
                End If
            End If

            aUTFCorporateEventRow.qStockCode = Me.CmbStock.Text
            aUTFCorporateEventRow.qProductType = "UTF"
            aUTFCorporateEventRow.qTrnCode = Me.CmbTranCode.Text
            aUTFCorporateEventRow.qTranMethod = 1
            aUTFCorporateEventRow.DeclareDate = Me.dtDeclareDate.DateTime
            aUTFCorporateEventRow.ExecuteDate = Me.dtExDate.DateTime
            ' The radio index is stored as it is, while LoadCorpEvtTran subtracts one on load.
            aUTFCorporateEventRow.RatioType = CShort(Me.RadioGroupRatio.SelectedIndex)
            aUTFCorporateEventRow.OldUnit1 = CDbl(Me.txtOldUnit.Text)
            aUTFCorporateEventRow.OldUnit2 = CDbl(Me.txtOldUnit2.Text)
            aUTFCorporateEventRow.NewBonusUnit = CDbl(Me.txtNewBonusUnit1.Text)
            aUTFCorporateEventRow.NewTotalUnit = CDbl(Me.txtTotalUnit1.Text)
            aUTFCorporateEventRow.Ratio = CDec(Me.txtRatio.Text)
            aUTFCorporateEventRow.Remarks = Me.MemoEditRemarks.Text
            aUTFCorporateEventRow.RoundOption = CShort(Me.cboRoundingOpt.SelectedIndex)
            aUTFCorporateEventRow.RoundDecPoint = CShort(Me.cboRoundingDecPoint.SelectedIndex)
            aUTFCorporateEventRow.TBasis = Me.cboHoldBasis.SelectedIndex
            ' Every save marks the event as not uploaded, which keeps the Save button enabled when
            ' the event is reloaded.
            aUTFCorporateEventRow.Uploaded = "F"
            aUTFCorporateEventRow.ErrDesc = " "
            aUTFCorporateEventRow.CloseCycle = 0
            aUTFCorporateEventRow.KeyInDate = Date.Now
            aUTFCorporateEventRow.KeyInBy = SecurityManager.CurrentUser.U_ID
            aUTFCorporateEventRow.SettleDate = Me.dtSettleDate.DateTime
            aUTFCorporateEventRow.SettleCurr = FendarenServices.UtilityService.GetStockCurrency(Me.CmbStock.Text)
            aUTFCorporateEventRow.MaturityDate = CDate("1-1-3000")
            aUTFCorporateEventRow.Price = Me.CalcPrice.EditValue

            ' A new row is attached to the table only when the new-event box is checked. Otherwise
            ' the service receives the table as it was returned by the lookup.
            If bNewRec = True Then
                aUTFCorporateEventDataTable.Rows.Add(aUTFCorporateEventRow)
            End If

            sEvtID = FendarenServices.RadarUTFService.UpdateUTFCorpEvt(aUTFCorporateEventDataTable, bNewRec)
            If Trim(sEvtID) = String.Empty Then
                MsgBox(MYLanguage.Str_CorpEventNotSave, MsgBoxStyle.Exclamation, MYLanguage.Hdr_RecordNotSave)
                Return False
            End If
            If sMode <> "Live" Then
                MsgBox(MYLanguage.Str_Record & " " & sEvtID & " " & MYLanguage.Str_HasBeenSucSaved, MsgBoxStyle.Information, MYLanguage.Hdr_RecordSaved)
                If MsgBox(MYLanguage.Str_WishToGenCorpEvt, MsgBoxStyle.YesNo + MsgBoxStyle.Information, MYLanguage.Hdr_CorporateEvt) = MsgBoxResult.Yes Then
                    Dim iTBasis As Integer = 0
                    Dim dtAfter As New DataTable
                    Dim UnitMultiply As Decimal = CDec(Me.txtRatio.Text)
                    If cboHoldBasis.SelectedIndex = 0 Then
                        iTBasis = 0
                    Else
                        iTBasis = 1
                    End If

                    ' Here the grid's own table is passed directly, without the AcceptChanges and
                    ' copy done in BtnCorpSave_Click.
                    dtAfter = CType(Me.BandedGridViewAfCorp.DataSource, DataView).Table

                    iRet = FendarenServices.RadarUTFService.TransferUTFCorpEvt(dtAfter, Me.CmbTranCode.Text, Me.CmbStock.Text,
                                                                            Me.dtExDate.DateTime, Me.dtAccDate.DateTime,
                                                                            Me.dtSettleDate.DateTime, MemoEditRemarks.Text, iTBasis, sEvtID, UnitMultiply, CalcPrice.EditValue, sErrMsg)
                End If
                ' The count message appears after either answer; iRet is still 0 when the user
                ' declines.
                MsgBox(iRet & " of Corporate Event Transaction Generate", MsgBoxStyle.Information, MYLanguage.Hdr_CorporateEvt)
            End If
            Return True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Resets the form for a new entry and then runs CheckStatus.
    ''' </summary>
    Private Sub BtnCorpNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCorpNew.Click
        Try
            init()
            CheckStatus()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
