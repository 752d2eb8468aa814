' The form lists fund income distribution events whose ex date matches the chosen value date,
' loaded from the unit pricing service into a banded grid. Changing the date, pressing refresh, or
' closing the record dialog all reload through FillGrid, which tries to keep the focused row in
' place. Edit and double-click pass the focused row's qEventID to the record form. Delete fetches
' that event by ID, marks it deleted and sends the table back as an update. Each handler routes
' errors to the presentation exception policy, which decides whether to rethrow.
Option Explicit On
Imports System.IO
Imports DevExpress.XtraSplashScreen
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UnitPricing
Imports FendarenMultilingual.Class_EN_US


Public Class FormUnitPricingFundIncomeDist
    Dim UIDTGrid As New RS_UnitPricing.DsProGenUp.aaAAAFundIncomeDistEventDataTable
    ''' <summary>
    ''' An omitted date arrives as Nothing, which for a DateTime is DateTime.MinValue, and Init
    ''' copies it into the date editor unchanged.
    ''' </summary>
    Sub New(Optional ByVal v_dtValDate As DateTime = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        Init(v_dtValDate)
    End Sub

    ''' <summary>
    ''' Captions come from the MYLanguage text class where it has a matching entry; the remaining
    ''' captions are fixed English strings and will not follow a language change.
    ''' </summary>
    Private Sub ApplyUIText()
        With MYLanguage
            LblValueDate.Text = .Lbl_ValueDate
            ' BandedGridViewFIDInput
            gvColFundCode.Caption = .Col_FundCode
            gvColSupplierCode.Caption = "Supplier Code"
            gvColEventID.Caption = .Col_TranID
            gvColDescription.Caption = .Col_Description
            gvColDistType.Caption = "Dist. Type"
            gvColDistNo.Caption = "Dist. No."
            gvColGrossDistPU.Caption = "Gross Dist. Per Unit"
            gvColDistPerUnit.Caption = "Net Dist. Per Unit"
            gvColTotalUnits.Caption = "Total Units"
            gvColTaxRate.Caption = "Tax Rate"
            gvColReinvestAmt.Caption = "Reinvest Amount"
            gvColNonAllowableExp.Caption = "Non Allowable Exp"
            gvColNonTaxableInc.Caption = "Non Taxable Inc"
            gvColNetDistAmount.Caption = "Net Dist. Amount"
            gvColExPrice.Caption = "Ex Price"
            gvColCumPrice.Caption = "Cum Price"
            gvColWTHTaxRate.Caption = "WTH Rate"
            gvColWTHTaxAmt.Caption = "WTH Amount"
            gvColWTHTaxUnit.Caption = "WTH Tax Unit"
            gvColDividendEqualization.Caption = "Dividend Equalization"
            gvColTotalDistribution.Caption = "Total Distribution"
            gvColTaxableIncome.Caption = "Taxable Income"
            gvColUnitSplitFactor.Caption = "Unit Split Factor"
            gvColKeyInDate.Caption = "Key In Date"
            gvColKeyInBy.Caption = "Key In By"
            gvColExDate.Caption = "Ex Date"
            gvColPayDate.Caption = "Pay Date"
            gvColLocalTaxation.Caption = "Local Taxation"
            gvColForeignTaxation.Caption = "Foreign Taxation"
            gvColNAVAfterDistribution.Caption = "NAV After Dist"
            gvColNAVBeforeDistribution.Caption = "NAV Before Dist"

            BtnImport.Text = .Btn_Import
            ToolStripButtonNew.Text = .Btn_New

            Me.Text = "Fund Income Distribution Input"
            LblTitle.Text = .Hdr_UnitPricingUnitInputTransList
            grpDate.Text = ""

            GridBand2.Caption = "Income Distribution"

            xtpUPInput.Text = "Income Distribution"

            ' Each supertip pairs a title string with a content string from the same language
            ' class.
            DateEditValueDate.SuperTip = GetSuperTips(.Stt_ValueDate, .Stc_ValueDate)
            BtnImport.SuperTip = GetSuperTips(.Stt_Import, .Stc_ImportUnitPricing)
        End With

    End Sub

    ''' <summary>
    ''' Selecting the input tab first makes it the visible page before the date is applied.
    ''' </summary>
    Private Sub Init(Optional ByVal v_dtValDate As DateTime = Nothing)
        xtpUPInput.Select()
        DateEditValueDate.DateTime = v_dtValDate
        MemoEdit1.Text = ""
    End Sub

    ''' <summary>
    ''' Reads the event ID from the focused grid row and opens the record form for that event. The
    ''' grid reloads after the dialog closes, whatever the dialog result, so any saved changes
    ''' appear in the list.
    ''' </summary>
    Private Sub LoadRec()
        Try
            Dim sEventID As String = CStr(BandedGridViewFIDInput.GetFocusedRowCellValue("qEventID"))
            Using frmFID As New FormUnitPricingFundIncomeDistRec
                frmFID.NewWithEventID(sEventID)
                frmFID.ShowDialog()
            End Using
            FillGrid(DateEditValueDate.DateTime)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the grid's data source with the events for the given ex date. The focused row
    ''' handle is captured before the source is swapped so the same position can be refocused
    ''' afterwards.
    ''' </summary>
    Public Sub FillGrid(ByVal v_dtValDate As DateTime)
        Try
            Dim aaAAAFundIncomeEventDataTable = New RS_UnitPricing.DsProGenUp.aaAAAFundIncomeDistEventDataTable
            aaAAAFundIncomeEventDataTable = FendarenServices.UnitPricingService.GetFundIncomeDistEventByExDate(v_dtValDate)

            Dim tmpFocusedRowHandle As Integer = CType(BandedGridViewFIDInput.FocusedRowHandle, Integer)
            GridUPInput.DataSource = aaAAAFundIncomeEventDataTable
            ' Column widths are refitted on every reload because the new rows may need different
            ' widths.
            CType(GridUPInput.DefaultView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            ' Negative handles mean no data row was focused, so nothing is restored. A failure
            ' while refocusing, for example when the new table has fewer rows, is ignored so the
            ' reload still succeeds.
            If tmpFocusedRowHandle >= 0 Then
                Try
                    BandedGridViewFIDInput.FocusedRowHandle = tmpFocusedRowHandle
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Finds the last used row in a column of a late-bound Excel worksheet. CountA gives the number
    ''' of non-empty cells, and the loop walks down from row 1, subtracting one for each cell that
    ''' has text or a formula, until the count reaches zero. The returned row is the one holding the
    ''' last counted cell. Example: values in A1, A3 and A4 give a count of 3. Rows 1, 3 and 4 each
    ''' reduce it, so the result is 4. An empty column gives 0.
    ''' </summary>
    Public Function GetLastRow(ByVal v_ObjSheet As Object, ByVal v_sCol As String) As Integer
        Dim myO As Object = v_ObjSheet.Application.workSheetFunction

        Dim iLastRow As Integer = myO.countA(v_ObjSheet.range(v_sCol & ":" & v_sCol))
        Dim i As Integer = 0

        While iLastRow > 0
            i = i + 1
            ' Skips cells with no value so that ToString is never called on Nothing.
            If v_ObjSheet.Range(v_sCol & CStr(i)).value Is Nothing = False Then
                If Len(v_ObjSheet.Range(v_sCol & CStr(i)).value.ToString()) > 0 OrElse CBool(v_ObjSheet.Range(v_sCol & CStr(i)).HasFormula) Then
                    iLastRow = iLastRow - 1
                End If
            End If
        End While
        Return i
    End Function

    Private Sub ToolStripButtonRefresh_Click(sender As Object, e As EventArgs) Handles ToolStripButtonRefresh.Click
        Try
            FillGrid(DateEditValueDate.DateTime)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButtonEdit_Click(sender As Object, e As EventArgs) Handles ToolStripButtonEdit.Click
        Try
            LoadRec()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridUPInput_DoubleClick(sender As Object, e As EventArgs) Handles GridUPInput.DoubleClick
        Try
            LoadRec()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the record form with no event ID, so a new event can be entered, then reloads the list
    ''' for the current date.
    ''' </summary>
    Private Sub ToolStripButtonNew_Click(sender As Object, e As EventArgs) Handles ToolStripButtonNew.Click
        Try
            Using frmFID As New FormUnitPricingFundIncomeDistRec
                frmFID.ShowDialog()
            End Using
            FillGrid(DateEditValueDate.DateTime)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Cancelling the dialog leaves FileName empty, so nothing is exported. Otherwise the grid
    ''' contents are written in the older .xls format.
    ''' </summary>
    Private Sub ToolStripButtonExcel_Click(sender As Object, e As EventArgs) Handles ToolStripButtonExcel.Click
        Try
            Dim SaveFileDialog As New SaveFileDialog
            SaveFileDialog.Filter = "Excel file|*.xls"
            SaveFileDialog.ShowDialog()
            If SaveFileDialog.FileName <> "" Then
                GridUPInput.ExportToXls(SaveFileDialog.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the focused row has a non-empty event ID and the user confirms the prompt.
    ''' </summary>
    Private Sub ToolStripButtonDelete_Click(sender As Object, e As EventArgs) Handles ToolStripButtonDelete.Click
        Try
            Dim sEventID As String = ""
            sEventID = CStr(BandedGridViewFIDInput.GetFocusedRowCellValue("qEventID"))
            If sEventID <> "" Then
                If MessageBox.Show(MYLanguage.Stc_AreYouSureToDelete, MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim tmpAAAFIDTable As New RS_UnitPricing.DsProGenUp.aaAAAFundIncomeDistEventDataTable
                    ' Fetches a fresh copy of the event by ID rather than using the grid's row.
                    ' Its first row is marked deleted, and the table is passed to the update call
                    ' so the service can apply the deletion.
                    tmpAAAFIDTable = FendarenServices.UnitPricingService.GetFundIncomeDistEventByEventID(sEventID)
                    If tmpAAAFIDTable.Rows.Count > 0 Then
                        tmpAAAFIDTable.Rows(0).Delete()
                        FendarenServices.UnitPricingService.UpdateFundIncomeDistEvent(tmpAAAFIDTable)
                        MessageBox.Show(MYLanguage.Stc_TransactionDeleted, MYLanguage.Stt_Deleted, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    ' The list is refreshed only when a date is set, even if no matching row was
                    ' found to delete.
                    If Not (DateEditValueDate.EditValue Is Nothing) Then
                        FillGrid(DateEditValueDate.DateTime)
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub DateEditValueDate_EditValueChanged(sender As Object, e As EventArgs) Handles DateEditValueDate.EditValueChanged
        Try
            ' Clearing the date editor leaves EditValue as Nothing, and in that case the current
            ' grid contents are kept instead of querying with an empty date.
            If Not (DateEditValueDate.EditValue Is Nothing) Then
                FillGrid(DateEditValueDate.DateTime)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' True shows the processing wait form over this form; False only closes it. Any open wait form
    ''' is closed first so that a second one is never stacked on top.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption = True Then
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True, False)
            Else
                SplashScreenManager.CloseForm(False)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The description always ends with " Please wait...". An empty description therefore shows
    ''' only that phrase. This call updates the wait form shown through ShowWaitForm, so that form
    ''' must be open first.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
