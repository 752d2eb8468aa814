' Lets the user pick an .xlsx file, reads stock codes from column A and holiday dates from column
' B of its first sheet from row 2 on, and checks each code with UtilityService.GetDesc. Invalid
' codes are added to r_sErrMsg, and the table goes to SDFCommonService.AddSecurityHoliday only
' when that message ends up empty.
Imports DevExpress.Spreadsheet
Imports System.Globalization
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraEditors

Partial Public Class UcRPAd_HocGeneration
    Inherits XtraUserControl

    Private Function SecurityHolidayUpload(ByRef r_sErrMsg As String) As Boolean
        Dim ret As Boolean = False
        'Open file Dialog
        Dim openFileDialog1 As New OpenFileDialog()
        Dim dtHolidays As New DataTable
        openFileDialog1.ShowDialog()

        If openFileDialog1.FileName <> "" And openFileDialog1.FileName <> Nothing Then
            Dim sFileName As String = openFileDialog1.FileName
            Using workBook As Workbook = New Workbook()
            workBook.LoadDocument(openFileDialog1.FileName, DocumentFormat.Xlsx)
            workBook.Options.Culture = CultureInfo.CurrentCulture

            'Fill dtHolidays
            dtHolidays.TableName = "SecurityHolidayUpload"
            dtHolidays.Columns.Add(New DataColumn("qStockCode", GetType(String)))
            dtHolidays.Columns.Add(New DataColumn("HolidayDate", GetType(Date)))

            Dim maxrows As Integer
            ' COUNTA counts the non-empty cells in column A, header included, so this count is
            ' also the last data row; a header plus 5 codes gives 6, and the loop runs over rows 2
            ' to 6.
            workBook.Worksheets(0).Range("Z1").Formula = "=COUNTA(A:A)"
            workBook.Worksheets(0).Calculate()
            maxrows = CType(workBook.Worksheets(0).Range.Item("Z1").Value.ToString(), Integer)

            For j As Integer = 2 To maxrows
                ' Reading stops at the first empty stock code cell.
                If workBook.Range("A" & j).Value = Nothing Then Exit For
                Dim drHolidays As DataRow = dtHolidays.NewRow()

                Dim sStockCode As String = workBook.Range("A" & j).Value.ToString()
                ' A result of "0" marks the code as unknown; the row is still added without a
                ' code, but the error stops the upload below.
                If UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", sStockCode, "") = "0" Then
                    If r_sErrMsg = "" Then
                        r_sErrMsg = "Invalid StockCode at Row " & j.ToString & " - " & sStockCode
                    Else
                        r_sErrMsg = r_sErrMsg & vbCrLf & "Invalid StockCode at Row " & j.ToString & " - " & sStockCode
                    End If
                Else
                    drHolidays("qStockCode") = sStockCode
                End If

                Dim sHolidayDate As String = workBook.Range("B" & j).Value.ToString()
                ' CDate parses the text using the current culture.
                drHolidays("HolidayDate") = CDate(sHolidayDate)

                dtHolidays.Rows.Add(drHolidays)
            Next

            ' Any message blocks the upload, including one the caller passed in.
            If r_sErrMsg <> "" Then
                Return False
            End If

            Dim iResult As Integer
            Call SDFCommonService.AddSecurityHoliday(dtHolidays, iResult)

            End Using
        End If

        ' This is also reached when the dialog is closed without choosing a file.
        ret = True

        Return ret

    End Function

End Class
