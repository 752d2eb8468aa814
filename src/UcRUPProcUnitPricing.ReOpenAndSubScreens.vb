' Handles the unit-pricing screen's re-open button, the buttons that open its input, payment and
' fund-income-distribution dialogs, red colouring of negative figures in the main banded grid, and
' release of COM objects. Re-open builds two comma-separated lists, fund codes and their valuation
' dates in matching order, plus one line per fund for the confirmation prompt. It passes both
' lists to the unit pricing service and then reloads the grid through FillGrid for the chosen
' pricing date. Pricing-mode indexes 4 to 7 read rows from gvMultiClass and the other modes read
' BandedGridView1, both over the DataTable bound to GridMain. With no fund group chosen, re-open
' is handed to a separate multi-fund dialog instead.
Imports FendarenCommonLib
Imports FendarenControls

Imports FendarenMultilingual
Imports FendarenUniversal.Common
Imports FendarenUniversal.DTO
Imports FendarenUniversal.FendarenServiceRef
Imports DevExpress.XtraEditors
Imports ObreRo.MainMdl
Imports FendarenCrystalReport
Imports FendarenServiceRef
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports DevExpress.Docs
Imports System.Drawing.Printing
Imports DevExpress.Spreadsheet
Imports System.Runtime.InteropServices
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports XCharts = DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Desktop


