' Imports external managers' Excel position files for a chosen date, checks their fund and stock
' codes, and uploads the resulting rows through a service. LoadFile fetches the manager list,
' which holds each manager's path and start row, and marks whether each manager's file can be
' found. BtnImport_Click runs only when every file is found, then picks one of two importers based
' on whether a path contains DAILY_POSITION. Each importer drives Excel through interop to fill
' DTResult, and writes a line to ListInfo for each code it cannot map. BtnUpload_Click blocks the
' upload while DTResult is empty or ListInfo has lines, sends DTResult with a 1 or 0 flag from the
' last import, and then resets the form through Initial.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports FendarenServiceRef

Public Class UcRPUnderlyingUpload

    ''' <summary>
    ''' Rows read from the workbooks. The table is cleared on every load, on every import and after
    ''' a failed import, and it is sent whole on upload.
    ''' </summary>
    Private DTResult As New DataTable("Result")
    ''' <summary>
    ''' Manager rows from the service, each with Path, StartRow and qManagerCode. LoadFile replaces
    ''' this table and adds the FileExist column that BtnImport_Click reads.
    ''' </summary>
    Private DTExtMng As New RS_SDFGeneral.dsSDFGeneral.aaAAAMngSdfDataTable
    ''' <summary>
    ''' Set by BtnImport_Click after it picks an importer. It keeps that value until the next
    ''' import, and BtnUpload_Click passes 1 when it is True and 0 when it is False.
    ''' </summary>
    Private bDAILY_POSITION As Boolean = False

    ''' <summary>
    ''' Excel instance shared by the importers, GetExcelBook and CloseExcelApp. Each workbook gets a
    ''' new instance, and CloseExcelApp sets this back to Nothing, so the Catch blocks test for
    ''' Nothing before quitting.
    ''' </summary>
    Private xlApp As Microsoft.Office.Interop.Excel.Application


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ApplyUIText()

        ' Both importers write to these column names, so renaming a column here needs the same
        ' change in ImportDailyPosition and ImportFile. The schema is built before Initial runs,
        ' so the table has its columns before anything fills it.
        DTResult.Columns.Add("qFundCode", GetType(String))
        DTResult.Columns.Add("qProductType", GetType(String))
        DTResult.Columns.Add("qStockCode", GetType(String))
        DTResult.Columns.Add("PurchaseDate", GetType(Date))
        DTResult.Columns.Add("MaturityDate", GetType(Date))
        DTResult.Columns.Add("UnitFaceValue", GetType(Double))
        DTResult.Columns.Add("CostFC", GetType(Double))
        DTResult.Columns.Add("MarketPrice", GetType(Double))
        DTResult.Columns.Add("MarketValueFC", GetType(Double))
        DTResult.Columns.Add("BookValue", GetType(Double))
        DTResult.Columns.Add("MarketYTM", GetType(Double))
        DTResult.Columns.Add("PurchaseYTM", GetType(Double))
        DTResult.Columns.Add("LCD", GetType(Date))
        DTResult.Columns.Add("NCD", GetType(Date))
        DTResult.Columns.Add("AmortAccre", GetType(Double))
        DTResult.Columns.Add("AccInt", GetType(Double))
        DTResult.Columns.Add("UnreliasedGainStock", GetType(Double))
        DTResult.Columns.Add("PreAcq", GetType(Double))

        Initial()

    End Sub

    ''' <summary>
    ''' Clears both tables and both grids, then reloads the manager list. Runs at construction and
    ''' after a successful upload.
    ''' </summary>
    Private Sub Initial()
        Try
            DTResult.Rows.Clear()
            DTExtMng.Rows.Clear()
            GridSource.DataSource = Nothing
            GridImported.DataSource = Nothing
            LoadFile()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' All captions and tips come from MYLanguage except the market-yield column, which has fixed
    ''' text.
    ''' </summary>
    Private Sub ApplyUIText()

        LblDate.Text = MYLanguage.Lbl_UploadDate
        GrpSource.Text = MYLanguage.Str_UploadSourceDetails
        GrpImportedData.Text = MYLanguage.Str_ImportedData
        BtnImport.Text = MYLanguage.Btn_Import
        BtnMapFundCode.Text = MYLanguage.Btn_MapFund
        BtnUpload.Text = MYLanguage.Btn_UploadS
        GrpInfo.Text = MYLanguage.Hdr_ProcessInformation

        gvColManager.Caption = MYLanguage.Col_ExternalManager
        gvColFileExist.Caption = MYLanguage.Col_FileExist
        gvColFundCode.Caption = MYLanguage.Col_FundCode
        gvColProductType.Caption = MYLanguage.Col_ProductType
        gvColStockCode.Caption = MYLanguage.Col_Security
        gvColUFV.Caption = MYLanguage.Col_UnitFaceValue
        gvColCostFC.Caption = MYLanguage.Col_Cost
        gvColMarketValueFC.Caption = MYLanguage.Col_MarketValue
        gvColPrice.Caption = MYLanguage.Col_Price
        gvColMaturityDate.Caption = MYLanguage.Col_MaturityDate
        gvColMarketYield.Caption = "Market YTM"

        LblDate.SuperTip = GetSuperTips(MYLanguage.Stt_UploadDate, MYLanguage.Stc_UploadDate)
        BtnImport.SuperTip = GetSuperTips(MYLanguage.Stt_Import, MYLanguage.Stc_Import)
        BtnMapFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_Mapping, MYLanguage.Stc_MappingFund)
        BtnUpload.SuperTip = GetSuperTips(MYLanguage.Stt_Upload, MYLanguage.Stc_Upload)
    End Sub

    Private Sub LoadFile()

        Try

            ListInfo.Items.Clear()
            GridImported.DataSource = Nothing
            DTResult.Rows.Clear()

            ' Each call returns a new table from the service, so adding the FileExist column below
            ' happens once per table and never finds the column already there.
            DTExtMng = FendarenServices.SDFGeneralService.GetaaAAAManagerSdfByIntExt(2)
            Dim Col = New DataColumn("FileExist", GetType(String))

            DTExtMng.Columns.Add(Col)

            For i As Integer = 0 To DTExtMng.Rows.Count - 1

                ' A file counts as present if Path names it directly, or if Path followed by the
                ' date as yyyyMMdd and ".xls" exists. For example, a Path ending in
                ' "DAILY_POSITION_" also matches "DAILY_POSITION_" plus the eight date digits plus
                ' ".xls".
                If IO.File.Exists(DTExtMng(i).Path) Then
                    DTExtMng(i).Item("FileExist") = "Yes"
                Else
                    If IO.File.Exists(DTExtMng(i).Path & DtpDate.DateTime.Date.ToString("yyyyMMdd") & ".xls") Then
                        DTExtMng(i).Item("FileExist") = "Yes"
                    Else
                        DTExtMng(i).Item("FileExist") = "No"
                    End If
                End If

            Next

            GridSource.DataSource = Nothing
            GridSource.DataSource = DTExtMng
            GridViewSource.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Reads only manager rows whose Path contains DAILY_POSITION in any letter case, and skips the
    ''' others. It always opens the dated file name built the same way as in LoadFile.
    ''' </summary>
    Private Sub ImportDailyPosition()

        Try

            ListInfo.Items.Clear()

            GridImported.DataSource = Nothing
            DTResult.Rows.Clear()

            For x As Integer = 0 To DTExtMng.Rows.Count - 1

                If DTExtMng(x).Path.ToString.ToUpper.Contains("DAILY_POSITION") Then

                    xlApp = New Microsoft.Office.Interop.Excel.Application
                    Dim xlWb = GetExcelBook("OPEN", DTExtMng(x).Path & DtpDate.DateTime.Date.ToString("yyyyMMdd") & ".xls")

                    ' CountA counts the non-empty cells in column A from StartRow to row 5000, and
                    ' the loop then reads that many consecutive rows. For example, StartRow 3 with
                    ' 10 filled cells reads rows 3 through 12.
                    Dim rowCount As Integer = xlApp.WorksheetFunction.CountA(xlWb.ActiveSheet.Range("A" & DTExtMng(x).StartRow & ":" & "A5000"))

                    For i As Double = DTExtMng(x).StartRow To rowCount + DTExtMng(x).StartRow - 1

                        Dim row As DataRow

                        row = DTResult.NewRow

                        ' In this layout, unmatched codes appear as N/A in the grid, and the line
                        ' added to ListInfo blocks the upload.
                        row("qFundCode") = ValidateFundCode(xlWb.ActiveSheet.Range("A" & i).Text)

                        If row("qFundCode") = "N/A" Then
                            ListInfo.Items.Add(DTExtMng(x).qManagerCode & " - " & "Fund Code: " & xlWb.ActiveSheet.Range("A" & i).Text & " does not exist.")
                        End If

                        ' In this layout the stock code in column D is copied as shown and is not
                        ' checked, unlike in ImportFile.
                        row("qProductType") = xlWb.ActiveSheet.Range("C" & i).Text
                        row("qStockCode") = xlWb.ActiveSheet.Range("D" & i).Text
                        ' A blank or unparseable cell makes CDate or CDbl throw. That ends the
                        ' whole import in the Catch, which discards the rows already added.
                        row("PurchaseDate") = CDate(xlWb.ActiveSheet.Range("E" & i).Text)
                        row("MaturityDate") = CDate(xlWb.ActiveSheet.Range("F" & i).Text)
                        ' These numbers come from the cell's Value, except MarketValueFC, which
                        ' converts the displayed Text. Its result therefore depends on the cell's
                        ' number format.
                        row("UnitFaceValue") = CDbl(xlWb.ActiveSheet.Range("G" & i).Value)
                        row("CostFC") = CDbl(xlWb.ActiveSheet.Range("H" & i).Value)
                        row("MarketPrice") = CDbl(xlWb.ActiveSheet.Range("I" & i).Value)
                        row("MarketValueFC") = CDbl(xlWb.ActiveSheet.Range("J" & i).Text)
                        row("BookValue") = CDbl(xlWb.ActiveSheet.Range("K" & i).Value)
                        row("MarketYTM") = CDbl(xlWb.ActiveSheet.Range("L" & i).Value)
                        row("PurchaseYTM") = CDbl(xlWb.ActiveSheet.Range("M" & i).Value)
                        row("LCD") = CDate(xlWb.ActiveSheet.Range("N" & i).Text)
                        row("NCD") = CDate(xlWb.ActiveSheet.Range("O" & i).Text)
                        row("AmortAccre") = CDbl(xlWb.ActiveSheet.Range("P" & i).Value)
                        row("AccInt") = CDbl(xlWb.ActiveSheet.Range("Q" & i).Value)
                        row("UnreliasedGainStock") = CDbl(xlWb.ActiveSheet.Range("R" & i).Value)
                        row("PreAcq") = CDbl(xlWb.ActiveSheet.Range("S" & i).Value)

                        DTResult.Rows.Add(row)

                    Next

                    ' Closes and releases the workbook, closes any other workbooks, quits Excel,
                    ' and then releases the application so the next manager row starts with a new
                    ' instance.
                    GetExcelBook("CLOSE", Nothing, xlWb)
                    xlApp.Workbooks.Close()
                    xlApp.Quit()
                    CloseExcelApp()
                End If
            Next

            ' The grid is bound only when rows were read. Otherwise it stays empty from the reset
            ' at the start.
            If DTResult.Rows.Count > 0 Then


                GridImported.DataSource = Nothing
                GridImported.DataSource = DTResult
                GridViewImported.BestFitColumns()

            End If

        Catch ex As Exception
            ' Clearing the rows means a failed import leaves nothing to upload. xlApp is Nothing
            ' after each finished workbook, so only an instance that was open at the time of the
            ' failure gets closed here.
            DTResult.Rows.Clear()
            If xlApp IsNot Nothing Then
                xlApp.Workbooks.Close()
                xlApp.Quit()
                CloseExcelApp()
            End If
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Reads the file of every manager row at its stored Path, with no date suffix, using a
    ''' different column layout: A is the fund, B the type, C the stock, E to H the amounts and
    ''' price, P the maturity and Q the yield. Columns this layout does not fill stay DBNull in
    ''' DTResult.
    ''' </summary>
    Private Sub ImportFile()

        Try

            ListInfo.Items.Clear()
            GridImported.DataSource = Nothing
            DTResult.Rows.Clear()

            For x As Integer = 0 To DTExtMng.Rows.Count - 1

                xlApp = New Microsoft.Office.Interop.Excel.Application
                Dim xlWb = GetExcelBook("OPEN", DTExtMng(x).Path)

                Dim rowCount As Integer = xlApp.WorksheetFunction.CountA(xlWb.ActiveSheet.Range("A" & DTExtMng(x).StartRow & ":" & "A5000"))

                For i As Double = DTExtMng(x).StartRow To rowCount + DTExtMng(x).StartRow - 1

                    Dim row As DataRow

                    row = DTResult.NewRow


                    row("qFundCode") = ValidateFundCode(xlWb.ActiveSheet.Range("A" & i).Text)

                    If row("qFundCode") = "N/A" Then
                        ListInfo.Items.Add(DTExtMng(x).qManagerCode & " - " & "Fund Code: " & xlWb.ActiveSheet.Range("A" & i).Text & " does not exist.")
                    End If

                    row("qProductType") = xlWb.ActiveSheet.Range("B" & i).Text
                    ' Stock codes go through ValidateStockCode, which may return the stock code
                    ' mapped from an ISIN instead of the cell text.
                    row("qStockCode") = ValidateStockCode(xlWb.ActiveSheet.Range("C" & i).Text)

                    If row("qStockCode") = "N/A" Then
                        ListInfo.Items.Add(DTExtMng(x).qManagerCode & " - " & "Stock Code: " & xlWb.ActiveSheet.Range("C" & i).Text & " does not exist.")
                    End If

                    ' Every number and the date here come from the cell's displayed Text.
                    row("UnitFaceValue") = CDbl(xlWb.ActiveSheet.Range("E" & i).Text)
                    row("CostFC") = CDbl(xlWb.ActiveSheet.Range("F" & i).Text)
                    row("MarketValueFC") = CDbl(xlWb.ActiveSheet.Range("H" & i).Text)
                    row("MarketPrice") = CDbl(xlWb.ActiveSheet.Range("G" & i).Text)
                    row("MaturityDate") = CDate(xlWb.ActiveSheet.Range("P" & i).Text)
                    row("MarketYTM") = CDbl(xlWb.ActiveSheet.Range("Q" & i).Text)

                    DTResult.Rows.Add(row)

                Next

                GetExcelBook("CLOSE", Nothing, xlWb)
                xlApp.Workbooks.Close()
                xlApp.Quit()
                CloseExcelApp()
            Next

            If DTResult.Rows.Count > 0 Then


                GridImported.DataSource = Nothing
                GridImported.DataSource = DTResult
                GridViewImported.BestFitColumns()

            End If
        Catch ex As Exception
            DTResult.Rows.Clear()
            If xlApp IsNot Nothing Then
                xlApp.Workbooks.Close()
                xlApp.Quit()
                CloseExcelApp()
            End If
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' "OPEN" closes any open workbook in xlApp whose name matches the last segment of the path
    ''' after a backslash, then opens the file and returns it. "CLOSE" closes v_ObjBook without
    ''' saving, releases it and returns Nothing. Any other value returns Nothing. xlApp must be
    ''' created before calling "OPEN".
    ''' </summary>
    Private Function GetExcelBook(ByVal v_sFunc As String, Optional ByVal v_sFilePath As String = Nothing, Optional ByVal v_ObjBook As Microsoft.Office.Interop.Excel.Workbook = Nothing) As Microsoft.Office.Interop.Excel.Workbook

        Try
            ' 'V_SFUNC = OPEN   ,CLOSE
            Dim ObjBook As Microsoft.Office.Interop.Excel.Workbook = Nothing

            If UCase(v_sFunc) = "OPEN" Then
                Dim iIndex As Integer = 0

                Dim sSplit() As String = v_sFilePath.Split("\")
                Dim sFileName As String = sSplit(sSplit.Length - 1)

                For iIndex = 0 To xlApp.Workbooks.Count - 1
                    ObjBook = xlApp.Workbooks.Item(iIndex)
                    If ObjBook.Name = sFileName Then
                        Call GetExcelBook("CLOSE", Nothing, ObjBook)
                    End If
                Next iIndex
                ' The third positional argument of Workbooks.Open is ReadOnly, so the source file
                ' is opened read-only.
                ObjBook = xlApp.Workbooks.Open(v_sFilePath, , True)
            End If

            If UCase(v_sFunc) = "CLOSE" Then
                v_ObjBook.Close(SaveChanges:=False)
                Runtime.InteropServices.Marshal.ReleaseComObject(v_ObjBook)
            End If
            Return ObjBook
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw Else Return Nothing

        End Try
    End Function

    ''' <summary>
    ''' Returns the code unchanged when GetSecurityByStockCode finds it. Otherwise it treats the
    ''' input as an ISIN, looks up ISINCode and qStockCode in aaAAASecuritySdf, and returns the
    ''' mapped stock code when the ISIN found equals the input. For example, an ISIN written in
    ''' column C becomes that security's stock code. In every other case it returns "N/A", which the
    ''' importer compares against.
    ''' </summary>
    Private Function ValidateStockCode(ByVal v_sCode As String) As String

        Try
            If FendarenServices.SDFTranService.GetSecurityByStockCode(v_sCode).Rows.Count > 0 Then Return v_sCode
            Dim _ISIN, _StockCode As String
            _StockCode = ""

            _ISIN = FendarenServices.UtilityService.GetDesc("ISINCode", "aaAAASecuritySdf", "ISINCode", v_sCode, "")
            _StockCode = FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "ISINCode", v_sCode, "")

            If _ISIN = v_sCode Then
                Return _StockCode
            Else
                Return "N/A"
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw Else Return "N/A"
        End Try

    End Function

    ''' <summary>
    ''' Looks up the external fund code under source type "UNL" and returns the first match's
    ''' qLocalCode. It returns "N/A" when nothing matches or when the exception policy does not
    ''' rethrow.
    ''' </summary>
    Private Function ValidateFundCode(ByVal v_sExtMgrFundCode As String) As String

        Try
            Dim DTLocalCode As New RS_MatchingEngine.DsProGenFo.FoCTMMapFundPdfDataTable

            DTLocalCode = FendarenServices.MatchingEngineService.GetFoCTMMapFundPdfBySourceType_ExtCode("UNL", v_sExtMgrFundCode)

            If DTLocalCode.Rows.Count > 0 Then

                Return DTLocalCode(0).qLocalCode

            Else

                Return "N/A"

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw Else Return "N/A"
        End Try

    End Function

    ''' <summary>
    ''' Forcing a collection and waiting for finalizers lets the wrappers left by the many Range
    ''' calls be finalized before the application reference is released. Setting xlApp to Nothing is
    ''' what the Catch blocks test.
    ''' </summary>
    Private Sub CloseExcelApp()
        GC.Collect()
        GC.WaitForPendingFinalizers()

        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
        System.Runtime.InteropServices.Marshal.FinalReleaseComObject(xlApp)
        xlApp = Nothing
    End Sub

    ''' <summary>
    ''' Upload is allowed only when rows exist, ListInfo is empty and the user confirms.
    ''' </summary>
    Private Sub BtnUpload_Click(sender As System.Object, e As System.EventArgs) Handles BtnUpload.Click
        Try

            If DTResult.Rows.Count = 0 Then
                MessageBox.Show(MYLanguage.Str_NoDataFound, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Any line in ListInfo counts as a failed check and blocks the upload. The import
            ' routines add such lines, one for each unmatched fund or stock code.
            If ListInfo.Items.Count > 0 Then
                MessageBox.Show(MYLanguage.Str_UnderlyingUploadCheckFailed, MYLanguage.Str_CheckFailed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If MessageBox.Show(MYLanguage.Str_ConfirmUpload, MYLanguage.Str_Confirm, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                ' Lines are cleared just before the service call, so they cannot hold an earlier
                ' import's messages during the upload.
                ListInfo.Items.Clear()

                If bDAILY_POSITION Then
                    FendarenServices.RadarPortFolioService.UpdateMstHst_UnderlyingUpload(DtpDate.DateTime.Date, 1, DTResult)
                Else
                    FendarenServices.RadarPortFolioService.UpdateMstHst_UnderlyingUpload(DtpDate.DateTime.Date, 0, DTResult)
                End If

                MessageBox.Show(MYLanguage.Str_UploadProcessCompleted, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Initial empties DTResult, so clicking again without a new import shows the
                ' no-data message instead of uploading twice.
                Initial()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' DvpUpload.Validate must pass first. Each manager row must then have FileExist "Yes", and the
    ''' first row without it stops the loop and shows the file-missing message.
    ''' </summary>
    Private Sub BtnImport_Click(sender As System.Object, e As System.EventArgs) Handles BtnImport.Click
        Try
            Dim bResult As Boolean = True
            Dim sPath As String = ""

            If DvpUpload.Validate Then

                For x As Integer = 0 To DTExtMng.Rows.Count - 1

                    If DTExtMng(x).Item("FileExist").ToString <> "Yes" Then

                        bResult = False
                        Exit For

                    Else

                        ' sPath is overwritten on each row, so the importer is chosen from the
                        ' last manager row's path. With no manager rows, sPath stays empty and
                        ' ImportFile runs over nothing.
                        If DTExtMng(x).Path.ToUpper.Contains("DAILY_POSITION") Then

                            sPath = DTExtMng(x).Path & DtpDate.DateTime.Date.ToString("yyyyMMdd") & ".xls"

                        Else

                            sPath = DTExtMng(x).Path
                        End If
                    End If

                Next

                If bResult Then
                    If sPath.ToUpper.Contains("DAILY_POSITION") Then
                        ImportDailyPosition()
                        ' The flag is set after the importer returns, whether or not it read any
                        ' rows.
                        bDAILY_POSITION = True
                    Else
                        ImportFile()
                        bDAILY_POSITION = False
                    End If
                Else
                    MessageBox.Show(MYLanguage.Str_FileNotExits, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Opens the fund mapping list as a modal dialog. Rows already imported are not rechecked, so
    ''' new mappings only take effect after importing again.
    ''' </summary>
    Private Sub BtnMapFundCode_Click(sender As System.Object, e As System.EventArgs) Handles BtnMapFundCode.Click
        Try

            Dim GFM As New FormCTMMapFundList
            GFM.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Changing the date reloads the file checks and clears imported rows and info lines. Rows
    ''' imported for one date therefore cannot be uploaded under another.
    ''' </summary>
    Private Sub DtpDate_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles DtpDate.EditValueChanged
        Try
            LoadFile()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
