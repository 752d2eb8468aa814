' Lets the user match a custodian's portfolio holding file against the matching service's holdings
' for one value date. LoadFiles lists the custodians enabled for this matching and pairs each with
' a file in the files folder whose name carries its BIC code and the date. The import button
' checks the selected rows with ValidateFile, then RunMatchingProcess reads each selected
' custodian's workbook through Excel interop. It sends the rows to the service, reads back match
' results, and stores them with status text. Results from all selected custodians build up in
' DTNewMatch, which the grid shows, the status checkboxes filter and the print preview prints.
Option Explicit On

Imports System.Windows.Forms
Imports System.IO
Imports FendarenServiceRef
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports Microsoft.Office.Interop
Imports FendarenServiceRef.RS_MatchingEngine.DsProGenBo
Imports System.Runtime.InteropServices
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraSplashScreen

Public Class UcRPPortHoldingMatch
    ''' <summary>
    ''' One row per file in the files folder whose name splits into exactly three parts on "_": part
    ''' two is the BIC code, and part three is the date text, extension included.
    ''' </summary>
    Private DTFTPFiles As New DataTable
    ''' <summary>
    ''' Rows read from one custodian's workbook. The table is cleared for each custodian, so each
    ''' upload carries only that custodian's rows.
    ''' </summary>
    Private DTExt As New RS_MatchingEngine.DsProGenBo.BoAAAPHMTempTrnDataTable
    Private DTMatch As New FendarenServiceRef.RS_MatchingEngine.DsProGenBo.spGetPortHoldingMatchDataTable
    Private DTPHMTrn As New FendarenServiceRef.RS_MatchingEngine.DsProGenBo.BoAAAPHMTrnDataTable
    Private DTExcelCol As New RS_MatchingEngine.DsProGenBo.BoAAAPHMExcelColDataTable
    ''' <summary>
    ''' Holds match results for all selected custodians. It starts with no columns and takes its
    ''' schema from the first table merged into it.
    ''' </summary>
    Dim DTNewMatch As New DataTable
    Dim bLoad As Boolean = False
    ''' <summary>
    ''' Makes the processing splash show only until the first load succeeds.
    ''' </summary>
    Private firstLoad As Boolean = True
    Private iNewStock As Integer = 0
    Private sNewStocks As String
    Private sCol As String
    Private sColTemp As String
    Private xlApp As Excel.Application

    Private DTBroker As New RS_SDFCP.dsSDFCP.aaAAACounterPartySdfDataTable

    ''' <summary>
    ''' arChkFilter and arChkFilterDesc are parallel arrays: the checkbox at index i filters the
    ''' results on the status code at the same index.
    ''' </summary>
    Private arChkFilter() As DevExpress.XtraEditors.CheckEdit
    Private arChkFilterDesc() As String
    ''' <summary>
    ''' Set to False while the filter handler unchecks the other boxes, so the events that raises
    ''' are ignored.
    ''' </summary>
    Private bChk As Boolean = True

    ''' <summary>
    ''' Read once when the control is built. Folder paths are made by joining "Files\" straight onto
    ''' it, so it needs a trailing separator.
    ''' </summary>
    Dim sPHMPath As String = FendarenServices.UtilityService.GetCompanySetting("PortHoldMatchPath")

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        Initialise()

        ' Column names that GetFileList fills, given as one pipe-separated string.
        sCol = "BICCode|ValueDate|FileName"
        QuickDTColumn(DTFTPFiles, sCol)
        DTFTPFiles.TableName = "Files"

        ' This order must match arChkFilterDesc: Match gives MS, NotMatch gives MF, RecNotFound
        ' gives MR, MapError gives ME.
        arChkFilter = {ChkFilterMatch, ChkFilterNotMatch, ChkFilterRecNotFound, chkFilterMapError}
        arChkFilterDesc = {"MS", "MF", "MR", "ME"}
    End Sub
    Private Sub Initialise()
        ChkFilterMatch.CheckState = CheckState.Unchecked
        ChkFilterRecNotFound.CheckState = CheckState.Unchecked
        chkFilterMapError.CheckState = CheckState.Unchecked
        ChkFilterNotMatch.CheckState = CheckState.Unchecked

        DTFTPFiles.Clear()
        DTBroker.Clear()
        DTExt.Clear()
        DTMatch.Clear()

        ' The value date defaults to the business date the utility service returns.
        DtValueDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)

        GridBroker.DataSource = Nothing

        bChk = True
    End Sub
    Private Sub ApplyUIText()
        With MainMdl.MYLanguage
            ' --- Labels ---
            LblValueDate.Text = .Lbl_ValueDate


            ' --- Buttons ---
            BtnRefresh.Text = .Btn_Refresh
            BtnImport.Text = .Btn_Import_Match
            btnFilesMngt.Text = .Btn_FilesMngt
            BtnMapStock.Text = .Btn_MapStock
            BtnMapFund.Text = .Btn_MapFund
            BtnBroker.Text = .Btn_CustSetting
            BtnSettLeq.Text = .Btn_SettLeg

            BtnConfirmMatch.Text = "Print Preview"
            BtnExcelCol.Text = "Excel Column"

            ' --- Columns ---
            gvColFileName.Caption = .Col_Files
            gvColBICCode.Caption = .Col_ExtCustCode
            gvColCPCode.Caption = .Col_CustodianCode

            GvColMFundCode.Caption = .Col_FundCode
            GvColStockCode.Caption = .Col_StockCode
            GvColExtFundCode.Caption = .Col_ExtFundCode
            GvColExtStockCode.Caption = .Col_ExtStockCode
            GvColIntUFV.Caption = .Col_UnitFaceValue
            GvColExtUFV.Caption = .Col_ExtUFV
            GvColDiffCheck.Caption = .Str_HoldingDifference
            GvColMatchStatusDesc.Caption = .Col_Status

            ' --- Headers/Group ---
            GvColStockName.Caption = .Col_StockName
            GrpOption.Text = .Hdr_MatchingDate
            GrpFilterByMatchStatus.Text = .Hdr_MatchingStatus

            ' --- Tooltips ---
            DtValueDate.SuperTip = GetSuperTips(.Stt_ValueDate, .Stc_ValueDate)
            BtnRefresh.SuperTip = GetSuperTips(.Stt_Refresh, .Stc_Refresh)
            BtnImport.SuperTip = GetSuperTips(.Stt_Import_Match, .Stc_PHMImport_Match)
            btnFilesMngt.SuperTip = GetSuperTips(.Btn_FilesMngt, .Stc_PHMFileMngt)
            BtnMapStock.SuperTip = GetSuperTips(.Btn_MapStock, .Stc_MapStock)
            BtnMapFund.SuperTip = GetSuperTips(.Btn_MapFund, .Stc_MapFund)

            BtnBroker.SuperTip = GetSuperTips(.Btn_CustSetting, .Stc_EnableCustPHM)
            BtnSettLeq.SuperTip = GetSuperTips(.Btn_SettLeg, .Stc_CustSettLeg)
            BtnExcelCol.SuperTip = GetSuperTips("Excel Column", "Click to Setting Excel Column")

            BtnConfirmMatch.SuperTip = GetSuperTips("Print Preview", "Click to Print Preview")


        End With
    End Sub

    Private Sub LoadFiles()
        ' The refresh timer stays off while the list is rebuilt and is turned back on after a
        ' normal finish.
        TimerRefreshButton.Enabled = False

        Try
            If firstLoad Then
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False)

                System.Threading.Thread.Sleep(100)
            End If

            GridBroker.DataSource = Nothing
            DTBroker = New RS_SDFCP.dsSDFCP.aaAAACounterPartySdfDataTable
            ' Custodians enabled for this matching, with two extra columns for this screen.
            ' FileName is filled below; Status is added but not filled here.
            DTBroker = FendarenServices.SDFCPService.GetCounterPartyByPHM
            Dim ColStatus As New DataColumn("Status", GetType(String))
            DTBroker.Columns.Add(ColStatus)
            Dim ColFileName As New DataColumn("FileName", GetType(String))
            DTBroker.Columns.Add(ColFileName)

            Dim sValueDate As String
            ' Builds the date as yyyyMMdd to compare with file names; PadLeft turns month 3 and
            ' day 5 into "03" and "05".
            sValueDate = DtValueDate.DateTime.Year.ToString() & DtValueDate.DateTime.Month.ToString().PadLeft(2, "0") & DtValueDate.DateTime.Day.ToString().PadLeft(2, "0")
            GetFileList()

            ' Each custodian is checked against every listed file. The first file whose name fits
            ' the naming rule is stored in upper case and ends the search. With no files, or no
            ' fitting file, the row reads "File Not Found".
            For i = 0 To DTBroker.Rows.Count - 1
                If DTFTPFiles.Rows.Count <> 0 Then
                    For j = 0 To DTFTPFiles.Rows.Count - 1
                        If ChekFileExist_NamingConventionRule(DTFTPFiles(j)("FileName").ToString, DTBroker(i).BICCode, sValueDate) = True Then
                            DTBroker(i)("FileName") = DTFTPFiles(j)("FileName").ToString.ToUpper
                            Exit For
                        Else
                            ' Written for each file that does not fit, but replaced as soon as a
                            ' later file fits.
                            DTBroker(i)("FileName") = "File Not Found"
                        End If
                    Next
                Else
                    DTBroker(i)("FileName") = "File Not Found"
                End If
            Next

            GridBroker.DataSource = DTBroker
            ' Old results are cleared because they belonged to the previous custodian list.
            GridMatch.DataSource = Nothing

            GridViewBroker.BestFitColumns()
            If firstLoad Then
                SplashScreenManager.CloseForm(False)
            End If
            firstLoad = False
        Catch ex As Exception
            If firstLoad Then
                SplashScreenManager.CloseForm(False)
            End If
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
        TimerRefreshButton.Enabled = True
    End Sub

    Private Sub GetFileList()
        Try
            Dim DTrow As DataRow
            Dim sFile() As String
            Dim sDir As String

            DTFTPFiles.Clear()

            ' The files folder sits under the company's matching path; when it is missing, the
            ' user is told and the file table stays empty.
            sDir = sPHMPath & "Files\"
            If My.Computer.FileSystem.DirectoryExists(sDir) = False Then
                System.Windows.Forms.MessageBox.Show("Kindly setup the correct path for the files folder ", MainMdl.MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(sDir)
                    ' A plain split keeps empty parts, so a name with doubled underscores has more
                    ' than three parts and is skipped.
                    sFile = Path.GetFileName(foundFile).Split("_")
                    If sFile.Length = 3 Then
                        DTrow = DTFTPFiles.NewRow()
                        DTrow("BICCode") = sFile(1)
                        DTrow("ValueDate") = sFile(2)
                        DTrow("FileName") = Path.GetFileName(foundFile)
                        DTFTPFiles.Rows.Add(DTrow)
                    End If
                Next

            End If
        Catch ex As Exception
            ' On failure this closes the waiting form, and also closes any open Excel instance
            ' before the exception is rethrown.
            FormWaiting.Close()
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                If xlApp IsNot Nothing Then
                    xlApp.DisplayAlerts = False
                    If xlApp.ActiveWorkbook IsNot Nothing Then xlApp.ActiveWorkbook.Close(False)
                    xlApp.Quit()
                End If
                Throw
            End If
        End Try

    End Sub

    Private Sub MoveMatchedFile()
        PrintPreview()
    End Sub
    ''' <summary>
    ''' True when the file name has three "_" parts, the middle part equals the BIC code (ignoring
    ''' case), and the third part starts with the yyyyMMdd date. For example, "X_ABC_" followed by
    ''' the date and ".xlsx" matches BIC "abc".
    ''' </summary>
    Private Function ChekFileExist_NamingConventionRule(ByVal v_sSourceString As String, ByVal v_sBroker_BIC As String, ByVal v_sBizDateString As String) As Boolean

        Try
            Dim sStringArray() As String

            sStringArray = v_sSourceString.Split(New String() {"_"}, StringSplitOptions.RemoveEmptyEntries)

            If sStringArray.Length = 3 Then
                ' The date is compared only when the BIC matches. A third part shorter than 8
                ' characters does not match.
                If sStringArray(1).ToUpper = v_sBroker_BIC.ToUpper AndAlso sStringArray(2).Length >= 8 AndAlso sStringArray(2).Substring(0, 8) = v_sBizDateString Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            ' When the policy does not rethrow, the function ends without a Return, so it gives
            ' False.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Clears the server-side records, then for each selected custodian: reads its workbook,
    ''' uploads the rows, fetches the match results, stores them with status text and adds them to
    ''' DTNewMatch. A validation stop ends the whole run early; custodians already done stay stored,
    ''' but the grid is not refreshed.
    ''' </summary>
    Private Sub RunMatchingProcess()

        Try

            Dim sExcelFile As String
            sExcelFile = sPHMPath & "Files\"

            Dim iRows As Integer = 0

            DTExt.Clear()
            DTMatch.Clear()
            DTPHMTrn.Clear()
            DTNewMatch.Clear()

            Dim DTExtRow As RS_MatchingEngine.DsProGenBo.BoAAAPHMTempTrnRow
            Dim sCode As String = ""
            Dim sCell() As String

            Dim sExt As String = ""
            GridViewMatch.ClearColumnsFilter()
            ' These run once before the loop, so records from earlier runs are removed before any
            ' workbook is read.
            FendarenServices.MatchingEngineService.DeleteAllExtRec()
            FendarenServices.MatchingEngineService.DeleteAll()

            For j = 0 To GridViewBroker.RowCount - 1
                If GridViewBroker.IsRowSelected(j) Then

                    DTExt.Clear()
                    DTPHMTrn.Clear()

                    sCode = ""
                    sCode = GridViewBroker.GetRowCellValue(j, gvColCPCode)
                    xlApp = New Excel.Application
                    ' Workbooks.Add with a path makes a new workbook based on that file, so the
                    ' file itself stays unchanged.
                    xlApp.Workbooks.Add(sExcelFile & GridViewBroker.GetRowCellValue(j, gvColFileName))
                    xlApp.ActiveSheet.Select()
                    ' CountA counts the non-blank cells in column A. Row 1 is taken as the header
                    ' and data as unbroken from row 2: a header plus ten rows gives 11, so rows 2
                    ' to 11 are read.
                    iRows = xlApp.WorksheetFunction.CountA(xlApp.Range("A:A"))

                    DTExcelCol = New RS_MatchingEngine.DsProGenBo.BoAAAPHMExcelColDataTable
                    DTExcelCol = FendarenServices.MatchingEngineService.GetDataByCPCode(sCode)

                    ' With no column setup for this custodian, the run stops here.
                    If DTExcelCol.Rows.Count = 0 Then
                        MessageBox.Show("Excel column did not set up for custodian " & sCode, MainMdl.MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        CloseExcel()
                        Return
                    End If

                    Dim sFundCode, sStockCode, sUFV As String
                    ' If several setup rows come back, the last one's column letters are used.
                    For i = 0 To DTExcelCol.Rows.Count - 1
                        sFundCode = DTExcelCol(i)("ExtFundCodeCol")
                        sStockCode = DTExcelCol(i)("ExtStockCodeCol")
                        sUFV = DTExcelCol(i)("ExtUFVCol")
                    Next

                    ' Each data row becomes one external record; the fund and stock codes are also
                    ' mapped to local codes by the service.
                    For X = 2 To iRows
                        sExt = ""
                        DTExtRow = DTExt.NewBoAAAPHMTempTrnRow

                        DTExtRow.ExtFundCode = xlApp.Range(sFundCode & X).Value
                        DTExtRow.qFundCode = FendarenServices.MatchingEngineService.GetFundLocalCodeByExtCode(DTExtRow.ExtFundCode)

                        ' The stock code setting may list several columns separated by "|". For
                        ' example, "B|C" joins the row's B and C values into one code.
                        sCell = sStockCode.Split("|")

                        For i = 0 To sCell.Length - 1

                            sExt = (sExt) & xlApp.Range(sCell(i) & X).Value

                        Next
                        DTExtRow.ExtStockCode = sExt

                        DTExtRow.qStockCode = FendarenServices.MatchingEngineService.GetStockLocalCodeByExtCode(DTExtRow.ExtStockCode)
                        ' A holding cell that cannot be stored in ExtUFV stops the run, and the
                        ' message names the row.
                        Try
                            DTExtRow.ExtUFV = xlApp.Range(sUFV & X).Value
                        Catch exc As Exception
                            MessageBox.Show("Column L Net Quantity should be in number format.Kindly check the value at row " & X, MainMdl.MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            CloseExcel()

                            Return

                        End Try
                        DTExtRow.qCPCode = sCode
                        DTExtRow.ValueDate = DtValueDate.EditValue

                        ' Adding the row fails when it breaks a constraint of the typed table, and
                        ' this is reported as a duplicate at that row.
                        Try
                            DTExt.Rows.Add(DTExtRow)
                        Catch exc As Exception
                            MessageBox.Show("Duplicate record at row " & X, MainMdl.MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            CloseExcel()
                            Return

                        End Try



                    Next

                    ' Excel is closed and released before the service calls, so no instance stays
                    ' open while they run.
                    xlApp.Visible = False
                    xlApp.ActiveWorkbook.Close(False)
                    xlApp.Quit()
                    ReleaseObject(xlApp)
                    xlApp = Nothing
                    ' ================================================================ End Excel Content ================================================================================
                    FendarenServices.MatchingEngineService.UpdatePHMExtRec(DTExt)

                    DTMatch = New FendarenServiceRef.RS_MatchingEngine.DsProGenBo.spGetPortHoldingMatchDataTable
                    ' Results for this custodian and value date, after the upload above.
                    DTMatch = FendarenServices.MatchingEngineService.GetPortHoldingMatchByCP(DtValueDate.EditValue, sCode, "%%")
                    Dim newColstatus As New DataColumn("MatchStatusDesc", GetType(String))
                    DTMatch.Columns.Add(newColstatus)

                    Dim DTPHMTrnRow As RS_MatchingEngine.DsProGenBo.BoAAAPHMTrnRow

                    ' Turns each status code into display text; any other code gets an empty
                    ' string. The raw MatchStatus stays, and the checkbox filters use it.
                    For i = 0 To DTMatch.Rows.Count - 1
                        Select Case DTMatch(i).MatchStatus
                            Case "MR"
                                DTMatch(i)("MatchStatusDesc") = "Missing Record"
                            Case "ME"
                                DTMatch(i)("MatchStatusDesc") = "Map Error"
                            Case "MF"
                                DTMatch(i)("MatchStatusDesc") = "Not Match"
                            Case "MS"
                                DTMatch(i)("MatchStatusDesc") = "Matched"
                            Case Else
                                DTMatch(i)("MatchStatusDesc") = ""
                        End Select

                        ' insert to DTPHMTrn

                        DTPHMTrnRow = DTPHMTrn.NewBoAAAPHMTrnRow
                        ' Each result row is copied into a transaction row, so the results are
                        ' saved through UpdatePHMTrn.
                        DTPHMTrnRow.ValueDate = DtValueDate.EditValue
                        DTPHMTrnRow.ExtFundCode = DTMatch(i)("ExtFundCode")
                        DTPHMTrnRow.ExtStockCode = DTMatch(i)("ExtStockCode")
                        DTPHMTrnRow.qFundCode = DTMatch(i)("qFundCode")
                        DTPHMTrnRow.qStockCode = DTMatch(i)("qStockCode")
                        DTPHMTrnRow.ExtUFV = DTMatch(i)("ExtUFV")
                        DTPHMTrnRow.HoldingDiff = DTMatch(i)("DiffCheck")
                        DTPHMTrnRow.MatchStatusDesc = DTMatch(i)("MatchStatusDesc")

                        DTPHMTrn.Rows.Add(DTPHMTrnRow)
                    Next


                    FendarenServices.MatchingEngineService.UpdatePHMTrn(DTPHMTrn)

                    ' Merge adds this custodian's rows to those already held, so the grid ends up
                    ' with every selected custodian's results.
                    DTNewMatch.Merge(DTMatch)

                End If
            Next
            GridMatch.DataSource = DTNewMatch
            GridViewMatch.BestFitColumns()

        Catch ex As Exception
            ' CloseExcel does nothing when xlApp is Nothing, so it can run whatever step failed.
            CloseExcel()

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw

            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fails when nothing is selected, or when any selected custodian has no file. The message
    ''' lists every such custodian, one per line, through the ByRef argument.
    ''' </summary>
    Private Function ValidateFile(ByRef r_sErrMsg As String) As Boolean
        r_sErrMsg = ""

        With GridViewBroker
            If .SelectedRowsCount = 0 Then
                r_sErrMsg = "No Record Selected!"
                Return False
            End If

            For i = 0 To .RowCount - 1
                If .GetRowCellValue(i, gvColFileName) = "File Not Found" And .IsRowSelected(i) Then
                    If r_sErrMsg = "" Then
                        r_sErrMsg = "File Not Found For " + .GetRowCellValue(i, gvColCPCode) & "!"
                    Else
                        r_sErrMsg = r_sErrMsg + vbCrLf + "File Not Found For " + .GetRowCellValue(i, gvColCPCode) & "!"
                    End If
                End If
            Next

            If r_sErrMsg <> "" Then
                Return False
            End If
        End With
        Return True
    End Function
    ''' <summary>
    ''' Releases the COM reference, then forces a collection. Setting obj to Nothing only clears
    ''' this local copy, so callers clear their own reference afterwards.
    ''' </summary>
    Private Sub ReleaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Closes any open workbook without saving, quits Excel and clears xlApp, so a second call does
    ''' nothing.
    ''' </summary>
    Private Sub CloseExcel()
        If xlApp IsNot Nothing Then
            xlApp.Visible = False
            If xlApp.ActiveWorkbook IsNot Nothing Then xlApp.ActiveWorkbook.Close(False)
            xlApp.Quit()
            ReleaseObject(xlApp)
            xlApp = Nothing
        End If
    End Sub

    Private Sub PrintPreview()

        Dim Link As New DevExpress.XtraPrinting.PrintableComponentLink(New PrintingSystem())
        ' The printed header shows the title and the value date in short date format; the body is
        ' the match grid as it is shown, so the current filter applies.
        Link.RtfReportHeader = "Portfolio Holding Matching" & vbCrLf & "Value Date: " & FormatDateTime(DtValueDate.EditValue, DateFormat.ShortDate)
        Link.Component = GridMatch
        Link.Landscape = True 'Adjust the orientation to Landscape
        Link.Margins.Left = 1  ' Left Margin
        Link.Margins.Right = 1  ' Right Margin
        Link.ShowPreview()

    End Sub
#Region "Button"
    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        Try
            LoadFiles()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The matching process runs only when validation passes; otherwise the collected messages are
    ''' shown together.
    ''' </summary>
    Private Sub BtnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImport.Click
        Try
            Dim sErr As String
            If ValidateFile(sErr) = True Then
                RunMatchingProcess()
            Else
                MessageBox.Show(sErr, MainMdl.MYLanguage.Str_ValidationError & "!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnMapFund_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMapFund.Click
        Try
            Using f As New FormCTMMapFundList
                f.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnMapStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMapStock.Click
        Try
            Using f As New FormCTMMapStockList
                f.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Makes the four status boxes act as a single choice. Checking one unchecks the others and
    ''' filters the results on its status code; unchecking the checked box clears the filter.
    ''' </summary>
    Private Sub ChkFilter_CheckStateChanged(sender As Object, e As EventArgs) Handles ChkFilterNotMatch.CheckStateChanged, ChkFilterMatch.CheckStateChanged, ChkFilterRecNotFound.CheckStateChanged, chkFilterMapError.CheckStateChanged

        Try
            If bChk = True Then
                If sender.CheckState = CheckState.Checked Then
                    ' The programmatic unchecks below raise this handler again; with bChk False
                    ' those calls do nothing.
                    bChk = False
                    For i = 0 To arChkFilter.Count - 1
                        If arChkFilter(i).Name <> sender.name Then
                            arChkFilter(i).CheckState = CheckState.Unchecked
                        Else
                            DTNewMatch.DefaultView.RowFilter = "MatchStatus = '" & arChkFilterDesc(i) & "'"
                        End If
                    Next
                    bChk = True
                Else
                    DTNewMatch.DefaultView.RowFilter = ""
                End If
            End If
        Catch ex As Exception
            ' Reset on error, so the filters keep working after a failure.
            bChk = True
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnConfirmMatch_Click(sender As Object, e As EventArgs) Handles BtnConfirmMatch.Click
        Try
            ' Only opens the print preview of the current results.
            MoveMatchedFile()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub btnFilesMngt_Click(sender As Object, e As EventArgs) Handles btnFilesMngt.Click
        Try
            Dim f As New FormPHMFileMngt
            f.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSettLeq_Click(sender As Object, e As EventArgs) Handles BtnSettLeq.Click
        Try
            Dim f As New FormPHMSettLegSetting
            f.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnBroker_Click(sender As Object, e As EventArgs) Handles BtnBroker.Click
        Try
            Dim f As New FormPHMCustodian
            f.ShowDialog()

            ' Reloads the list after the custodian setting dialog closes, so changes to which
            ' custodians are enabled show up.
            LoadFiles()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnExcelCol_Click(sender As Object, e As EventArgs) Handles BtnExcelCol.Click
        Try
            Dim f As New FormPHMExcelColumn
            f.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
