' Reads placement deal tickets from every Excel workbook in a folder through Office interop and
' binds the accumulated upload table to the grid. For each file a new Excel instance opens the
' workbook's DealTick sheet and hands it to CheckAndImportPlacementExceltoDT along with the
' running count, then the sheet, workbook and application are closed and released through
' releaseObject. Any failure on one file stops the whole folder import. AddXenosForeignDTColumn
' separately rebuilds the empty schema of the foreign placement table.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient
Imports FendarenServiceRef
Imports FendarenControls.FendarenDevexControls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.IO.Compression
Imports System.Data
Imports System.Math
Imports FendarenCommonLib
Imports FendarenCommonLib.FendarenCommonFunctions
Imports DevExpress.Office.Tabs
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports.Design
Imports DevExpress.XtraPivotGrid
Imports FendarenMultilingual.MultiLangGlobal
Imports ObreRo.CustomReportForm

Partial Public Class UCRPCshNorrotorCashProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    Sub ImportPlacement(ByVal FolderPath As String)
        ' An empty path skips all reading, but the wait form is still hidden at the end.
        If FolderPath <> "" Then
            ShowWaitForm(True)
            Dim intCount As Integer = 0

            For Each FileName As String In My.Computer.FileSystem.GetFiles(FolderPath)
                ' Office creates lock files whose names contain "~$" beside open workbooks, so
                ' these are skipped.
                If FileName.Contains("~$") Then
                Else
                    ' A separate Excel instance is created for each file, so every exit path below
                    ' must quit and release it.
                    Dim oXls As New Microsoft.Office.Interop.Excel.Application
                    Dim myWB As Microsoft.Office.Interop.Excel.Workbook = Nothing
                    Dim mySheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
                    Try
                        Dim strFileName As String = FileName.Substring(FileName.LastIndexOf("\") + 1)
                        ' Dispatch query files are not placement tickets, so the instance is quit
                        ' and released before moving on to the next file.
                        If strFileName.ToUpper.Contains("DEPOLOANQUERYDISPATCH") Then
                            oXls.Quit()
                            releaseObject(oXls)
                            Continue For
                        End If

                        myWB = oXls.Workbooks.Open(FileName)
                        ' If the workbook has no DealTick sheet this throws, and the Catch ends
                        ' the import.
                        mySheet = myWB.Sheets("DealTick")
                        SetWaitFormText("Processing...", "Reading " & strFileName)
                        lbMsg.Items.Add("Processing " + strFileName + " in " + FolderPath)
                        ' intCount goes in with each sheet so the total reported after the loop
                        ' covers all files.
                        CheckAndImportPlacementExceltoDT(mySheet, strFileName, intCount)
                        myWB.Close()
                        oXls.Quit()
                        ' References are released from the innermost object outward: sheet, then
                        ' workbook, then application.
                        releaseObject(mySheet)
                        releaseObject(myWB)
                        releaseObject(oXls)

                    Catch ex As Exception
                        ' The error path exits the method, so the wait form must be hidden here
                        ' because the final ShowWaitForm(False) is never reached.
                        ShowWaitForm(False)
                        oXls.Workbooks.Close()
                        oXls.Quit()
                        ' These stay Nothing when Open or the sheet lookup threw.
                        If mySheet IsNot Nothing Then releaseObject(mySheet)
                        If myWB IsNot Nothing Then releaseObject(myWB)
                        releaseObject(oXls)
                        lbMsg.Items.Add(FileName + vbNewLine + ex.ToString)
                        ' Besides the local message list, the failure is recorded through the
                        ' settings service under "XenosCash".
                        FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", FileName + vbNewLine + ex.ToString)
                        Exit Sub
                    End Try
                End If
            Next
            ' Reached only when every file was read without an exception.
            lbMsg.Items.Add("Total " & intCount & " records (local) successfully read in " + FolderPath)
            GCUpload.DataSource = dtUpload
            GVUpload.BestFitColumns()
            ' Upload is offered only after a complete folder read.
            btnUpload.Enabled = True
        End If
        ShowWaitForm(False)
    End Sub

    Sub releaseObject(ByVal obj As Object)
        Try
            ' A failure to release, for example when obj is not a COM object, is swallowed.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            ' Collection is forced on every call, including failures, so released interop wrappers
            ' are cleaned up promptly.
            GC.Collect()
        End Try
    End Sub

    Sub AddXenosForeignDTColumn()
        ' Any previous table and its rows are dropped; the result has the columns below and no
        ' rows.
        dtForeignUpload = Nothing
        dtForeignUpload = New DataTable()
        dtForeignUpload.TableName = "ForeignPlacement"
        dtForeignUpload.Columns.Add(New DataColumn("Select", GetType(Boolean)))
        dtForeignUpload.Columns.Add(New DataColumn("Process", GetType(String)))
        dtForeignUpload.Columns.Add(New DataColumn("qFundCode", GetType(String)))
        dtForeignUpload.Columns.Add(New DataColumn("qCPCode", GetType(String)))
        dtForeignUpload.Columns.Add(New DataColumn("qCurrencyCode", GetType(String)))
        dtForeignUpload.Columns.Add(New DataColumn("TradeDate", GetType(DateTime)))
        dtForeignUpload.Columns.Add(New DataColumn("ValueDate", GetType(DateTime)))
        dtForeignUpload.Columns.Add(New DataColumn("MaturityDate", GetType(DateTime)))
        dtForeignUpload.Columns.Add(New DataColumn("InterestRate", GetType(Double)))
        dtForeignUpload.Columns.Add(New DataColumn("UnitFaceValue", GetType(Double)))
        dtForeignUpload.Columns.Add(New DataColumn("InterestAmount", GetType(Double)))
        dtForeignUpload.Columns.Add(New DataColumn("Remarks", GetType(String)))
        dtForeignUpload.Columns.Add(New DataColumn("Status", GetType(String)))
        dtForeignUpload.Columns.Add(New DataColumn("Flag", GetType(String)))
    End Sub

End Class