Partial Public Class UcRUPProcUnitPricing
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub btnReOpenUP_Click(sender As Object, e As EventArgs) Handles btnReOpenUP.Click
        Dim i As Integer
        Try
            Dim FundCode, FundCode1, ValDate, FundCodeDate As String
            Dim SelectedRows() As Integer
            FundCode = ""
            FundCode1 = ""
            FundCodeDate = ""

            ' The permission check runs before any grid work, so a user without the BtnReOpenUP
            ' right never reaches the service call.
            If FendarenServices.SettingService.GetUserItemPermission(SecurityManager.CurrentUser.U_ID, "BtnReOpenUP") = False Then
                MsgBox("Insufficient Rights To Re-Open", MsgBoxStyle.Exclamation, "Re-Open Unit Pricing")
                Exit Sub
            End If

            ' An empty fund group skips the grid scan and goes to the multi-fund dialog in the
            ' Else branch below.
            If CmbFundGrp.Text <> "" Then
                Select Case cboPricingMode.SelectedIndex
                    ' In these modes the user's selection in gvMultiClass fixes a reference date,
                    ' and every closed row on or after that date is collected.
                    Case 4, 5, 6, 7
                        SelectedRows = gvMultiClass.GetSelectedRows
                        Dim tmpDataRows As Integer
                        Dim tmpRowCount As Integer

                        ' The first selected row handle of zero or above gives the reference date. If
                        ' none qualifies, tmpDataRows keeps its default of 0.
                        For tmpRowCount = 0 To SelectedRows.Count - 1
                            If SelectedRows(tmpRowCount) >= 0 Then
                                tmpDataRows = SelectedRows(tmpRowCount).ToString()
                                Exit For
                            End If
                        Next

                        Dim tmpFundDate As String
                        ' Formatting to day precision here and in the loop means the comparisons
                        ' below ignore any time part of qValDate.
                        tmpFundDate = Format(gvMultiClass.GetRowCellValue(tmpDataRows, "qValDate"), "dd-MMM-yyyy")

                        Dim dsFund As New System.Data.DataTable
                        dsFund = TryCast(GridMain.DataSource, System.Data.DataTable)
                        Dim dv As New DataView(dsFund)
                        ' Sorting by date and then fund code sets the order of both lists and
                        ' keeps each fund paired with its own date.
                        dv.Sort = "qValDate asc,qFundCode asc"
                        dsFund = dv.ToTable

                        Dim Row As Integer

                        FundCodeDate = ""

                        For Row = 0 To dsFund.Rows.Count - 1
                            Dim StrTmpDate As String
                            StrTmpDate = Format(dsFund.Rows(Row).Item("qValDate"), "dd-MMM-yyyy")
                            ' Example: with reference day D and rows A (D-1, T), B (D, T), C (D+1,
                            ' T) and E (D+2, F), only B and C are collected, in that order, and
                            ' only C is also selected in the grid, giving FundCode "B,C" and
                            ' FundCode1 with B's date followed by C's.
                            If CDate(Format(dsFund.Rows(Row).Item("qValDate"), "dd-MMM-yyyy")) > CDate(tmpFundDate) And dsFund.Rows(Row).Item("CloseFlag") = "T" Then
                                ' IndexOf maps the sorted copy's row back to its position in the
                                ' bound table, so the matching grid row is the one selected.
                                gvMultiClass.SelectRow(gvMultiClass.GetRowHandle(dv.Table.Rows.IndexOf(dv(Row).Row)))

                                If Trim(FundCode) = "" Then
                                    FundCode = dsFund.Rows(Row).Item("qFundCode").ToString()
                                    FundCode1 = Format(dsFund.Rows(Row).Item("qValDate"), "d-MMM-yyyy")
                                    FundCodeDate = FundCode & " (" & Format(dsFund.Rows(Row).Item("qValDate"), "d-MMM-yyyy") & ")"
                                Else
                                    FundCode = FundCode & ("," & dsFund.Rows(Row).Item("qFundCode").ToString())
                                    FundCode1 = FundCode1 & ("," & Format(dsFund.Rows(Row).Item("qValDate"), "d-MMM-yyyy"))

                                    ' CR LF puts each fund on its own line in the confirmation
                                    ' prompt, while the comma lists are what reach the service.
                                    FundCodeDate = FundCodeDate & Chr(13) + Chr(10) & dsFund.Rows(Row).Item("qFundCode").ToString() & " (" & Format(dsFund.Rows(Row).Item("qValDate"), "d-MMM-yyyy") & ")"
                                End If

                            ElseIf CDate(Format(dsFund.Rows(Row).Item("qValDate"), "dd-MMM-yyyy")) = CDate(tmpFundDate) And dsFund.Rows(Row).Item("CloseFlag") = "T" Then
                                ' Closed rows dated on the reference day itself are added to the
                                ' lists but are not selected in the grid.
                                If Trim(FundCode) = "" Then
                                    FundCode = dsFund.Rows(Row).Item("qFundCode").ToString()
                                    FundCode1 = Format(dsFund.Rows(Row).Item("qValDate"), "d-MMM-yyyy")
                                    FundCodeDate = FundCode & " (" & Format(dsFund.Rows(Row).Item("qValDate"), "d-MMM-yyyy") & ")"
                                Else
                                    FundCode = FundCode & ("," & dsFund.Rows(Row).Item("qFundCode").ToString())
                                    FundCode1 = FundCode1 & ("," & Format(dsFund.Rows(Row).Item("qValDate"), "d-MMM-yyyy"))
                                    FundCodeDate = FundCodeDate & Chr(13) + Chr(10) & dsFund.Rows(Row).Item("qFundCode").ToString() & " (" & Format(dsFund.Rows(Row).Item("qValDate"), "d-MMM-yyyy") & ")"
                                End If
                            End If

                        Next Row
                    Case Else
                        Dim dsFund As DataTable
                        ' Example: with rows 0 to 3, row 1 ticked, row 2 closed and row 3 open,
                        ' the inner loop ticks row 2, leaves row 3 unchanged and moves i to 3, so
                        ' the outer loop then ends. Rows above the first ticked row keep their
                        ' state.
                        For i = 0 To BandedGridView1.RowCount - 1
                            If BandedGridView1.GetRowCellValue(i, "chkSelect") Then
                                dsFund = New System.Data.DataTable
                                Dim nextIndex As Integer
                                Dim rowCount As Integer
                                rowCount = BandedGridView1.RowCount - 1
                                dsFund = TryCast(GridMain.DataSource, System.Data.DataTable)

                                ' For a ticked row, this ticks every following closed row in the
                                ' view. Because i is advanced here, the outer For resumes
                                ' after the rows visited in this pass.
                                nextIndex = i + 1
                                While nextIndex <= rowCount
                                    i = i + 1
                                    If BandedGridView1.GetDataRow(i).Item("CloseFlag") = "T" Then
                                        BandedGridView1.GetDataRow(i).Item("chkSelect") = True
                                    End If
                                    nextIndex = (i + 1)
                                End While

                                ' Rebinding the same table and refreshing makes the check boxes
                                ' ticked above show in the grid.
                                GridMain.DataSource = dsFund
                                GridMain.RefreshDataSource()
                            End If
                        Next i

                        ' This second pass reads every ticked row in view order, so the lists
                        ' include both the rows the user ticked and the rows ticked automatically.
                        For i = 0 To BandedGridView1.RowCount - 1
                            If BandedGridView1.GetRowCellValue(i, "chkSelect") Then
                                If Trim(FundCode) = "" Then
                                    FundCode = BandedGridView1.GetRowCellValue(i, "qFundCode").ToString()
                                    FundCode1 = Format(BandedGridView1.GetRowCellValue(i, "qValDate"), "d-MMM-yyyy")
                                    FundCodeDate = FundCode & " (" & Format(BandedGridView1.GetRowCellValue(i, "qValDate"), "d-MMM-yyyy") & ")"
                                Else
                                    FundCode = FundCode & ("," & BandedGridView1.GetRowCellValue(i, "qFundCode").ToString())
                                    FundCode1 = FundCode1 & ("," & Format(BandedGridView1.GetRowCellValue(i, "qValDate"), "d-MMM-yyyy"))
                                    FundCodeDate = FundCodeDate & Chr(13) + Chr(10) & BandedGridView1.GetRowCellValue(i, "qFundCode").ToString() & " (" & Format(BandedGridView1.GetRowCellValue(i, "qValDate"), "d-MMM-yyyy") & ")"
                                End If
                            End If
                        Next
                End Select

            Else
                Dim mFormReOpenMultiFund As New FormReOpenMultiFund
                Dim tmpPricingMode, tmpReturnFund As String
                Select Case cboPricingMode.SelectedIndex
                    Case 4, 5, 6, 7
                        ' The multi-fund dialog gets 0 for the multi-class modes 4 to 7 and 1 for
                        ' every other mode.
                        tmpPricingMode = 0
                    Case Else
                        tmpPricingMode = 1
                End Select

                ' reload is given the mode and the pricing date before the dialog is shown.
                tmpReturnFund = mFormReOpenMultiFund.reload(tmpPricingMode, DateEditPricingDate.EditValue, ValDate)
                ValDate = tmpReturnFund
                mFormReOpenMultiFund.ShowDialog()
                mFormReOpenMultiFund.Dispose()
                ' Leaving here means the confirmation, the service call and the grid reload below
                ' run only when a fund group was chosen.
                Exit Sub
            End If

            ' Answering No leaves the data and the grid untouched.
            If MsgBox("Confirm Re-Open? " & Chr(13) & Chr(10) & FundCodeDate, MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then

                Dim ErrorCode As String = ""

                ShowWaitForm(True)
                SetWaitFormText("Unit Pricing - Re-Open Fund", "Reopening Fund(s).")

                ' The dates list comes first and the fund codes second, each in the same
                ' comma-separated order.
                FendarenServices.UnitPricingService.ReOpenUnitPricing(FundCode1, FundCode, ErrorCode)

                ShowWaitForm(False)

                ' Reloading for the same pricing date brings in the flags as they stand after the
                ' re-open.
                FillGrid(DateEditPricingDate.DateTime)

                ' ErrorCode is shown after the call, so any text in it at that point reaches the
                ' user.
                MsgBox("Re-Open" & Chr(13) & Chr(10) & ErrorCode)

            End If

        Catch ex As Exception
            ' The wait form is hidden first, so a failure inside the service call does not leave
            ' it on screen.
            ShowWaitForm(False)
            System.Windows.Forms.MessageBox.Show(ex.Message, MYLanguage.Hdr_Error, MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnInput_Click(sender As Object, e As EventArgs) Handles btnInput.Click
        Try
            ' Each sub-screen opens modally for the current pricing date and is disposed as soon
            ' as it closes.
            Dim mFormInput As New FormUnitPricingUnitInput(DateEditPricingDate.DateTime)
            mFormInput.ShowDialog()
            mFormInput.Dispose()
        Catch ex As Exception
            ' The policy decides whether the exception is thrown on or absorbed here; the same
            ' handling is used by the other buttons and the draw handler.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnPayment_Click(sender As Object, e As EventArgs) Handles btnPayment.Click
        Try
            Dim mFormPayment As New FormUnitPricingPayment(DateEditPricingDate.DateTime)
            mFormPayment.ShowDialog()
            mFormPayment.Dispose()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnFundIncDist_Click(sender As Object, e As EventArgs) Handles btnFundIncDist.Click
        Try
            Dim mFormFundIncDist As New FormUnitPricingFundIncomeDist(DateEditPricingDate.DateTime)
            mFormFundIncDist.ShowDialog()
            mFormFundIncDist.Dispose()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Negative values in the listed numeric columns are drawn in red, and all other cells keep
    ''' their default appearance.
    ''' </summary>
    Private Sub BandedGridView1_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles BandedGridView1.CustomDrawCell
        Try
            Select Case e.Column.FieldName
                Case "NAV", "PriceChange", "CheckBS", "CheckTB", "CheckZero", "CheckZeroAll", "SecReturn"
                    ' Null cells are skipped because CDbl cannot convert DBNull.
                    If Not IsDBNull(e.CellValue) Then
                        If CDbl(e.CellValue) < 0 Then
                            e.Appearance.ForeColor = Color.Red
                        End If
                    End If
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Releases the runtime wrapper of a COM object, with any release error swallowed.
    ''' </summary>
    Private Sub ReleaseObject(ByVal obj As Object)
        Try
            Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            ' Being in Finally, the collection runs whether or not the release threw.
            GC.Collect()
        End Try

    End Sub

End Class
