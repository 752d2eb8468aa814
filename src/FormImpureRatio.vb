' Maintains impure ratios for pairs of fund code and security code, showing them as percentages in
' a grid while the service stores them as fractions. DTShowData is the grid's bound table. The
' constructor gives it columns before any call to LoadImpRatio fills it, and rows are added,
' edited or deleted through the service first, then the table is updated to match. The fund and
' stock combo boxes share one pair of handlers that fill their lists on demand. Batch upload reads
' an Excel sheet in two passes: it validates every row first and writes only when all rows pass.
Imports FendarenServiceRef
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid

Public Class FormImpureRatio
    ''' <summary>
    ''' Reassigned on every AddNewColumn call, so it only ever holds the column built most recently.
    ''' </summary>
    Dim C As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' Created for each batch upload and set back to Nothing by CloseExcelApp, which the catch
    ''' block relies on to tell whether Excel is still open.
    ''' </summary>
    Dim xlApp As Microsoft.Office.Interop.Excel.Application
    ''' <summary>
    ''' Raw service result, with the ratio held as a fraction in ImpureRatio.
    ''' </summary>
    Dim DTImpRatio As DataTable = New DataTable
    ''' <summary>
    ''' Grid source with the columns qStockCode, StockName, ImpRatio and qFundCode. ImpRatio is
    ''' Double, holds a percentage and is the only editable column.
    ''' </summary>
    Dim DTShowData As DataTable = New DataTable

    ''' <summary>
    ''' Replaces DTImpRatio with the service rows for the fund and copies each one into DTShowData,
    ''' scaling the ratio to a percentage, e.g. 0.025 becomes 2.5. The Setting mode passes an empty
    ''' fund code.
    ''' </summary>
    Private Sub LoadImpRatio(v_sFundCode As String)
        DTImpRatio.Clear()
        DTShowData.Clear()

        DTImpRatio = FendarenServiceRef.FendarenServices.SDFTranService.GetImpRatioByFund(v_sFundCode)
        For i = 0 To DTImpRatio.Rows.Count - 1
            Dim ldrNew As DataRow = DTShowData.NewRow

            ldrNew.Item("qFundCode") = v_sFundCode
            ldrNew.Item("qStockCode") = DTImpRatio(i).Item("qStockCode")
            ' Each row costs a separate lookup call for its stock name.
            ldrNew.Item("StockName") = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", DTImpRatio(i).Item("qStockCode"), "")
            ldrNew.Item("ImpRatio") = DTImpRatio(i).Item("ImpureRatio") * 100
            DTShowData.Rows.Add(ldrNew)
        Next
        ' Rebinding makes the grid show the refilled table.
        GridControl1.DataSource = DTShowData
    End Sub

    ''' <summary>
    ''' Adds a column to the table and configures the shared grid column C. The data type is set
    ''' after the column is added, which ADO.NET only permits while the table has no rows, so this
    ''' must run before LoadImpRatio.
    ''' </summary>
    Private Sub AddNewColumn(v_sColName As String, ByRef r_DataTable As DataTable, v_bDouble As Boolean, Optional v_bAllowEdit As Boolean = False)
        Try
            C = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn

            C.Caption = v_sColName
            C.Visible = True
            C.BestFit()
            C.FieldName = v_sColName
            C.OptionsColumn.AllowEdit = v_bAllowEdit
            r_DataTable.Columns.Add(v_sColName)

            If v_bDouble = True Then
                r_DataTable.Columns.Item(v_sColName).DataType = GetType(System.Double)
            Else
                r_DataTable.Columns.Item(v_sColName).DataType = GetType(System.String)
            End If
        Catch ex As Exception
            ' The handler's result decides whether the exception is rethrown or swallowed here.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' In FundWizard mode the form is locked to the given fund, and batch upload and the fund
    ''' column are hidden. In Setting mode it loads with an empty fund code. Any other mode shows an
    ''' empty grid.
    ''' </summary>
    Public Sub New(v_sFundCode As String, v_sFormMode As String)

        ' This call is required by the designer.
        InitializeComponent()

        Me.Text = MYLanguage.Str_ImpRatioMaint
        LblFundCode.Text = MYLanguage.Lbl_FundCode
        lblStockCode.Text = MYLanguage.Lbl_StockCode
        btnSaveToGrid.Text = MYLanguage.Btn_AddToGrid
        btnBatchUpload.Text = MYLanguage.Btn_BatchUpload
        lblDeleteInstruc.Text = MYLanguage.Str_DeleteClick

        GridColumnFundCode.Caption = MYLanguage.Col_FundCode
        GridColumnStockCode.Caption = MYLanguage.Col_StockCode
        GridColumnStockName.Caption = MYLanguage.Col_StockName
        GridColumnImpRatio.Caption = MYLanguage.Str_ImpRatio & " (%)"

        btnSaveToGrid.SuperTip = GetSuperTips(MYLanguage.Stt_ImpRatioAddGrid, MYLanguage.Stc_ImpRatioAddGrid)

        btnBatchUpload.SuperTip = GetSuperTips(MYLanguage.Stt_BatchUpload, MYLanguage.Stc_BatchUploadRatio)

        ' These must run before LoadImpRatio, because rows are filled by these column names.
        AddNewColumn("qStockCode", DTShowData, False)
        AddNewColumn("StockName", DTShowData, False)
        AddNewColumn("ImpRatio", DTShowData, True, True)
        AddNewColumn("qFundCode", DTShowData, False)

        ' Both combos share the same handlers, and LoadCMB tells them apart by control name.
        AddHandler cmbFundCode.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf comboControl_ButtonPressed)

        AddHandler cmbFundCode.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf comboControl_ProcessNewValue)

        AddHandler cmbStockCode.ButtonPressed, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf comboControl_ButtonPressed)

        AddHandler cmbStockCode.ProcessNewValue, New DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler(AddressOf comboControl_ProcessNewValue)


        If v_sFormMode = "FundWizard" Then
            cmbFundCode.SetMyValue(v_sFundCode)
            cmbFundCode.Enabled = False
            btnBatchUpload.Visible = False
            GridColumnFundCode.Visible = False
            LoadImpRatio(v_sFundCode)
        ElseIf v_sFormMode = "Setting" Then
            LoadImpRatio("")
        End If
    End Sub


    ''' <summary>
    ''' Delete removes the focused row's fund/stock pair through the service, then removes the
    ''' selected grid rows without checking the service call's outcome.
    ''' </summary>
    Private Sub GridViewImpRatio_KeyUp(sender As Object, e As KeyEventArgs) Handles GridViewImpRatio.KeyUp
        Dim sStockCode As String = ""
        Dim sFundCode As String = ""

        Select Case e.KeyCode
            Case Keys.Delete
                sStockCode = CType(GridViewImpRatio.GetRowCellValue(GridViewImpRatio.FocusedRowHandle, GridColumnStockCode), String)
                sFundCode = CType(GridViewImpRatio.GetRowCellValue(GridViewImpRatio.FocusedRowHandle, GridColumnFundCode), String)
                FendarenServices.SDFTranService.DeleteImpRatio(sFundCode, sStockCode)
                GridViewImpRatio.DeleteSelectedRows()
        End Select

    End Sub

    ''' <summary>
    ''' Adds the chosen stock with a ratio of 0 for the current fund. The row is saved through the
    ''' service first and enters the grid only if UpdImpRatio returns True.
    ''' </summary>
    Private Sub btnSaveToGrid_Click(sender As Object, e As EventArgs) Handles btnSaveToGrid.Click
        Try
            Dim ldrNew As DataRow

            If Trim(cmbStockCode.EditValue) = "" Then
                Exit Sub
            End If

            ' The duplicate check compares stock codes only, across every row in the table,
            ' whatever their fund.
            For i = 0 To DTShowData.Rows.Count - 1
                If DTShowData(i).Item("qStockCode") = cmbStockCode.EditValue Then
                    MessageBox.Show("Security Code " & cmbStockCode.EditValue & " Already Exist, please select another Code")
                    Exit Sub
                End If
            Next

            ldrNew = DTShowData.NewRow

            ldrNew("qFundCode") = cmbFundCode.EditValue
            ldrNew("qStockCode") = cmbStockCode.EditValue
            ldrNew("StockName") = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", cmbStockCode.EditValue, "")

            ' A new entry starts at 0, and the user then edits the cell, which HiddenEditor saves.
            ldrNew("ImpRatio") = 0

            If FendarenServiceRef.FendarenServices.SDFTranService.UpdImpRatio(ldrNew.Item("qFundCode"), ldrNew.Item("qStockCode"), ldrNew.Item("ImpRatio")) = True Then
                DTShowData.Rows.Add(ldrNew)
            End If


        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Only the glyph button reloads the list before opening the popup, so the list reflects
    ''' current data each time.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Glyph Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Text the user types that is not in the list is passed as the lookup key, narrowing the list
    ''' before it opens.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Chooses the lookup source from the control's name, matched without regard to case. Names
    ''' other than the two cases load nothing. The pipe-delimited strings give the fields and
    ''' captions to load.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing, Optional ByVal v_sCriteria As String = Nothing)
        Dim DT As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Dim sName As String
        Try
            DT = New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

            sName = v_ObjCmb.name

            ' Falls back to the editor properties' name when the control has none.
            If Len(sName) = 0 Then
                sName = v_ObjCmb.properties.name
            End If

            Select Case UCase(sName)
                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, v_sCriteria, "qFundCode|FundName|FundCurrency|UTFlag|qCPCode", "Fund Code|Name", Nothing, 0, 0)
                Case "CMBSTOCKCODE"
                    QuickCMBLoad("EQTSECURITYPDF", v_ObjCmb, v_sKey, v_sCriteria, "qStockCode|StockName|StockCurrency|qCountryID|Exchange", "Stock Code| Stock Name", Nothing, 0, 0)
            End Select

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the fund combo reloads the grid for that fund. An empty value keeps the current
    ''' rows.
    ''' </summary>
    Private Sub cmbFundCode_Leave(sender As Object, e As EventArgs) Handles cmbFundCode.Leave
        Try
            If cmbFundCode.EditValue <> "" Then
                LoadImpRatio(cmbFundCode.EditValue)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Marks the cell being edited in yellow. HiddenEditor resets this only when the save succeeds.
    ''' </summary>
    Private Sub GridViewImpRatio_ShowingEditor(sender As Object, e As ComponentModel.CancelEventArgs) Handles GridViewImpRatio.ShowingEditor
        GridViewImpRatio.Appearance.FocusedCell.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Reads fund code, stock code and percentage from columns A, B and C, starting at row 2. If
    ''' any row fails validation, nothing is written and the errors are listed in a message box
    ''' instead.
    ''' </summary>
    Private Sub btnBatchUpload_Click(sender As Object, e As EventArgs) Handles btnBatchUpload.Click
        Dim iRow As Integer
        Dim bAllAccept As Boolean = True

        Try

            ' The grid table is emptied before the file dialog opens, so cancelling leaves the
            ' grid blank.
            With CType(GridControl1.DataSource, DataTable)
                .Clear()
            End With

            Dim ofd As New OpenFileDialog
            ofd.ShowDialog()
            ' Cancelling the dialog leaves FileName empty, so the method exits before Excel is
            ' started.
            If ofd.FileName = "" Then
                Exit Sub
            End If

            Dim WorkBookName As String = ofd.FileName

            xlApp = New Microsoft.Office.Interop.Excel.Application

            Dim strFundCode As String = ""
            Dim strStockCode As String = ""
            Dim strInvalidRatio As String = ""

            xlApp.Workbooks.Open(WorkBookName)

            iRow = 2
            ' Row 1 is a header. Scanning stops at the first empty cell in column A or after row
            ' 5000.
            While iRow <= 5000
                If xlApp.Range("A" & iRow).Value = Nothing Then
                    Exit While
                Else
                    ' A lookup result of "0" counts as not found, and failing codes are joined
                    ' with commas for the error message.
                    If FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", xlApp.Range("A" & iRow).Value.ToString, "") = "0" Then
                        If strFundCode = "" Then
                            strFundCode = xlApp.Range("A" & iRow).Value.ToString
                        Else
                            strFundCode = strFundCode & ", " & xlApp.Range("A" & iRow).Value.ToString
                        End If

                        bAllAccept = False

                    End If
                    ' Convert.ToString is used because an empty B cell would otherwise throw on
                    ' ToString.
                    If FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", Convert.ToString(xlApp.Range("B" & iRow).Value), "") = "0" Then
                        If strStockCode = "" Then
                            strStockCode = Convert.ToString(xlApp.Range("B" & iRow).Value)
                        Else
                            strStockCode = strStockCode & ", " & Convert.ToString(xlApp.Range("B" & iRow).Value)
                        End If

                        bAllAccept = False

                    End If

                    ' Each failure overwrites the message, so the dialog names only the last
                    ' non-numeric row.
                    If IsNumeric(xlApp.Range("C" & iRow).Value) = False Then
                        strInvalidRatio = "Row " & iRow & " does not contain numeric value"
                        bAllAccept = False
                    End If


                End If
                iRow = iRow + 1
            End While

            If bAllAccept = True Then

                Dim DRTemp As DataRow


                DTShowData.Clear()

                ' The second pass walks the same rows as the validation pass and saves each one.
                iRow = 2
                While iRow <= 5000
                    If xlApp.Range("A" & iRow).Value = Nothing Then
                        Exit While
                    Else
                        ' The sheet holds percentages, so 2.5 in column C is stored as 0.025. VB
                        ' converts the text to a number for the division.
                        If FendarenServiceRef.FendarenServices.SDFTranService.UpdImpRatio(xlApp.Range("A" & iRow).Value.ToString, xlApp.Range("B" & iRow).Value.ToString, CType(xlApp.Range("C" & iRow).Value.ToString / 100, Double)) = True Then

                            DTImpRatio.Clear()
                            ' Re-reads the saved pair so the grid shows what the service stored.
                            ' Only the first returned row is used.
                            DTImpRatio = FendarenServices.SDFTranService.GetImpRatioByFundStock(xlApp.Range("A" & iRow).Value.ToString, xlApp.Range("B" & iRow).Value.ToString)

                            DRTemp = DTShowData.NewRow
                            DRTemp.Item("qFundCode") = DTImpRatio(0).Item("qFundCode")
                            DRTemp.Item("qStockCode") = DTImpRatio(0).Item("qStockCode")
                            DRTemp.Item("StockName") = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", DTImpRatio(0).Item("qStockCode"), "")
                            ' Converts back to a percentage for display.
                            DRTemp.Item("ImpRatio") = DTImpRatio(0).Item("ImpureRatio") * 100
                            DTShowData.Rows.Add(DRTemp)
                        End If

                    End If
                    iRow = iRow + 1
                End While

                GridControl1.DataSource = DTShowData
                btnBatchUpload.Enabled = True
                ' Excel is closed and released before the message box appears, so it does not stay
                ' open behind the dialog.
                xlApp.Workbooks.Close()
                xlApp.Quit()
                CloseExcelApp()
                CType(GridControl1.FocusedView, GridView).BestFitColumns()
                MessageBox.Show(MYLanguage.Str_UploadProcessCompleted, MYLanguage.Str_Upload, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' A dash stands in for each category that had no errors.
                If strFundCode = "" Then
                    strFundCode = "-"
                End If

                If strStockCode = "" Then
                    strStockCode = "-"
                End If

                If strInvalidRatio = "" Then
                    strInvalidRatio = "-"
                End If

                MessageBox.Show("Invalid Fund Code: " & System.Environment.NewLine & strFundCode & System.Environment.NewLine & System.Environment.NewLine _
                                & "Invalid Stock Code: " & System.Environment.NewLine & strStockCode & System.Environment.NewLine & System.Environment.NewLine _
                                & "Invalid Ratio: " & System.Environment.NewLine & strInvalidRatio, _
                            "Invalid Code in Upload File", MessageBoxButtons.OK, MessageBoxIcon.Error)
                xlApp.Workbooks.Close()
                xlApp.Quit()
                CloseExcelApp()
                CType(GridControl1.FocusedView, GridView).BestFitColumns()
            End If
        Catch ex As Exception
            ' Shuts Excel down only if it was started before the failure.
            If xlApp IsNot Nothing Then
                xlApp.Workbooks.Close()
                xlApp.Quit()
                CloseExcelApp()
            End If
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Must run after Quit. The forced collection and wait for finalizers release COM wrappers left
    ''' by Range calls before xlApp's own references are released.
    ''' </summary>
    Private Sub CloseExcelApp()

        GC.Collect()
        GC.WaitForPendingFinalizers()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
        System.Runtime.InteropServices.Marshal.FinalReleaseComObject(xlApp)
        xlApp = Nothing
    End Sub

    ''' <summary>
    ''' Saves the focused row when editing ends, converting the percentage back to a fraction, e.g.
    ''' 3 becomes 0.03. The yellow highlight is cleared only when the service reports success.
    ''' </summary>
    Private Sub GridViewImpRatio_HiddenEditor(sender As Object, e As EventArgs) Handles GridViewImpRatio.HiddenEditor
        If FendarenServiceRef.FendarenServices.SDFTranService.UpdImpRatio(GridViewImpRatio.GetRowCellValue(GridViewImpRatio.FocusedRowHandle, GridColumnFundCode), _
                                                                    GridViewImpRatio.GetRowCellValue(GridViewImpRatio.FocusedRowHandle, GridColumnStockCode),
                                                                    GridViewImpRatio.GetRowCellValue(GridViewImpRatio.FocusedRowHandle, GridColumnImpRatio) / 100) = True Then
            GridViewImpRatio.Appearance.FocusedCell.Reset()
        End If
    End Sub
End Class
