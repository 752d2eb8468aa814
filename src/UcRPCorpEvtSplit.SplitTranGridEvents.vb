' Handles drawing, key and edit events for two split-transaction grids: gvSplitTran and its batch
' counterpart gvBSplitTran. gvSplitTran works on the table DTS and its original values in DTSO;
' gvBSplitTran works on DTSB and DTSOB. Cell drawing colours amount cells light yellow or grey
' from the row's SplitType ("_Ori", "_Balance" or other), the transaction code, and whether the
' event's original amount is zero. The Insert and Delete keys add or remove split rows of one
' event, and a removal is followed by ReCalc on the matching pair of tables. Editing an amount on
' gvSplitTran rescales the row's other amounts against the first original row, then calls ReCalc.
Imports FendarenServiceRef
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports FendarenMultilingual
Imports FendarenCommonLib
Imports System.Windows.Forms
Imports FendarenServiceRef.RS_RadarPortFolio

Partial Public Class UcRPCorpEvtSplit
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Variable"
#End Region

#Region "Gridview Event"
    ''' <summary>
    ''' Serves both grids and decides the view from its Name. Rows whose SplitType is "_Balance"
    ''' keep their default colours, because neither branch below touches them.
    ''' </summary>
    Private Sub gvSplitTran_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles gvSplitTran.CustomDrawCell, gvBSplitTran.CustomDrawCell
        Try
            Dim GView As New DevExpress.XtraGrid.Views.Grid.GridView
            GView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' InStr with a text compare matches the field name anywhere in this pipe-joined list,
            ' ignoring case.
            Dim ColVal As String = "SCNetProceed|SCGrossProceed|SCIncPur|qCPCode|UFV|CostSC|ContractNote"
            Dim SplitType As String = GView.GetRowCellValue(e.RowHandle, "SplitType")
            Dim EvtID As String = GView.GetRowCellValue(e.RowHandle, "EventID")

            If SplitType <> "_Balance" And SplitType <> "_Ori" Then
                If InStr(1, ColVal, e.Column.FieldName, CompareMethod.Text) > 0 Then
                    If e.Column.FieldName = "qCPCode" Or e.Column.FieldName = "ContractNote" Then
                        e.Appearance.BackColor = Color.LightGoldenrodYellow
                    Else
                        If UCase(GView.Name) = "GVSPLITTRAN" Then
                            ' Looks up the original row with the same EventID and tests that
                            ' column's original value. Grey if it is zero, if the code is SI and
                            ' the column is CostSC, or if the code is not SI and the column is
                            ' SCIncPur; otherwise yellow. If no original row matches, indexing
                            ' with (0) throws and the exception goes to the catch block.
                            If (DTSO.Select("EventID = '" & EvtID & "'")(0).Item(e.Column.FieldName) = 0 Or (cmbTrnCode.EditValue = "SI" And e.Column.FieldName = "CostSC")) Or (cmbTrnCode.EditValue <> "SI" And e.Column.FieldName = "SCIncPur") Then
                                e.Appearance.BackColor = Color.WhiteSmoke
                            Else
                                e.Appearance.BackColor = Color.LightGoldenrodYellow
                            End If
                        Else
                            ' The same rule for the batch grid, using DTSOB and cmbBatchTrnCode
                            ' instead of DTSO and cmbTrnCode.
                            If (DTSOB.Select("EventID = '" & EvtID & "'")(0).Item(e.Column.FieldName) = 0 Or (cmbBatchTrnCode.EditValue = "SI" And e.Column.FieldName = "CostSC")) Or (cmbBatchTrnCode.EditValue <> "SI" And e.Column.FieldName = "SCIncPur") Then
                                e.Appearance.BackColor = Color.WhiteSmoke
                            Else
                                e.Appearance.BackColor = Color.LightGoldenrodYellow
                            End If

                        End If
                    End If
                End If
            End If
            ' On "_Ori" rows, only qCPCode and ContractNote are yellow, and every other column,
            ' listed or not, is grey.
            If SplitType = "_Ori" Then
                If e.Column.FieldName = "qCPCode" Or e.Column.FieldName = "ContractNote" Then
                    e.Appearance.BackColor = Color.LightGoldenrodYellow
                Else
                    e.Appearance.BackColor = Color.WhiteSmoke
                End If
            End If
        Catch ex As Exception
            ' Whether the exception is rethrown is decided by the "PresentationPolicy" handling
            ' policy.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Despite its name, this runs on KeyDown of both grids. Setting e.Handled to True keeps the
    ''' grid from also acting on the key.
    ''' </summary>
    Private Sub gvSplitTran_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gvSplitTran.KeyDown, gvBSplitTran.KeyDown
        Try
            Dim GView As New DevExpress.XtraGrid.Views.Grid.GridView
            GView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)


            Dim CheckRow() As DsProEqtBo.spGetCorpEvtSplitDataRow
            Dim sName As String = UCase(GView.Name)
            With GView

                If e.KeyCode = Keys.Insert Then
                    If .RowCount = 0 Then
                        e.Handled = False
                    Else
                        Dim RowIndex As Integer = .GetDataSourceRowIndex(GView.FocusedRowHandle)

                        ' The focused row handle is turned into a data source index so DTS or DTSB
                        ' can be indexed directly. Select gathers every row of the focused row's
                        ' event; CheckRow(0) is the first match and CheckRow(LastRow) the last.
                        CheckRow = IIf(sName = "GVSPLITTRAN", DTS, DTSB).Select("EventID = '" & IIf(sName = "GVSPLITTRAN", DTS, DTSB)(RowIndex).Item("EventID") & "'")
                        Dim LastRow As Integer = CheckRow.Count - 1
                        Dim CheckSum As Decimal = CheckRow(LastRow).Item("SCNetProceed")
                        Dim CheckSum1 As Decimal = CheckRow(LastRow).Item("CostSC")
                        Dim CheckSum2 As Decimal = CheckRow(LastRow).Item("UFV")
                        ' On gvSplitTran with rgEditType at index 1, Insert is passed to the grid.
                        ' Otherwise a row is added only if the event's last row still has a
                        ' nonzero SCNetProceed, CostSC or UFV. For example, a last row holding 0,
                        ' 0 and 0 adds nothing.
                        If (sName = "GVSPLITTRAN" And rgEditType.SelectedIndex = 1) = False Then
                            If CheckSum <> 0 Or CheckSum1 <> 0 Or CheckSum2 <> 0 Then
                                ' The new row is built by AddNewDataRow from the event's first
                                ' row.
                                AddNewDataRow(IIf(sName = "GVSPLITTRAN", DTS, DTSB), CheckRow(0))
                                e.Handled = True
                            Else
                                e.Handled = False
                            End If
                        Else
                            e.Handled = False
                        End If
                    End If
                End If

                ' Delete works even when the grid is empty only if RowIndex resolves. The focused
                ' row's table index is used for both the check and the removal.
                If e.KeyCode = Keys.Delete Then
                    Dim RowIndex As Integer = .GetDataSourceRowIndex(GView.FocusedRowHandle)
                    ' The protected SplitType differs by grid. On gvSplitTran, "_Balance" and
                    ' "_Ori" rows cannot be deleted. On gvBSplitTran, rows with an empty SplitType
                    ' and "_Ori" rows cannot be deleted.
                    Dim AddChange As String = IIf(sName = "GVSPLITTRAN", "_Balance", "")
                    Dim sEventID As String

                    If IIf(sName = "GVSPLITTRAN", DTS, DTSB)(RowIndex).Item("SplitType") <> AddChange And IIf(sName = "GVSPLITTRAN", DTS, DTSB)(RowIndex).Item("SplitType") <> "_Ori" Then
                        sEventID = IIf(sName = "GVSPLITTRAN", DTS, DTSB)(RowIndex).Item("EventID")
                        IIf(sName = "GVSPLITTRAN", DTS, DTSB).Rows.Remove(IIf(sName = "GVSPLITTRAN", DTS, DTSB).Rows(RowIndex))

                        ' The EventID is read before Remove, so ReCalc can still rebalance that
                        ' event against its original table after the row is gone.
                        ReCalc(IIf(sName = "GVSPLITTRAN", DTS, DTSB), IIf(sName = "GVSPLITTRAN", DTSO, DTSOB), sEventID)

                        e.Handled = True
                    Else
                        e.Handled = False
                    End If
                End If
            End With
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Wired only to gvSplitTran, so it always reads and writes DTS, DTSO and cmbTrnCode.
    ''' </summary>
    Private Sub gvSplitTran_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvSplitTran.CellValueChanged
        Try
            If DTSO.Rows.Count > 0 Then
                Dim GView As DevExpress.XtraGrid.Views.Grid.GridView
                GView = gvSplitTran


                If e.Column.FieldName = "SCNetProceed" Or e.Column.FieldName = "SCGrossProceed" Or e.Column.FieldName = "UFV" Or e.Column.FieldName = "CostSC" Then
                    Dim Row As Integer = GView.GetDataSourceRowIndex(e.RowHandle)
                    ' The ratio uses the focused row's new value against the first original row,
                    ' DTSO(0), whatever the event. For example, with an original SCNetProceed of
                    ' 1000, entering 250 gives Multiply = 0.25.
                    Dim Multiply As Double = GView.GetFocusedRowCellValue(e.Column.FieldName) / DTSO(0).Item(e.Column.FieldName)

                    ' Each dependent amount is the original amount times the ratio, rounded to 2
                    ' decimals away from zero. For example, an original SCTaxDiv of 40 with a
                    ' ratio of 0.25 gives 10.
                    DTS(Row).SCTaxDiv = CType(Math.Round(CType(DTSO(0).SCTaxDiv, Double) * Multiply, 2, MidpointRounding.AwayFromZero), Decimal)
                    DTS(Row).SCTEDiv = CType(Math.Round(CType(DTSO(0).SCTEDiv, Double) * Multiply, 2, MidpointRounding.AwayFromZero), Decimal)
                    DTS(Row).SCTaxAmt = CType(Math.Round(CType(DTSO(0).SCTaxAmt, Double) * Multiply, 2, MidpointRounding.AwayFromZero), Decimal)
                    DTS(Row).SCOthCharges = CType(Math.Round(CType(DTSO(0).SCOthCharges, Double) * Multiply, 2, MidpointRounding.AwayFromZero), Decimal)
                    DTS(Row).SCIncPur = CType(Math.Round(CType(DTSO(0).SCIncPur, Double) * Multiply, 2, MidpointRounding.AwayFromZero), Decimal)

                    DTS(Row).FCTaxDiv = CType(Math.Round(CType(DTSO(0).FCTaxDiv, Double) * Multiply, 2, MidpointRounding.AwayFromZero), Decimal)
                    DTS(Row).FCTEDiv = CType(Math.Round(CType(DTSO(0).FCTEDiv, Double) * Multiply, 2, MidpointRounding.AwayFromZero), Decimal)
                    DTS(Row).FCTaxAmt = CType(Math.Round(CType(DTSO(0).FCTaxAmt, Double) * Multiply, 2, MidpointRounding.AwayFromZero), Decimal)
                    DTS(Row).FCOthCharges = CType(Math.Round(CType(DTSO(0).FCOthCharges, Double) * Multiply, 2, MidpointRounding.AwayFromZero), Decimal)
                    DTS(Row).FCIncPur = CType(Math.Round(CType(DTSO(0).FCIncPur, Double) * Multiply, 2, MidpointRounding.AwayFromZero), Decimal)
                    DTS(Row).CostFC = CType(Math.Round(CType(DTSO(0).CostFC, Double) * Multiply, 2, MidpointRounding.AwayFromZero), Decimal)

                    ' The edited column keeps the user's value, and the other three are rebuilt.
                    ' Gross is SCTEDiv + SCTaxDiv + CostSC, with CostSC left out for code SI. For
                    ' example, SCTEDiv 15, SCTaxDiv 10 and CostSC 200 give a gross of 225.
                    If e.Column.FieldName = "SCNetProceed" Then
                        DTS(Row).UFV = CType(Math.Round(CType(DTSO(0).UFV, Double) * Multiply, 2, MidpointRounding.AwayFromZero), Decimal)
                        DTS(Row).CostSC = CType(Math.Round(CType(DTSO(0).CostSC, Double) * Multiply, 2, MidpointRounding.AwayFromZero), Decimal)
                        DTS(Row).SCGrossProceed = CDec(DTS(Row).SCTEDiv + DTS(Row).SCTaxDiv + IIf(cmbTrnCode.EditValue = "SI", 0, DTS(Row).CostSC))
                    End If

                    ' Net adds SCOthCharges and SCTaxAmt to the gross terms, again dropping CostSC
                    ' when the code is SI.
                    If e.Column.FieldName = "SCGrossProceed" Then
                        DTS(Row).UFV = CType(Math.Round(CType(DTSO(0).UFV, Double) * Multiply, 2, MidpointRounding.AwayFromZero), Decimal)
                        DTS(Row).CostSC = CType(Math.Round(CType(DTSO(0).CostSC, Double) * Multiply, 2, MidpointRounding.AwayFromZero), Decimal)
                        DTS(Row).SCNetProceed = CDec(DTS(Row).SCTEDiv + DTS(Row).SCTaxDiv + DTS(Row).SCOthCharges + DTS(Row).SCTaxAmt + IIf(cmbTrnCode.EditValue = "SI", 0, DTS(Row).CostSC))
                    End If

                    ' CostSC is scaled first because both the gross and net formulas below read
                    ' it.
                    If e.Column.FieldName = "UFV" Then
                        DTS(Row).CostSC = CType(Math.Round(CType(DTSO(0).CostSC, Double) * Multiply, 2, MidpointRounding.AwayFromZero), Decimal)
                        DTS(Row).SCGrossProceed = CDec(DTS(Row).SCTEDiv + DTS(Row).SCTaxDiv + IIf(cmbTrnCode.EditValue = "SI", 0, DTS(Row).CostSC))
                        DTS(Row).SCNetProceed = CDec(DTS(Row).SCTEDiv + DTS(Row).SCTaxDiv + DTS(Row).SCOthCharges + DTS(Row).SCTaxAmt + IIf(cmbTrnCode.EditValue = "SI", 0, DTS(Row).CostSC))
                    End If

                    ' Gross and net here use the CostSC the user just typed, not a scaled one. UFV
                    ' is still scaled from the original row.
                    If e.Column.FieldName = "CostSC" Then
                        DTS(Row).SCGrossProceed = CDec(DTS(Row).SCTEDiv + DTS(Row).SCTaxDiv + IIf(cmbTrnCode.EditValue = "SI", 0, DTS(Row).CostSC))
                        DTS(Row).SCNetProceed = CDec(DTS(Row).SCTEDiv + DTS(Row).SCTaxDiv + DTS(Row).SCOthCharges + DTS(Row).SCTaxAmt + IIf(cmbTrnCode.EditValue = "SI", 0, DTS(Row).CostSC))
                        DTS(Row).UFV = CType(Math.Round(CType(DTSO(0).UFV, Double) * Multiply, 2, MidpointRounding.AwayFromZero), Decimal)
                    End If

                End If

                GView = Nothing

                ' ReCalc runs after any cell change once DTSO has rows, including columns outside
                ' the four rescaled above.
                ReCalc(DTS, DTSO, sEventID)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

#End Region
End Class
