' A Windows Forms user control for RSP batch work. Three buttons trigger server-side record pulls,
' one opens an order-processing dialog, one reads an IMER Excel sheet and uploads it, and one
' saves a deduction text file built by the service. The upload path runs from btnBatchUpload_Click
' to ReadIMERExcelSheet, which fills a table from CreateIMERDataTable using cell text from
' GetExcelValue, then on to RadarUTFService.UploadIMERFile, and the Excel COM objects are freed
' through releaseObject. The longer operations show the splash wait form with ShowWaitForm(True)
' and SetWaitFormText, and close it with ShowWaitForm(False) in a Finally block. Each button
' handler passes its exceptions to ExceptionPolicy under "PresentationPolicy", which decides
' whether to rethrow.
Imports DevExpress.Office.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports System.Data
Imports System.Data.SqlClient
Imports System.DirectoryServices
Imports System.IO
Imports FendarenCommonLib
Imports FendarenCommonLib.AsnycXtraBinding
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Public Class UcUTFRSPSdf
    ''' <summary>
    ''' This value and sGlobalID are fetched from the services when the control is constructed,
    ''' because field initializers run before the body of New.
    ''' </summary>
    Private dtBizDate As Date = FendarenServices.UtilityService.g_dtSysNow()
    Private colFundName As String
    Private colRegPayAmt As String
    Private colPayCurr As String
    Private colPayRefNo As String
    Private colBankAcc As String
    Private colRSPNo As String
    Private colRSPDate As String
    Private colLstRSPDate As String
    Private sGlobalID As String = FendarenServices.UtilityService.GetCompanySetting("GlobalID")

    Private Sub UCPRINCIPAL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AppyUIText()

    End Sub


    ''' <summary>
    ''' The group and label captions are fixed English text, while the button captions come from
    ''' MYLanguage.
    ''' </summary>
    Private Sub AppyUIText()
        GroupBox1.Text = "RSP"
        txtBatchUpload.Text = "Upload IMER file"
        txtGenerate.Text = "Generate Deduction File"
        txtImport.Text = "Import IEM file"


        btnBatchUpload.Text = MYLanguage.Btn_BatchUpload
        btnGenerate.Text = MYLanguage.Btn_Generate
        btnImport.Text = MYLanguage.Btn_Import
    End Sub

    ''' <summary>
    ''' This handler and the two below only trigger their service call and show "Done" when it
    ''' returns; they pass no arguments and use no result.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Call FendarenServices.RadarPortFolioService.GetFPXEMandateRecord()
            MessageBox.Show("Done", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally

        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            Call FendarenServices.RadarPortFolioService.GetActiveRSPRecord()
            MessageBox.Show("Done", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally

        End Try
    End Sub

    Private Sub btnRollPending_Click(sender As Object, e As EventArgs) Handles btnRollPending.Click
        Try
            Call FendarenServices.RadarPortFolioService.GetPaymentGatewayRecord()
            MessageBox.Show("Done", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally

        End Try
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Try

            Dim Frm As New FormUTFRSPOrderProcess
            Frm.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnBatchUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBatchUpload.Click
        Dim xlApp As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim xlWorksheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Try
            Using Frm As New OpenFileDialog()
                Frm.Filter = "Excel Files|*.xls;*.xlsx;*.xlsm|All files (*.*)|*.*"
                Frm.Multiselect = False
                Frm.Title = "Select IMER Excel file"

                ' A cancel here returns before the wait form or any Excel instance is started.
                If Frm.ShowDialog() <> DialogResult.OK Then
                    MessageBox.Show("Cancelled", "Cancelled", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
                ShowWaitForm(True)
                SetWaitFormText("Uploading IMER file")
                xlApp = New Excel.Application()
                xlWorkBook = xlApp.Workbooks.Open(Frm.FileName)

                ' The sheet must be named exactly like this; if the lookup fails, the exception
                ' goes to the policy, and Finally still closes whatever was opened.
                xlWorksheet = xlWorkBook.Sheets("eMandate Report Template")

                Dim dt As DataTable = ReadIMERExcelSheet(xlApp, xlWorksheet)
                dt.TableName = "dtIMERUpload"
                ' Returning from inside Using still runs the Finally block, so Excel is closed and
                ' the wait form is hidden.
                If dt.Rows.Count = 0 Then
                    MessageBox.Show("No valid records found in Excel file.", "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
                ' The table goes to the service together with the current user's ID, and the count
                ' the service returns is the one shown.
                Dim iReturn As Integer = FendarenServices.RadarUTFService.UploadIMERFile(dt, SecurityManager.CurrentUser.U_ID)
                MessageBox.Show(iReturn & " records uploaded.", "Upload Successful", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            ' Close(False) discards changes without a prompt. Excel is quit before the references
            ' are released, innermost first, and releaseObject tolerates objects that were never
            ' assigned.
            If xlWorkBook IsNot Nothing Then xlWorkBook.Close(False)
            If xlApp IsNot Nothing Then xlApp.Quit()
            releaseObject(xlWorksheet)
            releaseObject(xlWorkBook)
            releaseObject(xlApp)
            ShowWaitForm(False)
        End Try
    End Sub

    Private Function ReadIMERExcelSheet(xlApp As Excel.Application, objSheet As Excel.Worksheet) As DataTable
        Dim dt As DataTable = CreateIMERDataTable()
        ' The last row is taken from the sheet's used range, so empty cells in any column do not
        ' shorten it. With 2 headers and 10 data rows it is 12, so the range read is A3:M12.
        Dim lastRow As Integer = objSheet.UsedRange.Row + objSheet.UsedRange.Rows.Count - 1
        ' When the used range ends before row 3 there are no data rows, and the caller reports "No
        ' valid records".
        If lastRow < 3 Then Return dt
        ' Value2 returns raw values as a 1-based two-dimensional array, so column indexes 1 to 13
        ' are A to M, and array row i is sheet row i + 2.
        Dim values As Object(,) = objSheet.Range("A3:M" & lastRow.ToString).Value2
        Dim seen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For i As Integer = 1 To values.GetLength(0)
            ' BatchID is stored upper-cased, and a row with a blank BatchID or PaymentRefNo is
            ' skipped entirely.
            Dim batchID = GetExcelValue(values, i, 1).ToUpper
            If String.IsNullOrWhiteSpace(batchID) Then Continue For
            Dim PaymentRefNo = GetExcelValue(values, i, 5)
            If String.IsNullOrWhiteSpace(PaymentRefNo) Then Continue For
            ' Duplicates are matched on PaymentRefNo without regard to case, and the first one
            ' wins. If "ab12" is followed by "AB12", only the first row is kept, and skipped blank
            ' rows never enter the set.
            If seen.Contains(PaymentRefNo) Then Continue For
            seen.Add(PaymentRefNo)
            Dim row As DataRow = dt.NewRow()
            row("BatchID") = batchID
            row("SellerID") = GetExcelValue(values, i, 2)
            row("SellerName") = GetExcelValue(values, i, 3)
            row("BuyerBankName") = GetExcelValue(values, i, 4)
            row("PaymentRefNo") = PaymentRefNo
            row("AccHolderName") = GetExcelValue(values, i, 6)
            row("AccNo") = GetExcelValue(values, i, 7)
            row("DateScanned") = GetExcelValue(values, i, 8)
            row("DateProcessMyClear") = GetExcelValue(values, i, 9)
            row("DateProcessBank") = GetExcelValue(values, i, 10)
            row("ApplicationStatus") = GetExcelValue(values, i, 11)
            row("ResponseCode") = GetExcelValue(values, i, 12)
            row("Elapsed") = GetExcelValue(values, i, 13)
            dt.Rows.Add(row)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' The column order matches sheet columns A to M as filled by ReadIMERExcelSheet. Every column
    ''' holds text, so numbers and dates keep their Value2 string form; for example, a date cell
    ''' arrives as its serial number, such as "45000".
    ''' </summary>
    Private Function CreateIMERDataTable() As DataTable
        Dim dt As New DataTable()
        With dt.Columns
            .Add("BatchID", GetType(String))
            .Add("SellerID", GetType(String))
            .Add("SellerName", GetType(String))
            .Add("BuyerBankName", GetType(String))
            .Add("PaymentRefNo", GetType(String))
            .Add("AccHolderName", GetType(String))
            .Add("AccNo", GetType(String))
            .Add("DateScanned", GetType(String))
            .Add("DateProcessMyClear", GetType(String))
            .Add("DateProcessBank", GetType(String))
            .Add("ApplicationStatus", GetType(String))
            .Add("ResponseCode", GetType(String))
            .Add("Elapsed", GetType(String))
        End With
        Return dt
    End Function

    ''' <summary>
    ''' An empty cell yields "" rather than Nothing, and other values are trimmed, so the blank
    ''' checks in the caller also catch cells that hold only spaces.
    ''' </summary>
    Private Function GetExcelValue(values As Object(,), row As Integer, col As Integer) As String
        If values(row, col) Is Nothing Then Return ""
        Return values(row, col).ToString().Trim()
    End Function

    ''' <summary>
    ''' ReleaseComObject throws ArgumentNullException for Nothing, and the Catch absorbs it, so
    ''' callers may pass unassigned references. The Finally forces a garbage collection on every
    ''' call.
    ''' </summary>
    Public Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Try
            ShowWaitForm(True)
            SetWaitFormText("Generating RSP deduction file")
            ' The default name is "IG" followed by 18 digits: two each for year, month, day, hour,
            ' minute and second, then six fractional-second digits.
            Dim sFileName As String = "IG" & DateTime.Now.ToString("yyMMddHHmmssffffff")
            Using Frm As New SaveFileDialog()
                Frm.Filter = "Text Files|*.txt|All files (*.*)|*.*"
                Frm.FileName = sFileName   ' ✅ DEFAULT FILENAME (no .txt)
                Frm.Title = "Save deduction file"
                ' The wait form is already showing when this dialog opens.
                If Frm.ShowDialog() <> DialogResult.OK Then
                    MessageBox.Show("Cancelled", "Cancelled", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
                Dim strText As String = FendarenServices.RadarUTFService.GenerateRSPDeductionFile(SecurityManager.CurrentUser.U_ID)
                ' For an empty or whitespace result nothing is written, and Exit Sub still runs
                ' Finally, which hides the wait form.
                If String.IsNullOrWhiteSpace(strText) Then
                    MessageBox.Show("No IMER file type to process", "Abort", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                ' WriteAllText replaces any existing file at the chosen path.
                File.WriteAllText(Frm.FileName, strText)
            End Using
            ' The form is closed before the message box so it does not cover it. The second close
            ' in Finally does no harm, because CloseForm(False) does not throw when no form is
            ' open.
            ShowWaitForm(False)
            MessageBox.Show("Finished", "Finished", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            ShowWaitForm(False)
        End Try

    End Sub

#Region "Waiting Form"
    ''' <summary>
    ''' Any open form is closed first, so two calls with True in a row do not leave two splash forms
    ''' competing.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' With the default empty description, the text shown is " Please wait..." with a leading
    ''' space; with "Step 1" it is "Step 1 Please wait...".
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The row's table needs an IsChange column whose value converts to Boolean.
    ''' </summary>
    Private Sub Row_Changed(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs)
        ' The test passes for any added row, but for a changed row only while its IsChange is
        ' False, so the assignment below does not keep retriggering on changed rows.
        If e.Action = DataRowAction.Add Or e.Action = DataRowAction.Change AndAlso CBool(e.Row("IsChange")) = False Then
            MsgBox("IsChange")
            e.Row("IsChange") = True
        End If

    End Sub

End Class
