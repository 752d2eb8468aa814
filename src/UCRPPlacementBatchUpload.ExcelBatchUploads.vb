' Imports a spreadsheet's "CSH" sheet into a DataTable through Excel COM interop and shows the
' rows in the placement grid, with four entry points for the BO and FO, Omnibus and NonOmnibus
' variants. Each entry point asks for a file, starts a fresh Excel instance, opens the workbook,
' lets AddDTColumn and CheckAndImportExceltoDT build and fill the table, then closes Excel and
' releases the COM objects before binding the grid. The FO variants also run CheckCashAvailableFO,
' but only when the import succeeded. The remaining helpers write formatted headers, turn column
' numbers into letters, copy a table into a 2D array and release COM objects.
Imports DevExpress.Data
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports FendarenControls
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository


Partial Public Class UCRPPlacementBatchUpload
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Fungsi untuk Menulis Header pada Excel"
    ''' <summary>
    ''' Writes each DataTable column name into the header row, starting at v_iStartCol, and sets a
    ''' number format on the whole sheet column based on the column's data type. v_Obj is used
    ''' late-bound as a worksheet.
    ''' </summary>
    Public Sub WriteHeader(ByVal v_Obj As Object, ByVal v_DT As DataTable, Optional ByVal v_iHeaderRow As Integer = 1, Optional ByVal v_iStartCol As Integer = 1)
        Dim v_strCharCol As String
        For iXC As Integer = 0 To v_DT.Columns.Count - 1
            v_Obj.Cells(v_iHeaderRow, v_iStartCol + iXC).Value = v_DT.Columns(iXC).ColumnName
            ' The column is converted to a letter so that a whole-column range such as "C:C" can
            ' be built. For example, with start column 1 the third DataTable column (iXC = 2) goes
            ' to sheet column 3, which becomes "C".
            v_strCharCol = GetCharCol(v_iStartCol + iXC, v_Obj)

            ' Matches on the upper-cased .NET type name, such as "DATETIME", "DECIMAL" or "INT32".
            ' A column whose type matches no case is left in the sheet's default format.
            Select Case UCase(v_DT.Columns(iXC).DataType.Name)
                Case "DATETIME"
                    v_Obj.Range(v_strCharCol & ":" & v_strCharCol).NumberFormat = GetFormatString("DATE", 2)
                Case "DECIMAL", "DOUBLE"
                    v_Obj.Range(v_strCharCol & ":" & v_strCharCol).NumberFormat = GetFormatString("MONEY", 2)
                Case "FLOAT"
                    v_Obj.Range(v_strCharCol & ":" & v_strCharCol).NumberFormat = GetFormatString("RATE", 2)
                Case "INT16", "INT32", "INTEGER"
                    v_Obj.Range(v_strCharCol & ":" & v_strCharCol).NumberFormat = GetFormatString("CUST", 0)
            End Select
        Next
        ' boldkan baris header
        v_Obj.Range(v_iHeaderRow & ":" & v_iHeaderRow).EntireRow.Font.Bold = True
    End Sub
#End Region

#Region "Fungsi untuk Menterjemahkan Column ke Range Excel"
    ''' <summary>
    ''' Reads the absolute address of row 1 in the given column and takes the part between the first
    ''' two "$" signs. For example, column 3 gives "$C$1", which splits into "", "C" and "1", so
    ''' index 1 returns "C".
    ''' </summary>
    Public Function GetCharCol(ByVal v_iCol As Integer, ByVal v_WorkSheet As Object) As String
        Return Split(v_WorkSheet.Cells(1, v_iCol).address.ToString(), "$")(1)
    End Function
#End Region

#Region "Fungsi untuk Copy DataTable ke Array untuk Array Dimension Based"
    ''' <summary>
    ''' Copies the table cell by cell into an array indexed as (row, column), using column ordinals,
    ''' which is the same rows-by-columns shape as an Excel range value.
    ''' </summary>
    Public Function ConvertDTToArray(ByVal v_DT As DataTable) As Object(,)
        ' VB upper bounds are inclusive, so Count - 1 gives exactly Count slots. A table with no
        ' rows gives an upper bound of -1, which is an array with zero rows.
        Dim v_ArrRet(v_DT.Rows.Count - 1, v_DT.Columns.Count - 1) As Object
        For iXR As Integer = 0 To v_DT.Rows.Count - 1
            For iXC As Integer = 0 To v_DT.Columns.Count - 1
                v_ArrRet(iXR, iXC) = v_DT(iXR).Item(iXC)
            Next
        Next

        Return v_ArrRet
    End Function
