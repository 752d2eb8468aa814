' Gives this user control its grid behaviour and its save button. Grid events pick dropdown
' editors for some columns, give some columns a white background, and paint a gradient footer.
' Delete and Insert keys remove or add rows, and AddNewGridRow fills each new row with default
' values. ArrangeColumnOrder sets which columns show and in what order from the shared flags
' bWSFlag, bNew and bOpen, and bNew and bOpen also decide which keys do anything. btnSave_Click
' checks that buy or sell is chosen, then follows either the Excel path (validate, check holdings,
' SaveExcelToFO) or the manual path (validate, then SaveToFOTable with code WO or WC).
Imports FendarenMultilingual
Imports FendarenCommonLib
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.Utils
Imports System.Drawing.Text

Partial Public Class UcRPCurrencyForward
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs for each cell the view shows or edits and swaps in a shared dropdown editor by field
    ''' name. Columns not listed here keep whatever editor they already have.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        If e.Column.FieldName = "qFundCode" Then
            e.RepositoryItem = cmbFundCode
        End If

        If e.Column.FieldName = "qRepresentativeID" Then
            e.RepositoryItem = cmbRepresentative
        End If
        If e.Column.FieldName = "qCPCode" Then
            e.RepositoryItem = cmbCounterParty
        End If

        If e.Column.FieldName = "CurrencyPair" Then
            e.RepositoryItem = cmbCurrencyPair
        End If
    End Sub

    ''' <summary>
    ''' Only changes the appearance for the listed fields and leaves Handled unset, so the grid
    ''' still draws these cells itself, just on a white background.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        If e.Column.FieldName = "SettledAmt" _
            Or e.Column.FieldName = "WSProfit" _
            Or e.Column.FieldName = "Remarks" _
            Or e.Column.FieldName = "ClientRegion" _
            Or e.Column.FieldName = "ClientType" _
            Or e.Column.FieldName = "qMasterID" _
            Or e.Column.FieldName = "qStockCode" Then
            e.Appearance.BackColor = Color.White
        End If
    End Sub

    Private Sub GridView1_CustomDrawFooter(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView1.CustomDrawFooter
        ' The brush comes from the paint cache, so it is not disposed here.
        Dim br As System.Drawing.Brush = e.Cache.GetGradientBrush(e.Bounds, Color.LightSkyBlue, _
                                                   Color.AliceBlue, _
                                                   Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(br, e.Bounds)
        ControlPaint.DrawBorder3D(e.Graphics, e.Bounds, Border3DStyle.RaisedOuter)
        ' Tells the view the footer has been painted, so its default painting for this event is
        ' skipped.
        e.Handled = True
    End Sub


    ''' <summary>
    ''' Delete and Insert only act when bNew is set. After any key that gets past the early exit,
    ''' the grid is re-initialized and the columns are re-fitted to their content.
    ''' </summary>
    Private Sub GridControl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyUp

        Try

            ' Delete removes the selected rows only if the user confirms.
            If e.KeyCode = Windows.Forms.Keys.Delete And bNew = True Then
                If MsgBox(strMsgConfirmDelete, MsgBoxStyle.YesNo, strConfirmDelete) = MsgBoxResult.Yes Then
                    GridView1.DeleteSelectedRows()
                End If
                ' The row total is recalculated whether or not the user confirmed.
                txtTotalRow.EditValue = GetTotalRow()
            End If
            ' Insert does nothing when bOpen is false. The early exit also skips the re-fit at the
            ' end of this handler.
            If e.KeyCode = Windows.Forms.Keys.Insert And bOpen = False Then
                Exit Sub
            End If

            If e.KeyCode = Windows.Forms.Keys.Insert And bNew = True Then
                With GridView1
                    ' On an empty grid this is -1, which sends control to the first branch below.
                    Dim intLastRow As Integer = .RowCount - 1
                    Dim strCheckFund As String = .GetRowCellValue(intLastRow, GvFund)

                    If intLastRow < 0 Then
                        AddNewGridRow()
                        ' Marks the key as used so the grid does not also act on Insert itself.
                        e.Handled = True
                    ' A new row is added only if the last row already has a fund and a face value
                    ' other than zero. For example, if the last row has fund "" or face value 0,
                    ' Insert adds nothing, so the user cannot stack blank rows.
                    ElseIf .GetRowCellValue(intLastRow, GvFund) <> "" And Not .GetRowCellValue(intLastRow, GvFaceValue) = 0 Then
                        AddNewGridRow()
                        e.Handled = True
                    End If
                End With
            End If
            GridControl1.ForceInitialize()
            GridView1.BestFitColumns()

        Catch ex As Exception

            ' The exception is rethrown only when the handling policy asks for it; otherwise it is
            ' absorbed here and the handler simply returns.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Appends a row to the view and fills it through the focused row, which is the row just added.
    ''' Every column gets an empty string, a zero or a business date, so later checks never meet a
    ''' blank cell.
    ''' </summary>
    Private Sub AddNewGridRow()
        With GridView1
            .AddNewRow()
            .SetFocusedRowCellValue(GvPCM, "")
            .SetFocusedRowCellValue(GvFund, "")
            .SetFocusedRowCellValue(GvTrnCode, "")
            .SetFocusedRowCellValue(GvFaceValue, 0)
            .SetFocusedRowCellValue(GvSettledAmt, 0)
            .SetFocusedRowCellValue(GvProfit, 0)
            .SetFocusedRowCellValue(GvRemarks, "")
            .SetFocusedRowCellValue(GvClientRegion, "")
            .SetFocusedRowCellValue(GvClientType, "")
            .SetFocusedRowCellValue(GvInstructionID, "")
            .SetFocusedRowCellValue(GvGrpID, "")
            .SetFocusedRowCellValue(GvCurOrdID, "")
            .SetFocusedRowCellValue(GvClientRefPrice, 0.0#)
            .SetFocusedRowCellValue(GvCloseRefPrice, 0.0#)
            .SetFocusedRowCellValue(GvMasterID, "")
            .SetFocusedRowCellValue(GvTrnCode, "")
            ' Trade date comes from dtBoBizDate. Settle, maturity and fixing dates all start at
            ' dtNextBizDate; these fields are set elsewhere in the class.
            .SetFocusedRowCellValue(GvTradeDate, dtBoBizDate)
            .SetFocusedRowCellValue(GvSettleDate, dtNextBizDate)
            .SetFocusedRowCellValue(GvMaturityDate, dtNextBizDate)
            .SetFocusedRowCellValue(GvFixingDate, dtNextBizDate)
            .SetFocusedRowCellValue(GvCurrencyPair, "")
            .SetFocusedRowCellValue(GvHedgeCurr, "")
            .SetFocusedRowCellValue(GvSettledCurr, "")
            .SetFocusedRowCellValue(GvStockCode, "")
            .SetFocusedRowCellValue(GvCounterParty, "")
            .SetFocusedRowCellValue(GvForwardPrice, 0.0#)
            ' GvTrnCode is assigned more than once in this block, and this later assignment wins,
            ' so a new row starts with code "WO".
            .SetFocusedRowCellValue(GvTrnCode, "WO")
            .SetFocusedRowCellValue(GvHoldingLeft, 0)
            .SetFocusedRowCellValue(GvVeto, True)
            .SetFocusedRowCellValue(GvVetoErr, "")
            .SetFocusedRowCellValue(GvValCode, "")
            .SetFocusedRowCellValue(GvRefNo, "")

        End With

    End Sub
    ''' <summary>
    ''' The layout depends on bWSFlag first, then on bNew or bOpen. New and Open get the same
    ''' layout: SettledAmt hidden and VetoErr shown last. Otherwise SettledAmt is shown and VetoErr
    ''' hidden.
    ''' </summary>
    Private Sub ArrangeColumnOrder()
        Try
            If bWSFlag = True Then
                If bNew Then
                    With GridView1
                        .Columns("SettledAmt").Visible = False
                        .Columns("VetoErr").Visible = True

                        ' Visible indexes start at 1 here, so whatever column already sits at
                        ' index 0 stays in front.
                        .Columns("qRepresentativeID").VisibleIndex = 1
                        .Columns("qFundCode").VisibleIndex = 2
                        .Columns("DEV_FaceValue").VisibleIndex = 3
                        .Columns("fRefPrice").VisibleIndex = 4
                        .Columns("Remarks").VisibleIndex = 5
                        .Columns("ClientRegion").VisibleIndex = 6
                        .Columns("ClientType").VisibleIndex = 7
                        .Columns("VetoErr").VisibleIndex = 8
                    End With
                ElseIf bOpen Then
                    With GridView1
                        .Columns("SettledAmt").Visible = False
                        .Columns("VetoErr").Visible = True

                        .Columns("qRepresentativeID").VisibleIndex = 1
                        .Columns("qFundCode").VisibleIndex = 2
                        .Columns("DEV_FaceValue").VisibleIndex = 3
                        .Columns("fRefPrice").VisibleIndex = 4
                        .Columns("Remarks").VisibleIndex = 5
                        .Columns("ClientRegion").VisibleIndex = 6
                        .Columns("ClientType").VisibleIndex = 7
                        .Columns("VetoErr").VisibleIndex = 8
                    End With
                Else

                    ' When neither bNew nor bOpen is set, the layout shows SettledAmt and WSProfit
                    ' instead of VetoErr.
                    With GridView1
                        .Columns("SettledAmt").Visible = True
                        .Columns("VetoErr").Visible = False
                        .Columns("qRepresentativeID").VisibleIndex = 1
                        .Columns("qFundCode").VisibleIndex = 2
                        .Columns("DEV_FaceValue").VisibleIndex = 3
                        .Columns("fRefPrice").VisibleIndex = 4
                        .Columns("SettledAmt").VisibleIndex = 5
                        .Columns("WSProfit").VisibleIndex = 6
                        .Columns("Remarks").VisibleIndex = 7
                        .Columns("ClientRegion").VisibleIndex = 8
                        .Columns("ClientType").VisibleIndex = 9
                    End With
                End If
            Else
                ' Without bWSFlag, the representative, reference price and client columns are not
                ' given a position, so only fund, face value, remarks and either VetoErr or
                ' SettledAmt are placed.
                If bNew Then
                    With GridView1
                        .Columns("SettledAmt").Visible = False
                        .Columns("VetoErr").Visible = True

                        .Columns("qFundCode").VisibleIndex = 1
                        .Columns("DEV_FaceValue").VisibleIndex = 2
                        .Columns("Remarks").VisibleIndex = 3
                        .Columns("VetoErr").VisibleIndex = 4
                    End With
                ElseIf bOpen Then
                    With GridView1
                        .Columns("SettledAmt").Visible = False
                        .Columns("VetoErr").Visible = True

                        .Columns("qFundCode").VisibleIndex = 1
                        .Columns("DEV_FaceValue").VisibleIndex = 2
                        .Columns("Remarks").VisibleIndex = 3
                        .Columns("VetoErr").VisibleIndex = 4
                    End With
                Else
                    With GridView1
                        .Columns("SettledAmt").Visible = True
                        .Columns("VetoErr").Visible = False
                        .Columns("qFundCode").VisibleIndex = 1
                        .Columns("DEV_FaceValue").VisibleIndex = 2
                        .Columns("SettledAmt").VisibleIndex = 3
                        .Columns("Remarks").VisibleIndex = 4
                    End With
                End If
            End If

        Catch ex As Exception

            ' Same handling policy as the key handler: the error is rethrown only if the policy
            ' says so.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The buy/sell check runs before the Try block, so a missing choice just warns the user, moves
    ''' focus to the field and stops before any other validation.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' Validate BUY or SELL is selected before saving
        If cmbBuySell.EditValue Is Nothing OrElse cmbBuySell.EditValue.ToString().Trim() = "" Then
            MessageBox.Show("Please select BUY or SELL before saving.", "Validation Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmbBuySell.Focus()
            Return
        End If

        Try

            Dim strTrnCode As String = ""
            Dim strErrorMsg As String = ""

            ' Excel mode runs two checks in order and stops at the first one that fails. The
            ' upload list is cleared only after the entry check passes, so it still holds its
            ' items when that check fails.
            If bExcel = True Then
                'Validate FWD Info' if Validationg Fails do not save to daabase
                If ValidateFWDExcelEntry(strErrorMsg) = False Then
                    MessageBox.Show(strErrorMsg, strMsgHdrDataValidationFail, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ListBoxExcelUpload.Items.Clear()

                ' CheckHoldingLeft writes its reason into strErrorMsg, the same variable the
                ' earlier check used.
                If Not CheckHoldingLeft(strErrorMsg) = True Then
                    MessageBox.Show(strErrorMsg, strMsgHdrDataValidationFail, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                SaveExcelToFO()

            Else
                ' Manual mode checks the controls first, then the field values. Saving happens
                ' only when both pass.
                If ValidateControl() Then
                    If Validation(strErrorMsg) = False Then
                        MessageBox.Show(strErrorMsg, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        CalcTotalAmt.Focus()
                    Else


                        ListBoxExcelUpload.Items.Clear()

                        ' The code passed to SaveToFOTable depends on bOpen: "WO" when it is set,
                        ' "WC" when it is not.
                        If bOpen Then
                            strTrnCode = "WO"
                            SaveToFOTable(strTrnCode)
                        Else
                            strTrnCode = "WC"
                            SaveToFOTable(strTrnCode)
                        End If
                    End If
                    ' This runs after either result of Validation, so focus goes back to the trade
                    ' date.
                    dtpTradeDate.Focus()
                Else
                    MessageBox.Show(strMsgDataValidationFail, strMsgHdrDataValidationFail, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception

            ' Errors from validation or saving go through the handling policy, so the click
            ' handler rethrows only when the policy says so.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

End Class
