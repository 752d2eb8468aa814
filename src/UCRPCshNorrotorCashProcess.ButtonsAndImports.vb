' Drives a cash-processing screen that reads placement and maturity spreadsheets into in-memory
' tables, sends them to a processing service, and shows the results in three grid tabs. Import
' fills dtUpload, dtForeignUpload and dtSettle according to three check boxes. Upload passes all
' three tables to the service in one call and rebinds the grids to them. Generate and the two
' dialog buttons hand off to other code. Init runs on load and leaves Upload disabled, so an
' import must enable it before processing can start. Each Excel workbook is opened in its own
' Excel instance and released before the next file is read.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraNavBar
Imports FendarenUtilities
Imports DevExpress.XtraSplashScreen
Imports System.Globalization
Imports System.IO
Imports DevExpress.XtraEditors
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenPortFolio
Imports FendarenServiceRef
Imports FendarenControls
Imports System.Security
Imports FendarenCommonLib

Partial Public Class UCRPCshNorrotorCashProcess
    Inherits DevExpress.XtraEditors.XtraUserControl
#Enable Warning STEXT01

    ''' <summary>
    ''' Builds the designer controls first, since ApplyUIText sets text on buttons that exist only
    ''' after InitializeComponent has run.
    ''' </summary>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub


#Region "Parameter"

    ''' <summary>
    ''' Sets button captions and hover tips from the MYLanguage resources, while the three check-box
    ''' tips use fixed English text.
    ''' </summary>
    Private Sub ApplyUIText()
        btnImport.Text = MYLanguage.Btn_Import
        btnUpload.Text = MYLanguage.Btn_UploadS
        btnGenerate.Text = MYLanguage.Btn_GenerateXenosCash
        btnMapping.Text = MYLanguage.Btn_MapCode
        btnImport.SuperTip = GetSuperTips(MYLanguage.Stt_Import, MYLanguage.Stc_Import)
        btnUpload.SuperTip = GetSuperTips(MYLanguage.Stt_Upload, MYLanguage.Stc_Upload)
        btnGenerate.SuperTip = GetSuperTips(MYLanguage.Stt_GenerateXenosCsh, MYLanguage.Stc_GenerateXenosCsh)
        btnMapping.SuperTip = GetSuperTips(MYLanguage.Stt_Mapping, MYLanguage.Stc_MapCode)
        btnErrorHistory.SuperTip = GetSuperTips(MYLanguage.Stt_ViewErrorHistory, MYLanguage.Stc_ViewErrorHistory)
        ceXenosMaturity.SuperTip = GetSuperTips("Xenos Maturity", "Check to process Xenos file to settle Maturity Data")
        cePlacement.SuperTip = GetSuperTips("Normal Placement", "Check to process Placement in selected folder")
        ceXenosPlacement.SuperTip = GetSuperTips("Xenos Placement", "Check to process Xenos file (CLIENTA, CLIENTB-FUNDX and CLIENTB-FUNDY) in selected folder. Filename with DEPOLOANQUERYDISPATCH")

    End Sub


