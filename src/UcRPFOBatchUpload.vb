' Implements a user control that lists upload sources for a chosen value date, pairs each source
' with a spreadsheet in a configured folder, and turns selected spreadsheets into cash, forward or
' equity order rows saved through the service layer. Refresh runs LoadFiles, which calls
' GetFileList to scan the folder into DTFTPFiles and then uses ChekFileExist_NamingConventionRule
' to pair files with source IDs, counting data rows through Excel automation. Upload runs
' ValidateFile and then RunMatchingProcess, which reads each selected workbook cell by cell using
' the per-source column map and hands the built table to SaveOrderMultiFund. The table bound to
' the grid is the shared state: LoadFiles builds it, and the later steps read it and write
' TotalDone back into it, so an upload needs a refresh to have run first.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class UcRPFOBatchUpload
    ''' <summary>
    ''' One row per file in the upload folder whose name splits on underscores into exactly three
    ''' parts; GetFileList refills it on every refresh, and LoadFiles scans all of it once for each
    ''' source ID.
    ''' </summary>
    Dim DTFTPFiles As New DataTable

    ''' <summary>
    ''' Equity staging table: RunMatchingProcess clears and refills it for each workbook, one row
    ''' per spreadsheet data row, before passing it to SaveOrderMultiFund.
    ''' </summary>
    Dim DTTemp As New DataTable
    Dim bLoad As Boolean = False
    Public Sub New()
        InitializeComponent()

        ApplyUIText()
        Initialise()

        ' Column names are given as one string separated by |; qSourceID and ValueDate receive the
        ' second and third underscore-separated parts of the file name, and FileName the full
        ' name.
        sCol = "qSourceID|FileName|ValueDate"
        QuickDTColumn(DTFTPFiles, sCol)
        DTFTPFiles.TableName = "Files"

        ' These names must match what the equity branch of RunMatchingProcess writes and what
        ' SaveOrderMultiFund reads by name, otherwise the first assignment or read of a missing
        ' column throws.
        sColTemp = "qStockCode|qProductType|qTrnCode|qFundCode|TradeDate|SettleDate|AccountingDate|" & _
                  "UnitFaceValue|Price|BrokerageFee|ClearingFee|StampDuty|qCPCode|ExchangeRate|OtherFee|" & _
                  "VAT|GSTRevCharge|VATF|SalesTax|TransactionLevy|FileName"
        QuickDTColumn(DTTemp, sColTemp)
        DTTemp.TableName = "Temp"

    End Sub


    ''' <summary>
    ''' firstLoad limits the splash screen to the first refresh; it is cleared only after a pass
    ''' that completes, so a failing first load shows the splash again on the next attempt.
    ''' </summary>
    Dim firstLoad As Boolean = True
    Dim iNewStock As Integer = 0
    Dim sNewStocks As String
    ''' <summary>
    ''' Resets the control to an empty state: the value date defaults to the business date returned
    ''' by the utility service, and the grid stays unbound until a refresh builds the source table.
    ''' </summary>
    Private Sub Initialise()
        DTFTPFiles.Clear()
        DTSource.Clear()

        dtValueDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        GridControl1.DataSource = Nothing
        bChk = True
    End Sub

    ''' <summary>
    ''' Labels, button captions and tooltips come from the current language object; only the group
    ''' caption is fixed English text.
    ''' </summary>
    Private Sub ApplyUIText()
        Dim MyLang As FendarenMultilingual.Class_EN_US = MYLanguage

        lblValueDate.Text = MyLang.Lbl_ValueDate
        BtnRefresh.Text = MyLang.Btn_Refresh
        BtnUpload.Text = MyLang.Btn_UploadS
        BtnMapStock.Text = MyLang.Btn_MapStock
        BtnMapFund.Text = MyLang.Btn_MapFund

        Me.GroupControl1.Text = "FO Batch Upload"

        dtValueDate.SuperTip = GetSuperTips(MyLang.Stt_ValueDate, MyLang.Stc_ValueDate)
        BtnRefresh.SuperTip = GetSuperTips(MyLang.Stt_Refresh, MyLang.Stc_Refresh)
        BtnUpload.SuperTip = GetSuperTips(MyLang.Stt_Upload, MyLang.Stc_Upload)

        MyLang = Nothing
    End Sub
    Dim sCol, sColTemp As String
    Dim xlApp As Microsoft.Office.Interop.Excel.Application
    ''' <summary>
    ''' Grid source table; LoadFiles replaces it with the service's source-ID table plus added
    ''' columns, and RunMatchingProcess and SaveOrderMultiFund reach it again through
    ''' GridControl1.DataSource.
    ''' </summary>
    Dim DTSource As New FendarenServiceRef.RS_MatchingEngine.DsProGenFo.FoAAAUploadSourceIDSdfDataTable
    ''' <summary>
    ''' Holds the field-to-column map of the source being processed; RunMatchingProcess reloads it
    ''' for each workbook from the source ID of that grid row.
    ''' </summary>
    Dim DTSourceField As New FendarenServiceRef.RS_MatchingEngine.DsProGenFo.FoAAAUploadMapSdfDataTable
    Dim bChk As Boolean = True
    ''' <summary>
    ''' Read once when the control is created; files are looked for in this value followed by
    ''' Files\, so the setting needs a trailing backslash for the two to join into a valid folder
    ''' path.
    ''' </summary>
    Dim sFOPath As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("FOBatchUpload")
    ''' <summary>
    ''' Rebuilds the grid for the chosen value date: each source ID gets the name of its matching
    ''' file and that file's data-row count, or "File Not Found" and zero, while TotalDone starts at
    ''' zero and is filled in later by a successful upload.
    ''' </summary>
    Private Sub LoadFiles()
        Try
            Dim sPathFTP As String = sFOPath & "Files\"

            If firstLoad Then
                '   Start SplashScreen
                SplashScreenManager.CloseForm(False)
                ' The short sleep lets the splash form appear before the blocking file scan and
                ' Excel work start on this thread.
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False)
                Threading.Thread.Sleep(100)
                '   End SplashScreen
            End If
            ' The grid stays unbound while the table is rebuilt and is bound again only after
            ' every source row is filled.
            GridControl1.DataSource = Nothing
            '
            '   Get SourceID from FoAAAUploadSourceIDSdf
            '
            DTSource = New FendarenServiceRef.RS_MatchingEngine.DsProGenFo.FoAAAUploadSourceIDSdfDataTable
            ' A fresh table comes from the service on every call, which is why the column
            ' additions below do not collide with columns added during an earlier refresh.
            DTSource = FendarenServiceRef.FendarenServices.MatchingEngineService.GetSourceIDTable()
            '
            '   Dt Structure
            '
            '   Add Status Column
            Dim ColStatusBool As New DataColumn("Status", GetType(String))
            DTSource.Columns.Add(ColStatusBool)
            '   Addd File Name Column
            Dim ColItems As New DataColumn("FileName", GetType(String))
            DTSource.Columns.Add(ColItems)
            '   Add Select Column
            Dim ColSelectBool As New DataColumn("Select", GetType(Boolean))
            ' Select is the checkbox column that BtnUpload filters on and RunMatchingProcess
            ' checks row by row before processing a file.
            DTSource.Columns.Add(ColSelectBool)
            '   Add Total Column
            Dim ColTotalInt As New DataColumn("Total", GetType(Integer))
            DTSource.Columns.Add(ColTotalInt)
            '   Add Total Done Column
            Dim ColTotalDoneInt As New DataColumn("TotalDone", GetType(Integer))
            DTSource.Columns.Add(ColTotalDoneInt)

            ' Builds yyyyMMdd with zero padding, so a month of 3 becomes 03 and a day of 5 becomes
            ' 05, giving the eight-character form that the naming rule compares against the file
            ' name.
            Dim sYYYYMMDDValueDate As String = (dtValueDate.DateTime.Year.ToString) + dtValueDate.DateTime.Month.ToString.PadLeft(2, "0") + dtValueDate.DateTime.Day.ToString.PadLeft(2, "0")

            '   Get File List
            GetFileList()
            '   populate selected files into ftp files dt
            For ii As Integer = 0 To DTSource.Rows.Count - 1
                DTSource(ii).Item("TotalDone") = 0
                ' For each source, files are tried in table order; a non-matching file writes
                ' "File Not Found", but the first match overwrites it and Exit For ends the scan,
                ' so the result is the first matching file or "File Not Found".
                If DTFTPFiles.Rows.Count <> 0 Then
                    For iii As Integer = 0 To DTFTPFiles.Rows.Count - 1
                        If ChekFileExist_NamingConventionRule(DTFTPFiles(iii).Item("FileName").ToString, DTSource(ii).qSourceID, sYYYYMMDDValueDate) Then
                            DTSource(ii).Item("FileName") = DTFTPFiles(iii).Item("FileName").ToString.ToUpper
                            '   Open Excel Report
                            xlApp = New Microsoft.Office.Interop.Excel.Application
                            With xlApp
                                ' Workbooks.Add with a file name creates a new workbook from that
                                ' file, and closing it with False discards it without saving, so
                                ' the file on disk is only read.
                                .Workbooks.Add(sPathFTP & DTFTPFiles(iii).Item("FileName").ToString.ToUpper)
                                .ActiveSheet.Select()
                                ' CountA counts non-empty cells in the whole of column A, and one
                                ' is subtracted for the header row; a header plus 10 trades gives
                                ' 11, so Total is 10, while any blank cell inside column A lowers
                                ' the count.
                                DTSource(ii).Item("Total") = CInt(xlApp.WorksheetFunction.CountA(.Range("A:A"))) - 1
                                .ActiveWorkbook.Close(False)
                                .Quit()
                            End With
                            ' Every matched file starts and quits its own Excel instance, and the
                            ' COM reference is released straight away so the Excel process can
                            ' end.
                            ReleaseObject(xlApp)
                            Exit For
                        Else
                            DTSource(ii).Item("FileName") = "File Not Found"
                            DTSource(ii).Item("Total") = 0
                        End If
                    Next
                Else
                    ' An empty upload folder marks every source as missing with a total of zero.
                    DTSource(ii).Item("FileName") = "File Not Found"
                    DTSource(ii).Item("Total") = 0
                End If
            Next

            GridControl1.DataSource = DTSource
            GridView1.BestFitColumns()

            '   Close SplashScreen
            If firstLoad Then
                SplashScreenManager.CloseForm(False)
            End If

            ' Set only at the end of a full pass, so the splash handling above keeps applying
            ' until one refresh succeeds.
            firstLoad = False
        Catch ex As Exception
            '   Close SplashScreen
            If firstLoad Then
                SplashScreenManager.CloseForm(False)
            End If
            ' ExceptionPolicy decides whether the exception is rethrown; when it is not, a failure
            ' after the grid was unbound leaves the grid empty.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Refills DTFTPFiles from the upload folder, keeping only names that split on underscores into
    ''' exactly three pieces; for PREFIX_SRC_DATE.xls the pieces are PREFIX, SRC and DATE.xls, so
    ''' ValueDate keeps the extension, and because empty pieces are kept here a doubled underscore
    ''' yields four pieces and the file is skipped.
    ''' </summary>
    Private Sub GetFileList()

        Dim sarr() As String
        Dim row As DataRow

        Try
            DTFTPFiles.Clear()
            Dim sPathFTP As String = sFOPath & "Files\"
            ' GetFiles with only a folder argument lists the top level, so files in subfolders are
            ' never considered.
            For Each Foundfile As String In My.Computer.FileSystem.GetFiles(sPathFTP)
                sarr = System.IO.Path.GetFileName(Foundfile).Split("_"c)
                If sarr.Length = 3 Then
                    row = DTFTPFiles.NewRow
                    ' Fill the First Column's Data
                    row("qSourceID") = sarr(1)
                    ' Fill the Second Column's Data
                    row("ValueDate") = sarr(2)
                    ' Fill the Third Column's Data
                    row("FileName") = System.IO.Path.GetFileName(Foundfile)

                    DTFTPFiles.Rows.Add(row)
                End If
            Next
        Catch ex As Exception
            ' On failure the waiting form is closed, and when the policy asks for a rethrow the
            ' Excel instance is shut down before the exception propagates.
            My.Forms.FormWaiting.Close()
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                xlApp.DisplayAlerts = False
                xlApp.ActiveWorkbook.Close(False)
                xlApp.Quit()
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Decides whether a file name belongs to a source on a business date: the name needs three
    ''' underscore-separated parts, the second equal to the source ID ignoring case, and the third
    ''' starting with the yyyyMMdd string; with source SRC1, PREFIX_src1_ followed by that date and
    ''' .xls matches, while a name with a fourth part does not.
    ''' </summary>
    Private Function ChekFileExist_NamingConventionRule(ByVal v_sSourceString As String, ByVal v_sSourceID As String, ByVal v_sBizDateString As String) As Boolean
        Try
            Dim ArraySourceString As String()
            ' Empty pieces are dropped here, unlike in GetFileList, so consecutive underscores
            ' count as a single separator when matching.
            ArraySourceString = v_sSourceString.Split(New String() {"_"}, StringSplitOptions.RemoveEmptyEntries)

            If ArraySourceString.Length = 3 Then
                ' Substring throws when the third part is shorter than eight characters; the catch
                ' hands that to the policy, and if it is not rethrown the function ends without a
                ' Return and yields False, the Boolean default.
                If ArraySourceString(1).ToUpper = v_sSourceID.ToUpper And ArraySourceString(2).Substring(0, 8) = v_sBizDateString Then
                    Return True
                Else : Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Checks the grid before an upload and returns the reasons through r_sErrMsg, one line per
    ''' problem; it fails when no grid row is highlighted and when any highlighted row shows "File
    ''' Not Found", so two such rows produce a two-line message.
    ''' </summary>
    Private Function ValidateFile(ByRef r_sErrMsg As String) As Boolean
        r_sErrMsg = ""

        With GridView1

            ' This tests grid row highlighting, which is separate from the Select checkbox column
            ' that BtnUpload and RunMatchingProcess use.
            If .SelectedRowsCount = 0 Then
                r_sErrMsg = "No Record Selected!"
                Return False
            End If

            ' Errors are gathered over all rows instead of stopping at the first one, so the user
            ' sees every missing source in a single message.
            For ii As Integer = 0 To .RowCount - 1
                ' Validate Files
                If (.GetRowCellValue(ii, gcFileName) = "File Not Found") And .IsRowSelected(ii) Then
                    If r_sErrMsg = "" Then
                        r_sErrMsg = "File Not Found For " + .GetRowCellValue(ii, gcSourceID) & "!"
                    Else
                        r_sErrMsg = r_sErrMsg + vbNewLine + "File Not Found For " + .GetRowCellValue(ii, gcSourceID) & "!"
                    End If
                End If
            Next
        End With

        If r_sErrMsg <> "" Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' For each checked row with a found file, opens the workbook in Excel, loads that source's map
    ''' from field name to spreadsheet column, reads data rows 2 up to the CountA total of column A,
    ''' and saves them through SaveOrderMultiFund as cash, forward or equity orders; each workbook
    ''' is saved on its own, so a failure on a later file leaves earlier saves in place.
    ''' </summary>
    Private Sub RunMatchingProcess()

        Try
            Dim sPath As String = sFOPath & "Files\"
            Dim int_total As Integer = 0
            DTTemp.Clear()
            Dim sSourceID As String = ""
            Dim sStockCode As String
            Dim sFundCode As String
            Dim sTrnCode As String
            Dim sTradeDate As String
            Dim sSettleDate As String
            Dim sAccountDate As String
            Dim sUnitFaceValue As String
            Dim sPrice As String
            Dim sBrokerageFee As String
            Dim sClearingFee As String
            Dim sStampDuty As String
            Dim sCPCode As String
            Dim sExchangeRate As String
            Dim sOtherFee As String
            Dim sVAT As String
            Dim sGSTRevCharge As String
            Dim sVATF As String
            Dim sSalesTax As String
            Dim sTransactionLevy As String

            ' The cash and forward fields below hold spreadsheet column names from the map, in the
            ' same way as the equity fields above.
            Dim sAmount As String
            Dim sCurrency As String
            Dim sFIDealer As String
            Dim sFoCshAccruedValuation As String
            Dim sInterestRM As String
            Dim sMaturityDate As String
            Dim sMaturityPrinciple As String
            Dim sPlacementDate As String
            Dim sCshType As String
            Dim sRate As String
            Dim sRolloverFlag As String
            Dim sSettleGroup As String
            Dim sSourceBankAccNo As String
            Dim sTenor As String

            Dim sCurrencyPair As String
            Dim sHedgeCurrency As String
            Dim sRefForwardPrice As String
            Dim sForwardPrice As String
            Dim sFaceValue As String
            Dim sNetProceed As String
            Dim sRemarks As String
            Dim sMasterCode As String

            Dim tmpDR As DataRow


            ' dt is the same table the grid shows, and it is indexed with the grid row number iii,
            ' so this relies on the grid rows being in the table's own order.
            Dim dt As DataTable = GridControl1.DataSource

            Dim intTotalDone As Integer = 0

            For iii As Integer = 0 To GridView1.RowCount - 1
                ' Rows whose Select cell is still null give an empty string here and are skipped.
                If dt(iii).Item("Select").ToString <> "" Then


                    If dt(iii).Item("FileName") <> "File Not Found" Then

                        '   Get SourceID
                        sSourceID = GridView1.GetRowCellValue(iii, gcSourceID)

                        '   Open Excel Report
                        xlApp = New Microsoft.Office.Interop.Excel.Application

                        With xlApp
                            .Workbooks.Add(sPath & GridView1.GetRowCellValue(iii, gcFileName))
                            .ActiveSheet.Select()
                            ' Unlike LoadFiles, no header is subtracted: int_total is used as the
                            ' last row number because data starts on row 2, so 11 non-empty cells
                            ' in column A means rows 2 to 11 are read.
                            int_total = CInt(xlApp.WorksheetFunction.CountA(.Range("A:A")))


                            DTSourceField = New FendarenServiceRef.RS_MatchingEngine.DsProGenFo.FoAAAUploadMapSdfDataTable
                            ' Each map row pairs a target field name in qFieldName with the
                            ' spreadsheet column that holds it in ExcelColName.
                            DTSourceField = FendarenServiceRef.FendarenServices.MatchingEngineService.GetMapDataBySourceID(sSourceID)

                            Dim ii As Integer = 0
                            Dim bIsCash As Boolean = False
                            Dim bIsRefFwd As Boolean = False
                            ' The branch is chosen from the map: mapping qCshType marks the source
                            ' as cash, mapping RefForwardPrice marks it as forward, and neither
                            ' means equity; a source that maps both is treated as cash because
                            ' bIsCash is tested first.
                            For ii = 0 To DTSourceField.Rows.Count - 1
                                If DTSourceField(ii).qFieldName = "qStockCode" Then
                                    sStockCode = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "qFundCode" Then
                                    sFundCode = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "qTrnCode" Then
                                    sTrnCode = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "TradeDate" Then
                                    sTradeDate = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "SettleDate" Then
                                    sSettleDate = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "AccountingDate" Then
                                    sAccountDate = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "UnitFaceValue" Then
                                    sUnitFaceValue = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "Price" Then
                                    sPrice = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "BrokerageFee" Then
                                    sBrokerageFee = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "ClearingFee" Then
                                    sClearingFee = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "StampDuty" Then
                                    sStampDuty = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "qCPCode" Then
                                    sCPCode = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "ExchangeRate" Then
                                    sExchangeRate = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "OtherFee" Then
                                    sOtherFee = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "VAT" Then
                                    sVAT = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "GSTRevCharge" Then
                                    sGSTRevCharge = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "VATF" Then
                                    sVATF = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "SalesTax" Then
                                    sSalesTax = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "TransactionLevy" Then
                                    sTransactionLevy = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "Amount" Then
                                    sAmount = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "Currency" Then
                                    sCurrency = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "FIDealer" Then
                                    sFIDealer = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "FoCshAccruedValuation" Then
                                    sFoCshAccruedValuation = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "InterestRM" Then
                                    sInterestRM = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "MaturityDate" Then
                                    sMaturityDate = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "MaturityPrinciple" Then
                                    sMaturityPrinciple = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "PlacementDate" Then
                                    sPlacementDate = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "qCshType" Then
                                    sCshType = DTSourceField(ii).Item("ExcelColName")
                                    bIsCash = True
                                ElseIf DTSourceField(ii).qFieldName = "Rate" Then
                                    sRate = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "RolloverFlag" Then
                                    sRolloverFlag = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "SettleGroup" Then
                                    sSettleGroup = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "SourceBankAccNo" Then
                                    sSourceBankAccNo = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "Tenor" Then
                                    sTenor = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "CurrencyPair" Then
                                    sCurrencyPair = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "HedgeCurrency" Then
                                    sHedgeCurrency = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "RefForwardPrice" Then
                                    sRefForwardPrice = DTSourceField(ii).Item("ExcelColName")
                                    bIsRefFwd = True
                                ElseIf DTSourceField(ii).qFieldName = "ForwardPrice" Then
                                    sForwardPrice = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "FaceValue" Then
                                    sFaceValue = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "NetProceed" Then
                                    sNetProceed = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "Remarks" Then
                                    sRemarks = DTSourceField(ii).Item("ExcelColName")
                                ElseIf DTSourceField(ii).qFieldName = "qMasterID" Then
                                    sMasterCode = DTSourceField(ii).Item("ExcelColName")
                                End If

                            Next

                            ' Cash branch: one row per data row, with each row's composed security
                            ' code checked against the security table before the row is added.
                            If bIsCash Then
                                '   Cash order Dt
                                Dim sColCsh As String
                                Dim DtCsh As New DataTable

                                sColCsh = "qStockCode|qProductType|qFundCode|Rate|Tenor|PlacementDate|MaturityDate|qCPCode|qCshType|Amount|FIDealer|" & _
                                          "SourceBankAccNo|Currency|RolloverFlag|MaturityPrinciple|InterestRM|FoCshAccruedValuation|" & _
                                          "SettleGroup|FileName"
                                QuickDTColumn(DtCsh, sColCsh)
                                DtCsh.TableName = "Csh"


                                Dim ll As Integer = int_total
                                Dim m As Integer = 2
                                ' Range takes a column name plus a row number, so column C at row
                                ' 5 reads cell C5.
                                For m = 2 To ll

                                    tmpDR = DtCsh.NewRow
                                    tmpDR("qCPCode") = .Range(sCPCode & CStr(m)).Value
                                    tmpDR("qCshType") = .Range(sCshType & CStr(m)).Value
                                    tmpDR("Currency") = .Range(sCurrency & CStr(m)).Value


                                    '---- Please Make Sure CPCode Use BBGTD CODE ---'
                                    Dim sBBGCode As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", tmpDR("qCPCode"), "")
                                    ' The cash position code joins cash type, currency and the
                                    ' counterparty's code from aaCshCounterPartyPdf with
                                    ' asterisks, so type A, currency B and code K give A*B*K.
                                    Dim sCshPosition As String = tmpDR("qCshType") & "*" & tmpDR("Currency") & "*" & sBBGCode
                                    '--- Confirm The CheckSum Column to get the latest qStockCode value ---'
                                    Dim validSecurity As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", sCshPosition, "")
                                    ' A result of "0" from the security lookup is treated as
                                    ' unknown; the whole run stops at the first such row, before
                                    ' this workbook's cash rows are saved and before any later
                                    ' selected rows are processed.
                                    If validSecurity = "0" Then
                                        MessageBox.Show("Invalid Security Code at Row " & m.ToString & " - " + sCshPosition, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Exit Sub
                                    End If
                                    tmpDR("qStockCode") = sCshPosition

                                    tmpDR("qProductType") = "CSH"
                                    tmpDR("qFundCode") = FendarenServiceRef.FendarenServices.MatchingEngineService.GetFundLocalCodeByExtCode(.Range(sFundCode & CStr(m)).Value)
                                    ' CDbl and CDate throw on blank or non-numeric cells, which
                                    ' sends control to the catch block below and ends the run.
                                    tmpDR("Rate") = CDbl(.Range(sRate & CStr(m)).Value)
                                    tmpDR("Tenor") = CDbl(.Range(sTenor & CStr(m)).Value)
                                    tmpDR("PlacementDate") = CDate(.Range(sPlacementDate & CStr(m)).Value)
                                    tmpDR("MaturityDate") = CDate(.Range(sMaturityDate & CStr(m)).Value)
                                    tmpDR("Amount") = CDbl(.Range(sAmount & CStr(m)).Value)
                                    tmpDR("FIDealer") = .Range(sFIDealer & CStr(m)).Value
                                    tmpDR("SourceBankAccNo") = .Range(sSourceBankAccNo & CStr(m)).Value
                                    tmpDR("RolloverFlag") = .Range(sRolloverFlag & CStr(m)).Value
                                    tmpDR("MaturityPrinciple") = CDbl(.Range(sMaturityPrinciple & CStr(m)).Value)
                                    tmpDR("InterestRM") = CDbl(.Range(sInterestRM & CStr(m)).Value)
                                    tmpDR("FoCshAccruedValuation") = CDbl(.Range(sFoCshAccruedValuation & CStr(m)).Value)
                                    tmpDR("SettleGroup") = .Range(sSettleGroup & CStr(m)).Value
                                    tmpDR("FileName") = dt(iii).Item("FileName").ToString
                                    '   Add row to dt 
                                    DtCsh.Rows.Add(tmpDR)

                                Next

                                ' On success TotalDone receives the number of rows built from this
                                ' file, and the grid is given the same table again.
                                If SaveOrderMultiFund(DtCsh) Then
                                    MessageBox.Show("Cash Upload Succesful", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    intTotalDone = DtCsh.Rows.Count
                                    dt(iii).Item("TotalDone") = intTotalDone
                                    GridControl1.DataSource = dt
                                Else
                                    MessageBox.Show(MYLanguage.Str_SavingFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End If

                            ElseIf bIsRefFwd Then
                                Dim sColFwd As String
                                Dim DtFwd As New DataTable

                                '   Fwd order Dt
                                sColFwd = "qStockCode|qProductType|qTrnCode|TradeDate|SettleDate|MaturityDate|qCPCode|CurrencyPair|HedgeCurrency|Currency|qFundCode|RefForwardPrice|ForwardPrice|FaceValue|NetProceed|Remarks|qMasterID"

                                QuickDTColumn(DtFwd, sColFwd)
                                DtFwd.TableName = "Fwd"

                                Dim ll As Integer = int_total
                                Dim m As Integer = 2
                                For m = 2 To ll
                                    tmpDR = DtFwd.NewRow
                                    tmpDR("qTrnCode") = .Range(sTrnCode & CStr(m)).Value
                                    tmpDR("TradeDate") = CDate(.Range(sTradeDate & CStr(m)).Value)
                                    tmpDR("SettleDate") = CDate(.Range(sSettleDate & CStr(m)).Value)
                                    tmpDR("MaturityDate") = CDate(.Range(sMaturityDate & CStr(m)).Value)
                                    tmpDR("qCPCode") = .Range(sCPCode & CStr(m)).Value
                                    tmpDR("CurrencyPair") = .Range(sCurrencyPair & CStr(m)).Value
                                    tmpDR("HedgeCurrency") = .Range(sHedgeCurrency & CStr(m)).Value
                                    tmpDR("Currency") = .Range(sCurrency & CStr(m)).Value
                                    tmpDR("qFundCode") = FendarenServiceRef.FendarenServices.MatchingEngineService.GetFundLocalCodeByExtCode(.Range(sFundCode & CStr(m)).Value)
                                    tmpDR("RefForwardPrice") = CDbl(.Range(sRefForwardPrice & CStr(m)).Value)
                                    tmpDR("ForwardPrice") = CDbl(.Range(sForwardPrice & CStr(m)).Value)
                                    tmpDR("FaceValue") = CDbl(.Range(sFaceValue & CStr(m)).Value)
                                    tmpDR("NetProceed") = CDbl(.Range(sNetProceed & CStr(m)).Value)
                                    tmpDR("Remarks") = .Range(sRemarks & CStr(m)).Value
                                    tmpDR("qMasterID") = .Range(sMasterCode & CStr(m)).Value

                                    ' Hedge currency H, currency C and counterparty P give the
                                    ' code DCF*H*C*P.
                                    Dim sCurrRel As String = "DCF" & "*" & tmpDR("HedgeCurrency") & "*" & tmpDR("Currency") & "*" & tmpDR("qCPCode")
                                    tmpDR("qStockCode") = sCurrRel

                                    tmpDR("qProductType") = "FWD"
                                    DtFwd.Rows.Add(tmpDR)
                                Next

                                If SaveOrderMultiFund(DtFwd) Then
                                    MessageBox.Show("Upload Succesful", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Else
                                    MessageBox.Show(MYLanguage.Str_SavingFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End If

                            Else
                                ' Equity branch: stock and fund codes are translated from external
                                ' codes, and the product type comes from the translated stock, so
                                ' rows can reach any Case in SaveOrderMultiFund, not only EQT.
                                DTTemp.Clear()
                                For m As Integer = 2 To int_total
                                    tmpDR = DTTemp.NewRow
                                    tmpDR("qStockCode") = FendarenServiceRef.FendarenServices.MatchingEngineService.GetStockLocalCodeByExtCode(.Range(sStockCode & CStr(m)).Value)
                                    ' qProductType picks the Case in SaveOrderMultiFund that
                                    ' handles this row; N/A stops that save with a message naming
                                    ' the file and row.
                                    tmpDR("qProductType") = FendarenServiceRef.FendarenServices.SDFTranService.GetProductTypeByStockCode(tmpDR("qStockCode"))
                                    tmpDR("qTrnCode") = .Range(sTrnCode & CStr(m)).Value
                                    tmpDR("qFundCode") = FendarenServiceRef.FendarenServices.MatchingEngineService.GetFundLocalCodeByExtCode(.Range(sFundCode & CStr(m)).Value)
                                    tmpDR("TradeDate") = CDate(.Range(sTradeDate & CStr(m)).Value)
                                    tmpDR("SettleDate") = CDate(.Range(sSettleDate & CStr(m)).Value)
                                    tmpDR("AccountingDate") = CDate(.Range(sAccountDate & CStr(m)).Value)
                                    tmpDR("UnitFaceValue") = CDbl(.Range(sUnitFaceValue & CStr(m)).Value)
                                    tmpDR("Price") = CDec(.Range(sPrice & CStr(m)).Value)
                                    tmpDR("BrokerageFee") = CDbl(.Range(sBrokerageFee & CStr(m)).Value)
                                    tmpDR("ClearingFee") = CDbl(.Range(sClearingFee & CStr(m)).Value)
                                    tmpDR("StampDuty") = CDbl(.Range(sStampDuty & CStr(m)).Value)
                                    tmpDR("qCPCode") = .Range(sCPCode & CStr(m)).Value
                                    tmpDR("ExchangeRate") = CDbl(.Range(sExchangeRate & CStr(m)).Value)
                                    tmpDR("OtherFee") = CDbl(.Range(sOtherFee & CStr(m)).Value)
                                    tmpDR("VAT") = CDbl(.Range(sVAT & CStr(m)).Value)
                                    tmpDR("GSTRevCharge") = CDbl(.Range(sGSTRevCharge & CStr(m)).Value)
                                    tmpDR("VATF") = CDbl(.Range(sVATF & CStr(m)).Value)
                                    tmpDR("SalesTax") = CDbl(.Range(sSalesTax & CStr(m)).Value)
                                    tmpDR("TransactionLevy") = CDbl(.Range(sTransactionLevy & CStr(m)).Value)
                                    tmpDR("FileName") = dt(iii).Item("FileName").ToString

                                    DTTemp.Rows.Add(tmpDR)
                                Next


                                '   Save Order
                                If SaveOrderMultiFund(DTTemp) Then
                                    MessageBox.Show("Equity Upload Succesful", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    intTotalDone = DTTemp.Rows.Count
                                    dt(iii).Item("TotalDone") = intTotalDone
                                    GridControl1.DataSource = dt
                                Else
                                    MessageBox.Show(MYLanguage.Str_SavingFailed, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End If
                            End If

                            ' Excel is closed and released after every processed file, before the
                            ' loop moves on to the next grid row.
                            .Visible = False
                            .ActiveWorkbook.Close(False)
                            .Quit()
                        End With
                        ReleaseObject(xlApp)
                    Else
                        MessageBox.Show("File Not Found For " & dt(iii).Item("qSourceID") & "!", MYLanguage.Str_ValidationError + "!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            Next

        Catch ex As Exception
            ' On any failure the current workbook is discarded and Excel released before the
            ' policy decides whether to rethrow.
            xlApp.Visible = False
            xlApp.ActiveWorkbook.Close(False)
            xlApp.Quit()
            ReleaseObject(xlApp)

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Releases the COM wrapper of an Excel object and forces a garbage collection in Finally,
    ''' whether or not the release succeeded, so that leftover wrappers are collected and the Excel
    ''' process can exit.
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
    ''' Converts a staged table into typed service rows by product type and writes them in one
    ''' transaction; it returns True after a successful write, and False for an empty table, for a
    ''' row whose fund, stock or product type is N/A (after a message), or when the policy swallows
    ''' an exception, while product types other than FWD, CSH, EQT and N/A match no Case and are
    ''' skipped.
    ''' </summary>
    Private Function SaveOrderMultiFund(ByVal v_DT As DataTable, Optional ByVal v_strBreachType As String = "",
                     Optional ByVal v_bMarriedDeal As Boolean = False, Optional ByVal v_dSpecialRate As Double = 0.0,
                     Optional ByVal v_bGTC As Boolean = False, Optional ByVal v_bUnsatisfied As Boolean = False,
                     Optional ByVal v_iCrossTrade As Integer = 0, Optional ByVal v_iCDOrder As Integer = 0) As Boolean
        Try
            Dim DtCsh As New FendarenServiceRef.RS_RadarCash.DsProCshFo.FoCshPositionTrnDataTable
            Dim Drcsh As FendarenServiceRef.RS_RadarCash.DsProCshFo.FoCshPositionTrnRow

            Dim DtEqt As New FendarenServiceRef.RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
            Dim Dreqt As FendarenServiceRef.RS_RadarStock.DsProEqtFo.FoEqtPositionTrnRow

            '   Fwd Order Dt
            Dim DtFCurOrder As New FendarenServiceRef.RS_RadarDerivative.DsProDevFo.FoCurOrderTrnDataTable
            Dim DrFCurOrder As FendarenServiceRef.RS_RadarDerivative.DsProDevFo.FoCurOrderTrnRow

            '   Get Broker Settings
            Dim s_RSOrderMethod As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("RSOrderMethod")

            ' Assigning to the function name sets the value returned by the Exit Function paths
            ' and by the final Return below.
            SaveOrderMultiFund = False
            '   retreive all structures in datagrid
            Dim r_DT As DataTable = GridControl1.DataSource

            Dim dAmount As Decimal
            Dim dNetProceed As Double
            If v_DT.Rows.Count > 0 Then
                ' This loop runs exactly once; it only gives sNewOrderGrpID its scope.
                For iii As Integer = 1 To 1

                    '   setting new order id for Order Relationship Database
                    Dim sNewOrderGrpID As String = ""
                    If s_RSOrderMethod = "Group" Then
                        sNewOrderGrpID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("SOG")
                    End If

                    For ii As Integer = 0 To v_DT.Rows.Count - 1

                        ' Rows become service rows in table order, and nothing is written until
                        ' after the loop, so a row that stops the call prevents every row of this
                        ' table from being saved.
                        Select Case v_DT(ii).Item("qProductType")

                            Case "FWD"

                                DrFCurOrder = DtFCurOrder.NewFoCurOrderTrnRow
                                DrFCurOrder.qCurTrnID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("FWD")

                                DrFCurOrder.qTrnCode = v_DT(ii).Item("qTrnCode").ToString
                                ' WO rows keep a positive face value and an empty closing ID, take
                                ' net proceed and reference price from RefForwardPrice, and get
                                ' zero buy amounts and rates; other rows close the order in
                                ' qMasterID, negate the face value so 500 becomes -500, and take
                                ' buy amounts from NetProceed and both rates from ForwardPrice.
                                If v_DT(ii).Item("qTrnCode").ToString = "WO" Then
                                    DrFCurOrder.qCurTrnCloseID = ""
                                    DrFCurOrder.DEV_FaceValue = CDec(v_DT(ii).Item("FaceValue").ToString)
                                    dAmount = CDec(v_DT(ii).Item("RefForwardPrice").ToString)

                                    dNetProceed = dAmount

                                    DrFCurOrder.BuyWSAmt = CDec(0)
                                    DrFCurOrder.BuyRetailAmt = CDec(0)
                                    DrFCurOrder.ExchgRateWS = CDbl(0)
                                    DrFCurOrder.ExchgRateRetail = CDbl(0)

                                Else
                                    DrFCurOrder.qCurTrnCloseID = v_DT(ii).Item("qMasterID").ToString
                                    DrFCurOrder.DEV_FaceValue = CDbl(v_DT(ii).Item("FaceValue").ToString) * CDbl(-1)
                                    dNetProceed = CDbl(v_DT(ii).Item("NetProceed").ToString)

                                    dAmount = CDec(v_DT(ii).Item("RefForwardPrice").ToString)

                                    DrFCurOrder.BuyWSAmt = CDec(dNetProceed)
                                    DrFCurOrder.BuyRetailAmt = CDec(dNetProceed)
                                    DrFCurOrder.ExchgRateWS = CDbl(v_DT(ii).Item("ForwardPrice").ToString)
                                    DrFCurOrder.ExchgRateRetail = CDbl(v_DT(ii).Item("ForwardPrice").ToString)

                                End If

                                ' Each forward row draws its own run numbers for both its
                                ' transaction ID and its group ID.
                                DrFCurOrder.qGroupID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("FWG")
                                DrFCurOrder.qInstructionID = ""

                                DrFCurOrder.qFundCode = v_DT(ii).Item("qFundCode").ToString
                                DrFCurOrder.qProductType = "FWD"
                                DrFCurOrder.TradeDate = CDate(v_DT(ii).Item("TradeDate").ToString)
                                DrFCurOrder.SettleDate = CDate(v_DT(ii).Item("SettleDate").ToString)
                                DrFCurOrder.DEV_MaturityDate = CDate(v_DT(ii).Item("MaturityDate").ToString)
                                ' Fixing date and maturity date both come from the MaturityDate
                                ' column.
                                DrFCurOrder.FixingDate = CDate(v_DT(ii).Item("MaturityDate").ToString)

                                DrFCurOrder.CurrencyPair = v_DT(ii).Item("CurrencyPair").ToString
                                DrFCurOrder.DEV_HedgeCurr = v_DT.Rows(ii).Item("HedgeCurrency").ToString
                                DrFCurOrder.SettledCurr = v_DT(ii).Item("Currency").ToString

                                DrFCurOrder.OrderBuyRetailAmt = CDec(0)
                                DrFCurOrder.DEV_ForwardPointBank = CDbl(0)
                                DrFCurOrder.DEV_ForwardPointClient = CDbl(0)
                                DrFCurOrder.RefPriceWS = Convert.ToDouble(dAmount)
                                DrFCurOrder.RefPriceRetail = Convert.ToDouble(dAmount)
                                DrFCurOrder.WSProfit = CDec(0)
                                DrFCurOrder.LastDonePrice = CDec(0)
                                DrFCurOrder.qCPCode = v_DT(ii).Item("qCPCode").ToString
                                DrFCurOrder.qStockCode = v_DT(ii).Item("qStockCode").ToString
                                DrFCurOrder.Uploaded = "F"
                                DrFCurOrder.ErrDesc = ""
                                DrFCurOrder.Remarks = v_DT(ii).Item("Remarks").ToString
                                DrFCurOrder.qRepresentativeID = ""
                                DrFCurOrder.TreasuryDealer = ""
                                DrFCurOrder.Email_Status = ""

                                DrFCurOrder.vaHedgeTagKey = v_DT(ii).Item("CurrencyPair").ToString

                                DrFCurOrder.OrderKeyInDate = FendarenCommonLib.ClassCommonLib.ConvertStrToDate("1-jan-3000")
                                DrFCurOrder.OrderKeyInBy = ""

                                DrFCurOrder.DealerKeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                                DrFCurOrder.DealerKeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                                DrFCurOrder.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                                DrFCurOrder.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID

                                DtFCurOrder.AddFoCurOrderTrnRow(DrFCurOrder)

                            Case "CSH"

                                Drcsh = DtCsh.NewFoCshPositionTrnRow

                                '   Gen CshTrnID
                                Drcsh.qCshTrnID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("CSH")

                                Drcsh.qStockCode = v_DT.Rows(ii).Item("qStockCode").ToString
                                If Drcsh.Item("qStockCode") = "N/A" Then
                                    ' Row numbers in the message add 2 because table row 0 came
                                    ' from spreadsheet row 2, below the header.
                                    MessageBox.Show("Stock Code not available for source file " + v_DT.Rows(ii).Item("FileName").ToString + " and row number " + CStr(ii + 2), MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Exit Function
                                End If


                                Dim sTrnCode As String = "RP"
                                ' The transaction code depends only on the first letter of
                                ' qCshType: F gives FP, and anything else, including an empty
                                ' value, gives RP.
                                If Microsoft.VisualBasic.Left(v_DT(ii).Item("qCshType").ToString, 1) = "F" Then
                                    sTrnCode = "FP"
                                Else
                                    sTrnCode = "RP"
                                End If
                                Drcsh.qTrnCode = sTrnCode
                                Drcsh.qTranMethod = 1
                                Drcsh.qFundCode = v_DT.Rows(ii).Item("qFundCode").ToString
                                If Drcsh.Item("qFundCode") = "N/A" Then
                                    MessageBox.Show("Fund Code not available for source file " + v_DT.Rows(ii).Item("FileName").ToString + " and row number " + CStr(ii + 2), MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Exit Function
                                End If
                                Drcsh.Rate = CDbl(v_DT.Rows(ii).Item("Rate").ToString)
                                Drcsh.MaturityPrinciple = CDec(v_DT.Rows(ii).Item("MaturityPrinciple").ToString)
                                ' Amount fills face value and cost directly, and both proceeds as
                                ' its negative, so an amount of 1000 gives proceeds of -1000.
                                Drcsh.FaceValue = CDec(v_DT.Rows(ii).Item("Amount").ToString)
                                Drcsh.Cost = CDec(v_DT.Rows(ii).Item("Amount").ToString)
                                ' Settlement currency is the global currency from the utility
                                ' service, not the Currency column of the file.
                                Drcsh.SettCurrency = FendarenServiceRef.FendarenServices.UtilityService.GetGlobalCurrency
                                Drcsh.LiquidityProceed = CDbl(v_DT.Rows(ii).Item("Amount").ToString) * CDbl(-1)
                                Drcsh.Proceed = CDbl(v_DT.Rows(ii).Item("Amount").ToString) * CDbl(-1)

                                Drcsh.ValueDate = CDate(v_DT(ii).Item("PlacementDate").ToString)
                                Drcsh.TradeDate = CDate(v_DT(ii).Item("PlacementDate").ToString)
                                Drcsh.PayDate = CDate(v_DT(ii).Item("PlacementDate").ToString)
                                Drcsh.MaturityDate = CDate(v_DT(ii).Item("MaturityDate").ToString)
                                Drcsh.qCshType = v_DT(ii).Item("qCshType").ToString
                                Drcsh.qCPCode = v_DT(ii).Item("qCPCode").ToString
                                Drcsh.SourceBankAccNo = v_DT(ii).Item("SourceBankAccNo").ToString

                                Dim sSettleGroup As String
                                Dim ErrMsg As String = ""
                                Dim dExRate As Double = 0
                                Dim iSourceId As Integer = 0
                                iSourceId = CInt(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", v_DT(ii).Item("qFundCode").ToString, ""))
                                ' The rate converts from the fund's currency to the stock's
                                ' currency on the placement date, using the FX source ID
                                ' configured for the fund.
                                dExRate = FendarenServiceRef.FendarenServices.UtilityService.GetExchangeRate(CDate(v_DT(ii).Item("PlacementDate").ToString), FendarenServiceRef.FendarenServices.UtilityService.GetFundCurrency(v_DT(ii).Item("qFundCode").ToString), FendarenServiceRef.FendarenServices.UtilityService.GetStockCurrency(v_DT(ii).Item("qStockCode").ToString), 1, "F", 3, ErrMsg, "", iSourceId)
                                Drcsh.ExchgRateSF = dExRate
                                Dim sCustodian As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf", "qFundCode", v_DT(ii).Item("qFundCode").ToString, "")
                                ' The placement date text is parsed with the invariant culture and
                                ' reformatted as dd/MM/yyyy, so its ToString form has to be one
                                ' that culture accepts.
                                Dim sDate As String = Format(Date.Parse(v_DT(ii).Item("PlacementDate").ToString, System.Globalization.CultureInfo.InvariantCulture), "dd/MM/yyyy")
                                ' The settle group is the file's group, the fund's custodian and
                                ' the formatted date joined with no separator, so group G,
                                ' custodian C and date text D give GCD.
                                sSettleGroup = v_DT(ii).Item("SettleGroup").ToString + sCustodian + sDate
                                Drcsh.SettleGroup = sSettleGroup
                                Drcsh.CustodianCode = sCustodian
                                Drcsh.CustodianFee = CDec(0)

                                Drcsh.Uploaded = "F"
                                Drcsh.OmgeoFlag = "MF"
                                Drcsh.ErrDesc = ""
                                Drcsh.qOrderBreachID = "N/A"

                                Drcsh.RolloverFlag = CInt(v_DT.Rows(ii).Item("RolloverFlag").ToString)
                                Drcsh.Tenor = CInt(v_DT(ii).Item("Tenor").ToString)
                                Drcsh.FIDealer = v_DT(ii).Item("FIDealer").ToString
                                Drcsh.InterestRM = CDec(v_DT.Rows(ii).Item("InterestRM").ToString)
                                Drcsh.Remarks = ""
                                ' Accrued valuation is stored as 1 for every cash row.
                                Drcsh.FoCshAccruedValuation = CInt(1)

                                Drcsh.DealerKeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                                Drcsh.DealerKeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                                Drcsh.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                                Drcsh.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID

                                DtCsh.AddFoCshPositionTrnRow(Drcsh)

                            Case "EQT"
                                ' Only rows with a positive quantity become equity orders; zero or
                                ' negative quantities are skipped without a message.
                                If CDbl(v_DT(ii).Item("UnitFaceValue")) > CDec(0) Then
                                    '   Gen OrderID and OrderGrpID and their DT
                                    If s_RSOrderMethod = "Individual" Then
                                        sNewOrderGrpID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("SOG")
                                    End If

                                    Dim sOrderGrpID As String
                                    ' qOrderID is drawn from the SOR run-number series in either
                                    ' case.
                                    If v_bUnsatisfied Then
                                        sOrderGrpID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("SOR")
                                    Else
                                        sOrderGrpID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("SOR")
                                    End If

                                    Dreqt = DtEqt.NewFoEqtPositionTrnRow

                                    Dreqt.qOrderID = sOrderGrpID
                                    Dreqt.qStkTrnID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("EQT")
                                    Dreqt.OrderGrpID = sNewOrderGrpID
                                    Dreqt.qInstructionID = "N/A"
                                    Dreqt.qTrnCode = v_DT.Rows(ii).Item("qTrnCode").ToString
                                    Dreqt.qFundCode = v_DT.Rows(ii).Item("qFundCode").ToString
                                    If Dreqt.Item("qFundCode") = "N/A" Then
                                        MessageBox.Show("Fund Code not available for source file " + v_DT.Rows(ii).Item("FileName").ToString + " and row number " + CStr(ii + 2), MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Exit Function
                                    End If

                                    Dreqt.qStockCode = v_DT(ii).Item("qStockCode").ToString
                                    If Dreqt.Item("qStockCode") = "N/A" Then
                                        MessageBox.Show("Stock Code not available for source file " + v_DT.Rows(ii).Item("FileName").ToString + " and row number " + CStr(ii + 2), MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Exit Function
                                    End If

                                    Dim sSettCurrency As String
                                    sSettCurrency = FendarenServiceRef.FendarenServices.UtilityService.GetStockCurrency(v_DT.Rows(ii).Item("qStockCode").ToString)
                                    Dreqt.SettCurrency = sSettCurrency

                                    Dreqt.OrderQty = CDec(v_DT.Rows(ii).Item("UnitFaceValue").ToString)
                                    ' Market value and cost are the absolute quantity times price,
                                    ' rounded to two places with midpoints away from zero:
                                    ' quantity 1 at price 0.125 gives 0.13, where banker's
                                    ' rounding would give 0.12.
                                    Dreqt.OrderMV = Math.Round(CDec(Math.Abs(Dreqt.OrderQty) * CDbl(v_DT.Rows(ii).Item("Price").ToString)), 2, MidpointRounding.AwayFromZero)
                                    Dreqt.OrderCost = Math.Round(CDec(Math.Abs(Dreqt.OrderQty) * CDbl(v_DT.Rows(ii).Item("Price").ToString)), 2, MidpointRounding.AwayFromZero)
                                    Dreqt.OrderPrice = Convert.ToDouble(CDec(v_DT(ii).Item("Price").ToString))
                                    Dreqt.WSPrice = CDbl(0)

                                    Dreqt.qIssuerCode = "N/A"
                                    Dreqt.qIssuerGrpCode = "N/A"

                                    ' Allocation quantity, value, cost and price repeat the order
                                    ' figures computed above.
                                    Dreqt.AlloQty = CDec(v_DT(ii).Item("UnitFaceValue").ToString)
                                    Dreqt.AlloMv = Math.Round(CDec(Math.Abs(Dreqt.OrderQty) * CDbl(v_DT(ii).Item("Price").ToString)), 2, MidpointRounding.AwayFromZero)
                                    Dreqt.AlloCost = Math.Round(CDec(Math.Abs(Dreqt.OrderQty) * CDbl(v_DT(ii).Item("Price").ToString)), 2, MidpointRounding.AwayFromZero)
                                    Dreqt.AlloPrice = Convert.ToDouble(CDec(v_DT(ii).Item("Price").ToString))
                                    Dreqt.WSProfit = CDec(0)
                                    Dreqt.WSSettledValue = CDec(0)
                                    Dreqt.GrossProceed = CDec(0)
                                    Dreqt.NetProceed = CDec(0)

                                    Dreqt.TradeDate = CDate(v_DT(ii).Item("TradeDate").ToString)
                                    Dreqt.SettleDate = CDate(v_DT(ii).Item("SettleDate").ToString)
                                    Dreqt.ValueDate = CDate(v_DT(ii).Item("TradeDate").ToString)
                                    Dreqt.qManagerCode = "N/A"

                                    Dreqt.CrossTrade = v_iCrossTrade
                                    Dreqt.CDOrder = v_iCDOrder

                                    If v_bMarriedDeal Then
                                        Dreqt.MarriedDeal = "YES"
                                        Dreqt.MarriedBroRate = v_dSpecialRate
                                    Else
                                        Dreqt.MarriedDeal = "NO"
                                        Dreqt.MarriedBroRate = 0
                                    End If
                                    Dreqt.qCPCode = v_DT(ii).Item("qCPCode").ToString
                                    Dreqt.ExchgRateSF = CDbl(v_DT(ii).Item("ExchangeRate").ToString)
                                    Dreqt.BrokerageFee = CDbl(v_DT(ii).Item("BrokerageFee").ToString)
                                    Dreqt.ClearingFee = CDbl(v_DT(ii).Item("ClearingFee").ToString)
                                    Dreqt.StampDuty = CDbl(v_DT(ii).Item("StampDuty").ToString)
                                    Dreqt.OtherFee = CDbl(v_DT(ii).Item("OtherFee").ToString)
                                    Dreqt.VAT = CDbl(v_DT(ii).Item("VAT").ToString)
                                    Dreqt.VATF = CDbl(v_DT(ii).Item("VATF").ToString)
                                    Dreqt.SalesTax = CDbl(v_DT(ii).Item("SalesTax").ToString)
                                    Dreqt.TransactionLevy = CDbl(v_DT(ii).Item("TransactionLevy").ToString)
                                    Dreqt.GSTRevCharge = CDbl(v_DT(ii).Item("GSTRevCharge").ToString)
                                    ' The custodian code is the fund's qCpCode value from
                                    ' aaAAAFundSdf.
                                    Dreqt.CustodianCode = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCpCode", "aaAAAFundSdf", "qFundCode", Dreqt.qFundCode.ToString, "")

                                    Dreqt.Uploaded = "F"
                                    Dreqt.OmgeoFlag = "MF"
                                    Dreqt.Inactive = CShort(0)
                                    Dreqt.ErrDesc = ""
                                    Dreqt.Remark = ""
                                    Dreqt.VWAP = ""
                                    If Dreqt.Uploaded = "XX" Then
                                        Dreqt.qOrderBreachID = "GROUP_BREACH"
                                    Else
                                        Dreqt.qOrderBreachID = "N/A"
                                    End If
                                    Dreqt.qAlloBreachID = "N/A"

                                    Dreqt.FXCurrency = Dreqt.SettCurrency
                                    Dreqt.FXRate = 1
                                    Dreqt.FXNetProceed = 0
                                    Dreqt.ApprovedDate = CDate("01-Jan-1900")
                                    Dreqt.ApprovedBy = "N/A"

                                    If v_bGTC Then
                                        Dreqt.GTC = CShort(1)
                                    Else
                                        Dreqt.GTC = CShort(0)
                                    End If

                                    Dreqt.OrderChannel = "Manual"
                                    ' Equity key-in times use the local clock, whereas the cash
                                    ' and forward rows use the service's g_dtSysNow.
                                    Dreqt.DealerKeyInDate = System.DateTime.Now
                                    Dreqt.DealerKeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                                    Dreqt.KeyInDate = System.DateTime.Now
                                    Dreqt.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID

                                    DtEqt.Rows.Add(Dreqt)
                                End If

                            Case "N/A"
                                ' A product type of N/A stops the call with a message; the row
                                ' number counts the header, so index 0 shows as row 2.
                                MessageBox.Show("Product Type not available for source file " & v_DT.Rows(ii).Item("FileName").ToString & " and row number " & (ii + 2), MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Function

                        End Select
                    Next
                Next

                ' All three writes share one TransactionScope; Complete is reached only if every
                ' call returns without throwing, and leaving the Using block without it rolls the
                ' transaction back.
                Using scope As New Transactions.TransactionScope
                    If DtEqt.Rows.Count > 0 Then
                        FendarenServiceRef.FendarenServices.RadarStockService.UpdateFoEqtPositionTrn(DtEqt)
                    End If
                    If DtFCurOrder.Rows.Count > 0 Then
                        FendarenServiceRef.FendarenServices.RadarDerivativeService.UpdateFoCurOrdTrn(DtFCurOrder)
                    End If
                    If DtCsh.Rows.Count > 0 Then
                        FendarenServiceRef.FendarenServices.RadarCashService.UploadCashPlacement(DtCsh)
                    End If

                    scope.Complete()
                End Using

                ' Reached only when v_DT had rows and no row stopped the call.
                Return True

            End If

            ' An empty v_DT skips all the work and returns the False set at the start.
            Return SaveOrderMultiFund

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Function

    ''' <summary>
    ''' Refresh runs LoadFiles for the value date currently shown in the date picker.
    ''' </summary>
    Private Sub BtnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles BtnRefresh.Click
        Try
            LoadFiles()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Upload needs ValidateFile to pass and at least one row to match the Select filter before
    ''' RunMatchingProcess starts; a failed check shows the collected messages instead.
    ''' </summary>
    Private Sub BtnUpload_Click(sender As System.Object, e As System.EventArgs) Handles BtnUpload.Click
        Try
            Dim sMsg As String
            If ValidateFile(sMsg) Then
                Dim row() As DataRow
                row = CType(GridControl1.DataSource, DataTable).Select("Select=1")
                If row.Length = 0 Then
                    MessageBox.Show(MYLanguage.Str_SelectItemToRun, MYLanguage.Str_NoItemSelected, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                RunMatchingProcess()
            Else

                MessageBox.Show(sMsg, MYLanguage.Str_ValidationError & "!", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The fund mapping form opens modally; the grid is not refreshed when it closes.
    ''' </summary>
    Private Sub BtnMapFund_Click(sender As System.Object, e As System.EventArgs) Handles BtnMapFund.Click
        Try
            Dim MapFundForm As FormCTMMapFundList
            MapFundForm = New FormCTMMapFundList
            MapFundForm.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The stock mapping form also opens modally; external stock codes are translated during
    ''' upload, not during refresh.
    ''' </summary>
    Private Sub BtnMapStock_Click(sender As System.Object, e As System.EventArgs) Handles BtnMapStock.Click
        Try
            Dim MapStockForm As FormCTMMapStockList
            MapStockForm = New FormCTMMapStockList
            MapStockForm.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
