' Handles painting, editing and validation for a grid of FX deal rows and the form's header
' controls. The grid events assign lookup editors per column, colour cells by amount and fund,
' block edits on rows of the global fund code, and check typed values against lookup tables
' through the utility service. Two validation providers guard the header controls. btnSave_Click
' runs them before row validation and a front- or back-office save. The helper functions cover
' work-day counts, end-of-day checks and creating a security record on demand.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Partial Public Class UcRPFXDealEntryMIDENO
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Controls whose errors dvpFXDeal holds; RemoveControlError loops over it, so it must be
    ''' filled before that call or For Each fails on Nothing.
    ''' </summary>
    Dim objValidate As Object()
    ''' <summary>
    ''' Controls whose errors dvpFXDealWS holds, used the same way as objValidate.
    ''' </summary>
    Dim objValidateWS As Object()

    ''' <summary>
    ''' Chooses the in-place editor per cell by field name, so the five coded columns edit through
    ''' their combo repositories while every other column keeps its default editor.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        If e.Column.FieldName = "qFundCode" Then
            e.RepositoryItem = cmbFundCode
        End If
        If e.Column.FieldName = "qRepresentativeID" Then
            e.RepositoryItem = cmbRepresentative
        End If
        If e.Column.FieldName = "qCPCode" Then
            e.RepositoryItem = cmbCPCode
        End If
        If e.Column.FieldName = "CurrencyPair" Then
            e.RepositoryItem = cmbCurrencyPair
        End If
        If e.Column.FieldName = "qTrnCode" Then
            e.RepositoryItem = cmbTrnCode
        End If
    End Sub

    ''' <summary>
    ''' The checks run in order and later ones win: WSProfit turns white, then light yellow, then
    ''' salmon with bold red text when negative.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell

        If (e.Column.FieldName = "ClientRegion" Or e.Column.FieldName = "ClientType" Or e.Column.FieldName = "qInstructionID" Or e.Column.FieldName = "WSProfit" Or e.Column.FieldName = "qFundCode" Or e.Column.FieldName = "qCurTrnID") Then
            e.Appearance.BackColor = Color.White
        End If

        If (e.Column.FieldName = "AdvisorAmt" Or e.Column.FieldName = "SellAmt" Or e.Column.FieldName = "BuyAmt" Or e.Column.FieldName = "Remarks" Or e.Column.FieldName = "WSProfit") Then
            e.Appearance.BackColor = Color.LightGoldenrodYellow
        End If

        ' CellValue is compared late-bound, so a non-numeric value here would raise at draw time.
        If e.Column.FieldName = "WSProfit" AndAlso e.CellValue < 0 Then
            e.Appearance.Font = e.Cache.GetFont(GridView1.Appearance.Row.Font, FontStyle.Bold)
            e.Appearance.ForeColor = Color.Red
            e.Appearance.BackColor = Color.LightSalmon
        End If

        ' And evaluates both sides, so the row value is read even for other columns; only a
        ' non-zero BuyAmt cell asks CheckTotalAmt whether the totals agree, showing salmon on a
        ' mismatch.
        If e.Column.FieldName = "BuyAmt" And GridView1.GetRowCellValue(e.RowHandle, "BuyAmt") <> 0 Then
            If CheckTotalAmt() = False Then
                e.Appearance.BackColor = Color.LightSalmon
            Else
                e.Appearance.BackColor = Color.LightGoldenrodYellow
            End If

        End If

        ' With the white background set above, white text hides the fund code on rows of the
        ' global fund.
        If e.Column.FieldName = "qFundCode" AndAlso e.CellValue = sGlobalFundCode Then
            e.Appearance.ForeColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Paints the footer as a vertical gradient from LightSkyBlue at the top to AliceBlue at the
    ''' bottom with a raised border; Handled = True stops the grid drawing its own footer over it.
    ''' </summary>
    Private Sub GridView1_CustomDrawFooter(sender As Object, e As RowObjectCustomDrawEventArgs) Handles GridView1.CustomDrawFooter
        Dim footerBrush As Brush = e.Cache.GetGradientBrush(e.Bounds, Color.LightSkyBlue, Color.AliceBlue, LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(footerBrush, e.Bounds)
        ControlPaint.DrawBorder3D(e.Graphics, e.Bounds, Border3DStyle.RaisedOuter)
        e.Handled = True
    End Sub
    Private Sub gcFxTrn_Click(sender As Object, e As EventArgs) Handles gcFxTrn.Click
        Try
            ' And (not AndAlso) runs both providers, so each shows its errors; the grid stays
            ' editable only when both pass.
            If dvpFXDeal.Validate And dvpFXDealWS.Validate Then
                GridView1.OptionsBehavior.Editable = True
            Else
                GridView1.OptionsBehavior.Editable = False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    Private Sub GridView1_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridView1.ShowingEditor
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Editing BuyAmt is cancelled on rows whose fund code equals the global fund code,
            ' matching the white-text marking in CustomDrawCell.
            If view.FocusedColumn.FieldName = "BuyAmt" And view.GetRowCellValue(view.FocusedRowHandle, "qFundCode") = sGlobalFundCode Then
                e.Cancel = True
                MessageBox.Show("UOBKH row is not allowed to edit", MYLanguage.Col_Failed, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Counts weekdays from the start date up to but not including the end date. For example,
    ''' Friday to the next Monday counts only Friday, giving 1. If the start is not before the end,
    ''' the result is 0. The comparison includes time of day, so Monday 00:00 to Monday 09:00 gives
    ''' 1.
    ''' </summary>
    Public Function getWorkDayDiff(ByVal v_dtStartDate As Date, ByVal v_dtEndDate As Date) As Integer
        Dim iCounter As Integer = 0

        Do While v_dtStartDate < v_dtEndDate
            If Not ((v_dtStartDate.DayOfWeek = DayOfWeek.Saturday) Or (v_dtStartDate.DayOfWeek = DayOfWeek.Sunday)) Then
                iCounter = iCounter + 1
            End If

            v_dtStartDate = v_dtStartDate.AddDays(1)
        Loop
        Return iCounter

    End Function

    ''' <summary>
    ''' Scans the rows for an empty fund code and stops at the first one. It marks the fund column,
    ''' returns the message through r_sErrMsg and gives False; otherwise it returns True.
    ''' </summary>
    Private Function ValidateEntry(Optional ByRef r_sErrMsg As String = "") As Boolean
        Dim bResult As Boolean
        Try
            bResult = True

            'check whether fund error exist
            With GridView1
                For iRow = 0 To .RowCount - 1
                    If .GetRowCellValue(iRow, "qFundCode") <> sGlobalFundCode Then
                        If .GetRowCellValue(iRow, "qFundCode") = "" Then
                            .SetColumnError(GcFund, MYLanguage.Stc_SelectFund)
                            r_sErrMsg = MYLanguage.Str_InvalidFndCode
                            GoTo RowError
                        End If
                    End If
                Next
            End With

            If bResult = False Then GoTo RowError

            Return bResult

' Reached only by GoTo from a failed check; execution then falls out of the Try to the final
' Return.
RowError:
            bResult = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
        Return bResult
    End Function

    ''' <summary>
    ''' Validates the value being committed in the focused column only. An empty or unknown code, a
    ''' negative or blank amount, or a zero or negative rate sets Valid = False with an error text;
    ''' a valid value clears every column error in the view, including one set by ValidateEntry.
    ''' </summary>
    Private Sub gridView_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GridView1.ValidatingEditor
        Dim view As ColumnView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        Dim qFundCode As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("qFundCode")
        Dim BuyAmt As GridColumn = view.Columns("BuyAmt")
        Dim SellAmt As GridColumn = view.Columns("SellAmt")
        Dim ConvRate As GridColumn = view.Columns("ExchgRateRetail")
        Dim qCPCode As GridColumn = view.Columns("qCPCode")
        Dim qCurrencyPair As GridColumn = view.Columns("CurrencyPair")
        Dim lookup As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Dim grid As GridView = CType(sender, GridView)
        Try
            If view.FocusedColumn Is qFundCode Then
                If e.Value = "" Then
                    e.Valid = False
                    e.ErrorText = MYLanguage.Stc_SelectFund
                Else
                    ' Single quotes in the value are doubled before being placed in the filter
                    ' text, so a code like O'K becomes O''K inside the quoted literal.
                    lookup = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qFundCode", "aaAAAFundSdf", Nothing, "qFundCode = '" & Replace(e.Value & "", "'", "''") & "'", Nothing, Nothing)
                    If lookup.Rows.Count = 0 Then
                        e.Valid = False
                        e.ErrorText = MYLanguage.Str_MsgHdrEmptyFundCode
                    Else
                        view.ClearColumnErrors()
                    End If
                End If
            End If


            'condition for client quantity
            If view.FocusedColumn Is BuyAmt Then
                ' Or evaluates both comparisons, so Nothing is still compared with zero before the
                ' Is Nothing test.
                If e.Value < 0 Or e.Value Is Nothing Then
                    e.Valid = False
                    e.ErrorText = "Round amount cannot be less than zero or blank"
                Else
                    view.ClearColumnErrors()
                End If
            End If

            If view.FocusedColumn Is ConvRate Then
                ' A rate of exactly 0 is rejected as well as negatives; any positive rate passes.
                If e.Value <= 0 Then
                    e.Valid = False
                    e.ErrorText = "Exchange Rate cannot be zero or negative"
                Else
                    view.ClearColumnErrors()
                End If
            End If

            If view.FocusedColumn Is SellAmt Then
                If e.Value < 0 Or e.Value Is Nothing Then
                    e.Valid = False
                    e.ErrorText = "Settle Amount cannot be less than zero or blank"
                Else
                    view.ClearColumnErrors()
                End If
            End If

            If view.FocusedColumn Is qCPCode Then
                If e.Value = "" Then
                    e.Valid = False
                    e.ErrorText = "Please Select Counter Party Code"
                Else
                    lookup = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qCPCode", "aaAAACounterPartySdf", Nothing, "qCPCode = '" & Replace(e.Value & "", "'", "''") & "'", Nothing, Nothing)
                    If lookup.Rows.Count = 0 Then
                        e.Valid = False
                        e.ErrorText = "Invalid Counter Party Code"
                    Else
                        view.ClearColumnErrors()
                    End If
                End If

            End If

            If view.FocusedColumn Is qCurrencyPair Then
                If e.Value = "" Then
                    e.Valid = False
                    e.ErrorText = MYLanguage.Stc_CurrencyPair

                Else
                    lookup = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qCurrencyPair", "aaAAACurrencyPairSdf", Nothing, "qCurrencyPair = '" & Replace(e.Value & "", "'", "''") & "'", Nothing, Nothing)
                    If lookup.Rows.Count = 0 Then
                        e.Valid = False
                        e.ErrorText = "Invalid Currency Pair"
                    Else
                        view.ClearColumnErrors()
                    End If
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Creates a security record for the stock code when the utility service reports none exists.
    ''' The description joins both currencies and the counterparty. For example, with v_bBatch
    ''' False, USD, SGD and ABC give "FX Between USDSGD With Bank ABC". In batch mode the passed
    ''' values replace the text boxes, and v_sBatchCP also replaces cmbFI.Text. A failed create only
    ''' shows a message.
    ''' </summary>
    Private Sub CheckSecCodeExist(ByVal sStockCode As String, ByVal sGlobalCurrency As String, Optional ByVal v_bBatch As Boolean = False, Optional ByVal v_sBatchCur1 As String = "", Optional ByVal v_sBatchCur2 As String = "", Optional ByVal v_sBatchCP As String = "")
        If FendarenServiceRef.FendarenServices.UtilityService.CheckRecExist("qStockCode", sStockCode, "aaAAASecuritySdf", "") = False Then
            If FendarenServiceRef.FendarenServices.UtilityService.AutoCreateSecurity(sStockCode, _
                 sStockCode, "FX Between " & IIf(v_bBatch = False, txtCurr1.Text, v_sBatchCur1) & IIf(v_bBatch = False, txtCurr2.Text, v_sBatchCur2) & " With Bank " & IIf(v_bBatch = False, txtCshCP.Text, v_sBatchCP), "FRX", "FRX", IIf(v_bBatch = False, cmbFI.Text, v_sBatchCP), _
                 sGlobalCurrency, "000", "CSH", "CUR", 0, True, "", "", 0, Nothing, 0.0, -1) = False Then
                MessageBox.Show(strFailCreateStockSecurity, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the error marks each provider holds for its own control array.
    ''' </summary>
    Private Sub RemoveControlError()
        Dim c As Object
        For Each c In objValidate
            dvpFXDeal.RemoveControlError(c)
        Next

        For Each c In objValidateWS
            dvpFXDealWS.RemoveControlError(c)
        Next

    End Sub

    ''' <summary>
    ''' Returns True only when both providers validate. AndAlso skips the WS provider once the first
    ''' fails, so its errors are not refreshed in that case.
    ''' </summary>
    Private Function ValidateControl() As Boolean
        Dim bResult As Boolean
        Try
            bResult = True
            If dvpFXDeal.Validate AndAlso dvpFXDealWS.Validate = True Then
                If Not bResult Then GoTo RowError
            Else
                GoTo RowError
            End If
            Return bResult
