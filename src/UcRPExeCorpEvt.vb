' Lists corporate-event declarations for a chosen execution date and cycle, lets the user tick
' rows whose status is "F", and then generates or deletes those declarations through
' TransactionService. Init seeds the cycle combo and date, and LoadCorpEvt fetches the list, adds
' a client-side "Select" column and rebinds the grid. The Generate and Delete handlers both walk
' that column and join the ticked DECLAREID values into one comma-separated string for the service
' call, then reload the list. A separate Excel path uploads declarations from a worksheet named
' "Corporate Action" and writes a one-row template workbook with the same column order. Excel COM
' objects are released through releaseObject after Quit.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports FendarenControls

Public Class UcRPExeCorpEvt
    ''' <summary>
    ''' The three message texts are empty until ApplyUIText fills them from the language object
    ''' during construction; btnDelete_Click uses them as prompt, caption and success text.
    ''' </summary>
    Dim sConfirmDelete As String = ""
    Dim sDelete As String = ""
    Dim sSuccessDelete As String = ""

    ''' <summary>
    ''' Runs from the Load handler and must precede LoadCorpEvt, which reads cmbCycle.EditValue
    ''' through CInt and dtExDate for its service query.
    ''' </summary>
    Public Sub Init()
        Try
            ' Fills the cycle combo from the "STOCKCYCLE" lookup; the trailing 0 and 1 are passed
            ' through to QuickCMBLoad as given.
            ModClientUtility.QuickCMBLoad("STOCKCYCLE", cmbCycle, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 1)
            ' Selecting the first item gives EditValue a value, so later CInt(cmbCycle.EditValue)
            ' calls have something to convert.
            cmbCycle.ItemIndex = 0

            ' The execution date defaults to the back-office business date returned by
            ' GetBoBizDate(0, 0).
            dtExDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the grid to a fresh list of declarations and their status for the chosen date and
    ''' cycle; called after Refresh, Generate and Delete so the grid reflects server changes.
    ''' </summary>
    Public Sub LoadCorpEvt()
        Try
            Dim Dt As DataTable = FendarenServiceRef.FendarenServices.TransactionService.GetEvtDeclareTrnListNStatus(dtExDate.DateTime, CInt(cmbCycle.EditValue))

            ' "Select" is added on the client only, because the service table has no tick column;
            ' Generate and Delete read it by this name.
            Dim oDc As New DataColumn("Select", GetType(Boolean))
            Dt.Columns.Add(oDc)
            Dim iCount As Integer
            ' Every row starts as False so CBool on "Select" in the Generate and Delete loops
            ' never meets DBNull.
            For iCount = 0 To Dt.Rows.Count - 1
                Dt(iCount)("Select") = False
            Next
            ' The focused handle is captured before DataSource is replaced, because rebinding
            ' moves focus; it is restored only for a non-negative handle, since negative handles
            ' are not data rows.
            Dim iFocusRow As Integer = BandedGridViewCorpEvt.FocusedRowHandle
            GridControlExeCorpEvt.DataSource = Dt
            If iFocusRow >= 0 Then
                BandedGridViewCorpEvt.FocusedRowHandle = iFocusRow
            End If
            ' Column widths are refitted after each rebind because the new data can have wider
            ' values.
            BandedGridViewCorpEvt.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnCorpRefresh_Click(sender As Object, e As EventArgs) Handles btnCorpRefresh.Click
        Try
            LoadCorpEvt()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Colours each row by its status cell: "N/A" grey, "F" light yellow, "T" light green; any
    ''' other value keeps the default appearance.
    ''' </summary>
    Private Sub BandedGridViewCorpEvt_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles BandedGridViewCorpEvt.RowStyle
        Try
            ' The status is read as Object and compared to strings by late binding, so these
            ' comparisons depend on the cell holding a string-convertible value.
            Dim status As Object = BandedGridViewCorpEvt.GetRowCellValue(e.RowHandle, gvColStatus)

            If status = "N/A" Then
                e.Appearance.BackColor = Color.Gray
            ElseIf status = "F" Then
                e.Appearance.BackColor = Color.FromArgb(255, 255, 192)
            ElseIf status = "T" Then
                e.Appearance.BackColor = Color.FromArgb(192, 255, 192)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Allows editing of the Select checkbox only on rows whose status is "F"; editors in every
    ''' other column are left open.
    ''' </summary>
    Private Sub BandedGridViewCorpEvt_ShowingEditor(sender As Object, e As CancelEventArgs) Handles BandedGridViewCorpEvt.ShowingEditor
        Try
            Dim view As BandedGridView = TryCast(sender, BandedGridView)
            ' The check uses the column's Name, not its FieldName, so renaming gvColSelect in the
            ' designer would make every Select cell editable.
            If view.FocusedColumn.Name = "gvColSelect" Then
                ' Because Select starts False and can only be ticked on "F" rows, every ticked row
                ' that Generate and Delete see has status "F".
                If view.GetRowCellValue(view.FocusedRowHandle, gvColStatus) <> "F" Then
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Collects the ticked rows, fills in a missing settlement currency, then calls GenerateCorpEvt
    ''' and UpdateStatusByEvtID with the joined declaration IDs and reloads the grid.
    ''' </summary>
    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click
        Try
            Dim iCount As Integer
            Dim evtIDString As String = ""
            Dim refNoString As String = ""
            Dim settleCurrString As String = ""
            ' Row handles 0 to RowCount - 1 are read in display order, so the joined strings
            ' follow the grid's current sort.
            For iCount = 0 To BandedGridViewCorpEvt.RowCount - 1
                If CBool(BandedGridViewCorpEvt.GetRowCellValue(iCount, "Select")) Then
                    ' An empty SettleCurr is looked up from the stock's currency, saved on the
                    ' server by declaration ID, and written back into the grid. The concatenation
                    ' below then reads the filled value instead of an empty one.
                    If BandedGridViewCorpEvt.GetRowCellValue(iCount, "SettleCurr").ToString = "" Then
                        Dim sCurrency As String = FendarenServiceRef.FendarenServices.UtilityService.GetStockCurrency(BandedGridViewCorpEvt.GetRowCellValue(iCount, "qStockCode").ToString)
                        FendarenServiceRef.FendarenServices.TransactionService.UpdateSettleCurrByEvtID(BandedGridViewCorpEvt.GetRowCellValue(iCount, "DECLAREID").ToString, sCurrency)
                        BandedGridViewCorpEvt.SetRowCellValue(iCount, "SettleCurr", sCurrency)

                    End If
                    ' The two strings are built in step, so the nth ID pairs with the nth
                    ' currency. For example, ticked rows 101 (currency A) and 105 (currency B)
                    ' give "101,105" and "A,B".
                    If Trim(evtIDString) = "" Then
                        evtIDString = BandedGridViewCorpEvt.GetRowCellValue(iCount, "DECLAREID").ToString
                        settleCurrString = BandedGridViewCorpEvt.GetRowCellValue(iCount, "SettleCurr").ToString
                    Else
                        evtIDString = evtIDString & "," & BandedGridViewCorpEvt.GetRowCellValue(iCount, "DECLAREID").ToString
                        settleCurrString = settleCurrString & "," & BandedGridViewCorpEvt.GetRowCellValue(iCount, "SettleCurr").ToString

                    End If
                End If
            Next
            ' If nothing was ticked, evtIDString is still "" and both service calls run with an
            ' empty ID list.
            FendarenServiceRef.FendarenServices.TransactionService.GenerateCorpEvt(False, dtExDate.DateTime, evtIDString, CInt(cmbCycle.EditValue), refNoString, settleCurrString)
            FendarenServiceRef.FendarenServices.TransactionService.UpdateStatusByEvtID(evtIDString)
            ' refNoString, passed to GenerateCorpEvt above, is what this message shows.
            MessageBox.Show(refNoString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            LoadCorpEvt()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every ticked declaration in a single service call after a Yes/No confirmation, then
    ''' reloads the grid.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim evtIDString As String = ""
        Try
            If MessageBox.Show(sConfirmDelete, sDelete, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                ' Uses the same comma-joining as Generate, so the service receives IDs such as
                ' "101,105".
                For iCount As Integer = 0 To BandedGridViewCorpEvt.RowCount - 1
                    If CBool(BandedGridViewCorpEvt.GetRowCellValue(iCount, "Select")) Then
                        If Trim(evtIDString) = "" Then
                            evtIDString = BandedGridViewCorpEvt.GetRowCellValue(iCount, "DECLAREID").ToString
                        Else
                            evtIDString = evtIDString & "," & BandedGridViewCorpEvt.GetRowCellValue(iCount, "DECLAREID").ToString
                        End If
                    End If
                Next
                ' As in Generate, confirming with nothing ticked sends an empty ID string.
                FendarenServiceRef.FendarenServices.TransactionService.DeleteDeclareCorpEvt(evtIDString)
                MessageBox.Show(sSuccessDelete, sDelete, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                LoadCorpEvt()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Init runs on Load rather than in the constructor, so the service calls happen only when the
    ''' control is shown.
    ''' </summary>
    Private Sub UcRPExeCorpEvt_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' ApplyUIText must follow InitializeComponent because it sets captions on controls the
    ''' designer creates.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()

    End Sub

    ''' <summary>
    ''' Copies every caption, tooltip and message text from the language object onto the controls
    ''' and into the three message fields.
    ''' </summary>
    Private Sub ApplyUIText()

        ' eninfo and MYLanguage refer to the same object, so the lines below that read MYLanguage
        ' directly get the same texts.
        Dim eninfo As FendarenMultilingual.Class_EN_US = MYLanguage

        LblExeTradeDate.Text = eninfo.Lbl_ExeTradeDate
        LblCycle.Text = eninfo.Lbl_Cycle

        gvColSelect.Caption = eninfo.Col_Select
        gvColEvtID.Caption = eninfo.Col_DeclarationID
        gvColStockCode.Caption = eninfo.Col_StockCode
        gvColStockName.Caption = eninfo.Col_StockName
        gvColTrnCode.Caption = eninfo.Col_TranCode
        gvColTranDesc.Caption = eninfo.Col_TranDescription
        gvColDeclareDate.Caption = eninfo.Col_DeclareDate
        gvColExeDate.Caption = eninfo.Col_ExecuteDate
        gvColTBasis.Caption = eninfo.Col_Basis
        gvColRightsCode.Caption = eninfo.Col_RightsCode
        gvColExePrice.Caption = eninfo.Col_ExePrice
        gvColRatio.Caption = eninfo.Col_Ratio
        gvColDivRate.Caption = eninfo.Col_DivRate
        gvColTEDivRate.Caption = eninfo.Col_TEDivRate
        gvColTaxRate.Caption = eninfo.Col_TaxRate
        gvColOthDivFeeRate.Caption = eninfo.Col_OthDivFeeRate
        gvColRemarks.Caption = eninfo.Col_Remarks
        gvColStatus.Caption = eninfo.Col_Status
        gvColSelectDate.Caption = eninfo.Col_SelectDate
        gvColReinvestmentPrice.Caption = eninfo.col_ReinvestPrice
        gvColSettleCurr.Caption = eninfo.Col_SettleCurrency

        btnCorpRefresh.Text = eninfo.Btn_ViewCorpEvt
        btnGenerate.Text = eninfo.Btn_Generate
        btnDelete.Text = eninfo.Btn_Delete
        btnBatchUpload.Text = MYLanguage.Btn_BatchUpload
        btnGenFile.Text = MYLanguage.Btn_GenerateExcel

        GrpControlProcessInfo.Text = eninfo.Hdr_ProcessInformation
        GridBandCorpEvt.Caption = eninfo.Hdr_CorporateEvt
        GridBandRatioDiv.Caption = eninfo.Hdr_RatioOrDiv
        GridBandRights.Caption = eninfo.Hdr_Rights
        GridBandMisc.Caption = eninfo.Hdr_Misc

        ' GetSuperTips builds each rich tooltip from a title string (Stt_) and a content string
        ' (Stc_).
        btnCorpRefresh.SuperTip = ModClientUtility.GetSuperTips(eninfo.Stt_ViewCorpEvt, eninfo.Stc_ViewCorpEvt)
        btnGenerate.SuperTip = ModClientUtility.GetSuperTips(eninfo.Stt_GenerateCorpEvt, eninfo.Stc_GenerateCorpEvt)

        dtExDate.SuperTip = ModClientUtility.GetSuperTips(eninfo.Stt_ExecutionDate, eninfo.Stc_ExecutionDate)
        cmbCycle.SuperTip = ModClientUtility.GetSuperTips(eninfo.Stt_Cycle, eninfo.Stc_Cycle)

        gvColTBasis.ToolTip = eninfo.Stc_HoldingBasis
        btnBatchUpload.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_BatchUpload, MYLanguage.Stc_BatchUpload)
        btnGenFile.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_GenerateExcel, MYLanguage.Stc_GenerateExcel)

        sDelete = eninfo.Str_Delete
        sConfirmDelete = eninfo.Str_DeletedRecordCannotRetrieved
        sSuccessDelete = eninfo.Str_SuccessfullyDeleted

        ' Clearing eninfo only drops this local reference; MYLanguage and the captions already
        ' assigned are unchanged.
        eninfo = Nothing

    End Sub

    ''' <summary>
    ''' Reads the "Corporate Action" sheet of a user-chosen workbook, one declaration per row from
    ''' row 2, and sends each valid row to UpdateEqtCorpEvt. Cells are read by column letter A to Z,
    ''' so the column order of the sheet matters and the header text does not.
    ''' </summary>
    Private Sub btnBatchUpload_Click(sender As Object, e As EventArgs) Handles btnBatchUpload.Click
        ' Declared before Try so the Catch block can still close and release oXL.
        Dim oXL As Excel.Application = Nothing
        Try
            Dim strSheetName As String
            Dim oDlg As New OpenFileDialog
            oDlg.ShowDialog()

            ' Cancelling the dialog leaves FileName empty, so Excel is never started and nothing
            ' is uploaded.
            If oDlg.FileName <> "" And oDlg.FileName <> Nothing Then
                Dim strXLSFile As String
                Dim oXLwb As Excel.Workbook
                Dim oXLSheet As Excel.Worksheet
                Dim strStockCode As String = ""
                Dim iCountIssue As Integer = 0
                Dim iCountInvalid As Integer = 0

                strXLSFile = oDlg.FileName

                oXL = New Excel.Application
                Dim hWnd As IntPtr, objRef As Object = Nothing
                strSheetName = "Corporate Action"
                hWnd = New System.IntPtr(oXL.Parent.Hwnd)
                oXLwb = oXL.Workbooks.Open(strXLSFile)
                oXLSheet = CType(oXLwb.Sheets(strSheetName), Excel.Worksheet)
                Dim oObjDT As New FendarenServiceRef.RS_Transaction.DsProEqtBo.BoEqtEvtDeclareTrnDataTable
                Dim oObjRowDT As FendarenServiceRef.RS_Transaction.DsProEqtBo.BoEqtEvtDeclareTrnRow
                Dim rowcount As Integer = 0
                ' The last row is taken as the count of non-empty cells in column B, header
                ' included. For example, a header plus five codes gives 6, and the loop runs i = 2
                ' to 6. A blank cell inside column B shortens the range, so later rows are
                ' skipped.
                rowcount = (oXL.WorksheetFunction.CountA(oXLSheet.Range("B:B")))
                For i As Integer = 2 To rowcount
                    ' Column A holds the stock code, upper-cased before the lookup.
                    Dim strScode As String = oXLSheet.Range("A" & i).Value.ToString.ToUpper

                    ' GetDesc returning "0" is treated as an unknown stock code. The row is
                    ' skipped and counted, and its sheet row number is added to a list such as "3,
                    ' 7" for the final message; the rest of the file is still processed.
                    If FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", strScode, "") = "0" Then
                        iCountIssue = iCountIssue + 1
                        If strStockCode = "" Then
                            strStockCode = i
                        Else
                            strStockCode = strStockCode & ", " & i
                        End If
                    Else
                        oObjRowDT = oObjDT.NewBoEqtEvtDeclareTrnRow
                        oObjRowDT("qStockCode") = strScode
                        ' The "D" plus row-number ID only tags rows inside this local table; each
                        ' row's ID is reset to "D" before it is sent.
                        oObjRowDT("qEvtDeclareID") = "D" & i

                        Dim sTrnCode As String = oXLSheet.Range("B" & i).Value.ToString.ToUpper
                        ' Column B must be one of nine transaction codes. One bad code shows a
                        ' message and ends the whole scan with Exit For. Because iCountInvalid is
                        ' then positive, no row is uploaded, including rows already validated.
                        If sTrnCode = "SB" Or sTrnCode = "SC" Or sTrnCode = "SD" Or sTrnCode = "SI" Or sTrnCode = "SL" Or sTrnCode = "SM" Or sTrnCode = "SQ" Or sTrnCode = "SR" Or sTrnCode = "SU" Then
                            oObjRowDT("qTrnCode") = sTrnCode
                        Else
                            iCountInvalid = iCountInvalid + 1
                            MessageBox.Show("Invalid Transaction Code found at Row " & i.ToString & ". " & vbCrLf & "Please check again.", "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit For
                        End If
                        Dim sDeclareDate As String = oXLSheet.Range("C" & i).Value.ToString
                        Dim sExecuteDate As String = oXLSheet.Range("D" & i).Value.ToString
                        ' CType conversions throw on text that does not parse as a date or number,
                        ' and a blank cell makes .Value Nothing, so .ToString throws. Either way
                        ' control jumps to the Catch block, which closes Excel and uploads
                        ' nothing.
                        oObjRowDT("DeclareDate") = CType(sDeclareDate, Date)
                        oObjRowDT("ExecuteDate") = CType(sExecuteDate, Date)
                        Dim sRatioType As String = oXLSheet.Range("E" & i).Value.ToString
                        oObjRowDT("RatioType") = CType(sRatioType, Integer)
                        Dim sOldUnit1 As String = oXLSheet.Range("F" & i).Value.ToString
                        Dim sOldUnit2 As String = oXLSheet.Range("G" & i).Value.ToString
                        Dim sNewBonusUnit As String = oXLSheet.Range("H" & i).Value.ToString
                        Dim sNewTotalUnit As String = oXLSheet.Range("I" & i).Value.ToString
                        oObjRowDT("OldUnit1") = CType(sOldUnit1, Double)
                        oObjRowDT("OldUnit2") = CType(sOldUnit2, Double)
                        oObjRowDT("NewBonusUnit") = CType(sNewBonusUnit, Double)
                        oObjRowDT("NewTotalUnit") = CType(sNewTotalUnit, Double)
                        ' Rights code, rights name, description and remarks (J, K, L, S) are the
                        ' only optional text cells; an empty cell is stored as "".
                        If oXLSheet.Range("J" & i).Value = Nothing Then
                            oObjRowDT("RightsCode") = ""
                        Else
                            oObjRowDT("RightsCode") = oXLSheet.Range("J" & i).Value.ToString
                        End If
                        If oXLSheet.Range("K" & i).Value = Nothing Then
                            oObjRowDT("RightsName") = ""
                        Else
                            oObjRowDT("RightsName") = oXLSheet.Range("K" & i).Value.ToString
                        End If

                        If (oXLSheet.Range("L" & i).Value = Nothing) And (Not IsNumeric(oXLSheet.Range("L" & i).Value)) Then
                            oObjRowDT("RightsDesc") = ""
                        Else
                            oObjRowDT("RightsDesc") = oXLSheet.Range("L" & i).Value.ToString
                        End If

                        Dim sExercisePrice As String = oXLSheet.Range("M" & i).Value.ToString
                        Dim sRatio As String = oXLSheet.Range("N" & i).Value.ToString
                        Dim sDivRate As String = oXLSheet.Range("O" & i).Value.ToString
                        Dim sTeDivRate As String = oXLSheet.Range("P" & i).Value.ToString
                        Dim sOthDivFeeRate As String = oXLSheet.Range("Q" & i).Value.ToString
                        Dim sTaxRate As String = oXLSheet.Range("R" & i).Value.ToString
                        oObjRowDT("ExercisePrice") = CType(sExercisePrice, Double)
                        oObjRowDT("Ratio") = CType(sRatio, Decimal)
                        oObjRowDT("DivRate") = CType(sDivRate, Double)
                        oObjRowDT("TEDivRate") = CType(sTeDivRate, Double)
                        oObjRowDT("OthDivFeeRate") = CType(sOthDivFeeRate, Double)
                        oObjRowDT("TaxRate") = CType(sTaxRate, Double)
                        If (oXLSheet.Range("S" & i).Value = Nothing) Then
                            oObjRowDT("Remarks") = ""
                        Else
                            oObjRowDT("Remarks") = oXLSheet.Range("S" & i).Value.ToString
                        End If

                        Dim sRoundOption As String = oXLSheet.Range("T" & i).Value.ToString
                        Dim sRoundDecPoint As String = oXLSheet.Range("U" & i).Value.ToString
                        oObjRowDT("RoundOption") = CType(sRoundOption, Integer)
                        oObjRowDT("RoundDecPoint") = CType(sRoundDecPoint, Integer)

                        Dim sMaturityDate As String = oXLSheet.Range("V" & i).Value.ToString
                        oObjRowDT("MaturityDate") = CType(sMaturityDate, Date)
                        Dim sTBasis As String = oXLSheet.Range("W" & i).Value.ToString
                        Dim sReinvestmentPrice As String = oXLSheet.Range("X" & i).Value.ToString
                        oObjRowDT("TBasis") = CType(sTBasis, Integer)
                        oObjRowDT("ReinvestmentPrice") = CType(sReinvestmentPrice, Double)

                        Dim sSettleDate As String = oXLSheet.Range("Y" & i).Value.ToString
                        oObjRowDT("SettleDate") = CType(sSettleDate, Date)
                        Dim sCurrency As String = oXLSheet.Range("Z" & i).Value.ToString
                        oObjRowDT("SettleCurr") = sCurrency

                        ' These fields are not read from the sheet; every uploaded row gets the
                        ' same fixed product type, method, custodian and flag values, and its
                        ' key-in date is the business date.
                        oObjRowDT("qProductType") = "EQT"
                        oObjRowDT("qTranMethod") = 1
                        oObjRowDT("CustodianFeeCC") = 0
                        oObjRowDT("CustodianCode") = "DUMMY"
                        oObjRowDT("Uploaded") = "F"
                        oObjRowDT("ErrDesc") = " "
                        oObjRowDT("CloseCycle") = 0
                        oObjRowDT("KeyInDate") = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
                        oObjRowDT("KeyInBy") = " "
                        oObjDT.Rows.Add(oObjRowDT)
                    End If
                Next

                ' The upload runs only if the scan finished without an invalid transaction code.
                If iCountInvalid <= 0 Then
                    Dim ii As Integer
                    For ii = 0 To oObjDT.Rows.Count - 1
                        ' Each row is copied into its own new table and sent in a separate
                        ' UpdateEqtCorpEvt call, so rows sent before a failing call stay on the
                        ' server.
                        Dim oNewDT As FendarenServiceRef.RS_Transaction.DsProEqtBo.BoEqtEvtDeclareTrnDataTable = New FendarenServiceRef.RS_Transaction.DsProEqtBo.BoEqtEvtDeclareTrnDataTable
                        Dim oNewDR As FendarenServiceRef.RS_Transaction.DsProEqtBo.BoEqtEvtDeclareTrnRow = oNewDT.NewBoEqtEvtDeclareTrnRow
                        oNewDR.ItemArray = oObjDT(ii).ItemArray
                        oNewDR.qEvtDeclareID = "D"
                        oNewDT.Rows.Add(oNewDR)
                        FendarenServiceRef.FendarenServices.TransactionService.UpdateEqtCorpEvt(oNewDT, True)

                    Next

                    ' The uploaded count is derived from the sheet rows, not from the rows
                    ' actually sent. For example, rowcount 6 means 5 data rows; with 1 unknown
                    ' stock code the message reports 4 uploaded and lists that row.
                    If iCountIssue > 0 Then
                        MessageBox.Show((rowcount - 1 - iCountIssue).ToString & " records uploaded." & vbCrLf & "Invalid Stock Code found at Excel file Row " & strStockCode.ToString & ". " & vbCrLf & "Please check and upload again the respesctive row only.", "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        MessageBox.Show((rowcount - 1).ToString & " records uploaded.", "Upload Successful", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If


                End If

                ' The workbook is closed and Excel quit before the COM references are released,
                ' releasing the sheet and workbook ahead of the application.
                oXLwb.Close()
                oXL.Quit()

                releaseObject(oXLSheet)
                releaseObject(oXLwb)
                releaseObject(oXL)

            End If

        Catch Ex As Exception
            ' The exception is always swallowed here. Excel is shut down if it was started, and
            ' the method returns.
            ExceptionPolicy.HandleException(Ex, "PresentationPolicy")
            If oXL IsNot Nothing Then
                oXL.Workbooks.Close()
                oXL.Quit()
                releaseObject(oXL)
            End If

            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Builds a template workbook containing a header row and one sample row, saves it to a
    ''' user-chosen .xls path and shows it. Excel is started before the dialog opens, so both the OK
    ''' and Cancel branches quit it.
    ''' </summary>
    Private Sub btnGenFile_Click(sender As Object, e As EventArgs) Handles btnGenFile.Click
        Dim oXL As Excel.Application = New Excel.Application()
        Try
            Dim strFile As String = Nothing

            Using oSaveDlg As New SaveFileDialog
                With oSaveDlg
                    .RestoreDirectory = True
                    .Filter = "Excel XLS Files(*.xls)|*.xls"
                    ' The filter string defines one entry, so the dialog shows that filter
                    ' whatever FilterIndex asks for.
                    .FilterIndex = 3
                    If .ShowDialog() = DialogResult.OK Then
                        strFile = .FileName

                        Dim tbl As New DataTable

                        Dim oMissing As Object = System.Reflection.Missing.Value
                        With oXL
                            ' The new workbook starts with one sheet; AddNewSheet then adds the
                            ' sheet that receives the data.
                            .SheetsInNewWorkbook = 1
                        End With

                        Dim oBook As Excel.Workbook
                        With oXL
                            oBook = .Workbooks.Add(oMissing)
                        End With


                        ' The columns follow the A-to-Z order that btnBatchUpload_Click reads, so
                        ' a filled-in copy of this file can be uploaded directly. The header names
                        ' are for the user only, since the upload goes by position.
                        tbl.Columns.Add(New DataColumn("qStockCode", GetType(String)))
                        tbl.Columns.Add(New DataColumn("qTrnCode", GetType(String)))
                        tbl.Columns.Add(New DataColumn("DeclareDate", GetType(Date)))
                        tbl.Columns.Add(New DataColumn("ExecuteDate", GetType(Date)))
                        tbl.Columns.Add(New DataColumn("RatioType", GetType(Decimal)))
                        tbl.Columns.Add(New DataColumn("OldUnit1", GetType(Decimal)))
                        tbl.Columns.Add(New DataColumn("OldUnit2", GetType(Decimal)))
                        tbl.Columns.Add(New DataColumn("NewBonusUnit", GetType(Decimal)))
                        tbl.Columns.Add(New DataColumn("NewTotalUnit", GetType(Decimal)))
                        tbl.Columns.Add(New DataColumn("RightsCode", GetType(String)))
                        tbl.Columns.Add(New DataColumn("RightsName", GetType(String)))
                        tbl.Columns.Add(New DataColumn("RightsDesc", GetType(String)))
                        tbl.Columns.Add(New DataColumn("ExercisePrice", GetType(Decimal)))
                        tbl.Columns.Add(New DataColumn("Ratio", GetType(Decimal)))
                        tbl.Columns.Add(New DataColumn("DivRate", GetType(Decimal)))
                        tbl.Columns.Add(New DataColumn("TeDivRate", GetType(Decimal)))
                        tbl.Columns.Add(New DataColumn("OthDivFeeRate", GetType(Decimal)))
                        tbl.Columns.Add(New DataColumn("TaxRate", GetType(Decimal)))
                        tbl.Columns.Add(New DataColumn("Remark", GetType(String)))
                        tbl.Columns.Add(New DataColumn("RoundOption", GetType(Decimal)))
                        tbl.Columns.Add(New DataColumn("RoundDecPoint", GetType(Decimal)))
                        tbl.Columns.Add(New DataColumn("MaturityDate", GetType(Date)))
                        tbl.Columns.Add(New DataColumn("TBasis", GetType(Integer)))
                        tbl.Columns.Add(New DataColumn("ReinvestmentPrice", GetType(Decimal)))
                        tbl.Columns.Add(New DataColumn("SettleDate", GetType(Date)))
                        tbl.Columns.Add(New DataColumn("SettleCurr", GetType(String)))


                        ' The single sample row shows the expected type of each cell. All dates
                        ' default to the business date, RoundDecPoint to 2 and SettleCurr to a
                        ' fixed currency code.
                        Dim row As DataRow = tbl.NewRow
                        row("qStockCode") = ""
                        row("qTrnCode") = ""
                        row("DeclareDate") = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
                        row("ExecuteDate") = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
                        row("RatioType") = 0
                        row("OldUnit1") = 0
                        row("OldUnit2") = 0
                        row("NewBonusUnit") = 0
                        row("NewTotalUnit") = 0
                        row("RightsCode") = ""
                        row("RightsName") = ""
                        row("RightsDesc") = 0
                        row("ExercisePrice") = 0
                        row("Ratio") = 0
                        row("DivRate") = 0
                        row("TeDivRate") = 0
                        row("OthDivFeeRate") = 0
                        row("TaxRate") = 0
                        row("Remark") = ""
                        row("RoundOption") = 0
                        row("RoundDecPoint") = 2
                        row("MaturityDate") = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
                        row("TBasis") = 0
                        row("ReinvestmentPrice") = 0
                        row("SettleDate") = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
                        row("SettleCurr") = "MYR"

                        tbl.Rows.Add(row)

                        ' The data sheet is named "Corporate Action", the exact sheet name the
                        ' upload opens.
                        AddNewSheet(oXL, tbl, True, "Corporate Action", 1)
                        With oXL
                            .Caption = "Corporate Action"
                            .Visible = True
                            .WindowState = Excel.XlWindowState.xlMaximized
                            .UserControl = True
                        End With
                        If Not strFile Is Nothing Then
                            If strFile.Trim <> "" Then
                                ' Turning off alerts stops Excel from prompting when SaveAs
                                ' overwrites an existing file.
                                oBook.Application.DisplayAlerts = False
                                ' xlWorkbookNormal writes the older .xls workbook format, matching
                                ' the dialog's filter.
                                oBook.SaveAs(strFile, Excel.XlFileFormat.xlWorkbookNormal, oMissing _
                                             , oMissing, oMissing, oMissing, _
                                             Excel.XlSaveAsAccessMode.xlExclusive, oMissing, oMissing, oMissing, oMissing, oMissing)
                            End If
                        End If

                        ' The workbook is closed just after being saved and Excel quits, so the
                        ' window made visible above stays open only briefly.
                        oBook.Close(True, oMissing, oMissing)
                        oXL.Quit()
                        releaseObject(oBook)
                        releaseObject(oXL)

                        MessageBox.Show("Your File Is successfully saved " & strFile)
                    Else
                        oXL.Quit()
                        releaseObject(oXL)
                    End If
                End With
            End Using

        Catch Ex As Exception
            ' Any failure shows its message, closes all open workbooks without prompting and quits
            ' Excel.
            MsgBox(Ex.Message, MsgBoxStyle.Critical)
            oXL.DisplayAlerts = False
            oXL.Workbooks.Close()
            oXL.Quit()
            releaseObject(oXL)

            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Names the active sheet, writes the header row from the table's columns, then writes every
    ''' data row in one Range.Value assignment starting in column A below the header.
    ''' </summary>
    Public Sub AddNewSheet(ByVal Excel As Excel.Application, ByVal v_Dt As DataTable, ByVal v_bAddNewSheet As Boolean, ByVal v_sSheetName As String, ByVal v_iHeaderRow As Integer)
        If v_bAddNewSheet = True Then
            ' Sheets.Add inserts the new sheet and makes it active, so the renaming and writing
            ' below target the new sheet.
            Excel.Sheets.Add()
        End If

        Excel.ActiveSheet.Name = v_sSheetName
        WriteHeader(Excel.ActiveSheet, v_Dt, v_iHeaderRow, 1)
        ' Data starts one row below the header; with v_iHeaderRow = 1 the block begins at A2.
        Dim objRange As Excel.Range = Excel.Range("A" + CStr(v_iHeaderRow + 1))
        If v_Dt.Rows.Count <> 0 Then
            ' The range is resized to rows by columns so the 2D array fills it exactly. For
            ' example, 1 row by 26 columns gives A2:Z2. With zero rows the range stays the single
            ' starting cell.
            objRange = objRange.Resize(v_Dt.Rows.Count, v_Dt.Columns.Count)

        End If

        objRange.Value = ConvertDTToArray(v_Dt)
        ' Autofit runs on the application's Columns, which refers to the active sheet.
        Excel.Columns.AutoFit()
    End Sub

    ''' <summary>
    ''' Decrements the runtime wrapper's COM reference count, then forces a collection in Finally
    ''' whether or not the release threw.
    ''' </summary>
    Public Sub releaseObject(obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)

            ' obj is passed ByVal, so clearing it here does not clear the caller's variable.
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Writes each DataTable column name into the header row and sets a whole-column number format
    ''' from the column's .NET type name. Date maps to "DATETIME", Decimal to "DECIMAL" and Integer
    ''' to "INT32". The header row is then made bold.
    ''' </summary>
    Public Sub WriteHeader(v_Obj As Object, v_DT As DataTable, Optional ByVal v_iHeaderRow As Integer = 1, Optional ByVal v_iStartCol As Integer = 1)
        Dim sCharCol As String
        With v_DT
            For j = 0 To .Columns.Count - 1
                v_Obj.Cells(v_iHeaderRow, v_iStartCol + j).Value = .Columns(j).ColumnName
                ' The column letter comes from j + 1, counted from column A without adding
                ' v_iStartCol. The only caller passes 1, so the header cell and the formatted
                ' column are the same.
                sCharCol = GetCharCol(j + 1, v_Obj)
                Select Case UCase(.Columns(j).DataType.Name)
                    Case "DATETIME"
                        v_Obj.Range(sCharCol + ":" + sCharCol).NumberFormat = GetFormatString("DATE", 2)
                    Case "DOUBLE", "DECIMAL"
                        v_Obj.Range(sCharCol + ":" + sCharCol).NumberFormat = GetFormatString("MONEY", 2)
                    Case "FLOAT"
                        v_Obj.Range(sCharCol + ":" + sCharCol).NumberFormat = GetFormatString("RATE", 2)
                    Case "INT16", "INT32", "INTEGER"
                        v_Obj.Range(sCharCol + ":" + sCharCol).NumberFormat = GetFormatString("CUST", 0)
                End Select
            Next
        End With

        v_Obj.Range(v_iHeaderRow & ":" & v_iHeaderRow).EntireRow.Font.Bold = True
    End Sub

    Public Function GetCharCol(v_iCol As Integer, v_WorkSheet As Object) As String
        ' Excel reports the address of row 1 in absolute form, such as "$AB$1" for column 28.
        ' Splitting on "$" gives "", "AB" and "1", and index 1 is the column letter.
        Return Split(v_WorkSheet.Cells(1, v_iCol).address.ToString, "$")(1)
    End Function

    ''' <summary>
    ''' Copies the table into a zero-based rows-by-columns array, the shape a multi-cell Range.Value
    ''' assignment takes in one call.
    ''' </summary>
    Function ConvertDTToArray(v_DT As DataTable) As Object(,)
        Dim arrObj(v_DT.Rows.Count - 1, v_DT.Columns.Count - 1) As Object
        Dim i As Integer, j As Integer
        For i = 0 To v_DT.Rows.Count - 1
            For j = 0 To v_DT.Columns.Count - 1
                arrObj(i, j) = v_DT(i)(j)
            Next j
        Next i

        ConvertDTToArray = arrObj
    End Function

    ''' <summary>
    ''' Counts the non-empty cells in column A of the given sheet using a separately started Excel
    ''' instance's WorksheetFunction. If the error policy swallows an exception, the function
    ''' returns its default of 0.
    ''' </summary>
    Private Function GetMaxRecord(v_ObjSheet As Excel.Worksheet) As Integer
        Try
            Dim oXL As Excel.Application = New Excel.Application()

            GetMaxRecord = (oXL.WorksheetFunction.CountA(v_ObjSheet.Range("A:A")))

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

End Class
