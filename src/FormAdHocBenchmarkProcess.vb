' Windows form for viewing, batch-uploading and submitting benchmark values by date, either as
' indices or as rates, picked by the radio group (item 0 is Index, item 1 is Rate). All data lives
' in the shared table DT, and the grid is bound to it. A search fills DT from the pivot service in
' normal entry mode, and BatchUpload fills it from an Excel sheet. Save sends index data to
' UpdateIndicesOrRate, and Generate sends rate data to GenSpeicalIndexByBatch. Both read back
' whatever table the grid is bound to. A mode button must be pressed first, because Initialise
' leaves only the mode buttons and the type selector enabled; Reset and a successful submit return
' to that state.
Imports System.IO
Imports FendarenServiceRef
Imports Excel = Microsoft.Office.Interop.Excel
Public Class FormAdHocBenchmarkProcess
    ''' <summary>
    ''' Fetched once when the form is built and used as the default for both date pickers on every
    ''' Initialise.
    ''' </summary>
    Private dtBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private C_User As String = SecurityManager.CurrentUser.U_ID
    ''' <summary>
    ''' The mode-choice controls, enabled together until Normal Entry or Batch Upload locks them.
    ''' </summary>
    Private objAction As Object()
    ''' <summary>
    ''' The filter and action controls, kept disabled by Initialise until a mode is chosen.
    ''' </summary>
    Private objList As Object()
    ''' <summary>
    ''' Shared data table behind the grid: replaced by Search, BatchUpload, Save and Generate, and
    ''' extended by the Insert key in batch mode.
    ''' </summary>
    Private DT As FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef.spGetPivotBenchmarkDataDataTable = New RS_SDFRateRef.dsSDFRateRef.spGetPivotBenchmarkDataDataTable
    ''' <summary>
    ''' True only after Batch Upload is pressed; gvIndex_KeyUp lets Insert add a row only in that
    ''' mode.
    ''' </summary>
    Private bBatch As Boolean = False
    Private bValid As Boolean = True

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CenterToScreen()
        ' The control groups can only be built after InitializeComponent has created the controls,
        ' and Initialise needs them straight away.
        objList = New Object() {dtpStartDate, dtpEndDate, cmbBenchmark, btnSave, btnExport, btnGenerate, btnReset, btnSearch}
        objAction = New Object() {btnBatchUpload, btnNormalEntry, rgBMType}
        ApplyUIText()
        Initialise()
        ' Called explicitly because setting SelectedIndex to 0 in Initialise raises no change
        ' event when the index is already 0, so the list would otherwise stay empty.
        LoadBMList()
    End Sub
    ''' <summary>
    ''' Puts the form back into its mode-selection state: business date in both pickers, Index type,
    ''' no benchmarks chosen, grid unbound with no columns, and batch mode off. Called by the
    ''' constructor, by Reset, and after a successful Save or Generate.
    ''' </summary>
    Private Sub Initialise()
        dtpStartDate.EditValue = dtBizDate
        dtpEndDate.EditValue = dtBizDate
        ' When the type was Rate, this raises rgBMType_SelectedIndexChanged, which clears the grid
        ' and reloads the Index benchmark list.
        rgBMType.SelectedIndex = 0
        cmbBenchmark.EditValue = ""
        CtrlEnable(objAction, True)
        CtrlEnable(objList, False)
        gcIndex.DataSource = Nothing
        ' Clears any error icon the validation provider left on the benchmark box after a failed
        ' search.
        dvpIndex.RemoveControlError(cmbBenchmark)
        bBatch = False
        gvIndex.Columns.Clear()
    End Sub
    ''' <summary>
    ''' Sets captions and tooltips from MYLanguage, with a few fixed English texts; radio items 0
    ''' and 1 must match the Index and Rate checks used everywhere else.
    ''' </summary>
    Private Sub ApplyUIText()
        With MYLanguage
            Me.lblStartDate.Text = .Lbl_StartDate
            Me.lblEndDate.Text = .Lbl_EndDate
            Me.lblBenchmark.Text = .Lbl_BenchMark
            Me.btnBatchUpload.Text = .Btn_BatchUpload
            Me.btnNormalEntry.Text = .Btn_NormalEntry
            Me.btnExport.Text = .Btn_Export
            Me.btnGenerate.Text = .Btn_Generate
            Me.btnSave.Text = .Btn_Save
            Me.btnSearch.Text = .Btn_Search
            Me.btnReset.Text = .Btn_Reset
            Me.grpFilter.Text = .Hdr_FilterCriteria
            Me.grpView.Text = "Rate/Index"
            Me.grpBMType.Text = "Benchmark Type"
            Me.Text = .Hdr_AdHocBenchmarkProcess

            Me.rgBMType.Properties.Items.Item(0).Description = "Index"
            Me.rgBMType.Properties.Items.Item(1).Description = "Rate"
            Me.lblStartDate.SuperTip = GetSuperTips(.Stt_StartDate, .Stc_StartDate)
            Me.lblEndDate.SuperTip = GetSuperTips(.Stt_EndDate, .Stc_EndDate)
            Me.cmbBenchmark.SuperTip = GetSuperTips(.Stt_BenchMark, .Stc_BenchMark)
            Me.rgBMType.SuperTip = GetSuperTips("Benchmark Type", "Please Select Benchmark Type")
            Me.btnExport.SuperTip = GetSuperTips(.Stt_Export, .Stc_ExportToExcel)
            Me.btnSave.SuperTip = GetSuperTips(.Stt_Save, .Stc_Save)
            Me.btnGenerate.SuperTip = GetSuperTips(.Stt_Generate, .Stc_Generate)
            Me.btnReset.SuperTip = GetSuperTips(.Stt_Reset, .Stc_Reset)
            Me.btnBatchUpload.SuperTip = GetSuperTips(.Stt_BatchUpload, .Stc_BatchUpload)
            Me.btnNormalEntry.SuperTip = GetSuperTips(.Stt_NormalEntry, .Stc_NormalEntry)
            Me.btnSearch.SuperTip = GetSuperTips(.Stt_Search, .Stc_Search)
        End With
    End Sub
    ''' <summary>
    ''' Late-bound loop over an object array; every element must expose an Enabled property,
    ''' resolved at run time.
    ''' </summary>
    Private Sub CtrlEnable(ByVal v_obj As Object, ByVal v_bEnable As Boolean)
        For Each objControl In v_obj
            objControl.enabled = v_bEnable
        Next
    End Sub
    ''' <summary>
    ''' Index lists every benchmark from GetIndexSDF, while Rate lists only special benchmarks whose
    ''' qIndexType starts with "R". Any other selection just empties the list. Like every handler
    ''' here, exceptions go to the PresentationPolicy and are rethrown only when it returns True.
    ''' </summary>
    Private Sub LoadBMList()
        Try
            If rgBMType.SelectedIndex = 0 Then
                Dim dtIdx As FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef.BoAAAIndexSdfDataTable = FendarenServiceRef.FendarenServices.SDFRateRefService.GetIndexSDF()
                cmbBenchmark.Properties.Items.Clear()
                For intLoop As Integer = 0 To dtIdx.Rows.Count - 1
                    ' Formatting with "{0}" adds the benchmark code as plain text.
                    cmbBenchmark.Properties.Items.Add(String.Format("{0}", dtIdx(intLoop).qIndexBenchmark))
                Next
            ElseIf rgBMType.SelectedIndex = 1 Then
                Dim dtIdx As FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef.BoAAASpecialIndexSdfDataTable = FendarenServiceRef.FendarenServices.SDFRateRefService.GetSpecialIndexSdf()
                cmbBenchmark.Properties.Items.Clear()
                For intLoop As Integer = 0 To dtIdx.Rows.Count - 1
                    If Strings.Left(dtIdx(intLoop).qIndexType, 1) = "R" Then
                        cmbBenchmark.Properties.Items.Add(String.Format("{0}", dtIdx(intLoop).qIndexBenchmark))
                    End If
                Next
            Else
                cmbBenchmark.Properties.Items.Clear()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds grid columns from DT's schema after a search, skipping ValueDate. Dates becomes a
    ''' read-only column pinned left with the value-date caption, and every other column gets the
    ''' rate or number editor for the chosen type.
    ''' </summary>
    Private Sub PopulateDatatoGrid()
        gvIndex.Columns.Clear()
        For intLoop As Integer = 0 To DT.Columns.Count - 1
            If DT.Columns.Item(intLoop).ColumnName <> "ValueDate" Then
                Dim colIdx As New DevExpress.XtraGrid.Columns.GridColumn
                colIdx.FieldName = DT.Columns.Item(intLoop).ColumnName
                colIdx.Name = DT.Columns.Item(intLoop).ColumnName
                colIdx.Caption = DT.Columns.Item(intLoop).ColumnName
                colIdx.MinWidth = 20
                ' VisibleIndex follows the DT column position, so skipping ValueDate only leaves a
                ' gap in the numbers; for example, Dates at 0, ValueDate at 1 and a benchmark at 2
                ' still show Dates then the benchmark.
                colIdx.VisibleIndex = intLoop
                If rgBMType.SelectedIndex = 1 And DT.Columns.Item(intLoop).ColumnName <> "Dates" Then
                    colIdx.ColumnEdit = calcRate
                ElseIf rgBMType.SelectedIndex = 0 And DT.Columns.Item(intLoop).ColumnName <> "Dates" Then
                    colIdx.ColumnEdit = calcNo
                End If
                If DT.Columns.Item(intLoop).ColumnName = "Dates" Then
                    colIdx.Caption = MYLanguage.Col_ValueDate
                    colIdx.OptionsColumn.AllowEdit = False
                    colIdx.OptionsColumn.ReadOnly = True
                    colIdx.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
                End If
                gvIndex.Columns.Add(colIdx)
            End If
        Next

        gcIndex.DataSource = DT
        ' Sizes the columns to the bound data, so it must come after the DataSource assignment.
        gvIndex.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Reads the sheet named "Index" or "Rate" (by type) from a user-chosen workbook. Row 1 holds
    ''' benchmark codes from column B on, column A holds dates from row 2, and the cells hold
    ''' values. All validation errors are gathered and shown in one message, and nothing is loaded
    ''' if there are any; otherwise grid columns and DT are built from the sheet.
    ''' </summary>
    Private Sub BatchUpload()
        ' Created outside the Try so the Finally block can still close workbooks and quit Excel on
        ' every exit path.
        Dim appXL As New Excel.Application
        Try
            'Load the excel sheets, Open all the worksheet

            Dim MyFD As New OpenFileDialog
            Dim myFile As String
            Dim strSheetName As String = ""
            Dim bSheetExist As Boolean = False
            Dim strKeyValue As String = ""
            Dim strColumnKey As String = ""
            Dim Arr_Value As String()
            Dim strDesc As String
            Dim strError As String = ""

            If rgBMType.SelectedIndex = 0 Then
                strSheetName = "Index"
            Else
                strSheetName = "Rate"
            End If
            MyFD.ShowDialog()
            ' Cancelling the dialog leaves FileName empty, so nothing is opened or uploaded.
            If MyFD.FileName <> "" Then
                myFile = MyFD.FileName
                appXL.Workbooks.Open(myFile)

                ' Excel's Sheets collection is 1-based, hence the loop from 1 to Count.
                For i As Integer = 1 To appXL.Sheets.Count
                    If appXL.Sheets(i).name = strSheetName Then
                        bSheetExist = True
                    End If
                Next
                If Not bSheetExist Then
                    MessageBox.Show(MYLanguage.Str_InvalidSourceFile + vbNewLine + "Unable to locate the excel sheet '" + strSheetName + "'.", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Leaving here still runs the Finally block, which closes the workbook and
                    ' quits Excel.
                    Exit Sub
                End If

                'Get number of data to be uploaded
                Dim rowCount As Long = appXL.WorksheetFunction.CountA(appXL.Sheets(strSheetName).Range("A:A"))
                ' CountA counts non-blank cells, so these equal the last used row and column only
                ' when column A and row 1 have no gaps; for example, data in A1 to A6 with A4
                ' blank gives rowCount 5, and only rows 2 to 5 are read.
                Dim colCount As Long = appXL.WorksheetFunction.CountA(appXL.Sheets(strSheetName).Range("1:1"))
                With appXL.Sheets(strSheetName)
                    'Validate the header,benchmark
                    If colCount > 1 Then
                        For j As Long = 2 To colCount
                            ' A code counts as known only when GetDesc finds it in BoAAAIndexSdf;
                            ' a result of "0" or empty is reported against the column letter.
                            strDesc = FendarenServices.UtilityService.GetDesc("qIndexBenchmark", "BoAAAIndexSdf", "qIndexBenchmark", Trim(.Cells(1, j).Value.ToString), "")
                            If strDesc = "0" Or strDesc = "" Then
                                strError = strError + "Column " + Me.ColumnIndexToColumnLetter(j) + ": Invalid Benchmark Code - " + .Cells(1, j).Value.ToString + vbNewLine
                            Else
                                ' For the Rate type, the special-index type of the code must also
                                ' start with "R" or "A", or the column is reported as not a rate
                                ' benchmark.
                                If rgBMType.SelectedIndex = 1 And Not Strings.Left(FendarenServices.UtilityService.GetDesc("qIndexType", "BoAAASpecialIndexSdf", "qIndexBenchmark", Trim(.Cells(1, j).Value.ToString), ""), 1) = "R" And Not Strings.Left(FendarenServices.UtilityService.GetDesc("qIndexType", "BoAAASpecialIndexSdf", "qIndexBenchmark", Trim(.Cells(1, j).Value.ToString), ""), 1) = "A" Then
                                    strError = strError + "Column " + Me.ColumnIndexToColumnLetter(j) + ": " + .Cells(1, j).Value.ToString + " is not a RATE Benchmark Type" + vbNewLine
                                End If
                            End If

                        Next
                        'Get the benchmark & value date from column 1 & 2 onway
                        For introw As Long = 2 To rowCount
                            ' Column 1 must hold a date that appears only once in column A; other
                            ' columns may be blank, but non-blank cells must be numeric.
                            For intcol As Long = 1 To colCount
                                'Check the date
                                If intcol = 1 Then
                                    If Not IsDate(.cells(introw, intcol).value) Then
                                        strError += String.Format("Column {1}, Row {0}, : Invalid Date Format {2}", introw, Me.ColumnIndexToColumnLetter(intcol), vbNewLine)
                                    Else
                                        ' Verify the existence of duplicate date
                                        Dim intDateCount As Integer = appXL.WorksheetFunction.CountIf(appXL.Sheets(strSheetName).Range("A:A"), .cells(introw, intcol).value)
                                        If intDateCount > 1 Then
                                            strError += String.Format("Column {1}, Row {0}, : More than one date {2} detected {3}", introw, Me.ColumnIndexToColumnLetter(intcol), Format(.cells(introw, intcol).value, "dd-MMM-yyyy"), vbNewLine)
                                        End If
                                    End If
                                Else
                                    'Check the value
                                    If Not IsNothing(.cells(introw, intcol).value) Then
                                        If Not IsNumeric(.cells(introw, intcol).value) Then
                                            strError += String.Format("Row {0}, Column {1}: Invalid numeric value {2}", introw, Me.ColumnIndexToColumnLetter(intcol), vbNewLine)
                                        End If
                                    End If
                                End If
                            Next
                        Next
                        ' Any error stops the upload before the grid or DT is touched, so the user
                        ' must fix the workbook and upload again.
                        If strError <> "" Then
                            MessageBox.Show("Validation Error!" + vbNewLine + strError + vbNewLine + "Please correct the excel file value and re-upload again.", "Fail to Upload", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        Else
                            ' Builds one grid column per sheet column and, in step, two strings
                            ' for DT. With headers X and Y, strKeyValue becomes "Dates|X|Y" and
                            ' strColumnKey becomes "Dates,Date|X,Double|Y,Double"; the last entry
                            ' has no trailing pipe, so splitting gives exactly colCount items.
                            For intcol As Long = 1 To colCount
                                'Add column
                                Dim colIdx As New DevExpress.XtraGrid.Columns.GridColumn
                                If intcol = 1 Then
                                    colIdx.Caption = MYLanguage.Col_ValueDate
                                    colIdx.FieldName = "Dates"
                                    colIdx.Name = "Dates"
                                    colIdx.ColumnEdit = dtpValDate
                                    colIdx.MinWidth = 1000
                                    strKeyValue = "Dates" + "|"
                                    strColumnKey = "Dates,Date" + "|"
                                Else
                                    colIdx.FieldName = .cells(1, intcol).Value
                                    colIdx.Name = .cells(1, intcol).Value
                                    colIdx.Caption = .cells(1, intcol).Value
                                    If intcol = colCount Then
                                        strKeyValue = strKeyValue + .cells(1, intcol).value
                                        strColumnKey = strColumnKey + (.cells(1, intcol).value & ",Double")
                                    Else
                                        strKeyValue = strKeyValue + (.cells(1, intcol).value & "|")
                                        strColumnKey = strColumnKey + (.cells(1, intcol).value & ",Double|")
                                    End If
                                End If
                                colIdx.MinWidth = 20
                                colIdx.VisibleIndex = intcol
                                If rgBMType.SelectedIndex = 1 And intcol <> 1 Then
                                    colIdx.ColumnEdit = calcRate
                                ElseIf rgBMType.SelectedIndex = 0 And intcol <> 1 Then
                                    colIdx.ColumnEdit = calcNo
                                End If
                                gvIndex.Columns.Add(colIdx)
                            Next
                        End If
                    Else
                        ' colCount of 1 or less means row 1 has no benchmark header after column
                        ' A.
                        MessageBox.Show("No benchmark to be uploaded", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    'Start insert into table variable from column 2 and row 2 onway
                    DT.Clear()
                    ' A fresh table is used so columns from an earlier search do not stay
                    ' alongside the sheet's columns.
                    DT = New FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef.spGetPivotBenchmarkDataDataTable
                    Dim dr As DataRow
                    Call QuickDTColumn(DT, strColumnKey)
                    ' Arr_Value(intcol - 1) is the DT column name for sheet column intcol, so
                    ' index 0 maps column A to Dates.
                    Arr_Value = strKeyValue.Split("|")

                    ' Each sheet row from 2 to rowCount becomes one DT row; empty cells are stored
                    ' as DBNull.
                    For introw As Long = 2 To rowCount
                        dr = DT.NewRow()
                        For intcol As Long = 1 To colCount
                            If IsNothing(.Cells(introw, intcol).Value) Then
                                dr(Arr_Value(intcol - 1)) = DBNull.Value
                            Else
                                dr(Arr_Value(intcol - 1)) = .Cells(introw, intcol).Value
                            End If
                        Next
                        DT.Rows.Add(dr)
                    Next
                    gcIndex.DataSource = DT
                End With
            End If
            gvIndex.Focus()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
            appXL.Workbooks.Close()
            appXL.Quit()
            appXL = Nothing
        Finally
            If appXL IsNot Nothing Then
                appXL.Workbooks.Close()
                appXL.Quit()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Turns a 1-based column number into Excel letters in bijective base 26. For 28: moc = 27 Mod
    ''' 26 = 1 gives "B" and div = 27 \ 26 = 1; then moc = 0 gives "A" and div = 0, so the result is
    ''' "AB". Zero or less returns an empty string.
    ''' </summary>
    Private Function ColumnIndexToColumnLetter(ByVal colIndex As Integer) As String
        Dim div = colIndex
        Dim colLetter = String.Empty
        Dim moc As Integer

        While div > 0
            moc = (div - 1) Mod 26
            colLetter = Chr(AscW("A"c) + moc) & colLetter
            div = (div - moc) \ 26
        End While

        Return colLetter
    End Function

    ''' <summary>
    ''' Enables the filters and actions and locks mode and type. Index then keeps Save and disables
    ''' Generate, while Rate keeps Generate and disables Save.
    ''' </summary>
    Private Sub btnNormalEntry_Click(sender As Object, e As EventArgs) Handles btnNormalEntry.Click
        Try
            bBatch = False
            CtrlEnable(objList, True)
            btnBatchUpload.Enabled = False
            rgBMType.Enabled = False
            If rgBMType.SelectedIndex = 0 Then
                btnGenerate.Enabled = False
            Else
                btnSave.Enabled = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Batch mode locks the type so the sheet name and column editors stay consistent, and enables
    ''' only Reset plus Save (Index) or Generate (Rate). Search, Export and the filters stay
    ''' disabled.
    ''' </summary>
    Private Sub btnBatchUpload_Click(sender As Object, e As EventArgs) Handles btnBatchUpload.Click
        Try
            bBatch = True
            btnNormalEntry.Enabled = False
            rgBMType.Enabled = False
            btnReset.Enabled = True
            gvIndex.Columns.Clear()
            If rgBMType.SelectedIndex = 0 Then
                btnSave.Enabled = True
            Else
                btnGenerate.Enabled = True
            End If

            BatchUpload()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Try
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The type can only change before a mode is chosen, since both mode buttons disable rgBMType;
    ''' the grid is cleared because its columns and editors belong to the old type.
    ''' </summary>
    Private Sub rgBMType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgBMType.SelectedIndexChanged
        Try
            gcIndex.DataSource = Nothing
            gvIndex.Columns.Clear()
            LoadBMList()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the validation provider accepts the form. The checked list value "A, B"
    ''' becomes "A,B", then strBMList "A|B" and the column filter "[A],[B]" once the trailing comma
    ''' is removed.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            If dvpIndex.Validate Then
                DT = New RS_SDFRateRef.dsSDFRateRef.spGetPivotBenchmarkDataDataTable
                Dim strBMList, strBMColumnList As String
                Dim strColumnFilter As String = ""
                strBMColumnList = Replace(cmbBenchmark.EditValue, ", ", ",")
                strBMList = Replace(strBMColumnList, ",", "|")
                Dim arrBM = strBMColumnList.Split(",")

                For intLoop As Integer = 0 To arrBM.Length - 1
                    strColumnFilter = strColumnFilter + "[" + arrBM(intLoop) + "]" + ","
                Next

                ' Strips the trailing comma added by the loop; the length check skips a filter
                ' that holds only a comma.
                If Len(strColumnFilter) > 1 Then
                    strColumnFilter = Strings.Left(strColumnFilter, Len(strColumnFilter) - 1)
                End If

                ' The type picks the "INDEX" or "RATE" argument; the returned table replaces DT,
                ' and the grid columns are rebuilt from it.
                Select Case rgBMType.SelectedIndex
                    Case 0
                        DT = FendarenServiceRef.FendarenServices.SDFRateRefService.GetPivotIndexData(dtpStartDate.EditValue, dtpEndDate.EditValue, strBMList, strColumnFilter, "INDEX")
                        PopulateDatatoGrid()
                    Case 1
                        DT = FendarenServiceRef.FendarenServices.SDFRateRefService.GetPivotIndexData(dtpStartDate.EditValue, dtpEndDate.EditValue, strBMList, strColumnFilter, "RATE")
                        PopulateDatatoGrid()
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            DT = New FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef.spGetPivotBenchmarkDataDataTable()

            ' Uses the grid's bound table, so edits, inserted rows and rows deleted in the grid
            ' are what gets sent with "INDICES".
            DT = CType(gcIndex.DataSource, FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef.spGetPivotBenchmarkDataDataTable)
            If DT.Rows.Count > 0 Then
                FendarenServiceRef.FendarenServices.SDFRateRefService.UpdateIndicesOrRate(DT, "INDICES")
                MessageBox.Show("Index uploaded", MYLanguage.Str_UploadIndex, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' After a successful upload the form returns to mode selection.
                Initialise()
            Else
                MessageBox.Show("No Data to be uploaded!", "Upload Index", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try
            Dim sfd As New SaveFileDialog
            ' Both the filter and ExportToXls use the .xls format; an existing file is deleted
            ' first so the export writes a new file.
            sfd.Filter = "Excel file|*.xls"
            sfd.ShowDialog()
            If Not sfd.FileName = "" Then
                Dim strFile As String = sfd.FileName
                If File.Exists(strFile) Then
                    File.Delete(strFile)
                End If
                ' Exports the grid view, so it writes the columns and captions as they are shown.
                gvIndex.ExportToXls(strFile)
                MessageBox.Show(MYLanguage.Str_ExportDone, MYLanguage.Str_Export, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' In batch mode, Insert adds a row dated one day after the latest Dates value in DT; if that
    ''' latest date is the last day of a month, the new row falls on the first of the next. Delete
    ''' asks for confirmation and removes the focused row from the view. Both keys are marked
    ''' handled even when the user answers No.
    ''' </summary>
    Private Sub gvIndex_KeyUp(sender As Object, e As KeyEventArgs) Handles gvIndex.KeyUp
        Try
            If e.KeyCode = Keys.Insert And bBatch Then
                Dim intVal = DateAdd(DateInterval.Day, 1, DT.Compute("Max(Dates)", ""))
                Dim drVal As DataRow
                drVal = DT.NewRow
                drVal("Dates") = intVal
                DT.Rows.Add(drVal)
                e.Handled = True
            End If
            If e.KeyCode = Keys.Delete Then
                Dim introw As Integer = gvIndex.FocusedRowHandle()
                If MessageBox.Show("Confirm to remove data from grid?", MYLanguage.Hdr_Confirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    gvIndex.DeleteRow(introw)
                End If
                e.Handled = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click
        Try
            DT = New RS_SDFRateRef.dsSDFRateRef.spGetPivotBenchmarkDataDataTable
            DT = CType(gcIndex.DataSource, RS_SDFRateRef.dsSDFRateRef.spGetPivotBenchmarkDataDataTable)
            If DT.Rows.Count > 0 Then
                FendarenServiceRef.FendarenServices.SDFRateRefService.GenSpeicalIndexByBatch(DT)
                MessageBox.Show(MYLanguage.Str_IndicesGenerated, MYLanguage.Str_GenerateIndex, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Initialise()
            Else
                MessageBox.Show("No data to generate", MYLanguage.Str_GenerateIndex, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvIndex_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles gvIndex.ValidatingEditor
        Dim intCount As Integer = 0
        ' Rejects an edited date that equals a Dates value in another grid row. The focused row
        ' itself is left out of the comparison.
        If gvIndex.FocusedColumn.FieldName = "Dates" Then
            ' Walks row handles 0 to RowCount - 1; the comparison with e.Value is late-bound, so a
            ' date and a Date cell value compare as dates.
            For intLoop As Integer = 0 To gvIndex.RowCount - 1
                If intLoop <> gvIndex.FocusedRowHandle AndAlso gvIndex.GetRowCellValue(intLoop, "Dates") = e.Value Then
                    intCount = intCount + 1
                End If
            Next
            ' Any match marks the editor invalid and keeps the user in the cell with the error
            ' text shown.
            If intCount > 0 Then
                e.Valid = False
                e.ErrorText = "Duplicate date detected!"
            End If
        End If
    End Sub

    Private Sub gvIndex_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles gvIndex.InvalidRowException
        ' Suppresses the grid's own message when row validation fails.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
End Class
