' Handles the unit pricing form's button clicks, grid double-clicks and cell edits, opening modal
' drill-down and helper dialogs and writing edited values back through the unit pricing service.
' Every write is keyed by the form's shared fund code and valuation date. The fee grid finds the
' database field to update by looking up the edited item's name in a pricing field table. The
' ShowingEditor handlers run before an edit starts and cancel edits that may not be written, so
' the RowUpdated handlers only see edits that passed those checks.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef

Partial Public Class FormUnitPricingRec
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns the working day that lies the given lag away from VarValDate, using the fund's
    ''' country. The lag arrives as text, so CInt raises on non-numeric input and that exception
    ''' reaches the caller.
    ''' </summary>
    Private Function GetCreationSettDate(ByVal v_sSettLag As String) As Date
        Try
            ' +++ init vars
            Dim sSettLag As Integer
            Dim dCreationDate As Date

            ' +++ get SettLag value
            sSettLag = CInt(v_sSettLag)

            ' A lag of 99 is handled as 0, so both values give the same date.
            If sSettLag = 99 Then
                sSettLag = 0
            End If

            ' +++ get Trn Sett Date
            Dim tmpCntryId As String
            ' The fund's country ID is read from the fund table by fund code and passed to
            ' GetWorkDay, so the workday lookup is done for that country.
            tmpCntryId = FendarenServices.UtilityService.GetDesc("FundCountryID", "aaAAAFundsdf", "qFundCode", VarFundCode, "")
            dCreationDate = FendarenServices.UtilityService.GetWorkDay(VarValDate, sSettLag, tmpCntryId)

            ' +++ return value
            Return dCreationDate
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' A column header's hint is simply the column's field name.
    ''' </summary>
    Private Function GetColumnHintText(ByVal gridColumn As DevExpress.XtraGrid.Columns.GridColumn) As String
        Return gridColumn.FieldName
    End Function

    ''' <summary>
    ''' The cell hint is the row's Items value, so every column of a row shows the same hint.
    ''' </summary>
    Private Function GetCellHintText(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal rowHandle As Integer, ByVal gridColumn As DevExpress.XtraGrid.Columns.GridColumn) As String
        Return CStr(view.GetRowCellValue(rowHandle, "Items"))
    End Function

    Private Sub GridCheckZeroAll_DoubleClick(sender As Object, e As EventArgs) Handles GridCheckZeroAll.DoubleClick
        ' When the multi class type is 5, double-clicking this grid opens nothing.
        If VarUPMultiClassType = 5 Then Exit Sub
        ' The focused row's Items value picks the item to drill into, and "Transaction" sets the
        ' drill mode.
        Dim myDrillHelp As New FormUnitPricingDrill(VarFundCode, VarValDate, VarLstValDate, "Transaction", GridViewCheckZeroAll.GetFocusedRowCellValue("Items"), VarUPMultiClassType, VarMCR, VarExchgRate, VarMCFCurrency, VarFundCode)
        ' The dialog is modal, so Dispose runs only after the user closes it.
        myDrillHelp.ShowDialog()
        myDrillHelp.Dispose()
        myDrillHelp = Nothing
    End Sub

    Private Sub Grid4_DoubleClick(sender As Object, e As EventArgs) Handles Grid4.DoubleClick
    End Sub

    Private Sub BtnReceivables_Click(sender As Object, e As EventArgs) Handles BtnReceivables.Click
        Try
            ' "Receivables" is passed as both mode and item, so this drill-down does not depend on
            ' any grid row.
            Dim myDrillHelp As New FormUnitPricingDrill(VarFundCode, VarValDate, VarLstValDate, "Receivables", "Receivables", VarUPMultiClassType, VarMCR, VarExchgRate, VarMCFCurrency, VarFundCode)
            myDrillHelp.ShowDialog()
            myDrillHelp.Dispose()
            myDrillHelp = Nothing
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnCalculator_Click(sender As Object, e As EventArgs)
        ' Opens the rebate fee calculator for the current fund and date as a modal dialog, then
        ' disposes it.
        Dim frmCal As New FormSpcRebateFeeCalculator(VarFundCode, VarValDate)
        frmCal.ShowDialog()
        frmCal.Dispose()
    End Sub

    Private Sub MemoEditRemarks_LostFocus(sender As Object, e As EventArgs) Handles MemoEditRemarks.LostFocus
        ' Saves the remarks each time the memo loses focus, even if the text did not change. This
        ' passes False where the grid edit handlers pass True.
        Call FendarenServices.UnitPricingService.UpdateUnitPricingTrnByDateByFundDynamic("Remarks", MemoEditRemarks.Text, VarFundCode, VarValDate, False, "")
        MsgBox(MYLanguage.Str_RemarksSaved, MsgBoxStyle.Information, MYLanguage.Hdr_RemarksSaved)
    End Sub

    Private Sub GridView4_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView4.RowUpdated
        Try
            MsgBox("Updating Value Of " & GridView4.GetRowCellValue(e.RowHandle, "Items") & " To: " & GridView4.GetRowCellValue(e.RowHandle, "Overwrite"))
            Dim strField As String = ""
            ' Only these two item names map to override fields. Any other item leaves strField as
            ' an empty string, and that string is still passed to the update call.
            Select Case GridView4.GetRowCellValue(e.RowHandle, "Items")
                Case "Taxable Income Today"
                    strField = "OvrTaxIncToday"
                Case "Tax Defered Today"
                    strField = "OvrTaxDefToday"
            End Select

            Call FendarenServices.UnitPricingService.UpdateUnitPricingTrnByDateByFundDynamic(strField, GridView4.GetRowCellValue(e.RowHandle, "Overwrite"), VarFundCode, VarValDate, True, "")

            MsgBox("Updated!", MsgBoxStyle.Information, "Overwrite Tax Amount")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridView4_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridView4.ShowingEditor
        Try
            Dim VarGridView As DevExpress.XtraGrid.Views.Grid.GridView
            VarGridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' A "-" in the Overwrite cell marks a row that cannot be edited. Cancelling here stops
            ' the editor from opening, so RowUpdated never fires for that row.
            If VarGridView.GetRowCellValue(VarGridView.FocusedRowHandle, "Overwrite").Equals("-") Then
                e.Cancel = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridViewFee_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridViewFee.RowUpdated
        Try
            Dim varField As String = ""
            Dim VarColumn As String = ""
            Dim VarItem As String = GridViewFee.GetRowCellValue(e.RowHandle, "Items")
            Dim VarCaption As String = ""
            Dim VarColumnValue As String = ""
            Dim varValue As String = ""

            ' The edited column is taken from the focused column. It sets three things: the
            ' lookup-table column that holds the database field name, the caption shown in
            ' messages, and the grid field to read the new value from.
            Select Case GridViewFee.FocusedColumn.FieldName
                Case "Overwrite"
                    VarColumn = "OverwriteField"
                    VarCaption = "Value"
                    VarColumnValue = "Overwrite"
                Case "GSTFlag"
                    VarColumn = "GSTFlagField"
                    VarCaption = "Tax Flag"
                    VarColumnValue = "GSTFlag"
            End Select

            ' An empty VarColumn means a column other than Overwrite or GSTFlag was edited, and
            ' nothing is written.
            If VarColumn <> "" Then

                ' Finds the database field for this item by matching UPricingColName to the item
                ' name within the FEE group.
                varField = FendarenServices.UtilityService.GetDesc(VarColumn, "BoAAAUPricingField", "UPricingColName", VarItem, " And GroupID = 'FEE'")
                ' A DBNull value is never sent to the service. The user gets an error message and
                ' the stored value stays as it was.
                If Not IsDBNull(GridViewFee.GetRowCellValue(e.RowHandle, VarColumnValue)) Then
                    varValue = GridViewFee.GetRowCellValue(e.RowHandle, VarColumnValue)
                    MsgBox("Updating " & VarCaption & " of " & VarItem & " To: " & varValue, MsgBoxStyle.Information, "Update Fee Parameter")
                    Call FendarenServices.UnitPricingService.UpdateUnitPricingTrnByDateByFundDynamic(varField, varValue, VarFundCode, VarValDate, True, "")
                    MsgBox("Updated!", MsgBoxStyle.Information, "Update Fee Parameter")
                Else
                    varValue = 0
                    MsgBox(VarCaption & " Of " & VarItem & " Can't Assign To: " & "Null" & " Value", MsgBoxStyle.Critical, "Fail To Update")
                End If

            Else
                MsgBox("Failed to update " & VarItem & "! Please try again.", MsgBoxStyle.Critical, "Fail To Update")
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridViewFee_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridViewFee.ShowingEditor
        Try
            Dim TmpView As DevExpress.XtraGrid.Views.Grid.GridView
            TmpView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Only the GSTFlag and Overwrite columns are checked. Every other column opens its
            ' editor freely.
            If TmpView.FocusedColumn.FieldName = "GSTFlag" Or TmpView.FocusedColumn.FieldName = "Overwrite" Then

                Dim VarColumn As String = ""
                Dim VarCaption As String = ""

                Select Case GridViewFee.FocusedColumn.FieldName
                    Case "Overwrite"
                        VarColumn = "OverwriteField"
                        VarCaption = "Overwrite Value"
                    Case "GSTFlag"
                        VarColumn = "GSTFlagField"
                        VarCaption = "Tax Flag"
                End Select

                Dim VarItem As String = GridViewFee.GetFocusedRowCellValue("Items")
                ' VarGridIndex is -1 when the item is not in VarAUMFee, and 0 or more when it is.
                ' The method 4 branch below uses it to decide which fund level owns the setting.
                Dim VarGridIndex As Integer = VarAUMFee.ToList().IndexOf(VarItem)
                Dim varField As String = FendarenServices.UtilityService.GetDesc(VarColumn, "BoAAAUPricingField", "UPricingColName", VarItem, " And GroupID = 'FEE'")

                ' No mapped field for this item and column means the setting does not apply, so
                ' the edit is cancelled.
                If varField = "" Then
                    MessageBox.Show(VarCaption & " is not applicable for " & VarItem & ".", "Unit Pricing Fee Setting", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    e.Cancel = True

                ElseIf VarUPMethod <> 4 And VarItem = "Rounding" Then
                    MessageBox.Show("Rounding adjustment is only applicable for multi class fund.", "Unit Pricing Fee Setting", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    e.Cancel = True

                ElseIf VarUPMethod = 4 Then
                    ' Under method 4, type 4 blocks items found in VarAUMFee, and type 5 blocks
                    ' items not found there. For example, type 5 with an item absent from the list
                    ' gives index -1 and the edit is cancelled.
                    If VarUPMultiClassType = 4 And VarGridIndex > -1 Then
                        MessageBox.Show("Please set " & VarCaption & " for " & VarItem & " at Multi Class Fund level.", "Unit Pricing Fee Setting", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        e.Cancel = True
                    ElseIf VarUPMultiClassType = 5 And VarGridIndex < 0 Then
                        MessageBox.Show("Please set " & VarCaption & " for " & VarItem & " at Base Fund level.", "Unit Pricing Fee Setting", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        e.Cancel = True
                    Else
                        e.Cancel = False
                    End If
                Else
                    e.Cancel = False
                End If

            Else
                e.Cancel = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridViewCheckZero_DoubleClick(sender As Object, e As EventArgs) Handles GridViewCheckZero.DoubleClick
        Try
            ' Only the "C6 Check Valuation" row opens the incomplete valuation listing.
            ' Double-clicking any other row does nothing.
            If GridViewCheckZero.GetFocusedRowCellValue("Items") = "C6 Check Valuation" Then
                Dim myDrillHelp As New FormIncompleteValListting(VarFundCode, VarValDate, -1)
                myDrillHelp.ShowDialog()
                myDrillHelp.Dispose()
                myDrillHelp = Nothing
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