#End Region

    ''' <summary>
    ''' Resets the screen to its starting state: tables and grids are emptied, Upload is disabled,
    ''' and maturity plus local placement are selected by default with Xenos placement off.
    ''' </summary>
    Private Sub Init()
        cmbStartRow.Value = 11
        btnUpload.Enabled = False
        dtUpload = Nothing
        dtSettle = Nothing
        dtForeignUpload = Nothing
        GCUpload.DataSource = Nothing
        gcXenosMaturity.DataSource = Nothing
        gcXenosPlacement.DataSource = Nothing
        ceXenosMaturity.Checked = True
        cePlacement.Checked = True
        ceXenosPlacement.Checked = False

    End Sub

    Private Sub UCRPCshNorrotorCashProcess_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Init()
    End Sub

    ''' <summary>
    ''' Reads the selected sources. When either placement box is checked the user must pick a
    ''' folder, and cancelling exits before anything is cleared, which also skips the maturity
    ''' import. The maturity import reads its own configured folder, not the picked one.
    ''' </summary>
    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        lbMsg.Items.Clear()


        If cePlacement.Checked OrElse ceXenosPlacement.Checked Then
            Dim fDialog As New System.Windows.Forms.FolderBrowserDialog
            If fDialog.ShowDialog <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            ' This clearing runs only after a folder was chosen, so with maturity alone checked
            ' the tables are not emptied here.
            gcXenosMaturity.DataSource = Nothing
            dtSettle = Nothing
            gcXenosPlacement.DataSource = Nothing
            dtForeignUpload = Nothing
            GCUpload.DataSource = Nothing
            dtUpload = Nothing

            Dim sPath As String = fDialog.SelectedPath
            ' The same folder feeds both placement readers, and each reader runs after its table
            ' columns are set up.
            If cePlacement.Checked Then
                AddPlacementDTColumn()
                ImportPlacement(sPath)
            End If
            If ceXenosPlacement.Checked Then
                AddXenosForeignDTColumn()
                ImportXenosPlacement(sPath)
            End If

        End If

        ' iFileNo is passed ByRef and counts the dated maturity files read.
        Dim iFileNo As Integer = 0
        If ceXenosMaturity.Checked Then
            AddMaturityDTColumn()
            ImportMaturity(iFileNo)
        End If
        ' Tabs are shown for each checked source and selected in turn, so the last checked one
        ' wins. With all three checked, the local placement tab ends up selected. With only Xenos
        ' placement and maturity checked, the maturity tab does.
        If ceXenosPlacement.Checked Then
            XtraTabPage3.PageVisible = True
            XtraTabControl1.SelectedTabPage = XtraTabPage3
        Else
            XtraTabPage3.PageVisible = False
        End If
        If ceXenosMaturity.Checked Then
            XtraTabPage2.PageVisible = True
            XtraTabControl1.SelectedTabPage = XtraTabPage2
        Else
            XtraTabPage2.PageVisible = False
        End If
        If cePlacement.Checked Then
            XtraTabPage1.PageVisible = True
            XtraTabControl1.SelectedTabPage = XtraTabPage1
        Else
            XtraTabPage1.PageVisible = False
        End If


    End Sub


    ''' <summary>
    ''' Sends the tables loaded by Import to the processing service in one call, whichever boxes are
    ''' checked. sErr and the three counters are read back after the call for local placements,
    ''' maturities and foreign placements.
    ''' </summary>
    Private Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        Try
            If cePlacement.Checked OrElse ceXenosMaturity.Checked OrElse ceXenosPlacement.Checked Then
                Call ShowWaitForm(True)
                Call SetWaitFormText("Processing...", "Processing XENOS Maturity and Placement")
                Dim iNoPL As Integer = 0
                Dim iNoMT As Integer = 0
                Dim iNoFPL As Integer = 0
                Dim sErr As String = ""
                lbMsg.Items.Add("Processing XENOS Maturity and Placement......")

                FendarenServices.ProcessingService.NorrotorCashPlacementProcessing(dtUpload, dtSettle, dtForeignUpload, sErr, iNoPL, iNoMT, iNoFPL)

                ' A non-empty error is both listed and logged as an exception under the XenosCash
                ' key, but the success lines below are still written.
                If sErr <> "" Then
                    lbMsg.Items.Add(sErr)
                    FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", sErr)

                End If
                ' Each grid is cleared and rebound after the call, so it displays whatever the
                ' service left in its table. Only checked sources are redisplayed.
                If ceXenosMaturity.Checked Then
                    lbMsg.Items.Add("System successfully processed XENOS Maturity " & iNoMT & " records")
                    gcXenosMaturity.DataSource = Nothing
                    gcXenosMaturity.DataSource = dtSettle
                End If

                If cePlacement.Checked Then
                    lbMsg.Items.Add("System successfully processed " & iNoPL & " placements (local)")
                    GCUpload.DataSource = Nothing
                    GCUpload.DataSource = dtUpload
                    GVUpload.OptionsBehavior.Editable = False
                End If

                If ceXenosPlacement.Checked Then
                    lbMsg.Items.Add("System successfully processed " & iNoFPL & " placements (foreign)")
                    gcXenosPlacement.DataSource = Nothing
                    gcXenosPlacement.DataSource = dtForeignUpload
                End If

                lbMsg.Items.Add("Done")
                lbMsg.Items.Add("User can Generate Xenos Upload File and Print MM Report now.")

                Call ShowWaitForm(False)
                System.Windows.Forms.MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Str_Done, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' The wait form is closed before the exception policy runs, and the exception is
            ' rethrown only when the PresentationPolicy handler returns True.
            Call ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click
        Call GenerateXenosFile()
    End Sub

    ''' <summary>
    ''' Both dialog buttons show a modal form and dispose it once it closes.
    ''' </summary>
    Private Sub btnErrorHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnErrorHistory.Click
        Dim f As New FormCashErrorMsgHistoryView
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub btnMapping_Click(sender As Object, e As EventArgs) Handles btnMapping.Click
        Dim f As New FormCashNorrotorMappingCode
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Reads every maturity workbook for the current business date from the folder named by the
    ''' XenosCashMaturityPath setting into dtSettle. numMatureFile returns how many dated files were
    ''' read, and it is reset to 0 when a file yields no records. An empty or missing folder stops
    ''' the import here with a message.
    ''' </summary>
    Public Sub ImportMaturity(ByRef numMatureFile As Integer)

        Dim sPath As String = FendarenServices.UtilityService.GetCompanySetting("XenosCashMaturityPath")
        If Not System.IO.Directory.Exists(sPath) Then
            Call ShowWaitForm(False)
            lbMsg.Items.Add(sPath & " does not exist. ")
            System.Windows.Forms.MessageBox.Show("STOP!" & vbCrLf & sPath _
                                & " does not exist. " & vbCrLf & "Please amend in Global Setting - Xenos Cash Maturity Path", "Stop", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Stop)
            Exit Sub
        End If

        If sPath <> "" Then
            Call ShowWaitForm(True)
            For Each sFile As String In My.Computer.FileSystem.GetFiles(sPath)
                ' Names containing ~$ are Office temporary owner files and are skipped.
                If sFile.Contains("~$") Then Continue For
                Dim appXL As Microsoft.Office.Interop.Excel.Application = Nothing
                Dim wb As Microsoft.Office.Interop.Excel.Workbook = Nothing
                Dim ws As Microsoft.Office.Interop.Excel.Worksheet = Nothing
                Try
                    Dim sFilename As String = sFile.Substring(sFile.LastIndexOf("\") + 1)
                    ' The date marker is a hyphen followed by the business date from
                    ' GetBoBizDate(0, 0) in yyyyMMdd form, and it may appear anywhere in the file
                    ' name.
                    Dim sToday As String = "-" & FendarenServices.UtilityService.GetBoBizDate(0, 0).ToString("yyyyMMdd", CultureInfo.InvariantCulture)
                    If sFilename.ToUpper.Contains("DEPOLOANQUERYDISPATCH") Then
                        If sFilename.Contains(sToday) Then
                            numMatureFile += 1
                            Dim k As Integer = 0
                            Dim ii As Integer = 0
                            appXL = New Microsoft.Office.Interop.Excel.Application

                            wb = appXL.Workbooks.Open(sFile)
                            ' Data is read from the worksheet named null. A workbook without that
                            ' sheet throws and ends the whole import through the handler below.
                            ws = wb.Sheets("null")
                            Call SetWaitFormText("Processing...", "Reading " & sFilename)
                            lbMsg.Items.Add("Processing " & sFilename & " in " & sPath)
                            Call CheckAndImportMaturityExceltoSystem(ws, sFilename, k, ii)
                            ' k and ii are read back from the helper as the record and
                            ' cancellation counts. Zero records marks the file as wrong data,
                            ' releases Excel and stops the import with numMatureFile set to 0, so
                            ' later files stay unread.
                            If k = 0 Then
                                Call ShowWaitForm(False)
                                numMatureFile = 0
                                wb.Close()
                                appXL.Quit()
                                releaseObject(ws)
                                releaseObject(wb)
                                releaseObject(appXL)
                                lbMsg.Items.Add("Process stop. Wrong maturity data in " & sFilename & "(" & sPath & ").")
                                System.Windows.Forms.MessageBox.Show("Process Stop!" & vbCrLf & "Wrong maturity data in " & sFilename & "(" & sPath & ").", MYLanguage.Str_Stop, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                                Exit Sub
                            End If
                            If ii > 0 Then

                                lbMsg.Items.Add(k & " records and " & ii & " CXL successfully read in " & sFilename)
                            Else
                                lbMsg.Items.Add(k & " records successfully read in " & sFilename)
                            End If

                            ' The workbook is closed and Excel quit before the COM objects are
                            ' released, in the same order as the stop and error paths.
                            wb.Close()
                            appXL.Quit()
                            releaseObject(ws)
                            releaseObject(wb)
                            releaseObject(appXL)
                        Else
                            ' Query files without today's date are moved to an Archived subfolder,
                            ' overwriting any file with the same name. The target is built by
                            ' appending Archived\ to the setting, so the setting must end with a
                            ' separator.
                            My.Computer.FileSystem.MoveFile(sFile, sPath & "Archived\" & sFilename, True)

                        End If
                    End If


                Catch ex As Exception
                    ' Any failure on one file logs the exception and abandons every remaining
                    ' file. The Excel application and any sheet or workbook objects are released
                    ' here.
                    Call ShowWaitForm(False)
                    If appXL IsNot Nothing Then
                        appXL.Workbooks.Close()
                        appXL.Quit()
                        If ws IsNot Nothing Then releaseObject(ws)
                        If wb IsNot Nothing Then releaseObject(wb)
                        releaseObject(appXL)
                    End If
                    lbMsg.Items.Add(sFile & vbCrLf & ex.ToString)
                    FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", sFile & vbCrLf & ex.ToString)
                    Exit Sub
                End Try
            Next

            ' Once at least one dated file has been read, the maturity grid is bound to dtSettle
            ' and Upload is enabled.
            If numMatureFile = 0 Then
                lbMsg.Items.Add("No XENOS Maturity File can be found in " & sPath)
            Else
                gcXenosMaturity.DataSource = dtSettle
                gvXenosMaturity.BestFitColumns()
                btnUpload.Enabled = True
            End If

        End If
        Call ShowWaitForm(False)
    End Sub
    ''' <summary>
    ''' Reads every DEPOLOANQUERYDISPATCH workbook in the chosen folder into the foreign placement
    ''' table, with no business-date filter. The three counters are declared before the loop, handed
    ''' to the helper for each file, and printed once after the loop as open, closed and cancelled
    ''' totals.
    ''' </summary>
    Public Sub ImportXenosPlacement(ByVal FolderPath As String)

        If FolderPath <> "" Then
            Call ShowWaitForm(True)
            Dim iNoFilter As Integer = 0
            Dim ii As Integer = 0
            Dim iForeignPL As Integer = 0
            For Each sFile As String In My.Computer.FileSystem.GetFiles(FolderPath)
                If sFile.Contains("~$") Then Continue For
                Dim appXL As Microsoft.Office.Interop.Excel.Application = Nothing
                Dim wb As Microsoft.Office.Interop.Excel.Workbook = Nothing
                Dim ws As Microsoft.Office.Interop.Excel.Worksheet = Nothing
                Try

                    Dim sFilename As String = sFile.Substring(sFile.LastIndexOf("\") + 1)
                    If sFilename.ToUpper.Contains("DEPOLOANQUERYDISPATCH") Then

                        appXL = New Microsoft.Office.Interop.Excel.Application

                        wb = appXL.Workbooks.Open(sFile)
                        ws = wb.Sheets("null")
                        Call SetWaitFormText("Processing...", "Reading " & sFilename)
                        lbMsg.Items.Add("Processing " & sFilename & " in " & FolderPath)
                        Call CheckAndImportForeignPlacementExceltoSystem(ws, sFilename, ii, iForeignPL, iNoFilter)


                        wb.Close()
                        appXL.Quit()
                        releaseObject(ws)
                        releaseObject(wb)
                        releaseObject(appXL)

                    End If
                Catch ex As Exception
                    Call ShowWaitForm(False)
                    ' If Excel was started, all its workbooks are closed and it is quit. The sheet
                    ' and workbook are released only if they were obtained before the failure. The
                    ' error is then listed and logged, and the remaining files are not read.
                    If appXL IsNot Nothing Then
                        appXL.Workbooks.Close()
                        appXL.Quit()
                        If ws IsNot Nothing Then releaseObject(ws)
                        If wb IsNot Nothing Then releaseObject(wb)
                        releaseObject(appXL)
                    End If
                    lbMsg.Items.Add(sFile & vbCrLf & ex.ToString)
                    FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", sFile & vbCrLf & ex.ToString)
                    Exit Sub
                End Try
            Next
            ' This box is always checked when Import calls this method, so the totals are listed
            ' and Upload is enabled even when no file matched. For example, ii = 3 open and
            ' iForeignPL = 2 closed gives a total of 5.
            If ceXenosPlacement.Checked Then
                lbMsg.Items.Add("Total " & (ii + iForeignPL) & " records (foreign) successfully read in " & FolderPath)
                lbMsg.Items.Add(ii & " open, " & iForeignPL & " closed, " & iNoFilter & " CXL")

                gcXenosPlacement.DataSource = dtForeignUpload
                gvXenosPlacement.BestFitColumns()
                btnUpload.Enabled = True
            End If

        End If
        Call ShowWaitForm(False)
    End Sub

End Class
