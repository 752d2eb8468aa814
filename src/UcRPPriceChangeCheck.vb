' Searches fund holdings for price changes over a date range and summarises them against
' configured limit percentages. The constructor applies localized captions and default dates. A
' validated search calls FillGrid, which loads detail rows into dt for the selected fund and
' UTFlag. FillGrid2 then loads the limits into dtt and derives each limit row's count, max and min
' from dt, so it must run after FillGrid. Printing and Excel export both build their output from
' CompositeLink1.
Imports System.IO
Imports Microsoft.Office.Interop
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarPortFolio
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraPrinting
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports DevExpress.XtraGrid.Columns
Imports System.Resources

Public Class UcRPPriceChangeCheck
    ''' <summary>
    ''' Holds the detail rows from the last search; FillGrid2 queries it with Compute, so it must be
    ''' refilled before the summary is rebuilt.
    ''' </summary>
    Dim dt As DsProGenBo.pPriceChangeCheckDataTable = New DsProGenBo.pPriceChangeCheckDataTable
    ''' <summary>
    ''' Replaced in FillGrid2 by the service result, which is then extended with the computed
    ''' Counts, Max, Min and Description columns.
    ''' </summary>
    Dim dtt As DsProGenBo.pGetLimitPercentageDataTable = New DsProGenBo.pGetLimitPercentageDataTable
    ''' <summary>
    ''' 1 while the first UT flag item is selected and 0 otherwise; it is passed to
    ''' pPriceChangeCheck. The initial 1 matches the SelectedIndex of 0 that the constructor sets.
    ''' </summary>
    Dim UTFlag As Short = 1

    ''' <summary>
    ''' Reads every caption and tooltip from MYLanguage, so the controls must already exist; the
    ''' constructor calls it right after InitializeComponent.
    ''' </summary>
    Private Sub ApplyUIText()
        lblStartDate.Text = MainMdl.MYLanguage.Lbl_StartDate
        lblEndDate.Text = MainMdl.MYLanguage.Lbl_EndDate
        lblFund.Text = MainMdl.MYLanguage.Lbl_Fund
        lblUTFlag.Text = MainMdl.MYLanguage.Lbl_UTFlag

        btnLoad.Text = MainMdl.MYLanguage.Btn_Search
        btnEditLimit.Text = MainMdl.MYLanguage.Btn_EditLimit
        btnPrint.Text = MainMdl.MYLanguage.Btn_PrintReport
        btnExport.Text = MainMdl.MYLanguage.Btn_ExportToExcel

        GridColumn7.Caption = MainMdl.MYLanguage.Col_Type
        GridColumn1.Caption = MainMdl.MYLanguage.Col_LimitType
        GridColumn2.Caption = MainMdl.MYLanguage.Col_Count
        GridColumn3.Caption = MainMdl.MYLanguage.Col_MaxPL
        GridColumn4.Caption = MainMdl.MYLanguage.Col_MinPL
        GridColumn8.Caption = MainMdl.MYLanguage.Col_ABCorpEvent
        GridColumn5.Caption = MainMdl.MYLanguage.Col_Symbol
        GridColumn6.Caption = MainMdl.MYLanguage.Col_Security
        GridColumn9.Caption = MainMdl.MYLanguage.Col_Type
        GridColumn10.Caption = MainMdl.MYLanguage.Col_MVtminus1
        GridColumn11.Caption = MainMdl.MYLanguage.Col_ValgainsT
        GridColumn12.Caption = MainMdl.MYLanguage.Col_AfterCorpEvent
        GridColumn13.Caption = MainMdl.MYLanguage.Col_PriceFCTminus1
        GridColumn14.Caption = MainMdl.MYLanguage.Col_PriceFCT
        GridColumn15.Caption = MainMdl.MYLanguage.Col_FCPriceChange
        GridColumn16.Caption = MainMdl.MYLanguage.Col_PriceSCTminus1
        GridColumn17.Caption = MainMdl.MYLanguage.Col_PriceSCT
        GridColumn18.Caption = MainMdl.MYLanguage.Col_SCPriceChange
        GridColumn19.Caption = MainMdl.MYLanguage.Col_Alert

        ' Each SuperTip pairs a title string with a content string from the language resource.
        dtStartDate.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_StartDate, MainMdl.MYLanguage.Stc_StartDate)
        dtEndDate.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_EndDate, MainMdl.MYLanguage.Stc_EndDate)
        cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_FundCode, MainMdl.MYLanguage.Stc_FundPriceChgChk)
        cmbUTFlag.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_UTFlag, MainMdl.MYLanguage.Stc_UTFlag)
        btnLoad.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Search, MainMdl.MYLanguage.Stc_SearchPriceChgChk)
        btnEditLimit.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_EditLimit, MainMdl.MYLanguage.Stc_EditLimit)
        btnPrint.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_PrintReport, MainMdl.MYLanguage.Stc_PrintReport)
    End Sub

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        ' The start date gets offset -1 and the end date offset 0 from GetBoBizDate, so the two
        ' default dates differ, which the end-date check below requires.
        dtStartDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, -1)
        dtEndDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        ' Selecting index 0 leaves UTFlag at 1, matching its field initializer.
        cmbUTFlag.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Picks the lookup source by the control's upper-cased name; only CMBFUNDCODE loads anything,
    ''' and other names leave the control unchanged. v_sKey carries typed text into QuickCMBLoad.
    ''' </summary>
    Private Sub LoadcmbFundCode(ByVal v_sFundCode As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try

            Select Case UCase(v_sFundCode.Name)
                Case "CMBFUNDCODE" : ModClientUtility.QuickCMBLoad("FUNDSDF", v_sFundCode, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' The policy's result decides whether the exception propagates; a bare Throw keeps the
            ' original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub cmbFundCode_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbFundCode.ButtonPressed
        Try

            ' Dropdown reloads the fund list before opening the popup. Clear sets an empty string,
            ' which FillGrid turns into Nothing. Search does nothing.
            Select Case e.Button.Kind
                Case Is = DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown
                    Me.LoadcmbFundCode(sender)
                    sender.ShowPopup()
                Case DevExpress.XtraEditors.Controls.ButtonPredefines.Clear
                    sender.EditValue = ""
                Case DevExpress.XtraEditors.Controls.ButtonPredefines.Search
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbFundCode_ProcessNewValue(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFundCode.ProcessNewValue
        Try
            ' In VB, comparing a string with Nothing treats Nothing as an empty string, so empty
            ' text skips the reload. Members are called late-bound on the Object sender.
            If sender.Text <> Nothing Then
                Me.LoadcmbFundCode(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Try
            ' Searches only when the validation provider's rules pass. FillGrid must come first,
            ' because FillGrid2 computes its summary from the rows FillGrid loads.
            If (dvpSearch.Validate = True) Then
                FillGrid()
                FillGrid2()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbUTFlag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbUTFlag.SelectedIndexChanged
        Try
            ' Only index 0 maps to 1; any other index, including -1 when nothing is selected, maps
            ' to 0.
            If (cmbUTFlag.SelectedIndex = 0) Then
                UTFlag = 1
            Else
                UTFlag = 0
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub dtEndDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtEndDate.EditValueChanged
        ' Compares the editors' display text, so equal dates are rejected and any other pair is
        ' accepted.
        If dtStartDate.Text <> "" And dtEndDate.Text <> "" Then
            If dtEndDate.Text = dtStartDate.Text Then
                ' The box offers only OK, so the end date is always cleared. Clearing raises this
                ' event again, but the empty text stops the outer check, so it does not loop.
                If (MessageBox.Show(MainMdl.MYLanguage.Str_EndDateNotSameAsStartDate, MainMdl.MYLanguage.Str_Confirmation, MessageBoxButtons.OK, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK) Then
                    dtEndDate.EditValue = Nothing
                    dtEndDate.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub btnEditLimit_Click(sender As Object, e As EventArgs) Handles btnEditLimit.Click
        Try
            ' Opens a new non-modal window on each click. Edited limits reach the summary only on
            ' the next search, because FillGrid2 reloads them then.
            Dim frmChangeLimit = New FormChangeLimit()
            frmChangeLimit.Show()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If


        End Try
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The document must be built before previewing. Building it raises the report header
        ' event, which reads the current date texts.
        CompositeLink1.CreateDocument()
        CompositeLink1.ShowPreview()
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click

        Try
            ' Only the detail grid's row count decides whether there is anything to export.
            If gvPriceChange.DataRowCount > 0 Then
                Dim SaveFilesDialog1 As New SaveFileDialog
                SaveFilesDialog1.Filter = "Excel file|*.xls"
                SaveFilesDialog1.ShowDialog()
                ' FileName stays empty when the dialog is cancelled, which is the only cancel
                ' check because the ShowDialog result is ignored. The export uses the same
                ' composite document as printing.
                If SaveFilesDialog1.FileName <> "" Then
                    CompositeLink1.ExportToXls(SaveFilesDialog1.FileName)
                    MessageBox.Show(MainMdl.MYLanguage.Str_ExportDone, MainMdl.MYLanguage.Str_ExportSuccess, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show(MainMdl.MYLanguage.Str_NoRecordToExport, MainMdl.MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub FillGrid()

        ' Convert.ToString turns a Nothing EditValue into an empty string. Empty text is then
        ' changed back to Nothing, so the service never receives "".
        Dim FundCode As String = Convert.ToString(cmbFundCode.EditValue)

        If FundCode.Length = 0 Then
            FundCode = Nothing
        End If

        ' The dates are passed as the editors' display text. "AC" is a fixed argument.
        dt = FendarenServices.RadarPortFolioService.pPriceChangeCheck(dtStartDate.Text, dtEndDate.Text, MdlGlobalVariable.g_CurrentCompanyID, FundCode, "AC", UTFlag)
        gcPriceChange.DataSource = dt
        ' ForceInitialize creates the columns from the new source so that BestFitColumns has
        ' columns to size.
        gcPriceChange.ForceInitialize()
        gvPriceChange.BestFitColumns()

    End Sub

    Private Sub FillGrid2()

        Dim Counts As DataColumn
        Dim Maxs As DataColumn
        Dim Mins As DataColumn
        Dim Descrip As DataColumn
        dtt = FendarenServices.RadarPortFolioService.pGetLimitPercentage()

        Counts = New DataColumn("Counts", GetType(Decimal))
        Maxs = New DataColumn("Max", GetType(Decimal))
        Mins = New DataColumn("Min", GetType(Decimal))
        Descrip = New DataColumn("Description", GetType(String))

        dtt.Columns.Add(Counts)
        dtt.Columns.Add(Maxs)
        dtt.Columns.Add(Mins)
        dtt.Columns.Add(Descrip)
        Dim j As Integer


        ' Rows marked BC test PriceChangeFC and rows marked AC test ABFChange. Rows with any other
        ' code keep a DBNull count.
        For j = 0 To dtt.Rows.Count - 1
            'summary individual count
            If dtt(j)("ABFCorpEvent") = "BC" Then
                ' Example: LimitPercentage 0.05 and LimitType EQ give "(PriceChangeFC>5 OR
                ' PriceChangeFC<-5) AND qAssetClass='EQ'". Math.Abs makes a negative limit act
                ' like a positive one.
                dtt(j)("Counts") = dt.Compute("COUNT(qStockCode)", "(PriceChangeFC>" & Math.Abs(dtt(j).LimitPercentage * 100) & " OR PriceChangeFC<-" & Math.Abs(dtt(j).LimitPercentage * 100) & ") AND qAssetClass='" & dtt(j).LimitType.ToString & "'")
            ElseIf dtt(j)("ABFCorpEvent") = "AC" Then
                dtt(j)("Counts") = dt.Compute("COUNT(qStockCode)", "(ABFChange>" & Math.Abs(dtt(j).LimitPercentage * 100) & " OR ABFChange<-" & Math.Abs(dtt(j).LimitPercentage * 100) & ") AND qAssetClass='" & dtt(j).LimitType.ToString & "'")
            End If
        Next

        For j = 0 To dtt.Rows.Count - 1
            ' Preset to 0 because MAX over no matching rows returns DBNull. The Compute call runs
            ' twice, once to test for DBNull and once to store the value.
            dtt(j)("Max") = 0
            'summary individual Max
            If dtt(j)("ABFCorpEvent") = "BC" Then
                If Not IsDBNull(dt.Compute("MAX(PriceChangeFC)", "qAssetClass='" & dtt(j).LimitType.ToString & "'")) Then
                    dtt(j)("Max") = dt.Compute("MAX(PriceChangeFC)", "qAssetClass='" & dtt(j).LimitType.ToString & "'")
                End If
            ElseIf dtt(j)("ABFCorpEvent") = "AC" Then
                If Not IsDBNull(dt.Compute("MAX(ABFChange)", "qAssetClass='" & dtt(j).LimitType.ToString & "'")) Then
                    dtt(j)("Max") = dt.Compute("MAX(ABFChange)", "qAssetClass='" & dtt(j).LimitType.ToString & "'")
                End If
            End If
        Next

        For j = 0 To dtt.Rows.Count - 1
            ' Same pattern as Max: 0 is shown when no detail row matches the asset class.
            dtt(j)("Min") = 0
            'summary individual Min
            If dtt(j)("ABFCorpEvent") = "BC" Then
                If Not IsDBNull(dt.Compute("MIN(PriceChangeFC)", "qAssetClass='" & dtt(j).LimitType.ToString & "'")) Then
                    dtt(j)("Min") = dt.Compute("MIN(PriceChangeFC)", "qAssetClass='" & dtt(j).LimitType.ToString & "'")
                End If
            ElseIf dtt(j)("ABFCorpEvent") = "AC" Then
                If Not IsDBNull(dt.Compute("MIN(ABFChange)", "qAssetClass='" & dtt(j).LimitType.ToString & "'")) Then
                    dtt(j)("Min") = dt.Compute("MIN(ABFChange)", "qAssetClass='" & dtt(j).LimitType.ToString & "'")
                End If
            End If
        Next

        'Revise the description to Before and After Corp Event
        For j = 0 To dtt.Rows.Count - 1
            ' These descriptions are fixed English text, not taken from MYLanguage.
            If dtt(j)("ABFCorpEvent") = "BC" Then
                dtt(j)("Description") = "Before Corporate Event"
            ElseIf dtt(j)("ABFCorpEvent") = "AC" Then
                dtt(j)("Description") = "After Corporate Event"
            End If
        Next
        ' Binds only after every computed column is filled, so the grid never shows partial
        ' summaries.
        gcPriceChgLimit.DataSource = dtt
        gcPriceChgLimit.ForceInitialize()
        gvPriceChgLimit.BestFitColumns()

    End Sub


    Private Sub Link_CreateMarginalHeaderArea(sender As Object, e As CreateAreaEventArgs) Handles CompositeLink1.CreateReportHeaderArea
        Dim TitleReportPeriod As String
        ' The title combines localized text with both date editors' display text, exactly as they
        ' were when the document was built.
        TitleReportPeriod = MainMdl.MYLanguage.Str_PriceChangeCheckReportFrom + " " + dtStartDate.Text + " " + MainMdl.MYLanguage.Str_to + " " + dtEndDate.Text
        e.Graph.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)
        ' A band 50 units high across the full page width. The centered format places the bold
        ' title in its middle.
        Dim br As RectangleF = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(TitleReportPeriod, Color.Black, br, DevExpress.XtraPrinting.BorderSide.None)
    End Sub

    Private Sub Link_CreateDetailArea(sender As Object, e As CreateAreaEventArgs) Handles Link1.CreateDetailArea
        ' The brick has no text and transparent colours, so it only reserves an empty 25-unit-high
        ' strip in Link1's detail area.
        Dim Values As TextBrick = New TextBrick
        Values.Rect = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 25)
        Values.BackColor = Color.Transparent
        Values.BorderColor = Color.Transparent
        e.Graph.DrawBrick(Values)
    End Sub

End Class