RowError:
            bResult = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
        Return bResult
    End Function

    ''' <summary>
    ''' Works out a close-cycle flag and asks the end-of-day service whether that flag is allowed.
    ''' An empty stock code leaves the flag at 0. An unknown stock code gives 0 when the fund cycle
    ''' is 0 and 1 otherwise. A known code uses the service's close cycle for the fund and stock.
    ''' The error text goes both into v_sErrMsg and the return value, with an empty string meaning
    ''' no error.
    ''' </summary>
    Public Function CheckEOD(ByVal v_iRow As Integer, ByVal v_sFundCode As String, ByVal v_sStockCode As String, ByRef v_sErrMsg As String) As String
        Dim iCloseFlag As Integer = 0
        Dim strErrorRtn As String = ""
        Dim iFund As Integer = 0

        If v_sStockCode <> "" Then
            If FendarenServiceRef.FendarenServices.UtilityService.CheckRecExist("qStockCode", v_sStockCode, "aaAAASecuritySdf", "") = False Then
                iFund = 0
                If (FendarenServiceRef.FendarenServices.UtilityService.GetFundCycle(v_sFundCode) = 0) And (iFund = 0) Then
                    iCloseFlag = 0 'Open Cycle
                Else
                    iCloseFlag = 1 'Close Cycle
                End If
            Else
                iCloseFlag = FendarenServiceRef.FendarenServices.UtilityService.GetCloseCycle(v_sFundCode, v_sStockCode)
            End If
        End If

        If FendarenServiceRef.FendarenServices.SDFSODEODService.CheckEODFlag(iCloseFlag, strErrorRtn) = False Then
            v_sErrMsg = strErrorRtn
        Else
            v_sErrMsg = ""
        End If

        Return v_sErrMsg
    End Function
    ''' <summary>
    ''' Runs on control load and on several header clicks. The amount is rounded to 12 places and
    ''' then formatted to 2 decimals, so 1234.567 becomes 1234.57. The rate is formatted back to 12
    ''' decimals.
    ''' </summary>
    Private Sub Thousand_Separator(sender As Object, e As EventArgs) Handles MyBase.Load, dtpTradeDate.Click, GcHeaderFX.Click, PanelControl4.Click, dtpSpotDate.Click, cmbFI.Click
        Try
            CalcAmt1.Value = FormatNumber(Math.Round(CalcAmt1.Value, 12, MidpointRounding.AwayFromZero), 2)
            CalcRate1.Value = FormatNumber(Math.Round(CalcRate1.Value, 12, MidpointRounding.AwayFromZero), 12)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Reuses the formatting step, adding its own exception handling around it.
    ''' </summary>
    Private Sub cmbControl_EditValueChanged(sender As Object, e As EventArgs)
        Try
            Thousand_Separator(sender, e)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Header controls must pass ValidateControl before the rows are checked by Validation. bFO
    ''' picks a front-office or back-office save. The grid's data source is cleared only after a
    ''' successful save, and a failed row check shows the message and keeps the rows.
    ''' </summary>
    Public Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If ValidateControl() = False Then
                Exit Sub
            End If
            Dim strErrMsg As String = ""

            If bFO = True Then
                If Validation(strErrMsg) Then
                    SaveToFrontOffice()
                    gcFxTrn.DataSource.Clear()
                Else
                    MessageBox.Show(strErrMsg, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                If Validation(strErrMsg) Then
                    SaveToBackOffice()
                    gcFxTrn.DataSource.Clear()
                Else
                    MessageBox.Show(strErrMsg, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
