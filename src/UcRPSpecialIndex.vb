' Shows the special benchmark definitions in a grid, lets the user add, edit, save and delete
' them, and starts index generation for a date range. LoadSpecialIndexRate fetches the table from
' SDFRateRefService, adds a client-side SelectIndex column and binds the table to gcSpecialIndex.
' The DT field holds that bound table, and each save reads it back from the grid's DataSource
' before sending it to UpdateSpecialIndexSdf. Initialize runs on Load and again after refresh,
' save and delete; it resets the dates, the lookups, the grid and the remarks list of last upload
' dates. The two lookup editors share one pair of handlers, which dispatch on the control's name.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports DevExpress.XtraGrid.Views.Base


Public Class UcRPSpecialIndex


    ''' <summary>
    ''' Holds the table bound to gcSpecialIndex. It is replaced on every load and reassigned from
    ''' the grid before every save, so chkSelectAll_CheckedChanged writes straight into the bound
    ''' rows.
    ''' </summary>
    Dim DT As RS_SDFRateRef.dsSDFRateRef.BoAAASpecialIndexSdfDataTable = New RS_SDFRateRef.dsSDFRateRef.BoAAASpecialIndexSdfDataTable
    Dim DTIndex As RS_SDFRateRef.dsSDFRateRef.BoAAAIndexTrnDataTable = New RS_SDFRateRef.dsSDFRateRef.BoAAAIndexTrnDataTable
    Dim DTRate As RS_SDFRateRef.dsSDFRateRef.BoAAASpIndexIntRateTrnDataTable = New RS_SDFRateRef.dsSDFRateRef.BoAAASpIndexIntRateTrnDataTable
    Dim DTReturn As DataTable = New DataTable
    ''' <summary>
    ''' Evaluated once when the control is constructed, so every later reset and new row uses this
    ''' same business date for the control's lifetime.
    ''' </summary>
    Dim dtBizDate As Date = UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Captured at construction and stamped into the KeyInBy cell of each new row.
    ''' </summary>
    Dim C_User As String = SecurityManager.CurrentUser.U_ID
    Dim cmbIndex As Object
    Sub New()
        ' This call is required by Visual Studio Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' Both lookup editors share these handlers, which tell the editors apart by the sender's
        ' name rather than by reference.
        AddHandler Me.CmbBenchmark.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler Me.CmbBenchmark.ProcessNewValue, AddressOf CMBControl_ProcessNewValue

        AddHandler Me.CmbIndexType.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler Me.CmbIndexType.ProcessNewValue, AddressOf CMBControl_ProcessNewValue

        loadNewDataTable()
    End Sub

    ' This function does UI Text
    Private Sub ApplyUIText()
        lblGenEndDate.Text = MYLanguage.Lbl_EndDate
        LabelControl2.Text = MYLanguage.Str_IndexAreGeneratedBlaBlaBla

        lblGenStartDate.Text = MYLanguage.Lbl_StartDate
        chkSelectAll.Text = MYLanguage.Str_SelectAll

        btnGenSpIndex.Text = MYLanguage.Btn_Generate
        btnSaveSpIndex.Text = MYLanguage.Btn_Save
        btnNewSpIndex.Text = MYLanguage.Btn_New
        btnCancel.Text = MYLanguage.Btn_Refresh
        btnAdHoc.Text = MYLanguage.Hdr_AdHoc
        btnIndexBasket.Text = MYLanguage.Btn_IndexBenchmark



        gcGenSpIndex.Text = MYLanguage.Hdr_GenerateIndex
        grpSpecialIndex.Text = MYLanguage.Hdr_SpecialBenchmark
        grpStatusMsg.Text = MYLanguage.Hdr_Status
        grpRemarks.Text = MYLanguage.Stt_Remarks

        chkSelectIndex.Caption = MYLanguage.Col_Select
        gccIndex.Caption = MYLanguage.Col_Benchmark
        gccIndexType.Caption = MYLanguage.Col_IndexType
        gccInceptionDate.Caption = MYLanguage.Col_InceptionDate
        gccFinYearEnd.Caption = MYLanguage.Col_FinYearEnd
        gccBenchmarkPlus.Caption = MYLanguage.Col_BenchmarkPlus
        gccSubIndexA.Caption = MYLanguage.Col_SubIndexA
        gccRateA.Caption = MYLanguage.Col_RateWeightA
        gccSubIndexB.Caption = MYLanguage.Col_SubIndexB
        gccRateB.Caption = MYLanguage.Col_RateWeightB
        gccSubIndexC.Caption = MYLanguage.Col_SubIndexC
        gccRateC.Caption = MYLanguage.Col_RateWeightC
        gccRoundDec.Caption = MYLanguage.Stt_RoundingDecimals

        ' Each SuperTip is built by GetSuperTips from a title and contents pair.
        dtpGenStartDate.SuperTip = GetSuperTips(MYLanguage.Stt_StartDate, MYLanguage.Stc_StartDate)
        dtpGenEndDate.SuperTip = GetSuperTips(MYLanguage.Stt_EndDate, MYLanguage.Stc_EndDate)
        btnGenSpIndex.SuperTip = GetSuperTips(MYLanguage.Stt_Generate, MYLanguage.Stc_GenerateIndex)
        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_CancelSpecialIndex)
        btnNewSpIndex.SuperTip = GetSuperTips(MYLanguage.Stt_New, MYLanguage.Stc_NewSpecialIndex)
        btnSaveSpIndex.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveSpecialBenchmark)
        btnAdHoc.SuperTip = GetSuperTips(MYLanguage.Hdr_AdHoc, MYLanguage.Hdr_AdHocBenchmarkProcess)
        btnIndexBasket.SuperTip = GetSuperTips(MYLanguage.Stt_BenchmarkBasket, MYLanguage.Stc_BenchmarkBasket)

    End Sub
    ''' <summary>
    ''' Resets the screen to a fresh state. Clearing the DataSource before LoadSpecialIndexRate
    ''' drops the old binding, so the newly fetched table with its new SelectIndex column is the one
    ''' bound.
    ''' </summary>
    Private Sub Initialize()
        Try
            gvSpIndex.BestFitColumns()
            gvSpIndex.ClearSorting()
            gcSpecialIndex.DataSource = Nothing

            ' Both dates reset to the business date, giving a one-day generation range by default.
            dtpGenStartDate.DateTime = dtBizDate
            dtpGenEndDate.DateTime = dtBizDate

            LoadCMB(CmbIndexType)

            LoadCMB(CmbBenchmark)

            LoadSpecialIndexRate()

            ' Rebuilds lstRemarks with one line per benchmark.
            GetLastUploadDate()
            ' Rows already start unselected from LoadSpecialIndexRate. This line unticks the
            ' header box so it matches them.
            chkSelectAll.EditValue = False
            lstMsg.Items.Clear()


        Catch ex As Exception
            ' HandleException applies the named policy and returns True when that policy requires
            ' the exception to be rethrown. Every handler in this control uses the same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Raised when the user types text that is not in the list. Non-empty text is handed to
    ''' LoadCmbCtrl and the dropdown is reopened. The sender is used late-bound, so text and
    ''' showpopup are resolved at run time.
    ''' </summary>
    Private Sub CMBControl_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.text <> Nothing Then

                LoadCmbCtrl(sender, sender.text)

                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Cells of the three rate-weight fields get a light-yellow background. All other cells keep
    ''' their default appearance.
    ''' </summary>
    Private Sub gvSpIndex_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvSpIndex.RowCellStyle
        If e.Column.FieldName = "RateA" Then
            e.Appearance.BackColor = System.Drawing.Color.LightYellow
        End If

        If e.Column.FieldName = "RateB" Then
            e.Appearance.BackColor = System.Drawing.Color.LightYellow
        End If

        If e.Column.FieldName = "RateC" Then
            e.Appearance.BackColor = System.Drawing.Color.LightYellow
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the editor's Name. A name not matched by a Case falls through with no action.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Try

            Select Case v_ObjCtrl.Name

                Case "cmbIndex"

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Clears any sorting, then hands off to AddNewSpIndexRow, which may refuse to add a row.
    ''' </summary>
    Private Sub btnNewSpIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewSpIndex.Click

        Try
            gvSpIndex.ClearSorting()

            AddNewSpIndexRow(gvSpIndex)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' A new row is added only when every existing row has both a benchmark and an index type. The
    ''' first failing row is reported with a 1-based number: an empty benchmark in the third row
    ''' shows the invalid-benchmark message followed by "3", and the method stops without adding.
    ''' </summary>
    Private Sub AddNewSpIndexRow(ByVal v_gvSpIndex As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            For iCnt As Integer = 0 To gvSpIndex.RowCount - 1
                If gvSpIndex.GetRowCellValue(iCnt, gccIndex) = "" Then
                    MessageBox.Show(MYLanguage.Str_InvalidBenchmark & (iCnt + 1).ToString, MYLanguage.Str_ValidationError,
                       MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub

                End If
                If gvSpIndex.GetRowCellValue(iCnt, gccIndexType) = "" Then
                    MessageBox.Show(MYLanguage.Str_InvalidIndexType & (iCnt + 1).ToString, MYLanguage.Str_ValidationError,
                       MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Next
            ' AddNewRow leaves the new row focused. NewRowDefaultValue relies on that, because it
            ' writes through SetFocusedRowCellValue.
            v_gvSpIndex.AddNewRow()
            NewRowDefaultValue()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadcmbIndex(ByVal v_sIndex As String, ByVal v_sTop As String)

    End Sub

    ''' <summary>
    ''' When the index type of the focused row changes to a value starting with "R", the row is
    ''' reduced to a single component. Sub-index A becomes the row's own benchmark, B and C are
    ''' blanked and their weights set to 0, and weight A is left as it was. Other types leave the
    ''' sub-indices untouched.
    ''' </summary>
    Private Sub gvSpIndex_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvSpIndex.CellValueChanged
        If e.Column.FieldName = "qIndexType" Then
            Dim sbenchmark As String = gvSpIndex.GetFocusedRowCellValue(gccIndex)
            If Strings.Left(gvSpIndex.GetFocusedRowCellValue(gccIndexType), 1) = "R" Then
                With gvSpIndex
                    .SetFocusedRowCellValue(gccSubIndexA, sbenchmark)
                    .SetFocusedRowCellValue(gccSubIndexB, "")
                    .SetFocusedRowCellValue(gccSubIndexC, "")
                    .SetFocusedRowCellValue(gccRateB, 0)
                    .SetFocusedRowCellValue(gccRateC, 0)
                End With
            End If
        End If
    End Sub

    Private Sub UcRPSpecialIndex_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Initialize()

    End Sub

    ''' <summary>
    ''' On Delete, the whole bound table is first sent to UpdateSpecialIndexSdf, so pending edits
    ''' are saved even if the user then declines the confirmation. DeleteSpIndex then acts on the
    ''' benchmark of the focused row.
    ''' </summary>
    Private Sub gvSpIndex_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gvSpIndex.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim v_sIndex As String = Me.gvSpIndex.GetFocusedRowCellValue(gccIndex)
            DT = gcSpecialIndex.DataSource
            SDFRateRefService.UpdateSpecialIndexSdf(DT)
            DeleteSpIndex(v_sIndex)
        End If
    End Sub

    Private Sub btnSaveSpIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSpIndex.Click
        Try

            ' With YesNoCancel, only Yes saves. No and Cancel both leave the grid as it is. After
            ' a save, Initialize reloads the data from the service.
            If MessageBox.Show(MYLanguage.Str_ConfirmSaving, MYLanguage.Str_ActionConfirmation, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                SaveSpIndex(True)
                Initialize()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Initialize()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnGenSpIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenSpIndex.Click
        Try
            ' Saves silently first, so the generation service sees the definitions as they
            ' currently stand in the grid.
            SaveSpIndex(False)
            lstMsg.Items.Clear()
            lstRemarks.Items.Clear()
            lstRemarks.Items.Add(MYLanguage.Str_LastUploadedDatesForEachBenchmarks)
            Dim DTTemp As DataTable = New DataTable

            ' This is the bound table itself, so setting RowFilter and Sort on its DefaultView
            ' also affects that view.
            DTTemp = gcSpecialIndex.DataSource
            DTTemp.DefaultView.RowFilter = "SelectIndex = True"
            DTTemp.DefaultView.Sort = "qIndexType"

            ' ToTable copies only the selected rows, ordered by qIndexType. If no row is selected,
            ' an empty table is passed. The date editors' values go through as start and end.
            ProcessingService.GenerateSpecialIndex(DTTemp.DefaultView.ToTable, dtpGenStartDate.EditValue, dtpGenEndDate.EditValue, "")

            ' Rebinding after generation loads a fresh table, so every SelectIndex tick is
            ' cleared. lstRemarks keeps only its header line, because GetLastUploadDate is not
            ' called here.
            gcSpecialIndex.DataSource = Nothing
            LoadSpecialIndexRate()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Each view row handle is mapped to its data-source index, so the right DT row is ticked even
    ''' when the grid is sorted. Only rows visible in the view are changed. CBool maps Unchecked (0)
    ''' to False, and both Checked (1) and Indeterminate (2) to True.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Try
            Dim IRowIndex As Integer

            For iCnt As Integer = 0 To gvSpIndex.RowCount - 1

                IRowIndex = gvSpIndex.ViewRowHandleToDataSourceIndex(iCnt)

                DT(IRowIndex)("SelectIndex") = CBool(chkSelectAll.CheckState)
            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnUploadIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub dtpGenStartDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpGenStartDate.LostFocus

    End Sub

    Private Sub dtpStartDate_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LoadSpecialIndexRate()

        Try

            ' DT is a fresh table from the service on each call, so adding SelectIndex below does
            ' not collide with an existing column.
            DT = SDFRateRefService.GetSpecialIndexSdf()
            Dim column As DataColumn = New DataColumn("SelectIndex", GetType(System.Boolean))
            DT.Columns.Add(column)

            ' Every row starts unselected, so generation acts only on rows the user ticks.
            For iCount As Integer = 0 To DT.Rows.Count - 1

                DT(iCount)("SelectIndex") = False
            Next

            gcSpecialIndex.DataSource = DT

            ' Sorts the view by index type, ascending.
            gccIndexType.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

            gvSpIndex.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fills the focused row with defaults. The benchmark and index type are left empty, so
    ''' AddNewSpIndexRow blocks another new row until both are filled. The inception and key-in
    ''' dates come from dtBizDate, the weights are 0, the rounding is 2 decimals, and the key-in
    ''' user is C_User.
    ''' </summary>
    Public Sub NewRowDefaultValue()
        Try


            With gvSpIndex
                .SetFocusedRowCellValue(gccIndex, "")
                .SetFocusedRowCellValue(gccIndexType, "")

                .SetFocusedRowCellValue(gccInceptionDate, dtBizDate)
                ' The financial year end is given as a string literal and left to the grid and
                ' column type to convert.
                .SetFocusedRowCellValue(gccFinYearEnd, "1-JAN-3000")
                .SetFocusedRowCellValue(gccBenchmarkPlus, 0)

                .SetFocusedRowCellValue(gccSubIndexA, "")
                .SetFocusedRowCellValue(gccSubIndexB, "")
                .SetFocusedRowCellValue(gccSubIndexC, "")
                .SetFocusedRowCellValue(gccRateA, 0)
                .SetFocusedRowCellValue(gccRateB, 0)
                .SetFocusedRowCellValue(gccRateC, 0)

                .SetFocusedRowCellValue(gccKeyInBy, C_User)
                .SetFocusedRowCellValue(gccKeyInDate, dtBizDate)
                .SetFocusedRowCellValue(gccRoundDec, 2)
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Only Yes deletes. Initialize then reloads everything from the service, discarding any
    ''' unsaved grid edits.
    ''' </summary>
    Private Sub DeleteSpIndex(ByVal v_sIndex As String)
        Try
            If MessageBox.Show(MYLanguage.Str_ConfirmToDeleteTheIndex & v_sIndex & "?", _
            MYLanguage.Str_DeleteSpecialBenchmark, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                SDFRateRefService.DeleteSpIndex(v_sIndex)
                Initialize()

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Re-reads the bound table, so edits and added rows reach UpdateSpecialIndexSdf. bMsgBox is
    ''' False on the generation path, which keeps the save silent.
    ''' </summary>
    Private Sub SaveSpIndex(ByVal bMsgBox As Boolean)
        Try

            DT = gcSpecialIndex.DataSource
            SDFRateRefService.UpdateSpecialIndexSdf(DT)

            If bMsgBox Then MessageBox.Show(MYLanguage.Str_SavingSuccessful, MYLanguage.Str_Saving, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Clears lstRemarks and writes a header line, then adds one line per returned row as
    ''' "benchmark - date". The date is formatted with the current culture's short date pattern.
    ''' </summary>
    Public Sub GetLastUploadDate()
        Try
            Dim DTTemp As DateTime
            Dim DTReturn As RS_SDFRateRef.dsSDFRateRef.pBoAAAIndexTrnGetLastUploadDateDataTable = New RS_SDFRateRef.dsSDFRateRef.pBoAAAIndexTrnGetLastUploadDateDataTable

            lstRemarks.Items.Clear()
            lstRemarks.Items.Add(MYLanguage.Str_LastUploadedDatesForEachBenchmarks)

            ' The fixed date literal is converted with CDate, using the current culture, and
            ' passed as the service argument.
            DTReturn = SDFRateRefService.GetLastUploadIndexDate(CDate("01-JAN-3000"))

            For iCnt As Integer = 0 To DTReturn.Rows.Count - 1

                DTTemp = DTReturn(iCnt).ValueDate

                lstRemarks.Items.Add(String.Format("{0} - {1}", DTReturn(iCnt).qIndexBenchmark, DTTemp.ToShortDateString))

            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub rgIndexType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnRegenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AddNewDate()

    End Sub

    Private Sub LoadIndexIndices()

    End Sub

    Private Sub loadNewDataTable()


    End Sub

    Public Sub NewRowCshRtnDefault()

    End Sub

    Private Sub UploadIndex()

    End Sub

    Private Sub GenCashRtnIndex()

    End Sub

    ''' <summary>
    ''' The Combo and Default buttons both reload the list, then open the popup. Plus acts only for
    ''' a control named "cmbIndex". Delete clears the value to an empty string.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()

            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                If sender.name = "cmbIndex" Then
                    AutoWizard.ShowNewRecord("IBoAAAIndexSdf")
                End If
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.editvalue = ""

            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Default Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The name is upper-cased before matching, so "CmbBenchmark" matches "CMBBENCHMARK". A control
    ''' with any other name is left unchanged. v_sKey is passed through to QuickCMBLoad together
    ''' with a lookup code chosen per editor.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)

        Select Case UCase(v_ObjCmb.Name)
            Case "CMBBENCHMARK"
                Call QuickCMBLoad("INDEXSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            Case "CMBINDEXTYPE"
                Call QuickCMBLoad("INDEXTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            Case "CMBINDEX"
                LoadcmbIndex("%%", "")
        End Select
    End Sub

    Private Function ValidateBeforeSave() As Boolean
        Dim bValid As Boolean = False

        bValid = True

        Return bValid
    End Function

    ''' <summary>
    ''' The remarks list is rebuilt after the modal dialog closes, so it shows the last upload dates
    ''' as they stand at that moment.
    ''' </summary>
    Private Sub btnAdHoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdHoc.Click
        Dim ff As FormAdHocBenchmarkProcess = New FormAdHocBenchmarkProcess
        ff.ShowDialog()
        GetLastUploadDate()
    End Sub

    ''' <summary>
    ''' Opens the basket definition dialog modally. Nothing on this screen is refreshed when it
    ''' closes.
    ''' </summary>
    Private Sub btnIndexBasket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndexBasket.Click
        Dim bff As FormIndexBasketDef = New FormIndexBasketDef
        bff.ShowDialog()
    End Sub
End Class
