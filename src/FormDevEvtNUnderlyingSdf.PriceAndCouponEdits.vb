' Keeps the price and coupon editors of each numbered panel in step with the rows of that panel's
' event grid. Most handlers take the last character of the sender's name as a suffix. They then
' look up the matching grid ("gcDevEvtMngt" plus the suffix) and its editors by name, so one
' handler can serve several panels. The checkbox handlers hide and lock grid columns when a value
' is fixed for all rows, and show and unlock them otherwise. The edit handlers copy or derive
' editor values into every grid row, and do nothing while the shared bLoad flag is set.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns

Partial Public Class FormDevEvtNUnderlyingSdf
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A checked box sets the KO step-down to zero and disables it, then hides and locks both KO
    ''' grid columns. An unchecked box re-enables the step-down and shows both columns again as
    ''' editable, at visible positions 7 and 8.
    ''' </summary>
    Private Sub chkFixKOPrice_CheckedChanged(sender As Object, e As EventArgs)
        Try

            ' The suffix is only the final character, so "chkFixKOPrice2" yields "2", and a name
            ' ending in "12" would also yield "2". Because sender is typed Object, Name and
            ' checked are resolved late-bound at run time.
            Dim sSuffix As String = sender.Name.Substring(sender.Name.Length - 1)

            ' Find with True searches nested containers, and the first match is used. TryCast
            ' gives Nothing when MainView is not a GridView, and the gv checks below then skip all
            ' column changes.
            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(CType(Me.Controls.Find("gcDevEvtMngt" & sSuffix, True).FirstOrDefault(), DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)

            Dim txtKOPrice As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtKOPrice" & sSuffix, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
            Dim txtKOPerc As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtKOPerc" & sSuffix, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
            Dim txtKOStepDownPerc As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtKOStepDownPerc" & sSuffix, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)

            If sender.checked = True Then
                ' A step-down of zero makes txtKOPrice_EditValueChanged subtract nothing per row,
                ' so every row gets the same KO percentage.
                txtKOStepDownPerc.EditValue = 0.0
                txtKOStepDownPerc.Enabled = False

                If gv IsNot Nothing Then
                    Dim columnFlKOPricePerc As GridColumn = gv.Columns("FlKOPricePerc")
                    Dim columnFlKOPrice As GridColumn = gv.Columns("FlKOPrice")
                    If columnFlKOPricePerc IsNot Nothing Then
                        columnFlKOPricePerc.OptionsColumn.AllowEdit = False
                        columnFlKOPricePerc.Visible = False
                    End If

                    If columnFlKOPrice IsNot Nothing Then
                        columnFlKOPrice.OptionsColumn.AllowEdit = False
                        columnFlKOPrice.Visible = False
                    End If
                End If
            Else
                ' Only the editor is re-enabled. The step-down stays at the zero written when the
                ' box was checked until the user changes it.
                txtKOStepDownPerc.Enabled = True

                If gv IsNot Nothing Then
                    Dim columnFlKOPricePerc As GridColumn = gv.Columns("FlKOPricePerc")
                    Dim columnFlKOPrice As GridColumn = gv.Columns("FlKOPrice")
                    If columnFlKOPricePerc IsNot Nothing Then
                        columnFlKOPricePerc.OptionsColumn.AllowEdit = True
                        columnFlKOPricePerc.Visible = True
                        ' The percentage column goes back to a fixed slot, 7.
                        columnFlKOPricePerc.VisibleIndex = 7
                    End If

                    If columnFlKOPrice IsNot Nothing Then
                        columnFlKOPrice.OptionsColumn.AllowEdit = True
                        columnFlKOPrice.Visible = True
                        ' The price column is placed directly after the percentage column, so it
                        ' lands at 8 when the percentage sits at 7.
                        columnFlKOPrice.VisibleIndex = columnFlKOPricePerc.VisibleIndex + 1
                    End If
                End If
            End If
        Catch ex As Exception
            ' HandleException decides the outcome. A True result rethrows the original exception,
            ' and False swallows it so the form keeps running.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the KO handler, but there is no step-down editor to reset. The restored KI
    ''' columns return at positions 9 and 10.
    ''' </summary>
    Private Sub chkFixKIPrice_CheckedChanged(sender As Object, e As EventArgs)
        Try

            Dim sSuffix As String = sender.Name.Substring(sender.Name.Length - 1)

            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(CType(Me.Controls.Find("gcDevEvtMngt" & sSuffix, True).FirstOrDefault(), DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)

            Dim txtKIPrice As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtKIPrice" & sSuffix, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
            Dim txtKIPerc As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtKIPerc" & sSuffix, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)

            If sender.checked = True Then

                If gv IsNot Nothing Then
                    Dim columnFlKIPricePerc As GridColumn = gv.Columns("FlKIPricePerc")
                    Dim columnFlKIPrice As GridColumn = gv.Columns("FlKIPrice")
                    If columnFlKIPricePerc IsNot Nothing Then
                        columnFlKIPricePerc.OptionsColumn.AllowEdit = False
                        columnFlKIPricePerc.Visible = False
                    End If

                    If columnFlKIPrice IsNot Nothing Then
                        columnFlKIPrice.OptionsColumn.AllowEdit = False
                        columnFlKIPrice.Visible = False
                    End If

                End If
            Else
                If gv IsNot Nothing Then
                    Dim columnFlKIPricePerc As GridColumn = gv.Columns("FlKIPricePerc")
                    Dim columnFlKIPrice As GridColumn = gv.Columns("FlKIPrice")
                    If columnFlKIPricePerc IsNot Nothing Then
                        columnFlKIPricePerc.OptionsColumn.AllowEdit = True
                        columnFlKIPricePerc.Visible = True
                        ' Position 9 follows the KO price column, which is restored at 8.
                        columnFlKIPricePerc.VisibleIndex = 9
                    End If

                    If columnFlKIPrice IsNot Nothing Then
                        columnFlKIPrice.OptionsColumn.AllowEdit = True
                        columnFlKIPrice.Visible = True
                        columnFlKIPrice.VisibleIndex = columnFlKIPricePerc.VisibleIndex + 1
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
    ''' This works the opposite way from the KO/KI boxes. Checking enables the single txtCouponRate
    ''' editor and hides the per-row CouponRate column, so one value drives all rows. Unchecking
    ''' disables the editor and makes the column editable per row. It uses fixed control names
    ''' rather than a suffix lookup.
    ''' </summary>
    Private Sub chkFixCouponRate_CheckedChanged(sender As Object, e As EventArgs) Handles chkFixCouponRate1.CheckedChanged
        Try
            If sender.checked = True Then
                If txtCouponRate IsNot Nothing Then
                    txtCouponRate.Enabled = True
                End If

                If gvCpnEvtMngt IsNot Nothing Then
                    Dim colCouPonRate As GridColumn = gvCpnEvtMngt.Columns("CouponRate")
                    If colCouPonRate IsNot Nothing Then
                        colCouPonRate.OptionsColumn.AllowEdit = False
                        colCouPonRate.Visible = False
                    End If
                End If
            Else
                If txtCouponRate IsNot Nothing Then
                    txtCouponRate.Enabled = False
                End If

                If gvCpnEvtMngt IsNot Nothing Then
                    Dim colCouPonRate As GridColumn = gvCpnEvtMngt.Columns("CouponRate")
                    If colCouPonRate IsNot Nothing Then
                        colCouPonRate.OptionsColumn.AllowEdit = True
                        colCouPonRate.Visible = True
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
    ''' Writes the editor's value into CouponRate on every grid row. While bLoad is set, values
    ''' placed in the editor leave the rows untouched.
    ''' </summary>
    Private Sub txtCouponRate_EditValueChanged(sender As Object, e As EventArgs) Handles txtCouponRate.EditValueChanged
        Try
            If Not bLoad Then
                ' With no rows the loop body never runs. Handles that IsValidRowHandle rejects are
                ' skipped.
                For i As Integer = 0 To gvCpnEvtMngt.RowCount - 1
                    ' An empty editor skips every row, so clearing the box keeps the existing
                    ' per-row coupon rates rather than blanking them.
                    If gvCpnEvtMngt.IsValidRowHandle(i) AndAlso Not String.IsNullOrEmpty(txtCouponRate.Text) Then
                        gvCpnEvtMngt.SetRowCellValue(i, "CouponRate", txtCouponRate.EditValue)
                    End If
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Copies strike price and strike percentage into every row of the panel's grid. Each field is
    ''' copied independently, only when its own editor has text, and no value is derived from the
    ''' other.
    ''' </summary>
    Private Sub txtStrikePrice_EditValueChanged(sender As Object, e As EventArgs)
        Try
            If Not bLoad Then
                Dim sSuffix As String = sender.Name.Substring(sender.Name.Length - 1)
                ' The suffix comes from the editor's own name, so this only works when the editors
                ' and the grid of a panel share the same final character.
                Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(CType(Me.Controls.Find("gcDevEvtMngt" & sSuffix, True).FirstOrDefault(), DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                Dim txtStrikePrice As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtStrikePrice" & sSuffix, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                Dim txtStrikePerc As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtStrikePerc" & sSuffix, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)

                For i As Integer = 0 To gridView.RowCount - 1
                    If gridView.IsValidRowHandle(i) Then
                        If Not String.IsNullOrEmpty(txtStrikePrice.Text) Then
                            gridView.SetRowCellValue(i, "FlStrikePrice", txtStrikePrice.EditValue)
                        End If

                        If Not String.IsNullOrEmpty(txtStrikePerc.Text) Then
                            gridView.SetRowCellValue(i, "FlStrikePricePerc", txtStrikePerc.EditValue)
                        End If

                    End If
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the strike handler, applied to the call strike price and call strike
    ''' percentage columns.
    ''' </summary>
    Private Sub txtCallStrikePrice_EditValueChanged(sender As Object, e As EventArgs)
        Try
            If Not bLoad Then
                Dim sSuffix As String = sender.Name.Substring(sender.Name.Length - 1)
                Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(CType(Me.Controls.Find("gcDevEvtMngt" & sSuffix, True).FirstOrDefault(), DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                Dim txtCallStrikePrice As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtCallStrikePrice" & sSuffix, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                Dim txtCallStrikePricePerc As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtCallStrikePricePerc" & sSuffix, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)

                For i As Integer = 0 To gridView.RowCount - 1
                    If gridView.IsValidRowHandle(i) Then

                        If Not String.IsNullOrEmpty(txtCallStrikePrice.Text) Then
                            gridView.SetRowCellValue(i, "FlCallStrikePrice", txtCallStrikePrice.EditValue)
                        End If

                        If Not String.IsNullOrEmpty(txtCallStrikePricePerc.Text) Then
                            gridView.SetRowCellValue(i, "FlCallStrikePricePerc", txtCallStrikePricePerc.EditValue)
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Derives KO values per row rather than copying them. The percentage steps down by row: with
    ''' txtKOPerc 100 and step-down 5, rows 0, 1 and 2 get 100, 95 and 90. The price is that row's
    ''' percentage times the spot price, rounded to four decimals.
    ''' </summary>
    Private Sub txtKOPrice_EditValueChanged(sender As Object, e As EventArgs)
        Try
            If Not bLoad Then
                Dim sSuffix As String = sender.Name.Substring(sender.Name.Length - 1)
                Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(CType(Me.Controls.Find("gcDevEvtMngt" & sSuffix, True).FirstOrDefault(), DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                Dim txtKOPrice As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtKOPrice" & sSuffix, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                Dim txtKOPerc As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtKOPerc" & sSuffix, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                ' The step-down and spot editors are read here, but a change to them does not by
                ' itself update the rows in this method.
                Dim txtKOStepDownPerc As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtKOStepDownPerc" & sSuffix, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                Dim txtULSpotPrice As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtULSpotPrice" & sSuffix, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)

                For i As Integer = 0 To gridView.RowCount - 1
                    If gridView.IsValidRowHandle(i) Then
                        If Not String.IsNullOrEmpty(txtKOPerc.Text) Then
                            ' The row handle i is the step multiplier, so the step-down follows
                            ' the view's current row order, and re-sorting changes which row gets
                            ' which percentage. EditValue operands are combined late-bound at run
                            ' time.
                            gridView.SetRowCellValue(i, "FlKOPricePerc", txtKOPerc.EditValue - (txtKOStepDownPerc.EditValue * i))
                        End If

                        If Not String.IsNullOrEmpty(txtKOPrice.Text) Then
                            ' The percentage is read back from the row just written, so the price
                            ' follows the stepped-down value. If txtKOPerc is empty, the price
                            ' uses whatever percentage the row already holds. The typed KO price
                            ' is never stored; its text only gates this step. For example, a
                            ' percentage of 0.95 and a spot of 123.45 give 117.2775.
                            gridView.SetRowCellValue(i, "FlKOPrice", Math.Round(gridView.GetRowCellValue(i, "FlKOPricePerc") * txtULSpotPrice.EditValue, 4, MidpointRounding.AwayFromZero))
                        End If

                    End If
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Copies KI price and KI percentage into every row unchanged. Unlike the KO handler, there is
    ''' no per-row step-down and no price derived from the spot price.
    ''' </summary>
    Private Sub txtKIPrice_EditValueChanged(sender As Object, e As EventArgs)
        Try
            If Not bLoad Then
                Dim sSuffix As String = sender.Name.Substring(sender.Name.Length - 1)
                Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(CType(Me.Controls.Find("gcDevEvtMngt" & sSuffix, True).FirstOrDefault(), DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                Dim txtKIPrice As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtKIPrice" & sSuffix, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)
                Dim txtKIPerc As DevExpress.XtraEditors.TextEdit = CType(Me.Controls.Find("txtKIPerc" & sSuffix, True).FirstOrDefault(), DevExpress.XtraEditors.TextEdit)

                For i As Integer = 0 To gridView.RowCount - 1
                    If gridView.IsValidRowHandle(i) Then

                        ' Each field is written only when its own editor has text, so one of the
                        ' two can be updated while the other keeps its row values.
                        If Not String.IsNullOrEmpty(txtKIPrice.Text) Then
                            gridView.SetRowCellValue(i, "FlKIPrice", txtKIPrice.EditValue)
                        End If

                        If Not String.IsNullOrEmpty(txtKIPerc.Text) Then
                            gridView.SetRowCellValue(i, "FlKIPricePerc", txtKIPerc.EditValue)
                        End If

                    End If
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
