' Manages index interest rates, one per benchmark and value date, through a remote rate service.
' Search fills the grid in one of two ways, chosen by the mode radio group: as editable input
' through LoadSPRate, or as read-only enquiry through LoadEnquiryMode. Changing the mode
' reconfigures the controls and then resets the screen through Initialise. In input mode, Add
' places one row built from the entry fields into the grid, and Save walks the grid, updating each
' matching stored rate or inserting a new one, then reloads. Rates can also be bulk-loaded from a
' spreadsheet through Excel automation after row-by-row validation, and a blank three-column
' template for that upload can be generated.
Option Explicit On
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports System.IO
Imports System.IO.Compression

Public Class UCSpIndexIntRate
    ''' <summary>
    ''' Holds the business date after Initialise and the start date after each LoadSPRate;
    ''' SaveSPRate uses its own local of the same name and leaves this field untouched.
    ''' </summary>
    Private dtValueDate As Date
    Private dtLastValueDate As Date

    ''' <summary>
    ''' Win32 call that writes the ID of the process owning a window handle into lpdwProcessId; the
    ''' upload uses it to find the Excel process it started.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="GetWindowThreadProcessId", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Public Shared Function GetWindowThreadProcessId(ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
    End Function
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        AddHandler cmbBenchmark.ButtonPressed, AddressOf CmbControl_ButtonPressed
        ' ProcessNewValue fires when typed text is not in the list, so the list is reloaded with
        ' that text as the key.
        AddHandler cmbBenchmark.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbBenchmark.Spin, AddressOf CmbControl_Spin

        ' Initialise runs before the mode is set, so the date pickers, benchmark list and rate box
        ' already hold values when the mode handler reconfigures the controls.
        Initialise()

        RGMode.SelectedIndex = 0

    End Sub
    Private Sub Initialise()
        Try
            ' Both date pickers start on the business date returned by the service.
            dtValueDate = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            dtpStartDate.EditValue = dtValueDate
            dtpEndDate.EditValue = dtValueDate
            ' The list must be loaded before "ALL" is assigned as the edit value.
            LoadCmb(cmbBenchmark, "")

            cmbBenchmark.EditValue = "ALL"
            txtRate.Text = 0

            gcSPRate.DataSource = Nothing

        Catch ex As Exception
            ' Every handler in this class follows this pattern: the exception policy decides, and
            ' the exception is rethrown only when the policy returns True; otherwise it is
            ' swallowed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If


        End Try
    End Sub

    ''' <summary>
    ''' Input-mode search: fetches rates for the chosen benchmark between the two picker dates and
    ''' binds them as the editable source that SaveSPRate later reads back.
    ''' </summary>
    Private Sub LoadSPRate()
        Try
            gcSPRate.DataSource = Nothing

            Dim dtSPRate As New RS_CALSAVORateRef.dsCALSAVORateRef.BoAAASpIndexIntRateTrnDataTable
            Dim qIndexBenchMark As String

            dtValueDate = dtpStartDate.DateTime

            ' Choosing "ALL" sends "%%" to the service in place of a benchmark name; this method
            ' reads the combo's Text, whereas LoadEnquiryMode reads its EditValue.
            If (cmbBenchmark.Text = "ALL") Then
                qIndexBenchMark = "%%"
            Else
                qIndexBenchMark = cmbBenchmark.Text
            End If

            dtSPRate = FendarenServiceRef.FendarenServices.CALSAVORateRefService.GetSpIndexRate(qIndexBenchMark, dtpStartDate.EditValue, dtpEndDate.EditValue)

            ' Clearing ReadOnly on these three columns lets cell edits in the grid be stored in
            ' the rows, where SaveSPRate picks them up.
            dtSPRate.Columns("ValueDate").ReadOnly = False
            dtSPRate.Columns("qIndexBenchmark").ReadOnly = False
            dtSPRate.Columns("Rate").ReadOnly = False

            gcSPRate.DataSource = dtSPRate

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes each grid row to the service one at a time, looking it up first by benchmark and
    ''' exact value date. Returns True only when every row is processed. It returns False when the
    ''' grid has no source, or when a swallowed exception stops the loop partway, in which case
    ''' earlier rows are already saved.
    ''' </summary>
    Private Function SaveSPRate() As Boolean
        Try
            Dim qIndexBenchMark As String
            Dim dtValueDate As Date
            Dim dblRate As Double
            Dim dtSPRate As New RS_CALSAVORateRef.dsCALSAVORateRef.BoAAASpIndexIntRateTrnDataTable

            SaveSPRate = False

            Dim dtGrid As New DataTable

            If gcSPRate.DataSource Is Nothing Then
                Exit Function
            End If

            ' The data source must be a DataTable; both LoadSPRate and BtnAdd bind typed tables,
            ' which satisfy this.
            dtGrid = gcSPRate.DataSource

            For i As Integer = 0 To dtGrid.Rows.Count - 1 Step 1
                qIndexBenchMark = dtGrid.Rows(i)("qIndexBenchmark")
                dtValueDate = dtGrid.Rows(i)("ValueDate")
                dblRate = dtGrid.Rows(i)("Rate")

                ' Passing the same date as start and end narrows the lookup to this benchmark on
                ' this one value date.
                dtSPRate = FendarenServiceRef.FendarenServices.CALSAVORateRefService.GetSpIndexRate(qIndexBenchMark, dtValueDate, dtValueDate)

                If dtSPRate.Rows.Count > 0 Then
                    ' An existing match is overwritten in place, with each returned row given the
                    ' grid's values, so the service receives an update rather than a second row.
                    For Each drSPRate As RS_CALSAVORateRef.dsCALSAVORateRef.BoAAASpIndexIntRateTrnRow In dtSPRate
                        drSPRate.ValueDate = dtValueDate
                        drSPRate.qIndexBenchmark = qIndexBenchMark
                        drSPRate.Rate = dblRate
                    Next

                    FendarenServiceRef.FendarenServices.CALSAVORateRefService.UpdateBoAAASpIndexIntRateTrn(dtSPRate)
                Else
                    ' When no match exists, a fresh one-row table carries the new rate, so it
                    ' reaches the service as an added row.
                    Dim dtRate As New RS_CALSAVORateRef.dsCALSAVORateRef.BoAAASpIndexIntRateTrnDataTable
                    Dim drRate As RS_CALSAVORateRef.dsCALSAVORateRef.BoAAASpIndexIntRateTrnRow

                    drRate = dtRate.NewBoAAASpIndexIntRateTrnRow

                    drRate.ValueDate = dtValueDate
                    drRate.qIndexBenchmark = qIndexBenchMark
                    drRate.Rate = dblRate

                    dtRate.Rows.Add(drRate)

                    FendarenServiceRef.FendarenServices.CALSAVORateRefService.UpdateBoAAASpIndexIntRateTrn(dtRate)
                End If

            Next


            SaveSPRate = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Function

    ''' <summary>
    ''' Enquiry-mode search: binds the service result without clearing column ReadOnly flags and
    ''' captions the group with the date range. The caption uses two-digit day, abbreviated month
    ''' and four-digit year. Returns True on success.
    ''' </summary>
    Private Function LoadEnquiryMode() As Boolean
        Try
            LoadEnquiryMode = False

            gcSPRate.DataSource = Nothing

            Dim dtSPRate As New RS_CALSAVORateRef.dsCALSAVORateRef.BoAAASpIndexIntRateTrnDataTable
            Dim dtStartDate As Date
            Dim dtEndDate As Date
            Dim qIndexBenchMark As String

            dtStartDate = dtpStartDate.EditValue
            dtEndDate = dtpEndDate.EditValue

            qIndexBenchMark = cmbBenchmark.EditValue

            If qIndexBenchMark = "ALL" Then
                qIndexBenchMark = "%%"
            End If

            dtSPRate = FendarenServiceRef.FendarenServices.CALSAVORateRefService.GetSpIndexRate(qIndexBenchMark, dtpStartDate.EditValue, dtpEndDate.EditValue)

            gcSPRate.DataSource = dtSPRate

            grpSPRate.Text = "Rate from " + Format(dtStartDate, "dd-MMM-yyyy") + " to " + Format(dtEndDate, "dd-MMM-yyyy")

            LoadEnquiryMode = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Sets the grid's editing state: value date and benchmark are always locked, v_bReadOnly locks
    ''' or unlocks Rate, and v_bEdit tints the Rate cells to mark them editable.
    ''' </summary>
    Private Sub CustomGridColumn(ByVal v_bVisible As Boolean, ByVal v_bEdit As Boolean, ByVal v_bReadOnly As Boolean)
        Try


            gccValueDate.OptionsColumn.ReadOnly = True
            gccBenchMark.OptionsColumn.ReadOnly = True
            gccRate.OptionsColumn.ReadOnly = v_bReadOnly

            If v_bEdit = True Then
                gccRate.AppearanceCell.BackColor = Color.LightGoldenrodYellow
            Else
                gccRate.AppearanceCell.BackColor = System.Drawing.Color.Transparent
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#Region "Combobox"
    ''' <summary>
    ''' Chooses the list source by the control's Name; only "cmbBenchmark" is handled, so any other
    ''' combo passed here is left unchanged. v_sKey is forwarded as the filter key.
    ''' </summary>
    Public Sub LoadCmb(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            Dim v_sName As String

            v_sName = v_ObjCmb.Name

            Select Case v_sName
                Case "cmbBenchmark"
                    QuickCMBLoad("INDEXSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only the ellipsis button reloads the full, unfiltered list and opens the drop-down; other
    ''' buttons fall through untouched.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCmb(sender, "")
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try

            If Not sender.Text Is Nothing Then
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Marking Spin as handled stops the editor from stepping through list values with the wheel or
    ''' arrow keys.
    ''' </summary>
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        Try

            e.Handled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.Click
        Try
            ' Dispatches on the radio group's edit value; a value other than "I" or "E" does
            ' nothing.
            Select Case RGMode.EditValue
                Case "I"
                    LoadSPRate()
                Case "E"
                    LoadEnquiryMode()
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Try
            ' The grid is reloaded only after a full save, so rows added with BtnAdd are replaced
            ' by what the service now returns for the picker range.
            If SaveSPRate() Then
                MessageBox.Show("Saved!", "Save Index Rate", MessageBoxButtons.OK, MessageBoxIcon.Information)

                LoadSPRate()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExport.Click
        Try
            Dim v_savefile As New SaveFileDialog()
            v_savefile.Filter = "Excel SpreadSheet (*.xls)|*.xls"
            v_savefile.ShowDialog()
            ' FileName stays empty when the dialog is cancelled, so nothing is exported in that
            ' case.
            If Not v_savefile.FileName = "" Then
                gcSPRate.ExportToXls(v_savefile.FileName)
                MessageBox.Show("Done!", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 is input mode, with the Rate cells editable, Save enabled and the start date fixed;
    ''' index 1 is enquiry, with the grid read-only and the start date selectable. Both branches end
    ''' in Initialise, so switching modes clears the grid and resets dates and the benchmark.
    ''' </summary>
    Private Sub RGMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RGMode.SelectedIndexChanged
        Try
            Select Case sender.SelectedIndex
                Case 0
                    CustomGridColumn(True, True, False)
                    dtpStartDate.Enabled = False
                    txtRate.Enabled = True
                    btnSave.Enabled = True

                    grpSPRate.Text = "Rate"

                Case 1
                    CustomGridColumn(False, False, True)
                    dtpStartDate.Enabled = True
                    txtRate.Enabled = False
                    btnSave.Enabled = False

                    grpSPRate.Text = "Rate"

            End Select

            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Bulk upload from a spreadsheet: column A value date, B benchmark, C rate, with data from row
    ''' 2. A first pass validates, and only if every checked row passes does a second pass build the
    ''' table sent to the service. The Excel process started here is then closed and killed by its
    ''' process ID.
    ''' </summary>
    Private Sub BtnUpload_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnUpload.Click
        Dim ExcelApp As Microsoft.Office.Interop.Excel.Application = Nothing
        Try
            Dim dtRateGrid As DataTable
            Dim bGoUpdate As Boolean
            Dim strFileNm As String

            Dim iRow As Integer = 0

            Dim drRate As DataRow

            dtRateGrid = New DataTable
            bGoUpdate = True

            Dim openFileDialog1 As New OpenFileDialog

            openFileDialog1.Filter = "Excel Files|*.xls;*.xlsx;*.xlsm;*.csv"
            openFileDialog1.Multiselect = False
            openFileDialog1.ShowDialog()

            If Not openFileDialog1.FileName = "" Then
                strFileNm = openFileDialog1.FileName

                ExcelApp = New Microsoft.Office.Interop.Excel.Application

                Dim OBJ As System.IntPtr = IntPtr.Zero
                ' The Excel main window handle is captured up front so that the owning process can
                ' be found and killed once the COM reference is dropped.
                OBJ = New IntPtr(ExcelApp.Parent.Hwnd)

                ExcelApp.Workbooks.Open(strFileNm)

                dtRateGrid.TableName = "dtRate"

                dtRateGrid.Columns.Add("ValueDate", GetType(Date))
                dtRateGrid.Columns.Add("qIndexBenchmark")
                dtRateGrid.Columns.Add("Rate", GetType(Decimal))

                Dim iCountLine As Integer
                ' CountA counts non-empty cells in column A of the active sheet, header included.
                ' For example, a header plus five dates gives 6, so rows 2 to 6 are read.
                iCountLine = ExcelApp.WorksheetFunction.CountA(ExcelApp.Range("A:A"))

                For iRow = 2 To iCountLine
                    ' A blank benchmark ends the scan: at row 2 it is reported as an error, and on
                    ' later rows it quietly marks the end of the data.
                    If ExcelApp.Range("B" & CStr(iRow)).Value() = Nothing Then
                        If iRow = 2 Then
                            MessageBox.Show("Index Benchmark Not Found", "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            bGoUpdate = False
                        End If
                        Exit For
                    Else
                        ' GetDesc returning "0" is taken as the benchmark not being found in the
                        ' benchmark lookup.
                        If FendarenServices.UtilityService.GetDesc("qIndexBenchmark", "BoAAAIndexCalsavo", "qIndexBenchmark", Trim(ExcelApp.Range("B" & CStr(iRow)).Value()), "") = "0" Then
                            MessageBox.Show("Invalid Index Benchmark at Row " + iRow.ToString() + " - " & ExcelApp.Range("B" & CStr(iRow)).Value(), "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            bGoUpdate = False
                            Exit For
                        End If

                        ' Checks stop at the first failing row, and bGoUpdate = False blocks the
                        ' whole upload, so nothing is sent.
                        If Not IsDate(ExcelApp.Range("A" & CStr(iRow)).Value()) Then
                            MessageBox.Show("Invalid Date at Row " + iRow.ToString() + " - " & ExcelApp.Range("A" & CStr(iRow)).Value(), "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            bGoUpdate = False
                            Exit For
                        End If

                        If Not IsNumeric(ExcelApp.Range("C" & CStr(iRow)).Value()) Then
                            MessageBox.Show("Invalid Rate at Row " + iRow.ToString() + " - " & ExcelApp.Range("C" & CStr(iRow)).Value(), "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            bGoUpdate = False
                            Exit For
                        End If
                    End If

                Next

                If bGoUpdate = True Then
                    ' This second pass stops at the first blank benchmark, as the first pass does.
                    For iRow = 2 To iCountLine
                        If ExcelApp.Range("B" & CStr(iRow)).Value() = Nothing Then
                            Exit For
                        Else
                            drRate = dtRateGrid.NewRow()
                            ' Values are converted through their text form; the Rate column is
                            ' Decimal, so the Double assigned here is converted on storage.
                            drRate(dtRateGrid.Columns("ValueDate")) = CDate(ExcelApp.Range("A" & CStr(iRow)).Value.ToString())
                            drRate(dtRateGrid.Columns("qIndexBenchmark")) = ExcelApp.Range("B" & CStr(iRow)).Value().ToString()
                            If Not ExcelApp.Range("C" & CStr(iRow)).Value() Is Nothing Then
                                drRate(dtRateGrid.Columns("Rate")) = CDbl(ExcelApp.Range("C" & CStr(iRow)).Value().ToString())
                            Else
                                drRate(dtRateGrid.Columns("Rate")) = 0
                            End If
                            dtRateGrid.Rows.Add(drRate)
                        End If
                    Next
                    ' The service's returned text is shown to the user as the upload result.
                    MessageBox.Show(FendarenServiceRef.FendarenServices.CALSAVORateRefService.SPIndexRateUpload("", "Upload", dtRateGrid), "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ExcelApp.Workbooks.Close()
                ExcelApp.Quit()
                ExcelApp = Nothing

                ' Collecting and finalizing releases lingering COM wrappers before the process is
                ' looked up and killed.
                GC.Collect()
                GC.WaitForPendingFinalizers()

                Dim iProcessID As Integer
                Call GetWindowThreadProcessId(OBJ, iProcessID)

                System.Diagnostics.Process.GetProcessById(iProcessID).Kill()
            End If

        Catch ex As Exception
            ' The same shutdown is repeated on failure, but only if Excel had been started, and
            ' the handle is read again from the live instance.
            If ExcelApp IsNot Nothing Then
                Dim OBJ As System.IntPtr = IntPtr.Zero
                OBJ = New IntPtr(ExcelApp.Parent.Hwnd)

                ExcelApp.Workbooks.Close()
                ExcelApp.Quit()

                GC.Collect()
                GC.WaitForPendingFinalizers()

                Dim iProcessID As Integer
                Call GetWindowThreadProcessId(OBJ, iProcessID)

                System.Diagnostics.Process.GetProcessById(iProcessID).Kill()
            End If
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds a one-row table from the end date, benchmark and rate fields and binds it as the grid
    ''' source, replacing whatever was shown. This happens only when validation passes and the mode
    ''' index is 0. Save then updates or inserts that row.
    ''' </summary>
    Private Sub BtnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAdd.Click
        Try
            Dim dtRate As New RS_CALSAVORateRef.dsCALSAVORateRef.BoAAASpIndexIntRateTrnDataTable
            Dim drRate As RS_CALSAVORateRef.dsCALSAVORateRef.BoAAASpIndexIntRateTrnRow

            If DxValidationProvider1.Validate Then
                gcSPRate.DataSource = Nothing
                If RGMode.SelectedIndex = 0 Then
                    drRate = dtRate.NewBoAAASpIndexIntRateTrnRow

                    ' The start date is disabled in input mode, so the end date supplies the value
                    ' date of the new row.
                    drRate.ValueDate = dtpEndDate.EditValue
                    drRate.qIndexBenchmark = cmbBenchmark.EditValue
                    drRate.Rate = txtRate.Text

                    dtRate.AddBoAAASpIndexIntRateTrnRow(drRate)

                    ' AcceptChanges marks the row Unchanged; SaveSPRate reads the grid's values
                    ' rather than row states, so the row is still saved.
                    drRate.AcceptChanges()

                    gcSPRate.DataSource = dtRate
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnNew.Click
        ' Resets the dates, benchmark, rate and grid without changing the mode.
        Initialise()
    End Sub

    ''' <summary>
    ''' Creates a late-bound Excel workbook whose header row matches the columns BtnUpload reads, A
    ''' date, B benchmark and C rate, and saves it where the user chooses.
    ''' </summary>
    Private Sub BtnGenUploadFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGenUploadFile.Click
        Try
            Dim vExcel = CreateObject("Excel.Application")
            Dim vBook = vExcel.Workbooks.Add
            Dim vSheet = vBook.Worksheets(1)
            vSheet.Cells(1, 1).Value = "Value Date"
            vSheet.Cells(1, 2).Value = "Index Benchmark"
            vSheet.Cells(1, 3).Value = "Rate"

            ' Column widths are in Excel's character units.
            vSheet.Columns(1).ColumnWidth = 10
            vSheet.Columns(2).ColumnWidth = 15
            vSheet.Columns(3).ColumnWidth = 10

            Dim ofd1 = New SaveFileDialog()
            ofd1.Filter = "Excel SpreadSheet (*.xlsx)|*.xlsx"
            ofd1.ShowDialog()
            ' The template is saved only when a file name was chosen; Excel is closed either way.
            If Not ofd1.FileName = "" Then
                vBook.SaveAs(ofd1.FileName)
                vExcel.Quit()
                ' COM references are released from sheet to application after Quit, so that the
                ' Excel instance can end.
                System.Runtime.InteropServices.Marshal.ReleaseComObject(vSheet)
                System.Runtime.InteropServices.Marshal.ReleaseComObject(vBook)
                System.Runtime.InteropServices.Marshal.ReleaseComObject(vExcel)
                MsgBox("Upload file template created successfully.", vbInformation)
            Else
                vBook.Close(False)
                vExcel.Quit()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(vSheet)
                System.Runtime.InteropServices.Marshal.ReleaseComObject(vBook)
                System.Runtime.InteropServices.Marshal.ReleaseComObject(vExcel)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