#End Region

#Region "Fungsi untuk Melepas Object dari Memory"
    ''' <summary>
    ''' Decrements the runtime callable wrapper's reference on a COM object so that Excel can
    ''' release it. Any exception, such as passing a non-COM object, is swallowed.
    ''' </summary>
    Public Sub releaseObject(ByVal obj As Object)
        Try
            Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            ' Runs whether or not the release succeeded, forcing a collection so that leftover
            ' wrappers are finalized.
            GC.Collect()
        End Try
    End Sub
#End Region

#Region "Batch Upload RCB Spec BO for Repo"
    ''' <summary>
    ''' Imports the BO Omnibus file and, on success, groups the grid by the "group" field.
    ''' </summary>
    Private Sub BatchUploadBOOmnibus()
        Dim appExcel As Microsoft.Office.Interop.Excel.Application
        appExcel = New Microsoft.Office.Interop.Excel.Application()

        Try
            Dim v_DT As New DataTable : Dim v_bIsOK As Boolean = True
            Dim v_OpenFileDialog As New OpenFileDialog
            Dim strFileName As String
            ' When the dialog is cancelled, FileName stays empty, so nothing is imported and only
            ' the wait form is hidden.
            v_OpenFileDialog.ShowDialog()
            If v_OpenFileDialog.FileName <> "" And v_OpenFileDialog.FileName <> Nothing Then
                strFileName = v_OpenFileDialog.FileName
                ' The instance created before the dialog is quit and released, and a new one is
                ' started to open the chosen file.
                appExcel.Quit()
                releaseObject(appExcel)
                appExcel = New Microsoft.Office.Interop.Excel.Application()
                Dim wBook As Workbook
                Dim wSheet As Worksheet
                Dim Sheet As String = "CSH"

                wBook = appExcel.Workbooks.Open(strFileName)
                ' The sheet is looked up by its fixed name. A workbook without a "CSH" sheet
                ' raises here and goes to the Catch block.
                wSheet = wBook.Sheets(Sheet)

                v_DT.TableName = "BOOmnibus"
                AddDTColumn(v_DT)

                ' v_bIsOK starts as True, and the grid is bound below only if it is still True
                ' after this import.
                CheckAndImportExceltoDT(v_DT, CasePlacement, wSheet, v_bIsOK)

                ' The workbook is closed and Excel is quit before the wrappers are released, so
                ' that the Excel process can end. Objects are released from sheet to book to
                ' application.
                wBook.Close()
                appExcel.Quit()

                releaseObject(wSheet)
                releaseObject(wBook)
                releaseObject(appExcel)

                If v_bIsOK = True Then
                    gcPlacement.DataSource = v_DT
                    gvPlacement.BestFitColumns()
                    ' Turning off auto width after BestFitColumns keeps the fitted widths instead
                    ' of stretching the columns to the view.
                    gvPlacement.OptionsView.ColumnAutoWidth = False
                    gcPlacement.Enabled = True
                    ' Groups the rows by the "group" field, which relies on the table having a
                    ' column bound to that name.
                    gvPlacement.Columns("group").GroupIndex = 0

                    ShowGridViewColumn()

                    MessageBox.Show(MYLanguage.Str_ImportDone, MYLanguage.Hdr_Done)
                End If
            End If

            ' The wait form is hidden on both the normal path and the error path.
            ShowWaitForm(False)
        Catch ex As Exception
            ShowWaitForm(False)
            ' The exception goes to the "PresentationPolicy" handler, and then any open workbooks
            ' are closed and Excel is shut down.
            ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            appExcel.Workbooks.Close()
            appExcel.Quit()
            releaseObject(appExcel)
        End Try
        releaseObject(appExcel)
    End Sub
#End Region

#Region "Batch Upload RCB Spec BO for Repo"
    ''' <summary>
    ''' Same flow as the Omnibus import under a different table name, except that grouping is
    ''' cleared.
    ''' </summary>
    Private Sub BatchUploadBONonOmnibus()
        Dim appExcel As Microsoft.Office.Interop.Excel.Application
        appExcel = New Microsoft.Office.Interop.Excel.Application()

        Try
            Dim v_DT As New DataTable : Dim v_bIsOK As Boolean = True
            Dim v_OpenFileDialog As New OpenFileDialog
            Dim strFileName As String
            v_OpenFileDialog.ShowDialog()
            If v_OpenFileDialog.FileName <> "" And v_OpenFileDialog.FileName <> Nothing Then
                strFileName = v_OpenFileDialog.FileName
                appExcel.Quit()
                releaseObject(appExcel)
                appExcel = New Microsoft.Office.Interop.Excel.Application()
                Dim wBook As Workbook
                Dim wSheet As Worksheet
                Dim Sheet As String = "CSH"

                wBook = appExcel.Workbooks.Open(strFileName)
                wSheet = wBook.Sheets(Sheet)

                v_DT.TableName = "BONonOmnibus"
                AddDTColumn(v_DT)

                CheckAndImportExceltoDT(v_DT, CasePlacement, wSheet, v_bIsOK)

                wBook.Close()
                appExcel.Quit()

                releaseObject(wSheet)
                releaseObject(wBook)
                releaseObject(appExcel)

                If v_bIsOK = True Then
                    gcPlacement.DataSource = v_DT
                    gvPlacement.BestFitColumns()
                    gvPlacement.OptionsView.ColumnAutoWidth = False
                    gcPlacement.Enabled = True
                    ' A GroupIndex of -1 removes grouping on the "group" column, which undoes a
                    ' grouping left on the shared grid by an earlier Omnibus import.
                    gvPlacement.Columns("group").GroupIndex = -1

                    ShowGridViewColumn()

                    MessageBox.Show(MYLanguage.Str_ImportDone, MYLanguage.Hdr_Done)
                End If
            End If

            ShowWaitForm(False)
        Catch ex As Exception
            ShowWaitForm(False)
            ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            appExcel.Workbooks.Close()
            appExcel.Quit()
            releaseObject(appExcel)
        End Try
        releaseObject(appExcel)
    End Sub
#End Region

#Region "Batch Upload RCB Spec for FO Omnibus"
    ''' <summary>
    ''' Imports the FO Omnibus file, then checks available cash before the grid is bound with
    ''' grouping.
    ''' </summary>
    Private Sub BatchUploadFOOmnibus()
        Dim appExcel As Microsoft.Office.Interop.Excel.Application
        appExcel = New Microsoft.Office.Interop.Excel.Application()
        Dim fileName As String
        Dim splitFile() As String

        Try
            ' The upload button is disabled at the start, and this method does not enable it
            ' again.
            btnUpload.Enabled = False
            Dim Cash As New FendarenServiceRef.RS_RadarCash.DsProCshFo.sp_GenRCSODCashAvailableDataTable

            Dim v_DT As New DataTable : Dim v_bIsOK As Boolean = True
            Dim v_OpenFileDialog As New OpenFileDialog
            Dim strFileName As String
            v_OpenFileDialog.ShowDialog()
            If v_OpenFileDialog.FileName <> "" And v_OpenFileDialog.FileName <> Nothing Then
                strFileName = v_OpenFileDialog.FileName
                appExcel.Quit()
                releaseObject(appExcel)
                appExcel = New Microsoft.Office.Interop.Excel.Application()

                Dim hWnd As New System.IntPtr
                Dim newProcess As System.IntPtr
                newProcess = System.IntPtr.Zero

                Dim wBook As Workbook
                Dim wSheet As Worksheet
                Dim Sheet As String = "CSH"
                Dim ExcelMeNewProcessId As New System.IntPtr(appExcel.Parent.Hwnd)
                wBook = appExcel.Workbooks.Open(strFileName)
                wSheet = wBook.Sheets(Sheet)

                v_DT.TableName = "FOOmnibus"
                AddDTColumn(v_DT)

                CheckAndImportExceltoDT(v_DT, CasePlacement, wSheet, v_bIsOK)

                wBook.Close()
                appExcel.Quit()

                releaseObject(wSheet)
                releaseObject(wBook)
                releaseObject(appExcel)
                ' Clearing the reference makes the Catch block skip the Excel cleanup when a later
                ' step fails, since the instance has already been quit and released.
                appExcel = Nothing
                If (v_bIsOK = True) Then
                    ' The cash check runs only after a successful import, once Excel is released,
                    ' and it can veto binding through v_bIsOK.
                    CheckCashAvailableFO(v_DT, v_bIsOK)
                End If

                If v_bIsOK = True Then
                    gcPlacement.DataSource = v_DT
                    gvPlacement.BestFitColumns()
                    gcPlacement.Enabled = True
                    gvPlacement.Columns("group").GroupIndex = 0

                    ShowGridViewColumn()

                    MessageBox.Show(MYLanguage.Str_ImportDone, MYLanguage.Hdr_Done)
                End If
            End If

            ShowWaitForm(False)
        Catch ex As Exception
            ShowWaitForm(False)
            ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            ' Excel is closed here only while the instance is still live, that is, when the
            ' failure happened before it was released.
            If appExcel IsNot Nothing Then
                appExcel.Workbooks.Close()
                appExcel.Quit()
                releaseObject(appExcel)
            End If
        End Try
        releaseObject(appExcel)
    End Sub
#End Region

#Region "Batch Upload RCB Spec for FO NonOmnibus"
    ''' <summary>
    ''' FO NonOmnibus import: the same steps as the FO Omnibus import, including the cash check, but
    ''' without grouping.
    ''' </summary>
    Private Sub BatchUploadFONonOmnibus()
        Dim appExcel As Microsoft.Office.Interop.Excel.Application
        appExcel = New Microsoft.Office.Interop.Excel.Application()

        Try
            btnUpload.Enabled = False

            Dim v_DT As New DataTable : Dim v_bIsOK As Boolean = True
            Dim v_OpenFileDialog As New OpenFileDialog
            Dim strFileName As String
            v_OpenFileDialog.ShowDialog()
            If v_OpenFileDialog.FileName <> "" And v_OpenFileDialog.FileName <> Nothing Then
                strFileName = v_OpenFileDialog.FileName
                appExcel.Quit()
                releaseObject(appExcel)
                appExcel = New Microsoft.Office.Interop.Excel.Application()

                Dim hWnd As New System.IntPtr
                Dim newProcess As System.IntPtr
                newProcess = System.IntPtr.Zero

                Dim wBook As Workbook
                Dim wSheet As Worksheet
                Dim Sheet As String = "CSH"
                Dim ExcelMeNewProcessId As New System.IntPtr(appExcel.Parent.Hwnd)
                wBook = appExcel.Workbooks.Open(strFileName)
                wSheet = wBook.Sheets(Sheet)

                v_DT.TableName = "FONonOmnibus"
                AddDTColumn(v_DT)

                CheckAndImportExceltoDT(v_DT, CasePlacement, wSheet, v_bIsOK)

                wBook.Close()
                appExcel.Quit()

                releaseObject(wSheet)
                releaseObject(wBook)
                releaseObject(appExcel)
                ' As in the Omnibus variant, a Nothing reference tells the Catch block that Excel
                ' is already shut down.
                appExcel = Nothing

                If (v_bIsOK = True) Then
                    CheckCashAvailableFO(v_DT, v_bIsOK)
                End If

                If v_bIsOK = True Then
                    gcPlacement.DataSource = v_DT
                    gvPlacement.BestFitColumns()
                    gcPlacement.Enabled = True
                    ' Clears any grouping left on the shared grid by an earlier Omnibus import.
                    gvPlacement.Columns("group").GroupIndex = -1

                    ShowGridViewColumn()

                    MessageBox.Show(MYLanguage.Str_ImportDone, MYLanguage.Hdr_Done)
                End If
            End If

            ShowWaitForm(False)
        Catch ex As Exception
            ShowWaitForm(False)
            ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            If appExcel IsNot Nothing Then
                appExcel.Workbooks.Close()
                appExcel.Quit()
                releaseObject(appExcel)
            End If
        End Try
        releaseObject(appExcel)
    End Sub
#End Region

End Class
