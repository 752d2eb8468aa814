' Runs the bond order screen: grid editing and validation, a printable order preview, a
' limit-breach view, loading saved instructions and saving the order. For printing, btnPrint_Click
' sets the page and binds LinkPrintApproval to the grid, and CreateDocument then raises the
' header, detail and footer handlers that draw the title, stock details and page numbers.
' btnInstruction_Click sets bInstruction, which btnBondSave_Click later reads to decide whether
' rows keep their instruction IDs or get new ones. Saving filters DTView by transaction mode,
' checks every row's veto and limit, then posts the transaction and resets the form. Each handler
' with a Try passes exceptions to ExceptionPolicy and rethrows only when the policy returns True.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports FendarenServiceRef.FendarenServices

Partial Public Class UCRBBondOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub CalcPrice_ValueChanged(sender As Object, e As EventArgs) Handles CalcPrice.ValueChanged
        Try
            If gcBondPurchase.DataSource IsNot Nothing Then
                Dim BondView As DevExpress.XtraGrid.Views.Grid.GridView = CType(gcBondPurchase.DefaultView, DevExpress.XtraGrid.Views.Grid.GridView)
                ' Each row handle's own AllocateUnit is written back, so the grid handles the value
                ' again after a price change, whatever the grid's sorting or grouping.
                For i As Integer = 0 To BondView.DataRowCount - 1
                    ' The value is converted to Double, so a DBNull cell throws and the exception
                    ' goes to the policy below.
                    Dim Allocate As Double = BondView.GetDataRow(i)("AllocateUnit")
                    BondView.SetRowCellValue(i, "AllocateUnit", Allocate)
                    ' After the loop, focus rests on the last data row.
                    BondView.FocusedRowHandle = i
                Next
            End If
        Catch ex As Exception
            ' A True result means the "PresentationPolicy" wants the exception rethrown, and the
            ' bare Throw keeps its stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CalcPrice_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs) Handles CalcPrice.Spin
        ' Marking the spin as handled stops the spin buttons and keys from changing the price, so
        ' it changes only by typing.
        e.Handled = True
    End Sub

    Private Sub gcBondPurchaseView_ShownEditor(sender As Object, e As EventArgs) Handles gcBondPurchaseView.ShownEditor
        Try
            Dim view = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If view.FocusedColumn Is gccFundCode Then
                ' The cast assumes the fund code column edits through a LookUpEdit; any other
                ' editor throws into the policy.
                CType(view.ActiveEditor, DevExpress.XtraEditors.LookUpEdit).ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LinkPrintApproval_CreateDetailArea(sender As Object, e As CreateAreaEventArgs) Handles LinkPrintApproval.CreateDetailArea
        e.Graph.ForeColor = Color.Black
        e.Graph.BackColor = Color.White
    End Sub

    Private Sub LinkPrintApproval_CreateMarginalFooterArea(sender As Object, e As CreateAreaEventArgs) Handles LinkPrintApproval.CreateMarginalFooterArea
        ' The footer is a strip 20 units high across the full printable width.
        Dim r As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 20)
        e.Graph.BackColor = Color.White
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        ' PageInfo.NumberOfTotal fills {0} with the current page and {1} with the page count, e.g.
        ' "Page 2 of 5".
        e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, "Page {0} of {1}", Color.Black, r, BorderSide.None)
    End Sub

    Private Sub LinkPrintApproval_CreateReportHeaderArea(sender As Object, e As CreateAreaEventArgs) Handles LinkPrintApproval.CreateReportHeaderArea
        Try
            ' Only "B" gives purchase wording; any other sTrnMode value prints as a sell order.
            Dim sTrnSide As String = IIf(sTrnMode = "B", MYLanguage.Str_Purchase, MYLanguage.Str_Sell)
            Dim sTitle As String = MYLanguage.Str_Bond & " " & sTrnSide & " " & MYLanguage.Str_Order & vbNewLine
            e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
            e.Graph.Font = New Font("Tahoma", 14, FontStyle.Bold)
            Dim r As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
            e.Graph.DrawString(sTitle, Color.Black, r, BorderSide.None)
            ' The details are read from the controls when the document is created, so they match
            ' the form at print time, including the selected stock's StockName column.
            Dim sItemDet As String =
                                    MYLanguage.Str_StockColon & cmbBndStock.Text & " (" & cmbBndStock.GetColumnValue("StockName") & ")" & vbNewLine &
                                    MYLanguage.Lbl_TradeDate & " " & dtpDealDate.DateTime & vbNewLine &
                                     MYLanguage.Lbl_Price & " " & CalcPrice.Value & vbNewLine

            e.Graph.Font = New Font("Tahoma", 10, FontStyle.Bold)
            ' The title takes the top 50 units, and the detail block begins just below it, with
            ' room for 120 units.
            Dim s1 As New RectangleF(0, 50, e.Graph.ClientPageSize.Width, 120)
            e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Near)
            e.Graph.DrawString(sItemDet, Color.Black, s1, BorderSide.None)


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        Try

            Dim DTPurchaseItem As DataTable = CType(gcBondPurchase.DataSource, DataTable)
            ' A grid with no DataTable bound casts to Nothing and prints nothing.
            If DTPurchaseItem Is Nothing Then Return
            Dim iRowIndex As Integer = DTPurchaseItem.Rows.Count - 1
            ' A trailing row with an empty fund code is deleted so it does not print; an empty
            ' table gives index -1 and the exception goes to the policy.
            If DTPurchaseItem(iRowIndex)("qFundCode") = "" Then DTPurchaseItem(iRowIndex).Delete()

            ' Margins are set before CreateDocument because the document is laid out in that call.
            PrintingSystem1.PageSettings.TopMargin = 150
            PrintingSystem1.PageSettings.LeftMargin = 50
            PrintingSystem1.PageSettings.RightMargin = 50
            LinkPrintApproval.Component = gcBondPurchase
            LinkPrintApproval.Landscape = True
            ' This raises the CreateReportHeaderArea, CreateDetailArea and
            ' CreateMarginalFooterArea handlers above.
            LinkPrintApproval.CreateDocument()
            LinkPrintApproval.ShowPreview()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnBreachLimit_Click(sender As Object, e As EventArgs) Handles btnBreachLimit.Click
        Try
            Dim DTBreach As New DataTable
            DTBreach = CType(gcBondPurchase.DataSource, DataTable)
            If DTBreach Is Nothing Then Exit Sub
            ' Day count from deal date to value date: a deal on the 1st valued on the 4th gives 3,
            ' and an earlier value date gives a negative count.
            Dim lDays As Integer = DateDiff(DateInterval.Day, dtpDealDate.DateTime, dtpValueDate.DateTime)

            Dim frmBreach As New FormBreachDetails
            Me.Cursor = Cursors.WaitCursor
            ' Only rows with positive AllocateUnit reach the breach form, and ToTable hands it a
            ' copy, leaving the grid's table untouched.
            DTBreach = New DataView(DTBreach, "AllocateUnit >0", "", DataViewRowState.CurrentRows).ToTable()
            frmBreach.SetDataTable(DTBreach, "BND", cmbBndStock.Text.ToString, sTrnMode, "O", lDays)
            frmBreach.ShowDialog()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnInstruction_Click(sender As Object, e As EventArgs) Handles btnInstruction.Click
        Dim DTInstructionList As FendarenServiceRef.RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnDataTable
        Dim objList = New FormInstructionList()
        Dim sRepID As String = ""

        Try
            objList.setProductType("BND")
            objList.ShowDialog()
            sRepID = objList.GetMultipleResult
            ' An empty result means no instruction was picked.
            If sRepID = "" Then Exit Sub

            DTInstructionList = RadarPortFolioService.GetFoAAAInstructionTrnByMultipleID(sRepID)
            ' Every returned instruction's status is checked.
            For Each InsRow In DTInstructionList
                ' A single DONE instruction aborts the whole load, so none of the selected
                ' instructions are loaded.
                If InsRow.Status = "DONE" Then
                    MsgBox("This record already been allocated", MsgBoxStyle.Critical, "Action Deny")
                    Return
                End If
            Next
            LoadInstruction(DTInstructionList)
            If cmbBndStock.Text <> "" Then LoadStockDetails(cmbBndStock.Text)
            ' The flag tells btnBondSave_Click to keep the loaded InstructionIDs instead of
            ' drawing new run numbers.
            bInstruction = True

            CType(gcBondPurchase.MainView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnBondSave_Click(sender As Object, e As EventArgs) Handles btnBondSave.Click
        Dim sTranType As String = ""
        Dim sVetoMsg As String = ""
        Dim DTRadarVetoLimit As New DataTable
        Dim dAPurchaseValue, dAllowance As Double
        Dim lDays As Integer = DateDiff(DateInterval.Day, dtpDealDate.DateTime, dtpValueDate.DateTime)
        Try

            Dim SelectedIndex As Integer = CmbBndTranMode.SelectedIndex
            ' Index 0 (purchase) keeps rows with a fund code and positive units; index 1 (sell)
            ' needs only positive units. Any other index leaves the filter as it was and sTranType
            ' empty.
            Select Case SelectedIndex
                Case 0
                    DTView.DefaultView.RowFilter = "qFundCode <> '' And AllocateUnit > 0"
                    sTranType = "BP"
                Case 1
                    DTView.DefaultView.RowFilter = "AllocateUnit > 0 "
                    sTranType = "BS"
            End Select
            ' DTView is replaced by the filtered copy, and every later row index refers to this
            ' copy.
            DTView = DTView.DefaultView.ToTable()

            RadarBondService.AssignVetoandLimitTable(DTView, cmbBndStock.Text, sTrnMode, lDays, dtpDealDate.DateTime, "O", False, True)


            ' The flag is reset on each save; a breach on any row clears it, but the loop goes on
            ' so veto and sell checks still run on the remaining rows.
            bLimitCheck = True
            For j As Integer = 0 To DTView.Rows.Count - 1
                VetonLimitChecking(j, sVetoMsg, dAPurchaseValue, dAllowance)

                ' A first character of "F" stops the save at the first failing row, so nothing is
                ' posted.
                If sVetoMsg(0) = "F" Then
                    MsgBox(MYLanguage.Str_VetoFailedContent, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MYLanguage.Str_VetoFailed)
                    Exit Sub
                End If

                ' For example, a purchase value of 1,200,000 against an allowance of 1,000,000
                ' flags a breach, and the user is asked once after all rows.
                If dAPurchaseValue > dAllowance Then
                    bLimitCheck = False
                End If
                'Check if sell unit breach total hold units
                If sTranType = "BS" Then
                    ' Selling 500 units against a TTLUnit of 400 rejects the whole save.
                    If DTView(j)("AllocateUnit") > DTView(j)("TTLUnit") Then
                        MsgBox(MYLanguage.Str_SellUnitErr, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MYLanguage.Str_Error)
                        Exit Sub
                    End If
                End If

            Next
            If bLimitCheck = False Then
                If MsgBox(MYLanguage.Str_TrnBreachContinue, MsgBoxStyle.OkCancel, MYLanguage.Str_BreachDetected) = MsgBoxResult.Cancel Then Exit Sub
            End If
            'save instruction
            If Not bInstruction Then
                For i As Integer = 0 To DTView.Rows.Count - 1
                    ' Each row gets its own "INS" run number.
                    DTView(i)("InstructionID") = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("INS")
                Next

            End If
            ' Stock attributes come from the first DTBndStock row, a blank counterparty is sent as
            ' "N/A", and the price is passed twice. A returned table with rows counts as success.
            Dim DTAllocate As DataTable = RadarBondService.AddFoBndTransaction(DTView, cmbBndStock.Text, iTranMethod, sTranType, DTBndStock(0).Frequency, dtpDealDate.DateTime, dtpValueDate.DateTime,
                                                                             DTBndStock(0).StockCurrency, DTBndStock(0).Coupon, Convert.ToDouble(CalcBuyYield.Value),
                                                                             IIf(cmbCounterParty.Text = "", "N/A", cmbCounterParty.Text), Convert.ToDouble(CalcPrice.Value), 0D, DTBndStock(0).LCD,
                                                                             DTBndStock(0).NCD, True, DTBndStock(0).MaturityDate, "", "", dtpDealDate.DateTime, Convert.ToDouble(CalcPrice.Value), 0, "",
                                                                             MmEditRemark.Text, TxtDealerName.Text, True, "repID")
            If DTAllocate.Rows.Count > 0 Then
                MsgBox(MYLanguage.Str_SaveSuccessfully)
            Else
                MsgBox("Save Unsuccessful")
                Exit Sub
            End If

            ' The instruction email is sent only when bWSFlag is set, and only after a save that
            ' succeeded.
            If bWSFlag Then
                BNDInstructionEmail()
            End If

            ' On success the form is reset, DTView is emptied and the grid is unbound, so the next
            ' order starts with no rows.
            Initialize()
            DTView.Clear()
            gcBondPurchase.DataSource = Nothing

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbCounterParty_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCounterParty.EditValueChanged
        Try
            ' An empty selection leaves the counterparty name label as it was.
            If cmbCounterParty.EditValue = "" Then Return
            LblCPName.Text = cmbCounterParty.GetColumnValue("CPName")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gcBondPurchaseView_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles gcBondPurchaseView.ValidatingEditor
        Dim view = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        Dim col = view.Columns("AllocateUnit")
        Dim colFundcode = view.Columns("qFundCode")
        Dim dt As DataTable = CType(gcBondPurchase.DataSource, DataTable)

        Try

            If view.FocusedColumn Is col Then
                ' Negative units are rejected; zero is accepted here, and such rows are dropped
                ' later by the AllocateUnit > 0 filters.
                If e.Value < 0 Then
                    e.Valid = False
                    view.SetColumnError(col, "Purchase Units cannot be less than zero")
                Else

                    view.ClearColumnErrors()

                End If
            End If

            If view.FocusedColumn Is colFundcode Then
                ' The new fund code is compared with every row. The first match rejects it and
                ' ends the loop, while each non-matching row clears the view's column errors,
                ' including any AllocateUnit error.
                For i As Integer = 0 To dt.Rows.Count - 1
                    If e.Value = dt(i)("qFundCode") Then
                        e.Valid = False
                        view.SetColumnError(colFundcode, "Duplicate fund detected")
                        Exit For
                    Else

                        view.ClearColumnErrors()

                    End If
                Next
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub gccCmbFundCode_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles gccCmbFundCode.ProcessNewValue
        ' Typed text that is not in the list reloads the fund code lookup with that text; empty
        ' text is ignored.
        If Not sender.Text = "" Then
            LoadcmbFundCode(sender.Text)
        End If
    End Sub

End Class
