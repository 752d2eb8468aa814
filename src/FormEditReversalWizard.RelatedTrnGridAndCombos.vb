' Recalculates the bond figures of the focused related-transaction row when one of its cells
' changes, and controls which rows look locked and which cells may be edited. Each cell change
' looks up the bond security for the row's stock code. It then writes derived cells (accrued
' interest, yields, cost, proceeds, WS profit) back into the same row, and later writes read cells
' written earlier. Lookup combos are filled only when their button is pressed or text is typed.
' Helpers switch arrays of controls on or off, or show or hide them. Most handlers pass exceptions
' to ExceptionPolicy under "PresentationPolicy" and rethrow only when it returns True.
Imports FendarenCommonLib.ClassCommonLib
Imports ObreRo.ClientUtility
Imports ObreRo.MainMdl
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraDialogs
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Spreadsheet
Imports FendarenCommonLib.MultiLang.Str
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFBond
Imports FendarenServiceRef.RS_UtilityService

Partial Public Class FormEditReversalWizard
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub gvRelatedTrnEdit_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvRelatedTrnEdit.CellValueChanged
        Try
            Dim dt As New dsSDFBond.viewaaBNDSecuritySDFDataTable()
            ' The security is fetched on every cell change, before the column is checked. Every
            ' case below reads dt(0) with no row check, so a stock code with no security row ends
            ' in the Catch block.
            dt = FendarenServices.SDFBondService.GetBndSecuritysByStockCodeView(gvRelatedTrnEdit.GetFocusedRowCellValue("qStockCode"))

            Dim dYield, dWSYield As Double
            With gvRelatedTrnEdit
                Select Case e.Column.FieldName
                    Case "LCD", "NCD", "ValueDate"
                        ' The service result is scaled by UnitFaceValue / 100 and rounded to
                        ' cents. For example, 1.25 with a face value of 200,000 gives 1.25 *
                        ' 200000 / 100 = 2500.00.
                        gvRelatedTrnEdit.SetFocusedRowCellValue(gccAccInt, Math.Round(FendarenServices.RadarBondService.GetBndAccrInterest(gvRelatedTrnEdit.GetFocusedRowCellValue("ValueDate"), gvRelatedTrnEdit.GetFocusedRowCellValue("LCD"),
                                                                    gvRelatedTrnEdit.GetFocusedRowCellValue("NCD"), dt(0).Coupon, dt(0).Frequency,
                                                                    dt(0).ExcelBasis, 0, 0, dt(0).MaturityDate, FendarenCommonLib.ClassCommonLib.ConvertStrToDate("1/1/1999"), dt(0).IssueDate) * gvRelatedTrnEdit.GetFocusedRowCellValue("UnitFaceValue") / 100, 2))

                    Case "Yield", "TranPrice", "UnitFaceValue"
                        ' Nothing is recalculated when the changed cell is empty. For Yield or
                        ' UnitFaceValue changes, dYield comes from the Yield cell. If that cell is
                        ' not numeric, dYield stays 0 and 0 is written back as the yield.
                        If gvRelatedTrnEdit.GetRowCellValue(gvRelatedTrnEdit.FocusedRowHandle, e.Column.FieldName) IsNot Nothing AndAlso gvRelatedTrnEdit.GetRowCellValue(gvRelatedTrnEdit.FocusedRowHandle, e.Column.FieldName).ToString.Length > 0 Then
                            If IsNumeric(gvRelatedTrnEdit.GetFocusedRowCellValue("Yield")) Then dYield = CDbl(gvRelatedTrnEdit.GetFocusedRowCellValue("Yield"))
                            If e.Column.FieldName = "TranPrice" Then
                                ' A Term of 0 uses the discount-yield formula, which takes no
                                ' coupon. Otherwise the coupon formula is used with the frequency
                                ' capped: any frequency above 4 becomes 2, so 12 becomes 2 while 4
                                ' stays 4.
                                If dt(0).Term = 0 Then
                                    dYield = GetBndYieldDisc(gvRelatedTrnEdit.GetFocusedRowCellValue("ValueDate"), dt(0).MaturityDate, dt(0).ExcelBasis, gvRelatedTrnEdit.GetFocusedRowCellValue("TranPrice"))
                                Else
                                    dYield = GetBndYield(gvRelatedTrnEdit.GetFocusedRowCellValue("ValueDate"), dt(0).MaturityDate, IIf(dt(0).Frequency > 4, 2, dt(0).Frequency), dt(0).ExcelBasis, dt(0).Coupon, gvRelatedTrnEdit.GetFocusedRowCellValue("TranPrice"), True)
                                End If
                            End If

                            gvRelatedTrnEdit.SetFocusedRowCellValue(gccYield, Math.Round(dYield, 8))
                            ' Cost is face times price over 100. For example, 1,000,000 at 98.5
                            ' gives 985,000.00. Proceeds on the next line read the CostSC value
                            ' just written, so cost must be set first. VAT is not added on this
                            ' path.
                            gvRelatedTrnEdit.SetFocusedRowCellValue(gccCostSC, Math.Round(((gvRelatedTrnEdit.GetFocusedRowCellValue("UnitFaceValue") * gvRelatedTrnEdit.GetFocusedRowCellValue("TranPrice")) / 100), 2))
                            gvRelatedTrnEdit.SetFocusedRowCellValue(gccProceed, Math.Round((gvRelatedTrnEdit.GetFocusedRowCellValue("CostSC") + gvRelatedTrnEdit.GetFocusedRowCellValue("TranPreAcq")), 2))
                            ' The sign of WS profit depends on the code's last letter. With
                            ' TranPrice 101, WSPrice 100 and face 500,000, a code ending in P
                            ' gives (101 - 100) / 100 * 500000 = 5000, and any other code gives
                            ' -5000.
                            If (gvRelatedTrnEdit.GetFocusedRowCellValue("qTrnCode")).ToString.EndsWith("P") Then
                                gvRelatedTrnEdit.SetFocusedRowCellValue(gccWSProfit, Math.Round((((gvRelatedTrnEdit.GetFocusedRowCellValue("TranPrice") - gvRelatedTrnEdit.GetFocusedRowCellValue("WSPrice")) / 100) * gvRelatedTrnEdit.GetFocusedRowCellValue("UnitFaceValue")), 8))
                            Else
                                gvRelatedTrnEdit.SetFocusedRowCellValue(gccWSProfit, Math.Round((((gvRelatedTrnEdit.GetFocusedRowCellValue("WSPrice") - gvRelatedTrnEdit.GetFocusedRowCellValue("TranPrice")) / 100) * gvRelatedTrnEdit.GetFocusedRowCellValue("UnitFaceValue")), 8))
                            End If
                        End If
                    ' A WSPrice change uses the same Term and frequency rule to derive WS yield.
                    ' It then recomputes WS profit with the same sign rule as above.
                    Case "WSPrice"
                        If dt(0).Term = 0 Then
                            dWSYield = GetBndYieldDisc(gvRelatedTrnEdit.GetFocusedRowCellValue("ValueDate"), dt(0).MaturityDate, dt(0).ExcelBasis, gvRelatedTrnEdit.GetFocusedRowCellValue("WSPrice"))
                        Else
                            dWSYield = GetBndYield(gvRelatedTrnEdit.GetFocusedRowCellValue("ValueDate"), dt(0).MaturityDate, IIf(dt(0).Frequency > 4, 2, dt(0).Frequency), dt(0).ExcelBasis, dt(0).Coupon, gvRelatedTrnEdit.GetFocusedRowCellValue("WSPrice"), True)
                        End If
                        gvRelatedTrnEdit.SetFocusedRowCellValue(gccWSYield, Math.Round(dWSYield, 8))
                        If (gvRelatedTrnEdit.GetFocusedRowCellValue("qTrnCode")).ToString.EndsWith("P") Then
                            gvRelatedTrnEdit.SetFocusedRowCellValue(gccWSProfit, Math.Round((((gvRelatedTrnEdit.GetFocusedRowCellValue("TranPrice") - gvRelatedTrnEdit.GetFocusedRowCellValue("WSPrice")) / 100) * gvRelatedTrnEdit.GetFocusedRowCellValue("UnitFaceValue")), 8))
                        Else
                            gvRelatedTrnEdit.SetFocusedRowCellValue(gccWSProfit, Math.Round((((gvRelatedTrnEdit.GetFocusedRowCellValue("WSPrice") - gvRelatedTrnEdit.GetFocusedRowCellValue("TranPrice")) / 100) * gvRelatedTrnEdit.GetFocusedRowCellValue("UnitFaceValue")), 8))
                        End If
                    Case "AccrInt"
                        ' Here proceeds are rebuilt from price and face plus accrued interest, not
                        ' from CostSC and TranPreAcq as in the other cases.
                        gvRelatedTrnEdit.SetFocusedRowCellValue(gccProceed, Math.Round(((gvRelatedTrnEdit.GetFocusedRowCellValue("TranPrice") * gvRelatedTrnEdit.GetFocusedRowCellValue("UnitFaceValue")) / 100) + gvRelatedTrnEdit.GetFocusedRowCellValue("AccrInt"), 2))
                    Case "VAT"
                        ' Proceeds become CostSC + TranPreAcq + VAT. A later Yield, TranPrice or
                        ' UnitFaceValue change rewrites proceeds without VAT.
                        gvRelatedTrnEdit.SetFocusedRowCellValue(gccProceed, Math.Round((gvRelatedTrnEdit.GetFocusedRowCellValue("CostSC") + gvRelatedTrnEdit.GetFocusedRowCellValue("TranPreAcq") + gvRelatedTrnEdit.GetFocusedRowCellValue("VAT")), 2))

                End Select
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub gvRelatedTrnEdit_HiddenEditor(sender As Object, e As EventArgs) Handles gvRelatedTrnEdit.HiddenEditor
    End Sub
    Private Sub gvRelatedTrnEdit_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvRelatedTrnEdit.RowStyle
        Try
            Dim bChk As Boolean = gvRelatedTrnEdit.GetRowCellValue(e.RowHandle, "Selection")
            Dim aTrncode As Object
            aTrncode = gvRelatedTrnEdit.GetRowCellValue(e.RowHandle, "qTrnCode")
            ' Rows with no transaction code keep the default appearance.
            If IsNothing(aTrncode) Then Exit Sub
            If gvRelatedTrnEdit.GetRowCellValue(e.RowHandle, "qTrnCode").ToString.EndsWith("I") Or gvRelatedTrnEdit.GetRowCellValue(e.RowHandle, "qTrnCode").ToString.EndsWith("M") Then
                e.Appearance.BackColor = Color.LightGray
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub gvRelatedTrnEdit_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gvRelatedTrnEdit.ShowingEditor
        Try
            ' Editing is allowed only when sSelection starts with "E". In any other mode, every
            ' editor is cancelled.
            If sSelection.StartsWith("E") Then

                Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                Dim sTrnCode As String = view.GetRowCellValue(view.FocusedRowHandle, "qTrnCode").ToString
                Dim bChk As Boolean
                ' The selection column is always editable. Other columns open only on rows whose
                ' Selection cell is checked.
                If view.FocusedColumn IsNot colSelect Then
                    bChk = view.GetRowCellValue(view.FocusedRowHandle, "Selection")
                    e.Cancel = Not bChk
                End If

                ' QM leaves before the suffix check, so it stays editable even though it ends in
                ' M. Its Selection state still applies.
                If sTrnCode = "QM" Then
                    Exit Sub
                Else
                    If sTrnCode.EndsWith("I") Or sTrnCode.EndsWith("M") Then
                        e.Cancel = True
                        MsgBox(MYLanguage.Str_EditDisallowed, MsgBoxStyle.Information, MYLanguage.Str_ActionDeny)
                    End If
                End If

            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#Region "Common Method Block"

    ''' <summary>
    ''' The source is chosen by the control's Name, and v_skey is passed as the search key. Names
    ''' not listed leave the control unchanged. Field codes, captions and widths are pipe-separated
    ''' lists that pair up by position.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As LookUpEdit, Optional ByVal v_skey As String = Nothing)
        With v_ObjCtrl.Properties

        End With

        Dim sFieldCode As String
        Dim sFieldDesc As String
        Dim sArrFieldSize As String
        Dim dtTemp As New dsSDFGeneral.GeneralLookUpDataTable

        Try
            'begin populate List Item from vfp OnePortFolio.dbf file given CmdCode
            Select Case v_ObjCtrl.Name
                Case "CmbStep3Fund"
                    QuickCMBLoad("FUNDSDF", v_ObjCtrl, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 1)

                Case "CmbStep3Stock"
                    sFieldCode = "qStockCode|StockName"
                    sFieldDesc = "Stock Code|Stock Name"
                    sArrFieldSize = "100|250"

                    ' Single quotes in the product value are doubled so the filter string stays
                    ' well formed. CmbProduct must hold a value, because ToString is called on its
                    ' EditValue.
                    dtTemp = FendarenServices.UtilityService.GetLookUpData(sFieldCode, "aaAAASecuritySdf", v_skey, "qproductType = '" & CmbProduct.EditValue.ToString.Replace("'", "''") & "'", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, dtTemp, sFieldCode, sFieldDesc, sArrFieldSize, 0, 0)

                Case "cmbTrnMode"
                    sFieldCode = "qTrnCode|TrnDesc"
                    sFieldDesc = "Transaction Code| Description"
                    sArrFieldSize = "100|250"

                    ' Transactions are filtered by product, and the BQ code is always left out of
                    ' the list.
                    dtTemp = FendarenServices.UtilityService.GetLookUpData(sFieldCode, "aaAAATransactionSDF", v_skey, " qProductType='" & CmbProduct.EditValue.ToString.Replace("'", "''") & "' AND qTrnCode <> 'BQ'", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, dtTemp, sFieldCode, sFieldDesc, sArrFieldSize, 0, 0)


            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The Combo button reloads the list with no search key, then opens the popup.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCmbCtrl(sender)
                sender.showpopup()
            End If

            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                ' The Delete button clears the value to an empty string rather than Nothing.
                sender.editvalue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' An empty Text compares equal to Nothing here, so only typed text triggers a reload
            ' filtered by that text.
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Locking runs before unlocking, so a control in both arrays ends enabled. A stored array is
    ''' replaced only when its argument is not Nothing, so passing Nothing keeps the previous one.
    ''' </summary>
    Private Sub EnableCtl(ByVal v_arObjLock() As Object, ByVal v_arObjUnlock() As Object)

        Try

            If Not IsNothing(v_arObjLock) Then
                For Each aControl In v_arObjLock
                    aControl.enabled = False
                Next
                arObjLock_All = v_arObjLock
            End If
            If Not IsNothing(v_arObjUnlock) Then
                For Each aControl In v_arObjUnlock
                    aControl.enabled = True
                Next
                arObjUnlock_All = v_arObjUnlock
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Hiding runs before showing, so a control in both arrays ends visible.
    ''' </summary>
    Private Sub ObjVisibility(ByVal v_arObjVisible() As Object, ByVal v_arObjInvisible() As Object)

        Try

            If Not IsNothing(v_arObjInvisible) Then
                For Each aControl In v_arObjInvisible
                    aControl.visible = False
                Next
            End If
            If Not IsNothing(v_arObjVisible) Then
                For Each aControl In v_arObjVisible
                    aControl.visible = True
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub GroupAppearance(ByVal v_bCheck As Boolean, ByVal v_sTrncode As String, ByVal v_sMstTrnID As String)
    End Sub

#End Region


    Private Sub gvRelatedTrnEdit_ShownEditor(sender As Object, e As EventArgs) Handles gvRelatedTrnEdit.ShownEditor

    End Sub

    Private Sub PgRelatedTrn_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PgRelatedTrn.Validating
        Try

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' LCD and NCD are checked against per-row bounds held in the LCDMin/LCDMax and NCDMin/NCDMax
    ''' columns. The error text mentions 30 days, but the limits come from those columns.
    ''' </summary>
    Private Sub gvRelatedTrnEdit_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles gvRelatedTrnEdit.ValidatingEditor
        Try
            Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
            Dim colLCD As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("LCD")
            Dim colNCD As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("NCD")
            Dim currentRow As DataRow = view.GetFocusedDataRow()

            If view.FocusedColumn Is colLCD Then
                If e.Value > currentRow.Item("LCDMax") Or e.Value < currentRow.Item("LCDMin") Then
                    e.Valid = False
                    e.ErrorText = "LCD cannot be changed more or less than 30 days"
                Else
                    e.Valid = True
                End If
            End If

            If view.FocusedColumn Is colNCD Then
                If e.Value > currentRow.Item("NCDMax") Or e.Value < currentRow.Item("NCDMin") Then
                    e.Valid = False
                    e.ErrorText = "NCD cannot be changed more or less than 30 days"
                Else
                    e.Valid = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
