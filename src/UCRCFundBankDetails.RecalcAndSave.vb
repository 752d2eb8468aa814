' Recalculates the derived cash columns of the bank grid, opens a drill-down on double-click, and
' saves selected rows to the cash service. ReCalcGridView writes straight into the DataTable bound
' to GCBank, so its results show in the grid and are what SaveCashFlow later reads back row by
' row. Saving starts in btnSave_Click, which calls checkDataExistence and may ask once, then
' SaveCashFlow, which asks again before copying ticked rows into a typed bank-detail table and
' sending them in one call. Every handler passes exceptions to the PresentationPolicy and rethrows
' only when that policy asks.
Imports ObreRo.MainMdl
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_CashService.DsProCshFo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports ObreRo.MainForm
Imports DevExpress.XtraGrid.Columns

Partial Public Class UCRCFundBankDetails
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Recomputes EffectiveBankBalance, CashAvailable and CPTT for every row of the bound table,
    ''' then, when bAutoCapInjWith is set and iInsuranceCapType is 3, sweeps cash between rows by
    ''' CreditLimit; iRowHandle is used directly as a DataTable row index, so it must be valid
    ''' there.
    ''' </summary>
    Private Sub ReCalcGridView(ByVal iRowHandle As Integer, ByVal sColumnName As String)
        Try
            Dim dblCapInj As Double = 0

            ' The grid's DataSource is used as a DataTable, so every change below lands in the
            ' bound data itself.
            Dim dtTable As DataTable = Me.GCBank.DataSource

            'assign zero in CapitalInOut if user key "" (space)
            For i As Integer = 0 To dtTable.Rows.Count - 1 Step 1


                ' Blank cells read as empty strings; setting them to 0 gives the sums below
                ' numbers to add.
                If dtTable(i)("ActualBankBalance").ToString() = "" Then
                    dtTable(i)("ActualBankBalance") = 0
                End If
                If dtTable(i)("CapitalInOut").ToString() = "" Then
                    dtTable(i)("CapitalInOut") = 0
                End If
                If dtTable(i)("AdditionalCash").ToString() = "" Then
                    dtTable(i)("AdditionalCash") = 0
                End If
                'Daily Balance column
                If dtTable(i)("ActualBankBalance") = 0 Then
                    ' A zero actual balance falls back to the GL balance: Actual 0 with GL 1,200
                    ' gives Effective 1,200, while Actual 950 gives 950.
                    dtTable(i)("EffectiveBankBalance") = dtTable(i)("GLBankBalance")
                Else
                    dtTable(i)("EffectiveBankBalance") = dtTable(i)("ActualBankBalance")
                End If

                'Cash Available column
                dtTable(i)("CashAvailable") = dtTable(i)("AdditionalCash") + dtTable(i)("CapitalInOut") + dtTable(i)("EffectiveBankBalance") + dtTable(i)("InFlow") + dtTable(i)("OutFlow")

                ' Comparing a number with Nothing compares it with 0, so this runs whenever row i
                ' has a non-zero CapitalInOut, and it recomputes CashAvailable for the row at
                ' iRowHandle rather than row i.
                If dtTable(i)("CapitalInOut") <> Nothing Then
                    dtTable(iRowHandle)("CashAvailable") = dtTable(iRowHandle)("AdditionalCash") + dtTable(iRowHandle)("CapitalInOut") + _
                                                            dtTable(iRowHandle)("EffectiveBankBalance") + dtTable(iRowHandle)("InFlow") + dtTable(iRowHandle)("OutFlow")

                End If
                ' Same recomputation of the iRowHandle row, run when row i has a non-zero
                ' AdditionalCash.
                If dtTable(i)("AdditionalCash") <> Nothing Then
                    dtTable(iRowHandle)("CashAvailable") = dtTable(iRowHandle)("AdditionalCash") + dtTable(iRowHandle)("CapitalInOut") + _
                                                            dtTable(iRowHandle)("EffectiveBankBalance") + dtTable(iRowHandle)("InFlow") + dtTable(iRowHandle)("OutFlow")

                End If

                'CPTT
                dtTable(i)("CPTT") = dtTable(i)("CPT1") + dtTable(i)("CPT2") + dtTable(i)("CPT3") + dtTable(i)("CashAvailable")


            Next


            '----------------------------- Auto Capital Injection/Withdrawal ----------------------------- 
            If bAutoCapInjWith And iInsuranceCapType = 3 Then                '1=Capital Injection ; 2=Capital Withdrawal ; 3=Borrowing and Repayment
                'Sum up all the Capital Injection/Withdrawal

                For index As Integer = 0 To dtTable.Rows.Count - 1 Step 1
                    ' For CreditLimit 0 and 1, CapitalInOut is reset before the sweep so that
                    ' CashAvailable excludes any earlier movement; without this, each
                    ' recalculation would add to the last one.
                    If dtTable(index)("CreditLimit") < 2 Then
                        dtTable(index)("CapitalInOut") = 0
                    End If
                    ' With CapitalInOut cleared for CreditLimit 0 and 1, this is the row's cash
                    ' before any transfer.
                    dtTable(index)("CashAvailable") = dtTable(index)("AdditionalCash") + dtTable(index)("CapitalInOut") + _
                                       dtTable(index)("EffectiveBankBalance") + dtTable(index)("InFlow") + dtTable(index)("OutFlow")
                    If dtTable(index)("CreditLimit") = 0 Then
                        ' Each CreditLimit 0 row is brought to zero by moving its whole
                        ' CashAvailable out, and that amount is summed into dblCapInj; rows
                        ' holding 500 and -200 get CapitalInOut -500 and 200, CashAvailable 0
                        ' each, and dblCapInj ends at 300.
                        dtTable(index)("CapitalInOut") = -dtTable(index)("CashAvailable")
                        dblCapInj = dtTable(index)("CashAvailable") + dblCapInj
                        dtTable(index)("CashAvailable") = dtTable(index)("AdditionalCash") + dtTable(index)("CapitalInOut") + _
                                                          dtTable(index)("EffectiveBankBalance") + dtTable(index)("InFlow") + dtTable(index)("OutFlow")
                    End If
                    ' CPTT is refreshed for every row, as CashAvailable may have changed above.
                    dtTable(index)("CPTT") = dtTable(index)("CPT1") + dtTable(index)("CPT2") + dtTable(index)("CPT3") + dtTable(index)("CashAvailable")
                Next

                'Put all Capital Injection/Withdrawal in the account with CreditLimit = 1
                For index As Integer = 0 To dtTable.Rows.Count - 1 Step 1
                    If dtTable(index)("CreditLimit") = 1 Then
                        ' Each CreditLimit 1 row receives the full dblCapInj total, 300 in the
                        ' example above; if several rows have CreditLimit 1, each gets that same
                        ' amount.
                        dtTable(index)("CapitalInOut") = dblCapInj

                        dtTable(index)("CashAvailable") = dtTable(index)("AdditionalCash") + dtTable(index)("CapitalInOut") + _
                                                        dtTable(index)("EffectiveBankBalance") + dtTable(index)("InFlow") + dtTable(index)("OutFlow")
                        dtTable(index)("CPTT") = dtTable(index)("CPT1") + dtTable(index)("CPT2") + dtTable(index)("CPT3") + dtTable(index)("CashAvailable")
                    End If
                Next

            End If
            '----------------------------- Auto Capital Injection/Withdrawal


        Catch ex As Exception
            ' HandleException returns whether the policy wants the exception rethrown, and the
            ' bare Throw keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy")
                Throw
            End If
        End Try
        
    End Sub

    Private Sub GCBank_DoubleClick(sender As Object, e As EventArgs) Handles GCBank.DoubleClick
        Try
            Dim _fundcode As String
            Dim BankGLodDt As New DataTable
            ' The fund code is the displayed text of the focused row's cell, so it follows any
            ' display formatting of that column.
            _fundcode = Me.GvBank.GetRowCellDisplayText(GvBank.FocusedRowHandle, "qFundCode")

            ' One business date serves as both start and end of the requested range.
            Dim dtcurrDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

            BankGLodDt = FendarenServices.RadarCashService.GetCashProjectionSummaryByTodaySettFlag(_fundcode, dtcurrDate, dtcurrDate, 0, CmbCurrency.Text)
            ' The drill-down form is built from the fetched table and then disposed.
            Dim drilldownform As New FormRCFundBankDetailsDrillDown(BankGLodDt)
            drilldownform.Dispose()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy")
                Throw
            End If
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try

            ' Acts only when the button shows the save caption; any other caption does nothing.
            If btnSave.Text = strModeSave Then     'btnSave.Text = Save
                'Save record

                'To check data exist or not
                If checkDataExistence() Then
                    'Record exist
                    lblNewEdit.Text = MYLanguage.Lbl_CashFlowDisplayOld
                    ' When data already exists the user confirms here, and SaveCashFlow then asks
                    ' again, so saving over existing data takes two Yes answers.
                    If MessageBox.Show(strMsgCashFlowSaveBefore, strConfirmToSave, _
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If

                Else
                    'New Record
                    lblNewEdit.Text = MYLanguage.Lbl_CashFlowDisplay

                End If

                SaveCashFlow()


            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy")
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, copies rows whose Select is True into a typed bank-detail table, and
    ''' sends them in one call; nothing is sent when no row is ticked.
    ''' </summary>
    Private Sub SaveCashFlow()

        Try

            If MessageBox.Show(strConfirmToSave, strConfirmToSave, _
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim dtBankDetail As New _FoCshBankDetailDataTable
            Dim rowBankDetail As _FoCshBankDetailRow
            ' Now is turned into a string and back into a Date, and this one value stamps
            ' KeyInDate on every row of the batch.
            Dim tdBankDate As Date = System.DateTime.Now.ToString

            rowBankDetail = dtBankDetail.New_FoCshBankDetailRow
            Dim dtrowCount As Integer
            Dim dt As DataTable = Me.GCBank.DataSource

            For c As Integer = 0 To dt.Rows.Count - 1 Step 1
                ' Select must hold a Boolean; only ticked rows are copied and counted in
                ' dtrowCount.
                If dt(c)("Select") = True Then
                    dtrowCount = dtrowCount + 1
                    rowBankDetail = CType(dtBankDetail.NewRow(), _FoCshBankDetailRow)

                    rowBankDetail("qFundCode") = CType(dt(c)("qFundCode"), String)
                    rowBankDetail("qCurrencyCode") = CType(dt(c)("qCurrencyCode"), String)
                    ' Amounts are converted from the grid's values to Decimal to match the typed
                    ' row's columns.
                    rowBankDetail("AdditionalCash") = CType(dt(c)("AdditionalCash"), Decimal)
                    rowBankDetail("ActualBankBalance") = CType(dt(c)("ActualBankBalance"), Decimal)
                    rowBankDetail("GLBankBalance") = CType(dt(c)("GLBankBalance"), Decimal)
                    rowBankDetail("EffectiveBankBalance") = CType(dt(c)("EffectiveBankBalance"), Decimal)
                    rowBankDetail("Inflow") = CType(dt(c)("Inflow"), Decimal)
                    rowBankDetail("Outflow") = CType(dt(c)("Outflow"), Decimal)
                    rowBankDetail("CashAvailable") = CType(dt(c)("CashAvailable"), Decimal)
                    rowBankDetail("CapitalInOut") = CType(dt(c)("CapitalInOut"), Decimal)
                    rowBankDetail("PlaceFlag") = CType(dt(c)("PlaceFlag"), Decimal)
                    'added on 20170211
                    rowBankDetail("UploadedFlag") = "F"
                    ' Each row sent carries UploadedFlag F and the current user as KeyInBy.
                    rowBankDetail("KeyInBy") = SecurityManager.CurrentUser.U_ID
                    rowBankDetail("KeyInDate") = tdBankDate

                    dtBankDetail.Rows.Add(rowBankDetail)
                End If

            Next

            ' The count is checked after the loop, so with no ticked rows the user is warned and
            ' the service is never called.
            If dtrowCount = 0 Then
                MessageBox.Show(strNoRowSelected, strModeSave, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The fund argument is %% and the currency is the combo box text; a False result
            ' becomes an exception so the handler below deals with it like any other failure.
            If Not FendarenServices.CashService.SaveFundBankDetail(dtBankDetail, "%%", Me.CmbCurrency.Text) Then
                Throw New Exception
            End If

            ' The success message is shown only after the service reports True.
            MessageBox.Show(strMsgSave, strModeSave, MessageBoxButtons.OK, MessageBoxIcon.Warning)


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy")
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The body is empty, so running it changes nothing.
    ''' </summary>
    Private Sub btnCapital_Click(sender As Object, e As EventArgs)
        
        
    End Sub

End Class
