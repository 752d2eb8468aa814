' Handles the events of a corporate-event split screen: searching, loading lookup combos on
' demand, picking one original transaction, and controlling which split-grid cells can be edited.
' Choosing a row in gvOriTran stores its EventID in the shared sEventID field, clears the Select
' flag on every other DTO row, and then calls LoadSelTrnSplitData. The two split grids check each
' edit against the original row in DTSO or DTSOB, and ReCalc keeps the "_Balance" row equal to the
' original amounts minus the other splits. Each handler sends its errors to ExceptionPolicy under
' "PresentationPolicy" and rethrows only when that policy returns True.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef

Partial Public Class UcRPCorpEvtSplit
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Recomputes the "_Balance" row of one event in v_CDT from the first matching original row in
    ''' v_ODT. For example, an original UFV of 1000 with splits of 300 and 200 leaves a balance UFV
    ''' of 500.
    ''' </summary>
    Private Sub ReCalc(ByVal v_CDT As RS_RadarPortFolio.DsProEqtBo.spGetCorpEvtSplitDataDataTable, _
                       ByVal v_ODT As RS_RadarPortFolio.DsProEqtBo.spGetCorpEvtSplitDataDataTable, _
                       ByVal v_sEventID As String)


        ' Stays -1 when the event has no balance row, and in that case no column is recalculated.
        Dim iBalCol As Integer = -1

        ' Committing removes deleted rows from the Rows collection, so the indexed loop below does
        ' not touch a deleted row, whose fields cannot be read.
        v_CDT.AcceptChanges()

        v_ODT.AcceptChanges()

        ' If an event has more than one balance row, the last one found is the one updated.
        For i As Integer = 0 To v_CDT.Rows.Count - 1
            If v_CDT(i).SplitType = "_Balance" And v_CDT(i).EventID = v_sEventID Then
                iBalCol = i
            End If
        Next

        Dim varR() As RS_RadarPortFolio.DsProEqtBo.spGetCorpEvtSplitDataRow = v_CDT.Select("EventID = '" & v_sEventID & "'")
        Dim varO() As RS_RadarPortFolio.DsProEqtBo.spGetCorpEvtSplitDataRow = v_ODT.Select("EventID = '" & v_sEventID & "'")

        If iBalCol <> -1 Then

            ' iCount is the number of rows for the event other than one, which is the balance row
            ' itself. At zero or below, the balance row is the only row, so nothing is subtracted
            ' and it takes the original value in full.
            Dim iCount As Integer = varR.Count - 1

            ' IIf is a function, so Compute runs in both cases. When iCount is zero or less its
            ' result is discarded, which avoids subtracting the DBNull that Sum returns when no
            ' rows match.
            v_CDT(iBalCol).UFV = varO(0).UFV - IIf(iCount <= 0, 0, v_CDT.Compute("Sum(UFV)", "SplitType <> '_Balance' AND EventID = '" & v_sEventID & "'"))
            v_CDT(iBalCol).SCGrossProceed = varO(0).SCGrossProceed - IIf(iCount <= 0, 0, v_CDT.Compute("Sum(SCGrossProceed)", "SplitType <> '_Balance' AND EventID = '" & v_sEventID & "'"))
            v_CDT(iBalCol).SCNetProceed = varO(0).SCNetProceed - IIf(iCount <= 0, 0, v_CDT.Compute("Sum(SCNetProceed)", "SplitType <> '_Balance' AND EventID = '" & v_sEventID & "'"))

            ' The same rule of original minus the sum of the non-balance splits applies to the tax
            ' and tax-exempt columns in SC.
            v_CDT(iBalCol).SCTaxDiv = varO(0).SCTaxDiv - IIf(iCount <= 0, 0, v_CDT.Compute("Sum(SCTaxDiv)", "SplitType <> '_Balance' AND EventID = '" & v_sEventID & "'"))
            v_CDT(iBalCol).SCTEDiv = varO(0).SCTEDiv - IIf(iCount <= 0, 0, v_CDT.Compute("Sum(SCTEDiv)", "SplitType <> '_Balance' AND EventID = '" & v_sEventID & "'"))
            v_CDT(iBalCol).SCTaxAmt = varO(0).SCTaxAmt - IIf(iCount <= 0, 0, v_CDT.Compute("Sum(SCTaxAmt)", "SplitType <> '_Balance' AND EventID = '" & v_sEventID & "'"))

            v_CDT(iBalCol).SCOthCharges = varO(0).SCOthCharges - IIf(iCount <= 0, 0, v_CDT.Compute("Sum(SCOthCharges)", "SplitType <> '_Balance' AND EventID = '" & v_sEventID & "'"))
            v_CDT(iBalCol).SCIncPur = varO(0).SCIncPur - IIf(iCount <= 0, 0, v_CDT.Compute("Sum(SCIncPur)", "SplitType <> '_Balance' AND EventID = '" & v_sEventID & "'"))
            ' The FC columns follow the same subtraction and are independent of their SC
            ' counterparts.
            v_CDT(iBalCol).FCTaxDiv = varO(0).FCTaxDiv - IIf(iCount <= 0, 0, v_CDT.Compute("Sum(FCTaxDiv)", "SplitType <> '_Balance' AND EventID = '" & v_sEventID & "'"))
            v_CDT(iBalCol).FCTEDiv = varO(0).FCTEDiv - IIf(iCount <= 0, 0, v_CDT.Compute("Sum(FCTEDiv)", "SplitType <> '_Balance' AND EventID = '" & v_sEventID & "'"))
            v_CDT(iBalCol).FCTaxAmt = varO(0).FCTaxAmt - IIf(iCount <= 0, 0, v_CDT.Compute("Sum(FCTaxAmt)", "SplitType <> '_Balance' AND EventID = '" & v_sEventID & "'"))
            v_CDT(iBalCol).FCOthCharges = varO(0).FCOthCharges - IIf(iCount <= 0, 0, v_CDT.Compute("Sum(FCOthCharges)", "SplitType <> '_Balance' AND EventID = '" & v_sEventID & "'"))
            v_CDT(iBalCol).FCIncPur = varO(0).FCIncPur - IIf(iCount <= 0, 0, v_CDT.Compute("Sum(FCIncPur)", "SplitType <> '_Balance' AND EventID = '" & v_sEventID & "'"))

            ' Cost columns are balanced in the same way, so the splits and the balance always add
            ' back to the original cost.
            v_CDT(iBalCol).CostSC = varO(0).CostSC - IIf(iCount <= 0, 0, v_CDT.Compute("Sum(CostSC)", "SplitType <> '_Balance' AND EventID = '" & v_sEventID & "'"))
            v_CDT(iBalCol).CostFC = varO(0).CostFC - IIf(iCount <= 0, 0, v_CDT.Compute("Sum(CostFC)", "SplitType <> '_Balance' AND EventID = '" & v_sEventID & "'"))

        End If

    End Sub

#Region "Combo Box"

    ''' <summary>
    ''' Picks the lookup source from the control name, ignoring case. It falls back to
    ''' Properties.Name when Name is empty, and passes v_sKey on as the search key.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim sName As String = v_ObjCmb.name
            If Len(sName) = 0 Then sName = v_ObjCmb.properties.name
            Select Case UCase(sName)
                Case "CMBFUNDCODE", "CMBBATCHFUNDCODE"
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey)
                Case "CMBSTOCKCODE", "CMBBATCHSTOCKCODE"
                    ModClientUtility.QuickCMBLoad("EQTSECURITYPDF", v_ObjCmb, v_sKey, "Inactive = 0")
                Case "CMBTRNCODE", "CMBBATCHTRNCODE"
                    Dim DTTrnC As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    ' Transaction codes are limited to product type EQT, with the listed codes
                    ' left out. The pipe-separated strings pair the field names with their
                    ' captions and column widths.
                    DTTrnC = FendarenServices.UtilityService.GetLookUpData("qTrnCode|TrnDesc", "aaAAATransactionSdf", v_sKey, "qProductType='EQT' AND NOT qTrnCode IN ('SP','SS','CP','CS','US','UP','SJ','SK','EA','SY','SX')")
                    ModClientUtility.SetCMB(v_ObjCmb, DTTrnC, "qTrnCode|TrnDesc", "Transaction Code| Description", "100|250")
                Case "CMBCPCODE", "CMBBCPCODE"
                    ' Counterparties are limited to qCPType values 1, 3 and 5.
                    ModClientUtility.QuickCMBLoad("BROKERSDF", v_ObjCmb, v_sKey, "qCPType IN (1,3,5)")
            End Select

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace when the policy asks for a rethrow.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The combo's list is loaded only when the button is pressed. The popup opens after
            ' loading so it shows fresh data, and the Delete button clears the value through the
            ' late-bound setmyvalue.
            If e.Button.Kind = ButtonPredefines.Combo Then
                Call LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Delete Then
                sender.setmyvalue("")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            ' When typed text is not in the list, the lookup is reloaded with that text as the key
            ' and the popup opens again.
            If sender.Text <> Nothing Then
                Call LoadCMB(sender, sender.Text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Search"

    ''' <summary>
    ''' Also runs when the fund or stock code changes, so a new search starts only after the
    ''' validation provider accepts the inputs.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.Click, cmbFundCode.EditValueChanged, cmbStockCode.EditValueChanged
        Try
            If dvpCorpEvt.Validate = True Then
                LoadData("SINGLE")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click
        Try
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "OriTran GridView"

    Private Sub gvOriTran_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvOriTran.CellValueChanged
        Try
            ' Runs for a change in any column, so editing a column other than Select also clears
            ' the selected event without reloading the splits.
            sEventID = ""
            If e.Column.FieldName = "Select" Then
                If e.Value = True Then
                    sEventID = gvOriTran.GetRowCellValue(e.RowHandle, gccEventID)
                    ' Turns the view handle into a DTO index, because sorting or filtering makes
                    ' the two differ. This way only the clicked row keeps its tick.
                    Dim iRow As Integer = gvOriTran.GetDataSourceRowIndex(e.RowHandle)
                    For i As Integer = 0 To DTO.Rows.Count - 1
                        If i <> iRow Then
                            DTO.Rows(i)("Select") = False
                        End If
                    Next
                Else
                    sEventID = ""
                End If

                ' Commits the changed Select flags before the splits of the chosen event, or of
                ' none, are loaded.
                DTO.AcceptChanges()
                LoadSelTrnSplitData()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub chkSelect_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSelect.EditValueChanged
        Try
            ' Posting the check box straight away makes CellValueChanged fire on the click itself,
            ' not when the cell loses focus.
            gvOriTran.PostEditor()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Grid : SplitTran"

    ''' <summary>
    ''' Shared by both split grids. e.Cancel is only ever set to True, so any rule that blocks an
    ''' edit holds no matter which rule runs after it. Only qCPCode and ContractNote can be edited
    ''' on "_Ori" rows, and "_Balance" rows cannot be edited at all.
    ''' </summary>
    Private Sub gvSplitTran_ShowingEditor(ByVal sender As Object, ByVal e As CancelEventArgs) Handles gvSplitTran.ShowingEditor, gvBSplitTran.ShowingEditor
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
            view = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            Dim varOData() As DataRow
            Dim sType As String = CStr(view.GetFocusedRowCellValue("SplitType"))
            Dim sFieldName As String = view.FocusedColumn.FieldName
            Dim sEven As String = CStr(view.GetFocusedRowCellValue("EventID"))

            If sType = "_Balance" Then
                e.Cancel = True
            End If

            ' The view name decides which original table and which transaction-code combo the
            ' rules use: the single-entry pair or the batch pair.
            If UCase(view.Name) = "GVSPLITTRAN" Then
                varOData = DTSO.Select("EventID = '" & sEven & "'")

                ' A field is locked when the original value is 0. CostSC is also locked for SI,
                ' and SCIncPur for anything other than SI. For example, CostSC on an SI
                ' transaction is locked even when the original cost is not zero.
                If sFieldName <> "qCPCode" And sFieldName <> "ContractNote" Then
                    'System allow SDVD Subs,Opening, EQTEE, EQTALO and Corp Entitlement will auto calculate
                    'System allowed SDVD nature of "SI" input SCIncPur for EQTSI
                    If varOData(0).Item(sFieldName) = 0 Or _
                       (cmbTrnCode.EditValue = "SI" And sFieldName = "CostSC") Or _
                       (cmbTrnCode.EditValue <> "SI" And sFieldName = "SCIncPur") Then
                        e.Cancel = True
                    End If
                End If
            Else
                varOData = DTSOB.Select("EventID = '" & sEven & "'")

                If sFieldName <> "qCPCode" And sFieldName <> "ContractNote" Then
                    'System allow SDVD Subs,Opening, EQTEE, EQTALO and Corp Entitlement will auto calculate
                    'System allowed SDVD nature of "SI" input SCIncPur for EQTSI
                    If varOData(0).Item(sFieldName) = 0 Or _
                       (cmbBatchTrnCode.EditValue = "SI" And sFieldName = "CostSC") Or _
                       (cmbBatchTrnCode.EditValue <> "SI" And sFieldName = "SCIncPur") Then
                        e.Cancel = True
                    End If
                End If
            End If

            If sFieldName <> "qCPCode" And sFieldName <> "ContractNote" And UCase(view.Name) = "GVSPLITTRAN" Then
                'System allow SDVD Subs,Opening, EQTEE, EQTALO and Corp Entitlement will auto calculate
                'System allowed Normal transaction nature of "SI" input SCIncPur for EQTSI
                If varOData(0).Item(sFieldName) = 0 Or _
                   (cmbTrnCode.EditValue = "SI" And sFieldName = "CostSC") Or _
                   (cmbTrnCode.EditValue <> "SI" And sFieldName = "SCIncPur") Then
                    e.Cancel = True
                End If
            End If

            'User only can modify row of prdval="" 

            If sFieldName <> "qCPCode" And sFieldName <> "ContractNote" And sType = "_Ori" Then
                e.Cancel = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub gvSplitTran_RowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs) Handles gvSplitTran.RowStyle, gvBSplitTran.RowStyle
        Try
            Dim view As New DevExpress.XtraGrid.Views.Grid.GridView
            Dim sPrdVal As String = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetRowCellValue(e.RowHandle, "SplitType")
            ' Shades balance rows so users can tell the computed rows apart from the ones they
            ' edit.
            If sPrdVal = "_Balance" Then e.Appearance.BackColor = Color.WhiteSmoke
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
