' Form for viewing and editing one fund's currency hedge ratios in a grid. A fund is chosen from a
' lookup combo, and Search loads that fund's rows into DTHedgeRatio, which is bound to
' gcHedgeRatio. The user edits ratios, adds rows with the Insert key and deletes rows with a grid
' button; Save writes the whole table back through the service. Ratios are stored as fractions but
' shown as percentages, so they are multiplied by 100 on load and divided by 100 before the
' update. Save is enabled only by a search; changing or re-opening the fund lookup disables it
' again.
Imports FendarenServiceRef
Imports FendarenControls
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns

Public Class FormFWDCurHedgeRatio

    Private sPdtType As String
    Private dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Shared working table: replaced on each search, re-read from the grid's DataSource when
    ''' adding a row, and sent whole to the update service, so its row states (added, modified,
    ''' deleted) carry every change.
    ''' </summary>
    Dim DTHedgeRatio As RS_SDFDer.dsSDFDer.aaDerCurHedgeRatioSdfDataTable = New RS_SDFDer.dsSDFDer.aaDerCurHedgeRatioSdfDataTable
    Dim DTgrid As New DataTable
    Dim DTNewHedgeRatio As New RS_SDFDer.dsSDFDer.aaDerCurHedgeRatioSdfDataTable

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ApplyUIText()

        AddHandler CmbFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        ' Typed text in the fund combo reloads the lookup filtered by that text.
        AddHandler CmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        ' Add any initialization after the InitializeComponent() call.
        LoadCMB(cmbHedgeCurrency)
    End Sub

    ''' <summary>
    ''' Captions and super tips come from the MYLanguage resource where one exists; the rest are
    ''' fixed English text.
    ''' </summary>
    Private Sub ApplyUIText()
        lbFundCode.Text = MYLanguage.Lbl_FundCode
        BtnSearch.Text = MYLanguage.Btn_Search
        BtnSave.Text = MYLanguage.Btn_Save
        grpFilter.Text = "Currency Hedge Ratio Details"
        LbSubTitle.Text = "Currency Hedge Ratio"
        LbTitle.Text = "Radar Derivative"
        Me.Text = "Currency Hedge Ratio"

        qFundCode.Caption = MYLanguage.Col_FundCode
        HedgeCurrency.Caption = MYLanguage.Col_HedgeCurrency
        MinHedgeRatio.Caption = "Min. Hedge Ratio (%)"
        MaxHedgeRatio.Caption = "Max. Hedge Ratio (%)"

        CmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        BtnSearch.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub


#Region "Lookup ComboBox Control"
    ''' <summary>
    ''' Pressing the ellipsis reloads the full lookup and opens it. Save is disabled because a new
    ''' fund may be chosen, and the loaded table must not be saved against it without a fresh
    ''' search.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs) Handles CmbFundCode.ButtonPressed, cmbHedgeCurrency.ButtonPressed
        ' The exception policy decides the outcome; the exception is rethrown only when
        ' HandleException returns True. The same pattern is used in every handler.
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
                BtnSave.Enabled = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' When the editor holds text, it is passed as the filter key, so the popup shows only matching
    ''' lookup entries.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Any change of fund invalidates the loaded grid until Search runs again.
    ''' </summary>
    Private Sub comboControl_EditValueChanged(sender As Object, e As EventArgs) Handles CmbFundCode.EditValueChanged
        Try
            BtnSave.Enabled = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Control names are compared in upper case, so the match ignores case; a control whose name
    ''' matches neither case is left untouched.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBHEDGECURRENCY"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Shortcut Key:[Insert New Blank Row] , [Enter] "

    ''' <summary>
    ''' Insert appends a new row, which needs the grid already bound to a searched table.
    ''' </summary>
    Private Sub gcHedgeRatioView_Keyup(sender As Object, e As KeyEventArgs) Handles gcHedgeRatioView.KeyUp
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Insert Then
                AddNewGridRow()
                e.Handled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Search and Display Data into gcHedgeRatio Grid"

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ' Validation checks that a fund is selected before anything is loaded.
            If dvpFundSearch.Validate() = True Then
                ' A search replaces DTHedgeRatio with fresh data, so any unsaved edits in a filled
                ' grid are lost; the user must confirm first.
                If (gcHedgeRatioView.RowCount <> 0) Then
                    If MessageBox.Show(MYLanguage.Str_RefreshGridConfirmation, MYLanguage.Str_RefreshConfirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        SearchandDisplay()
                    Else
                        Exit Sub
                    End If
                Else
                    SearchandDisplay()
                End If
            Else
                MessageBox.Show(MYLanguage.Str_SelectFund, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "GridControl Validation Row"

    ''' <summary>
    ''' Negative values are rejected in either ratio column, and a valid entry clears the column
    ''' errors. Checking that min does not exceed max is left to Save, because this handler sees
    ''' only one cell at a time.
    ''' </summary>
    Private Sub gcHedgeRatioView_ValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs) Handles gcHedgeRatioView.ValidatingEditor
        Dim view As ColumnView = CType(sender, ColumnView)
        Dim EdtMinHedgeRatio As GridColumn = view.Columns("MinHedgeRatio")
        Dim EdtMaxHedgeRatio As GridColumn = view.Columns("MaxHedgeRatio")
        Try
            If view.FocusedColumn Is EdtMinHedgeRatio Then
                If e.Value < 0 Then
                    e.Valid = False
                    view.SetColumnError(EdtMinHedgeRatio, "Hedge Ratio cannot be less than zero")
                Else
                    view.ClearColumnErrors()
                End If
            End If
            If view.FocusedColumn Is EdtMaxHedgeRatio Then
                If e.Value < 0 Then
                    e.Valid = False
                    view.SetColumnError(EdtMaxHedgeRatio, "Hedge Ratio cannot be less than zero")
                Else
                    view.ClearColumnErrors()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Save Changes into Database"

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Moving focus off the grid closes any open cell editor, so its value is posted to
            ' DTHedgeRatio before the checks read it.
            PictureBox1.Focus()

            If MessageBox.Show(MYLanguage.Str_ConfirmToSave, MYLanguage.Btn_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The first pass checks every live row before any value is changed, so an abort
                ' leaves the percentages intact. For example, a row with min 60 and max 40 stops
                ' the save.
                For i As Integer = 0 To DTHedgeRatio.Rows.Count - 1
                    ' Deleted rows are skipped because their current values cannot be read; they
                    ' still go to the update as deletions.
                    If DTHedgeRatio(i).RowState <> DataRowState.Deleted Then
                        If DTHedgeRatio(i).MinHedgeRatio > DTHedgeRatio(i).MaxHedgeRatio Then
                            MessageBox.Show("Min. Hedge Ratio cannot be more than Max. Hedge Ratio. Please check the ratios.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    End If
                Next
                ' Percentages are converted back to stored fractions (75 becomes 0.75), the
                ' reverse of the ×100 in SearchandDisplay.
                For i As Integer = 0 To DTHedgeRatio.Rows.Count - 1
                    If DTHedgeRatio(i).RowState <> DataRowState.Deleted Then
                        DTHedgeRatio(i).MinHedgeRatio = DTHedgeRatio(i).MinHedgeRatio / 100
                        DTHedgeRatio(i).MaxHedgeRatio = DTHedgeRatio(i).MaxHedgeRatio / 100
                    End If

                Next
                ' The grid is unbound so the fractional values are not shown in place of the
                ' percentages.
                gcHedgeRatio.DataSource = Nothing
                FendarenServices.SDFDerService.UpdateaaDerCurHedgeRatioSdf(DTHedgeRatio)
                MessageBox.Show(MYLanguage.Str_ScriptListSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                gcHedgeRatio.DataSource = Nothing
                ' Clearing the fund raises EditValueChanged, which disables Save until the next
                ' search.
                CmbFundCode.EditValue = Nothing
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


#End Region

#Region "Grid Add New Blank Row"
    ''' <summary>
    ''' Builds a SQL IN list of currencies already in the table, then adds a row for the fund with
    ''' the first currency not in that list. Deleted rows contribute their original currency, so a
    ''' currency removed but not yet saved is not offered again.
    ''' </summary>
    Private Sub AddNewGridRow()
        DTHedgeRatio = gcHedgeRatio.DataSource
        PictureBox1.Focus()
        Dim Missingcurr As String = ""
        If DTHedgeRatio.Rows.Count > 0 Then
            Missingcurr = "("
            For i As Integer = 0 To DTHedgeRatio.Rows.Count - 1
                ' Quotes inside a code are doubled for the SQL literal. For example, rows USD and
                ' EUR build "('USD','EUR',", and the trailing comma is replaced on the next step
                ' to give "('USD','EUR')".
                Missingcurr = Missingcurr & "'" & Replace(If(DTHedgeRatio(i).RowState = DataRowState.Deleted, DTHedgeRatio(i)("HedgeCurrency", DataRowVersion.Original).ToString, DTHedgeRatio(i).HedgeCurrency), "'", "''") & "',"
            Next
            Missingcurr = Microsoft.VisualBasic.Left(Missingcurr, Len(Missingcurr) - 1) & ")"
        Else
            ' An empty table gives "('')", so the query still has a valid IN list and can return
            ' any currency.
            Missingcurr = "('')"
        End If
        Dim Newrow As RS_SDFDer.dsSDFDer.aaDerCurHedgeRatioSdfRow
        Dim DTCurrency As DataTable
        Newrow = DTHedgeRatio.NewRow
        gcHedgeRatioView.OptionsBehavior.Editable = True
        ' The fund code comes from the combo, so a fund must be selected.
        Newrow("qFundCode") = CmbFundCode.EditValue.ToString
        DTCurrency = FendarenServices.UtilityService.GetDynamicData("Select Top 1 qCurrencyCode from aaAAACurrencySdf where qCurrencyCode not in " & Missingcurr)
        ' When every currency is used, the new row is discarded before it is added, and the grid
        ' stays unchanged.
        If DTCurrency.Rows.Count = 0 Then
            MessageBox.Show("There is no more available Currency Code. Please create more at Radar Portfolio > Wizards > General SDF Wizard > Common SDF > Currency SDF", "No more Currency Code", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Newrow("HedgeCurrency") = DTCurrency(0)("qCurrencyCode")
        ' New rows start at 0 and 0, which passes both the non-negative check and the
        ' min-not-above-max check.
        Newrow("MinHedgeRatio") = 0
        Newrow("MaxHedgeRatio") = 0
        ' Adding the row to the bound table makes it appear in the grid, and its Added state makes
        ' the update insert it.
        DTHedgeRatio.Rows.Add(Newrow)
        gcHedgeRatio.Focus()
    End Sub


#End Region

#Region "Load Data Into gcHedgeRatio Grid"
    ''' <summary>
    ''' Loads the selected fund's rows and turns stored fractions into percentages for editing; for
    ''' example, 0.25 becomes 25. Save is enabled here, and this is the only place that enables it.
    ''' </summary>
    Private Sub SearchandDisplay()
        DTHedgeRatio = FendarenServices.SDFDerService.GetHedgeCurrByFundCode(CmbFundCode.EditValue.ToString)
        BtnSave.Enabled = True
        If DTHedgeRatio.Rows.Count > 0 Then
            For i As Integer = 0 To DTHedgeRatio.Rows.Count - 1
                DTHedgeRatio(i).MinHedgeRatio = DTHedgeRatio(i).MinHedgeRatio * 100
                DTHedgeRatio(i).MaxHedgeRatio = DTHedgeRatio(i).MaxHedgeRatio * 100
            Next
            gcHedgeRatio.DataSource = DTHedgeRatio
            gcHedgeRatio.Focus()
        Else
            MessageBox.Show(MYLanguage.Str_NoDataFound & " " & MYLanguage.Str_NewRowProduced, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' An empty result is still bound before AddNewGridRow runs, because that method reads
            ' the table back from the grid's DataSource; the user then starts with one new row.
            gcHedgeRatio.DataSource = DTHedgeRatio
            AddNewGridRow()
        End If
    End Sub
#End Region

#Region "DeleteGridButton ClickEvent to Delete Selected Row"
    ''' <summary>
    ''' The first button of the row editor deletes the focused row. The row is found in DTHedgeRatio
    ''' by its key of fund code and hedge currency, read from the grid's display text.
    ''' </summary>
    Private Sub RepositoryItemButtonEdit1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonClick
        Try
            If MessageBox.Show(MYLanguage.Str_AreYouSureToDeleteThisData, MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                PictureBox1.Focus()
                If e.Button.Index = 0 Then
                    ' A focused row with no fund code has nothing to look up, so nothing is
                    ' deleted.
                    If gcHedgeRatioView.GetRowCellDisplayText(gcHedgeRatioView.FocusedRowHandle, "qFundCode") = String.Empty Then
                        Exit Sub
                    Else
                        ' Delete marks a loaded row as Deleted, so the update removes it, while a
                        ' row added since the search is dropped from the table outright.
                        DTHedgeRatio.FindByqFundCodeHedgeCurrency(gcHedgeRatioView.GetRowCellDisplayText(gcHedgeRatioView.FocusedRowHandle, "qFundCode"), gcHedgeRatioView.GetRowCellDisplayText(gcHedgeRatioView.FocusedRowHandle, "HedgeCurrency")).Delete()
                        gcHedgeRatio.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

End Class
