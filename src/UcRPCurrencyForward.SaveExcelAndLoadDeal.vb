' Covers the currency forward screen's import, save and reload paths. An Excel workbook is loaded
' into GridView1 through RunProcess. Saving checks every grid row and then writes each row as a
' FoCurOrderTrn record through RadarDerivativeService. Reloading takes a saved group from the
' listing form and puts it back into the header controls and the grid. LoadDeal adds the columns
' SettledAmt, fRefPrice and qMasterID, which SaveExcelToFO also reads, so the two paths share one
' grid layout. Shared class fields (bLoad, bOpen, bNew, bExcel, bExcelCurrPair, bCalculate,
' bWSFlag) carry state between these handlers, and Init resets the screen after save, clear and
' before listing.
Imports FendarenCommonLib.ClassCommonLib
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices


Partial Public Class UcRPCurrencyForward
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Makes two passes over GridView1. The first runs CheckEOD on every row and collects each
    ''' message in ListBoxExcelUpload. The second runs only if no row failed, and sends one
    ''' FoCurOrderTrn record per row whose fund code is not blank. A single failing row stops the
    ''' save before any service call.
    ''' </summary>
    Private Sub SaveExcelToFO()
        Try

            ' This row and PlacementDT are replaced inside the save loop before use, so the row
            ' created here is never added to a table.
            Dim oRow As FendarenServiceRef.RS_RadarDerivative.DsProDevFo.FoCurOrderTrnRow = PlacementDT.NewFoCurOrderTrnRow
            Dim Currdt As New DataTable
            Dim strPrice As String
            Dim strCurPair As String
            Dim strHedge As String
            Dim iSettCurrmul As Integer
            Dim dblSettledAmt As Double
            Dim decBuyRetailAmt As Decimal
            Dim decWsAmt As Double
            Dim decRefPrice As Decimal
            Dim decRefPriceWS As Decimal
            Dim decRefPriceRet As Decimal
            Dim decPriceOther As Decimal
            Dim decPrice As Decimal
            Dim strErr As String = ""
            Dim ErrFound As Boolean = False


            ' An empty grid skips validation and saving and shows the no-record message; Init
            ' still runs afterwards.
            If GridView1.RowCount > 0 Then
                'validation
                With GridView1
                    For irw As Integer = 0 To GridView1.RowCount - 1

                        ' The row number given to CheckEOD is 1-based, so grid row 0 is reported
                        ' as row 1; a non-empty return marks the row as failed, and strErr holds
                        ' the message to list.
                        If CheckEOD(irw + 1, CStr(.GetRowCellValue(irw, "qFundCode")), CStr(.GetRowCellValue(irw, "qStockCode")), strErr) <> "" Then
                            Me.ListBoxExcelUpload.Items.Add(strErr)
                            ErrFound = True

                        End If
                    Next
                End With
                'error found , go out
                If ErrFound Then
                    ' The error list group is shown so the collected messages are visible, and the
                    ' Sub exits before anything is written.
                    Me.grpUploadErrorList.Visible = True
                    MessageBox.Show(MYLanguage.Str_PlsChkErr, MYLanguage.Str_Error)
                    Exit Sub
                End If
                'upload to temp table
                With GridView1
                    For iRw As Integer = 0 To Me.GridView1.RowCount - 1
                        ' A row that already carries a group ID keeps it; each row with a blank
                        ' qGrpID makes its own GetFendarenRunNo("FWG") call.
                        Dim grpid As String = CStr(.GetRowCellValue(iRw, "qGrpID"))
                        If grpid = "" Then
                            'ver 11.3b: Save 1st then assign new ref no
                            grpid = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("FWG")
                        End If

                        'insert without saving yet
                        If Microsoft.VisualBasic.Trim(CStr(.GetRowCellValue(iRw, "qFundCode"))) <> "" Then
                            ' A fresh table per row means each UpdateFoCurOrdTrn call below sends
                            ' exactly one record.
                            PlacementDT = New FendarenServiceRef.RS_RadarDerivative.DsProDevFo.FoCurOrderTrnDataTable
                            oRow = PlacementDT.NewFoCurOrderTrnRow
                            ' Each record gets its own "FWD" run number as its transaction ID,
                            ' separate from the group ID.
                            oRow.qCurTrnID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("FWD")
                            ' Order key-in fields get a fixed 1-Jan-3000 date and a blank user,
                            ' while the dealer and key-in fields further down get the current
                            ' system time and the current user.
                            oRow.OrderKeyInDate = ConvertStrToDate("1-jan-3000")
                            oRow.OrderKeyInBy = ""
                            ' strPrice holds the grid's stock code, not a price; it is written to
                            ' qStockCode further down and gates the security check.
                            strPrice = CStr(.GetRowCellValue(iRw, "qStockCode"))
                            If strPrice <> "" Then
                                strCurPair = CStr(.GetRowCellValue(iRw, "CurrencyPair"))
                                ' The hedge currency is taken from the currency pair as the part
                                ' GetParam returns for separator "/" and index 1.
                                strHedge = GetParam(strCurPair, "/", 1).ToString
                                'deliver
                                If .GetRowCellValue(iRw, "HedgeCurrency") = strHedge Then
                                    iSettCurrmul = 1
                                Else
                                    iSettCurrmul = -1
                                End If

                                ' Runs only when the stock code is not blank; a blank stock code
                                ' skips this check and is saved as blank.
                                CheckExcelSecCodeExist(strPrice, CStr(.GetRowCellValue(iRw, "HedgeCurrency")), CStr(.GetRowCellValue(iRw, "SettledCurrency")), strCurPair, CStr(.GetRowCellValue(iRw, "qCPCode")), iSettCurrmul)
                            End If

                            ' Code "WO" (open) keeps the face value as entered, leaves the close
                            ' ID blank and zeroes the amounts and exchange rates. Every other code
                            ' is handled as a close: it is linked to qMasterID, its face value
                            ' sign is flipped, and it carries SettledAmt and ForwardPrice.
                            If .GetRowCellValue(iRw, "qTrnCode") = "WO" Then 'new forward open
                                oRow.qCurTrnCloseID = ""
                                oRow.DEV_FaceValue = CDec(.GetRowCellValue(iRw, "DEV_FaceValue"))
                                decRefPrice = CDec(.GetRowCellValue(iRw, "fRefPrice"))
                                decPrice = decRefPrice
                                oRow.BuyWSAmt = 0
                                oRow.BuyRetailAmt = 0
                                oRow.ExchgRateWS = 0
                                oRow.ExchgRateRetail = 0
                            Else
                                oRow.qCurTrnCloseID = CStr(.GetRowCellValue(iRw, "qMasterID")) 'join with existing trn id
                                ' For example, a close row entered as 1000000 is stored as
                                ' -1000000. LoadDeal multiplies close rows by -1 again, so the
                                ' grid shows 1000000 after a reload.
                                oRow.DEV_FaceValue = CDec(.GetRowCellValue(iRw, "DEV_FaceValue") * -1)
                                ' SettledAmt is read as Double, and decWsAmt is also a Double, so
                                ' BuyWSAmt and BuyRetailAmt both receive the same value.
                                dblSettledAmt = CDbl(.GetRowCellValue(iRw, "SettledAmt"))
                                decWsAmt = dblSettledAmt
                                decRefPrice = CDec(.GetRowCellValue(iRw, "fRefPrice"))
                                ' decPrice equals decRefPrice on both branches, so RefPriceWS and
                                ' RefPriceRetail are written with the same fRefPrice value.
                                decPrice = decRefPrice
                                oRow.BuyWSAmt = decWsAmt
                                oRow.BuyRetailAmt = dblSettledAmt
                                ' ForwardPrice fills both the wholesale and retail exchange rates
                                ' of a close record.
                                oRow.ExchgRateWS = CDbl(.GetRowCellValue(iRw, "ForwardPrice"))
                                oRow.ExchgRateRetail = CDbl(.GetRowCellValue(iRw, "ForwardPrice"))
                            End If
                            oRow.qGroupID = grpid
                            oRow.qInstructionID = ""
                            oRow.qTrnCode = CStr(.GetRowCellValue(iRw, "qTrnCode"))

                            oRow.qFundCode = CStr(.GetRowCellValue(iRw, "qFundCode"))
                            oRow.qProductType = "FWD"
                            ' CDate and CDec on grid values throw if a cell is empty or not
                            ' convertible, which lands in the Catch after any earlier rows were
                            ' already sent.
                            oRow.TradeDate = CDate(.GetRowCellValue(iRw, "TradeDate"))
                            oRow.SettleDate = CDate(.GetRowCellValue(iRw, "SettleDate"))
                            oRow.DEV_MaturityDate = CDate(.GetRowCellValue(iRw, "MaturityDate"))
                            oRow.FixingDate = CDate(.GetRowCellValue(iRw, "FixingDate"))
                            oRow.CurrencyPair = CStr(.GetRowCellValue(iRw, "CurrencyPair"))
                            oRow.DEV_HedgeCurr = CStr(.GetRowCellValue(iRw, "HedgeCurrency"))
                            oRow.SettledCurr = CStr(.GetRowCellValue(iRw, "SettledCurrency"))

                            oRow.OrderBuyRetailAmt = 0
                            oRow.DEV_ForwardPointBank = 0
                            oRow.DEV_ForwardPointClient = 0
                            oRow.RefPriceWS = CDbl(decPrice)
                            oRow.RefPriceRetail = CDbl(decRefPrice)
                            ' CloseRefPrice is taken from the grid for open and close rows alike.
                            oRow.CloseRefPrice = CDbl(.GetRowCellValue(iRw, "CloseRefPrice"))
                            oRow.WSProfit = 0
                            oRow.LastDonePrice = 0
                            oRow.qCPCode = CStr(.GetRowCellValue(iRw, "qCPCode"))
                            oRow.qStockCode = strPrice
                            ' Status "F" is one of the three statuses (F, X, O) that LoadDeal
                            ' accepts for reloading a group.
                            oRow.Uploaded = "F"
                            oRow.ErrDesc = ""
                            ' Remarks, ValCode and ReferenceNo use ToString rather than CStr for
                            ' the cell value.
                            oRow.Remarks = .GetRowCellValue(iRw, "Remarks").ToString
                            oRow.qRepresentativeID = ""
                            oRow.TreasuryDealer = ""
                            oRow.Email_Status = ""
                            ' The hedge tag key is set to the currency pair text.
                            oRow.vaHedgeTagKey = CStr(.GetRowCellValue(iRw, "CurrencyPair"))
                            oRow.ValCode = .GetRowCellValue(iRw, "ValCode").ToString
                            oRow.ReferenceNo = .GetRowCellValue(iRw, "ReferenceNo").ToString
                            oRow.DeliverFXFlag = 0
                            oRow.DealerKeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow()
                            oRow.DealerKeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID

                            oRow.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow()
                            oRow.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID


                            ' The record is added and then sent at once, per grid row; if a later
                            ' row fails, earlier rows remain sent.
                            PlacementDT.AddFoCurOrderTrnRow(oRow)
                            FendarenServiceRef.FendarenServices.RadarDerivativeService.UpdateFoCurOrdTrn(PlacementDT)
                        End If
                    Next

                End With

                MessageBox.Show(MYLanguage.Str_RecordSaved, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clearing the bound data source empties the grid only after every row has been
                ' sent.
                GridControl1.DataSource.Clear()

            Else
                MessageBox.Show(MYLanguage.Str_NoRecord, MYLanguage.Stt_NotDone, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Call Init()

        Catch ex As Exception

            ' The policy decides whether to rethrow; when HandleException returns False the
            ' exception is not passed on and Init is skipped.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Empties the grid's bound data, resets the screen through Init, confirms to the user and
    ''' returns focus to the trade date.
    ''' </summary>
    Private Sub btnClear_Click(sender As System.Object, e As System.EventArgs) Handles btnClear.Click

        Try

            GridControl1.DataSource.Clear()

            Call Init()
            MessageBox.Show(strScreenCleared, hdrDone, MessageBoxButtons.OK, MessageBoxIcon.Information)
            dtpTradeDate.Focus()
            Exit Sub
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Resets the screen, then opens the deal listing as a modal dialog; a non-empty result is a
    ''' group ID handed to LoadDeal, and an empty one leaves the screen reset.
    ''' </summary>
    Private Sub btnList_Click(sender As System.Object, e As System.EventArgs) Handles btnList.Click

        Try

            Call Init()
            Dim formListing As New FormCurrencyFwdDealEntry

            formListing.ShowDialog()
            If formListing.GetListingResult() <> "" Then

                'LOCATES THE RECORD AND LOAD THE INFO
                LoadDeal(formListing.GetListingResult())
                dtpTradeDate.Focus()
                ' Column order is rearranged after LoadDeal has rebound the grid, since binding a
                ' new table replaces the layout.
                ArrangeColumnOrder()
            End If
            Exit Sub
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Gets every transaction of the group through GetCurGrpID. It adds display columns, fills the
    ''' header controls from the first row, and fills the added columns per row. Only groups with
    ''' status F, X or O are loaded for editing. Status C or T shows a message, calls Init and
    ''' exits. Any other status skips the field filling but still binds the table.
    ''' </summary>
    Private Sub LoadDeal(v_sFOGrpID As String)
        Try
            Dim strRegion As String = ""
            Dim strClientType As String = ""
            Dim bVeto As Boolean = True

            ' sErr starts as the text form of True; it is passed to VetoChecking for each open row
            ' and then stored in VetoErr.
            Dim sErr As String = CStr(bVeto)
            ' bLoad stays True for the whole load, except briefly around SetValCode, and is reset
            ' to False at the end.
            bLoad = True
            ' Unbinding first means an empty result leaves the grid with no data source.
            GridControl1.DataSource = Nothing
            Dim dtTemp = FendarenServiceRef.FendarenServices.RadarDerivativeService.GetCurGrpID(v_sFOGrpID)

            If dtTemp.Rows.Count > 0 Then
                gcReferencePrice.Visible = True
                ' These columns hold values SaveExcelToFO reads back by name: SettledAmt,
                ' fRefPrice and qMasterID.
                dtTemp.Columns.Add("SettledAmt", GetType(Double))
                dtTemp.Columns.Add("fRefPrice", GetType(Decimal))
                dtTemp.Columns.Add("qMasterID", GetType(String))

                dtTemp.Columns.Add("ClientType", GetType(String))
                dtTemp.Columns.Add("ClientRegion", GetType(String))
                dtTemp.Columns.Add("Veto", GetType(Boolean))
                dtTemp.Columns.Add("VetoErr", GetType(String))


                'load group only if uploaded, else cannot
                If Microsoft.VisualBasic.Trim(dtTemp(0).Uploaded) = "F" Or Microsoft.VisualBasic.Trim(dtTemp(0).Uploaded) = "X" Or Microsoft.VisualBasic.Trim(dtTemp(0).Uploaded) = "O" Then
                    'group
                    dtpTradeDate.EditValue = dtTemp(0).TradeDate
                    ' Header controls take their values from the first row only, even when the
                    ' group has several rows.
                    dtpSpotDate.EditValue = dtTemp(0).SettleDate
                    dtpMaturityDate.EditValue = dtTemp(0).DEV_MaturityDate
                    dtpFixingDate.EditValue = dtTemp(0).FixingDate
                    ' The counterparty combo is filled before its value is set, so its display
                    ' text is ready for txtCshCP to copy.
                    LoadCMB(cmbFI, Nothing)

                    cmbFI.EditValue = dtTemp(0).qCPCode
                    txtCshCP.Text = cmbFI.Text
                    cmbCurrPair.SetMyValue(dtTemp(0).CurrencyPair)


                    cmbHedgeCurr.EditValue = dtTemp(0).DEV_HedgeCurr
                    cmbSettledCurr.EditValue = dtTemp(0).SettledCurr
                    CalcListWSPrice.EditValue = dtTemp(0).RefPriceWS
                    txtGroupID.Text = dtTemp(0).qGroupID
                    txtTreasuryDealer.Text = dtTemp(0).TreasuryDealer
                    ' Only DeliverFXFlag = 1 checks the box; every other value leaves it
                    ' unchecked.
                    chkDeliverFXFlag.Checked = IIf(dtTemp(0).DeliverFXFlag = 1, True, False)

                    ' Client region and type come from SetClientInfo per fund code and go into the
                    ' added columns.
                    For iRw = 0 To dtTemp.Rows.Count - 1
                        SetClientInfo(dtTemp(iRw).qFundCode, strRegion, strClientType)
                        dtTemp(iRw)("ClientRegion") = strRegion
                        dtTemp(iRw)("ClientType") = strClientType

                        ' bOpen, cmbBuySell and the panel layout are set again on every row, so
                        ' after the loop they reflect the last row's transaction code.
                        If dtTemp(iRw).qTrnCode = "WO" Then
                            bOpen = True
                            If bWSFlag Then
                                Me.pcSettledAmt.Visible = False
                                Me.pcListRefPrice.Visible = False

                                ' With bWSFlag set, an open group's per-row reference price is
                                ' shown and editable in the grid, and the list wholesale price is
                                ' also editable.
                                Me.GridView1.Columns("fRefPrice").Visible = True
                                dtTemp(iRw)("fRefPrice") = dtTemp(iRw).RefPriceRetail
                                Me.GridView1.Columns("fRefPrice").OptionsColumn.ReadOnly = False
                                Me.GridView1.Columns("fRefPrice").AppearanceCell.BackColor = Color.LightGoldenrodYellow


                                CalcListWSPrice.EditValue = dtTemp(0).RefPriceWS
                                CalcListWSPrice.Properties.ReadOnly = False
                                CalcListWSPrice.BackColor = Color.LightGoldenrodYellow

                            Else
                                ' Without bWSFlag, the open group's reference price is edited in
                                ' CalcListRefPrice instead, and the close reference price is
                                ' read-only.
                                pcListRefPrice.Visible = True
                                Me.GridView1.Columns("fRefPrice").Visible = False
                                CalcListRefPrice.Properties.ReadOnly = False
                                CalcListRefPrice.BackColor = Color.LightGoldenrodYellow
                                CalcListRefPrice.EditValue = dtTemp(0).RefPriceRetail
                                CalcCloseRefPrice.Properties.ReadOnly = True
                                CalcCloseRefPrice.BackColor = Color.White
                                CalcCloseRefPrice.EditValue = dtTemp(0).CloseRefPrice
                                Me.chkDeliverFXFlag.Enabled = False
                            End If
                            txtHedgeTagKey.Text = dtTemp(0).vaHedgeTagKey
                            ' An empty ValCode is generated by SetValCode with bLoad briefly
                            ' False, and then bLoad is set back to True.
                            If dtTemp(0).ValCode = "" Then
                                bLoad = False
                                Call SetValCode()
                                bLoad = True
                            Else
                                txtValCode.Text = dtTemp(0).ValCode
                            End If

                            txtRefNo.Text = dtTemp(0).ReferenceNo
                            txtTrnCode.Text = "FWD Open"

                            Me.pcExRate.Visible = False
                            dtTemp(iRw)("DEV_FaceValue") = dtTemp(iRw).DEV_FaceValue
                            ' Veto checking runs only for open rows; close rows are given Veto
                            ' True and an empty VetoErr below.
                            bVeto = VetoChecking(dtTemp(iRw).qFundCode, dtTemp(iRw).qStockCode, sErr, "")
                            ' For open rows the stored sign decides the side: for example, -500000
                            ' gives SELL and 500000 gives BUY.
                            If dtTemp(iRw).DEV_FaceValue < 0 Then
                                cmbBuySell.EditValue = "SELL"
                            Else
                                cmbBuySell.EditValue = "BUY"
                            End If
                            dtTemp(iRw)("Veto") = bVeto
                            dtTemp(iRw)("VetoErr") = sErr
                            dtTemp(iRw)("qMasterID") = dtTemp(iRw).qCurTrnCloseID

                        Else
                            bOpen = False
                            ' For a close group with bWSFlag, the settled amount panel and
                            ' WSProfit column are shown, and the prices are read-only.
                            If bWSFlag Then
                                Me.pcSettledAmt.Visible = True
                                CalcSettleAmt.Value = dtTemp(iRw).BuyWSAmt
                                Me.GridView1.Columns("WSProfit").Visible = True

                                Me.GridView1.Columns("fRefPrice").Visible = True
                                dtTemp(iRw)("fRefPrice") = dtTemp(iRw).RefPriceRetail
                                Me.GridView1.Columns("fRefPrice").OptionsColumn.ReadOnly = True
                                Me.GridView1.Columns("fRefPrice").AppearanceCell.BackColor = Color.White

                                CalcListWSPrice.EditValue = dtTemp(0).RefPriceWS
                                CalcListWSPrice.Properties.ReadOnly = True
                                CalcListWSPrice.BackColor = Color.White

                            Else
                                ' For a close group without bWSFlag, the list reference price is
                                ' read-only, while the close reference price and the deliver-FX
                                ' flag become editable.
                                CalcListRefPrice.EditValue = dtTemp(0).RefPriceRetail
                                CalcListRefPrice.Properties.ReadOnly = True
                                CalcListRefPrice.BackColor = Color.White
                                CalcCloseRefPrice.Properties.ReadOnly = False
                                CalcCloseRefPrice.BackColor = Color.LightGoldenrodYellow
                                CalcCloseRefPrice.EditValue = dtTemp(0).CloseRefPrice
                                Me.chkDeliverFXFlag.Enabled = True
                            End If
                            txtHedgeTagKey.Text = dtTemp(0).vaHedgeTagKey
                            txtValCode.Text = dtTemp(0).ValCode
                            txtRefNo.Text = dtTemp(0).ReferenceNo
                            txtTrnCode.Text = "FWD Close"

                            Me.pcExRate.Visible = True
                            CalcExRateBnk.EditValue = dtTemp(0).ExchgRateWS
                            dtTemp(iRw)("SettledAmt") = dtTemp(iRw).BuyRetailAmt
                            ' This undoes the sign flip made on save, so a stored -1000000 shows
                            ' as 1000000 in the grid.
                            dtTemp(iRw)("DEV_FaceValue") = dtTemp(iRw).DEV_FaceValue * -1
                            dtTemp(iRw)("qMasterID") = dtTemp(iRw).qCurTrnCloseID
                            dtTemp(iRw)("Veto") = True
                            dtTemp(iRw)("VetoErr") = ""
                            ' The side is read from the already-flipped grid value, so the 1000000
                            ' above gives BUY.
                            If dtTemp(iRw)("DEV_FaceValue") < 0 Then
                                cmbBuySell.EditValue = "SELL"
                            Else
                                cmbBuySell.EditValue = "BUY"
                            End If
                        End If
                    Next
                    ' bNew is cleared only for groups that were actually loaded.
                    bNew = False
                    'end if upload criteria

                Else
                    ' Status C (cancelled) and T (processed) groups are refused and the screen is
                    ' reset.
                    If Microsoft.VisualBasic.Trim(dtTemp(0).Uploaded) = "C" Then
                        MessageBox.Show(MYLanguage.Str_RecordAlreadyCancelled, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Call Init()
                        Exit Sub

                    ElseIf Microsoft.VisualBasic.Trim(dtTemp(0).Uploaded) = "T" Then
                        MessageBox.Show(MYLanguage.Str_TranHasProcessed, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Call Init()
                        Exit Sub
                    End If


                End If

                cmbFI.Enabled = True
                cmbCurrPair.Enabled = True
                cmbHedgeCurr.Enabled = True

                ' When the last row was a close, the hedge tag, ValCode, its check box and the
                ' reference number are locked, and the deliver-FX flag is shown.
                If bOpen = False Then txtHedgeTagKey.Enabled = False

                If bOpen = False Then txtValCode.Enabled = False

                If bOpen = False Then chkValCode.Enabled = False
                If bOpen = False Then txtRefNo.Enabled = False

                If bOpen = False Then Me.chkDeliverFXFlag.Visible = True

                If bWSFlag Then
                    ' The total is computed over the whole table only in wholesale mode.
                    CalcTotalAmt.Value = GetTotalAmt(dtTemp)
                End If
                lblText.Visible = False

                ' The table is bound only after every added column is filled, so the grid shows
                ' the final values.
                GridControl1.DataSource = dtTemp
                Call GridView1.BestFitColumns()
            End If

            bLoad = False
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Picks a workbook, clears the error list and grid, and sets the import flags. It then
    ''' switches the screen to import mode and lets RunProcess fill the grid and report bErr.
    ''' Afterwards it closes the Excel instance held in the class field xlApp and kills its process.
    ''' </summary>
    Private Sub btnImport_Click(sender As System.Object, e As System.EventArgs) Handles btnImport.Click
        Try

            Dim theExcelFileDlg As New OpenFileDialog
            Dim xlSheet As Excel.Worksheet
            Dim xlWb As Excel.Workbook
            Dim xlRange As Excel.Range
            Dim processID As Integer
            theExcelFileDlg.Title = MYLanguage.Hdr_OpenFileDialog
            theExcelFileDlg.InitialDirectory = "C:\"
            Dim strFilename As String
            Dim bErr As Boolean
            If theExcelFileDlg.ShowDialog = Windows.Forms.DialogResult.OK Then

                If theExcelFileDlg.FileName <> "" Then
                    Dim xlWbs As Excel.Workbooks
                    strFilename = theExcelFileDlg.FileName
                    bErr = False
                    Dim myApp As Excel.Application

                    Me.grpUploadErrorList.Visible = True

                    Me.ListBoxExcelUpload.Items.Clear()
                    GridControl1.DataSource.Clear()
                    ' bExcel stays True after the import, whereas bExcelCurrPair and bCalculate
                    ' are restored at the end of this block.
                    bExcel = True
                    bExcelCurrPair = True
                    Me.bCalculate = False
                    btnList.Enabled = False
                    btnListHolding.Enabled = False

                    SetExcelImportScreen()
                    Call RunProcess(strFilename, bErr)
                    'validate excel
                    If bErr Then
                        gcOrderInfo.Enabled = False
                        pcRelatedInfo.Enabled = False
                    Else
                        gcOrderInfo.Enabled = False
                        pcRelatedInfo.Enabled = False
                        'totalrow color
                        With txtTotalRow
                            .ForeColor = Color.BlueViolet
                            .Font = New Font(.Font, FontStyle.Bold)
                        End With
                        With lblTotalRow
                            .ForeColor = Color.DarkViolet
                            .Font = New Font(.Font, FontStyle.Bold)
                        End With

                        GridView1.BestFitColumns()
                        MessageBox.Show("Validation Failed! Please check the upload file!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If
                    ' Sorting by transaction code and then by master ID keeps rows of the same
                    ' code together, ordered by the transaction they close.
                    GridView1.Columns("qTrnCode").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                    GridView1.Columns("qMasterID").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

                    Me.bCalculate = True
                    bExcelCurrPair = False

                End If
                'release
                Dim iExcelHwnd As New IntPtr
                'Get Excel Process ID
                iExcelHwnd = New IntPtr(xlApp.Parent.Hwnd)
                ' The process ID is read from Excel's window handle before Quit, while that window
                ' still exists.
                GetWindowThreadProcessId(iExcelHwnd, processID)
                xlApp.DisplayAlerts = False
                Call xlApp.Workbooks.Close()
                Call xlApp.Quit()
                ' Collecting and waiting for finalizers releases the COM wrappers before the
                ' process is killed by the ID found above.
                GC.Collect()
                ' This cleanup also runs when the dialog returned OK with an empty file name.
                GC.WaitForPendingFinalizers()

                'kill it
                Call System.Diagnostics.Process.GetProcessById(processID).Kill()


            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                ' On an error that the policy rethrows, the same Excel shutdown runs first, but
                ' only if xlApp is set, and then the exception is rethrown.
                If xlApp IsNot Nothing Then
                    Dim iExcelHwnd As New IntPtr
                    'Get Excel Process ID
                    iExcelHwnd = New IntPtr(xlApp.Parent.Hwnd)
                    Dim processID As Integer = Nothing
                    GetWindowThreadProcessId(iExcelHwnd, processID)

                    xlApp.DisplayAlerts = False
                    Call xlApp.Workbooks.Close()
                    Call xlApp.Quit()

                    GC.Collect()
                    GC.WaitForPendingFinalizers()

                    'kill it
                    Call System.Diagnostics.Process.GetProcessById(processID).Kill()
                End If
                Throw
            End If
        End Try
    End Sub

End Class
