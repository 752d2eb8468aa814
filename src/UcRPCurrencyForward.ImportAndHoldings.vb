' Imports forward deals from an Excel sheet into a grid, loads holdings chosen in a dialog as
' closing deals, and runs veto checks on grid rows. ImportProcess copies sheet rows by position
' into a DataTable, binds it to GridView1, then normalises each row and calls VetoChecking.
' btnListHolding_Click fills DTCFDeal and the header controls from the chosen holdings and sets
' bNew and bOpen. btnRefresh_Click re-runs VetoChecking over the grid. VetoChecking reads bOpen,
' so the open or close mode set by the holding load changes which rows reach the limit engine.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class UcRPCurrencyForward
    Inherits DevExpress.XtraEditors.XtraUserControl
    '   Class     : UcRPCurrencyForward
    '   Function  : Main User Control Form for Forward Transaction
    Private Function GetMaxRecord(Optional ByVal v_ObjSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing) As Integer
        Try
            GetMaxRecord = xlApp.WorksheetFunction.CountA(v_ObjSheet.Range("I:I")) + 1
        Catch ex As Exception
            ' The error is rethrown only when the policy asks for it. Otherwise the function
            ' returns its default of 0.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    Private Sub ImportProcess(ByVal v_sProdType As String, ByVal v_ObjSheet As Microsoft.Office.Interop.Excel.Worksheet, Optional ByVal ov_iMaxRec As Integer = 0)
        Try
            Dim i As Integer
            Dim oSheetRow As Excel.Range = Nothing
            Dim sColName As String = ""
            Dim dtaTemp As New DataTable
            Dim iMaxRec As Integer
            Dim drc As DataRow
            Dim sVetoErr As String
            Dim bVeto As Boolean

            iMaxRec = v_ObjSheet.UsedRange.Rows.Count  'untuk nampilin semua baris di excel kadang ada data sampah dari bawah

            oSheetRow = v_ObjSheet.Range("2:2")

            ' Rows 1 and 2 hold headers, so reading starts at row 3.
            Dim iStartRec As Integer = 3   'row 3 datanya
            sColName = "qTrnCode|TradeDate,Date|SettleDate,Date|MaturityDate,Date|FixingDate,Date|qCPCode|CurrencyPair|HedgeCurrency|SettledCurrency|"
            sColName = sColName & "qFundCode|CloseRefPrice,Decimal,0|ForwardPrice,Decimal,0|DEV_FaceValue,Double,0|SettledAmt,Double,0|Remarks|ValCode|ReferenceNo|qStockCode|qMasterID|fRefPrice,Decimal,0|HoldingLeft"

            dtaTemp = ModClientUtility.QuickDTColumn(dtaTemp, sColName)
            dtaTemp.TableName = v_sProdType

            ' The last row comes from the caller and is inclusive. With the default of 0, the loop
            ' never runs and an empty table is bound.
            For i = iStartRec To ov_iMaxRec
                Dim iCol As Integer = 0
                drc = dtaTemp.NewRow
                oSheetRow = v_ObjSheet.Range(i & ":" & i) 'Baris ke i

                For Each oRow In oSheetRow
                    iCol = iCol + 1
                    ' oSheetRow is a whole worksheet row, so this exit stops the cell loop after the last
                    ' table column. Extra sheet columns are dropped.
                    If iCol > dtaTemp.Columns.Count Then Exit For 'merubah kurangnya kolom di database
                    ' Cell k goes to table column k-1. A cell that doesn't fit a typed column,
                    ' such as text in a Date column, throws here and ends in the Excel shutdown
                    ' handler below.
                    drc(iCol - 1) = oRow.value
                Next
                dtaTemp.Rows.Add(drc)
            Next

            ' These columns are added after the rows exist, so the rows already in the table don't
            ' get the defaults set next. The loop below writes Veto and VetoErr for every row.
            If dtaTemp.Columns.Contains("Veto") = False Then
                dtaTemp.Columns.Add("Veto", GetType(Boolean))
                dtaTemp.Columns("Veto").DefaultValue = True
            End If

            If dtaTemp.Columns.Contains("VetoErr") = False Then
                dtaTemp.Columns.Add("VetoErr", GetType(String))
                dtaTemp.Columns("VetoErr").DefaultValue = ""
            End If

            GridControl1.DataSource = dtaTemp
            ' Sorting is cleared so that grid row handle iRowHandle points to the same record as
            ' dtaTemp.Rows(iRowHandle).
            GridView1.ClearSorting()
            With GridView1
                Dim iRowHandle As Integer
                For iRowHandle = 0 To .RowCount - 1
                    GridView1.SetRowCellValue(iRowHandle, "qRepresentativeID", "")
                    GridView1.SetRowCellValue(iRowHandle, "WSProfit", "")
                    GridView1.SetRowCellValue(iRowHandle, "qInstructionID", "")
                    GridView1.SetRowCellValue(iRowHandle, "qGroupID", "")
                    GridView1.SetRowCellValue(iRowHandle, "qCurTrnID", "")

                    ' Currency codes are read from dtaTemp by the same index as the grid handle,
                    ' trimmed and upper-cased. That only lines up because sorting was cleared
                    ' above.
                    GridView1.SetRowCellValue(iRowHandle, "CurrencyPair", UCase(Trim(dtaTemp.Rows(iRowHandle).Item("CurrencyPair"))))
                    GridView1.SetRowCellValue(iRowHandle, "HedgeCurrency", UCase(Trim(dtaTemp.Rows(iRowHandle).Item("HedgeCurrency"))))
                    GridView1.SetRowCellValue(iRowHandle, "SettledCurrency", UCase(Trim(dtaTemp.Rows(iRowHandle).Item("SettledCurrency"))))
                    ' VetoChecking calls the limit engine only for WO rows here, or for rows with
                    ' a blank code while bOpen is set. All other rows come back True.
                    bVeto = VetoChecking(.GetRowCellValue(iRowHandle, "qFundCode"), .GetRowCellValue(iRowHandle, "qStockCode"), sVetoErr, .GetRowCellValue(iRowHandle, "qTrnCode"))  'maintain master bisa warning disini
                    GridView1.SetRowCellValue(iRowHandle, "Veto", bVeto)
                    GridView1.SetRowCellValue(iRowHandle, "VetoErr", sVetoErr)

                    ' Only WC rows keep the imported qMasterID. Every other code blanks it.
                    If .GetRowCellValue(iRowHandle, "qTrnCode") = "WC" Then
                        GridView1.SetRowCellValue(iRowHandle, "qMasterID", dtaTemp.Rows(iRowHandle).Item("qMasterID"))

                    Else
                        GridView1.SetRowCellValue(iRowHandle, "qMasterID", "")

                    End If
                    ' For WO rows, or rows with no reference price, fRefPrice is taken from
                    ' CloseRefPrice before CloseRefPrice is zeroed on the next line. Example: a WO
                    ' row with CloseRefPrice 15000 ends with fRefPrice 15000 and CloseRefPrice 0.
                    ' Swapping the two steps would copy 0.
                    If .GetRowCellValue(iRowHandle, "fRefPrice") = 0 Or .GetRowCellValue(iRowHandle, "qTrnCode") = "WO" Then
                        GridView1.SetRowCellValue(iRowHandle, "fRefPrice", .GetRowCellValue(iRowHandle, "CloseRefPrice"))
                    End If

                    If .GetRowCellValue(iRowHandle, "qTrnCode") = "WO" Then GridView1.SetRowCellValue(iRowHandle, "CloseRefPrice", 0)

                Next
            End With

        Catch ex As Exception
            ' The Excel instance is closed and then its process is killed, found through the
            ' window handle. This way no Excel process is left running after a failed import.
            ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            Dim oProcess As System.Diagnostics.Process
            Dim iHandle As New System.IntPtr
            Dim iProcID As Integer
            iHandle = New System.IntPtr(xlApp.Parent.Hwnd)
            xlApp.DisplayAlerts = False
            xlApp.Workbooks.Close()
            xlApp.Quit()
            GC.Collect()
            GC.WaitForPendingFinalizers()
            ' GetWindowThreadProcessId writes the id of the process that owns the Excel main
            ' window into iProcID.
            GetWindowThreadProcessId(iHandle, iProcID)
            oProcess = Process.GetProcessById(iProcID)
            oProcess.Kill()

            ' Unlike the other handlers, this one always rethrows, whatever the policy returned.
            Throw
        End Try


    End Sub
    Private Sub btnListHolding_Click(sender As System.Object, e As System.EventArgs) Handles btnListHolding.Click
        Try
            Dim sClientRegion As String = ""
            Dim sClientType As String = ""
            Dim drcNew As DataRow

            Dim sStockCode As String = ""

            bLoad = True

            Dim fmCurrencyFwdHolding As New FormCurrencyFwdHolding

            Me.Cursor = Cursors.WaitCursor
            fmCurrencyFwdHolding.Initialize(True)
            ' The dialog is modal, so the selection is read only after it closes and before it is
            ' disposed.
            fmCurrencyFwdHolding.ShowDialog()
            DTGrid = New DataTable
            DTGrid = fmCurrencyFwdHolding.ReturnSelectedTran
            fmCurrencyFwdHolding.Dispose()

            ' A Nothing result means no selection came back. The screen is left as it was.
            If DTGrid Is Nothing Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.Cursor = Cursors.Default

            'check if tag or not
            If DTGrid.Rows.Count > 0 Then
                'tag
                Init()
                ' The deal table is emptied so that it holds only the holdings just chosen.
                DTCFDeal.Rows.Clear()

                With Me
                    ' check tampilan sementara belum ada baku
                    .gcReferencePrice.Visible = True
                    .txtTrnCode.Text = "FWD Close"
                    .pcExRate.Visible = True

                End With

                ' Each holding becomes one deal row. The header controls are overwritten on every
                ' pass, so they end up holding the values of the last holding.
                For i As Integer = 0 To DTGrid.Rows.Count - 1
                    drcNew = DTCFDeal.NewRow
                    drcNew("qFundCode") = DTGrid(i)("qFundCode")
                    drcNew("DEV_FaceValue") = DTGrid(i)("UnitFaceValue")
                    drcNew("qGroupID") = DTGrid(i)("ParcelID")
                    drcNew("qCurTrnID") = ""
                    drcNew("qMasterID") = DTGrid(i)("qMasterID")
                    SetClientInfo(DTGrid(i)("qFundCode"), sClientRegion, sClientType)
                    drcNew("ClientRegion") = sClientRegion
                    drcNew("ClientType") = sClientType

                    drcNew("Veto") = True
                    drcNew("VetoErr") = ""

                    sStockCode = DTGrid(i)("qStockCode").ToString
                    'UnitFaceValue positif = buy negatif = sell
                    If DTGrid(i)("UnitFaceValue") < 0 Then
                        ' Example: a UnitFaceValue of -1,000,000 selects SELL, and zero selects
                        ' BUY.
                        cmbBuySell.EditValue = "SELL"
                    Else
                        cmbBuySell.EditValue = "BUY"
                    End If
                    'buy=positif jual=negatif
                    Me.dtpTradeDate.EditValue = dtBoBizDate
                    Me.dtpSpotDate.EditValue = dtBoBizDate

                    Me.dtpMaturityDate.EditValue = DTGrid(i)("MaturityDate")
                    Me.dtpFixingDate.EditValue = DTGrid(i)("NCD")

                    LoadCMB(Me.cmbFI, Nothing)
                    ' The stock code is split on "*" and its parts are read back in the order
                    ' btnRefresh_Click joins them. Part 2 is the first currency, part 3 the second
                    ' currency, and part 4 the cash counterparty field.
                    Me.cmbFI.Text = FendarenCommonLib.ClassCommonLib.GetParam(sStockCode, "*", 4)

                    Dim sSecCcyPair1 As String = Me.txtCurr1.Text & "/" & Me.txtCurr2.Text
                    Dim sSecCcyPair2 As String = Me.txtCurr2.Text & "/" & Me.txtCurr1.Text
                    ' The currency pair is looked up in aaDerSecurityPdf by stock code rather than
                    ' read from the holding.
                    Me.cmbCurrPair.SetMyValue(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCurrencyPair", "aaDerSecurityPdf", "qStockCode", sStockCode, ""))

                    Me.cmbHedgeCurr.Text = FendarenCommonLib.ClassCommonLib.GetParam(sStockCode, "*", 2)
                    Me.cmbSettledCurr.Text = FendarenCommonLib.ClassCommonLib.GetParam(sStockCode, "*", 3)
                    Me.txtGroupID.Text = ""
                    Me.txtCurr1.Text = FendarenCommonLib.ClassCommonLib.GetParam(sStockCode, "*", 2)
                    Me.txtCurr2.Text = FendarenCommonLib.ClassCommonLib.GetParam(sStockCode, "*", 3)
                    Me.txtCshCP.Text = FendarenCommonLib.ClassCommonLib.GetParam(sStockCode, "*", 4)

                    ' In the bWSFlag mode, each row keeps its own reference price and profit
                    ' columns. Otherwise the price goes into the header controls, and only the
                    ' closing reference price stays editable.
                    If bWSFlag Then
                        Me.GridView1.Columns("fRefPrice").Visible = True
                        Me.GridView1.Columns("fRefPrice").OptionsColumn.ReadOnly = True
                        Me.GridView1.Columns("fRefPrice").AppearanceCell.BackColor = Color.White

                        Me.GridView1.Columns("WSProfit").Visible = True
                        drcNew("fRefPrice") = DTGrid(i)("fRefPrice")
                        CalcListWSPrice.Value = DTGrid(i)("WSPrice")
                        CalcListWSPrice.Properties.ReadOnly = True
                        CalcListWSPrice.BackColor = Color.White
                    Else
                        Me.GridView1.Columns("WSProfit").Visible = False
                        Me.GridView1.Columns("fRefPrice").Visible = False

                        Me.CalcListRefPrice.Value = DTGrid(i)("fRefPrice")
                        Me.CalcListRefPrice.Properties.ReadOnly = True
                        Me.CalcListRefPrice.BackColor = Color.White
                        Me.CalcCloseRefPrice.Value = DTGrid(i)("fRefPrice")
                        Me.CalcCloseRefPrice.Properties.ReadOnly = False
                        Me.CalcCloseRefPrice.BackColor = Color.LightGoldenrodYellow
                        Me.chkDeliverFXFlag.Enabled = True
                    End If
                    DTCFDeal.Rows.Add(drcNew)
                    txtHedgeTagKey.Text = (DTGrid(i)("vaHedgeTagKey"))
                    txtValCode.Text = (DTGrid(i)("ValCode"))
                    txtRefNo.Text = (DTGrid(i)("ContractNote"))
                Next


                If bWSFlag Then
                    Me.pcSettledAmt.Visible = True
                    ' The total is taken only after every deal row has been added.
                    Me.CalcTotalAmt.Value = GetTotalAmtHolding(DTCFDeal)
                End If

                ' These fields come from the holding, so they are locked against edits.
                Me.cmbFI.Enabled = False
                Me.cmbCurrPair.Enabled = False
                Me.cmbHedgeCurr.Enabled = False
                Me.txtHedgeTagKey.Enabled = False
                Me.txtValCode.Enabled = False
                Me.txtRefNo.Enabled = False
                Me.chkValCode.Enabled = False

                Me.lblText.Visible = False
                GridControl1.DataSource = DTCFDeal
                GridView1.BestFitColumns()
                GridView1.ExpandAllGroups()

                ' Clearing bOpen puts the screen into close mode. In that mode VetoChecking skips
                ' the engine for rows with a blank transaction code.
                bNew = False
                bOpen = False

                ArrangeColumnOrder()


            Else
                'untag
                bOpen = True

                ' reset deal 
                DTCFDeal.Rows.Clear()
                ' No rows selected means the tag is removed. The screen returns to open mode with
                ' an empty deal.
                Init()
            End If

            bLoad = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        Try
            Dim bRes As Boolean = True
            Dim sVetoErr As String = bRes
            Dim sStock As String
            Dim sClientCode As String = ""

            ' For manual entry, vetoes are recomputed only in open mode, using one stock key built
            ' from the header. In close mode nothing is rechecked.
            If bExcel = False Then
                'check if open tran, veto check is selected combination, if not selected combination (buy and sell) is null
                If bOpen Then
                    ' The key joins the currency and counterparty fields with "*", in the same
                    ' layout btnListHolding_Click splits.
                    sStock = txtCurr.Text & "*" & txtCurr1.EditValue & "*" & txtCurr2.EditValue & "*" & txtCshCP.EditValue

                    With Me.GridView1
                        For iRow As Integer = 0 To .RowCount - 1
                            ' A missing fund code becomes "". VetoChecking then skips the engine
                            ' and returns True.
                            If .GetRowCellValue(iRow, "qFundCode") Is Nothing Then
                                sClientCode = ""
                            Else
                                sClientCode = .GetRowCellValue(iRow, "qFundCode").ToString
                            End If

                            bRes = VetoChecking(sClientCode, sStock, sVetoErr, "")

                            .SetRowCellValue(iRow, GvVeto, bRes)
                            .SetRowCellValue(iRow, GvVetoErr, sVetoErr)
                        Next
                    End With
                End If
            Else

                With Me.GridView1
                    For iRow As Integer = 0 To .RowCount - 1
                        ' Imported rows use their own stock code and transaction code, so the same
                        ' rules as the import pass apply.
                        bRes = VetoChecking(.GetRowCellValue(iRow, "qFundCode"), .GetRowCellValue(iRow, "qStockCode"), sVetoErr, .GetRowCellValue(iRow, "qTrnCode"))

                        .SetRowCellValue(iRow, GvVeto, bRes)
                        .SetRowCellValue(iRow, GvVetoErr, sVetoErr)
                    Next
                End With

            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Function VetoChecking(ByVal v_sFundCode As String, ByVal v_sStockCode As String, ByRef v_sVetoErr As String, Optional ByVal v_sTrnCode As String = "") As Boolean
        Dim bRes As Boolean = True
        v_sVetoErr = ""
        ' And binds tighter than Or. The test therefore reads ((bOpen And code blank) Or code is
        ' WO) And a fund is given. Example: bOpen False with code WC skips the engine and returns
        ' True.
        If (bOpen And v_sTrnCode = "" Or v_sTrnCode = "WO") And v_sFundCode <> "" Then
            bRes = FendarenServiceRef.FendarenServices.LimitEngineService.GetVetoByFundStock(v_sFundCode, v_sStockCode, v_sVetoErr, "FWD")
        End If
        ' The message becomes "False - " followed by the engine text, or just "True", since the
        ' Boolean is converted to a string.
        If bRes = False Then
            v_sVetoErr = bRes & " - " & v_sVetoErr
        Else
            v_sVetoErr = bRes
        End If


        Return bRes
    End Function
    Private Sub ClearExcelImportScreen()
        Try

            ' Hides the columns that only an Excel import fills and shows the transaction code
            ' field for manual entry.
            With Me.GridView1
                .Columns("qTrnCode").Visible = False
                .Columns("TradeDate").Visible = False
                .Columns("SettleDate").Visible = False
                .Columns("MaturityDate").Visible = False
                .Columns("FixingDate").Visible = False
                .Columns("CurrencyPair").Visible = False
                .Columns("HedgeCurrency").Visible = False
                .Columns("SettledCurrency").Visible = False
                .Columns("qStockCode").Visible = False
                .Columns("qCPCode").Visible = False


                .Columns("ForwardPrice").Visible = False
                .Columns("qMasterID").Visible = False
                .Columns("SettledAmt").Visible = False

                .Columns("fRefPrice").Visible = False
                .Columns("ReferenceNo").Visible = False
                .Columns("ValCode").Visible = False

            End With

            lblTrnCode.Visible = True
            txtTrnCode.Visible = True


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
