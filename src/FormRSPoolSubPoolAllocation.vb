' Lets the user split the units done on a set of selected stock transactions across sub-pools
' (fund groups). The caller first calls Set_Parameter, which loads those transactions, totals
' their quantities, fees and proceeds, and fills the header boxes. The Load handler then fetches
' the sub-pool rows for that stock and side and binds them to the grid. Each allocation the user
' types is checked against the row's cash or holding as it is edited. Allocate checks the totals
' and every row, builds two parallel comma lists and closes the form, and the caller reads those
' lists back with Get_Result.
Imports FendarenServiceRef,
        FendarenServiceRef.RS_RadarStock.DsProEqtFo,
        DevExpress.XtraEditors,
        DevExpress.XtraGrid.Views.Base

Public Class FormRSPoolSubPoolAllocation
    ''' <summary>
    ''' Set_Parameter sets m_sStockCode and m_sBuySell, and the Load handler reuses them, so
    ''' Set_Parameter must run before the form is shown. m_dTotalUnitDone is the target that the
    ''' grid's allocations must sum to.
    ''' </summary>
    Private m_sStockCode As String = "",
            m_dTotalUnitDone, m_dTotalExpenses, m_dTotalNetProceed As Double,
            m_sBuySell As String = "", m_sSelectedTranList As String = "",
            m_dPrice, m_dExpensesPerUnit As Double

    ''' <summary>
    ''' These hold the outcome of a successful Allocate: fund group codes and their allocations as
    ''' comma lists in matching order. They stay Nothing if Allocate never runs, and are empty after
    ''' a rejected attempt.
    ''' </summary>
    Private Result_sSubPoolList As String, Result_sAllocation As String

    Public Sub Set_Parameter(ByVal v_sStockCode As String, ByVal v_sStockName As String,
                             ByVal v_sBuySell As String, ByVal v_sSelectedTranList As String)
        Try
            m_sStockCode = v_sStockCode
            m_sBuySell = v_sBuySell
            m_sSelectedTranList = v_sSelectedTranList

            Dim tempFoEqtPositionTrn As FoEqtPositionTrnDataTable = New FoEqtPositionTrnDataTable
            tempFoEqtPositionTrn = FendarenServices.RadarStockService _
                                  .GetFoEqtPositionTrnByMultipleStkTrnID(m_sSelectedTranList)

            ' With no rows, the totals keep their previous values (zero on a new form) and the
            ' text boxes stay blank.
            If tempFoEqtPositionTrn.Rows.Count > 0 Then

                m_dTotalUnitDone = CDbl(tempFoEqtPositionTrn.Compute("SUM(AlloQty)", String.Empty))
                ' Total expenses is the sum of eight fee columns over all selected transactions.
                m_dTotalExpenses = CDbl(tempFoEqtPositionTrn.Compute("SUM(BrokerageFee)", String.Empty)) +
                                    CDbl(tempFoEqtPositionTrn.Compute("SUM(StampDuty)", String.Empty)) +
                                    CDbl(tempFoEqtPositionTrn.Compute("SUM(ClearingFee)", String.Empty)) +
                                    CDbl(tempFoEqtPositionTrn.Compute("SUM(TransactionLevy)", String.Empty)) +
                                    CDbl(tempFoEqtPositionTrn.Compute("SUM(VAT)", String.Empty)) +
                                    CDbl(tempFoEqtPositionTrn.Compute("SUM(VATF)", String.Empty)) +
                                    CDbl(tempFoEqtPositionTrn.Compute("SUM(SalesTax)", String.Empty)) +
                                    CDbl(tempFoEqtPositionTrn.Compute("SUM(OtherFee)", String.Empty))
                ' This guard leaves expenses per unit at its previous value when no units were
                ' done.
                If m_dTotalUnitDone > 0 Then
                    m_dExpensesPerUnit = Math.Round(m_dTotalExpenses / m_dTotalUnitDone, 10)
                End If

                ' Average price is total gross proceed divided by total allocated quantity,
                ' rounded to ten places and made positive. For example, a gross of -15000 over
                ' 1000 units gives 15.
                m_dPrice = Math.Abs(
                            Math.Round(
                               CDbl(tempFoEqtPositionTrn.Compute("SUM(GrossProceed)", String.Empty)) /
                               CDbl(tempFoEqtPositionTrn.Compute("SUM(AlloQty)", String.Empty)),
                              10)
                            )

                m_dTotalNetProceed = Math.Abs(CDbl(tempFoEqtPositionTrn.Compute("SUM(NetProceed)", String.Empty)))

                ' Only "BUY" and "SELL" change the withdrawal column; any other side leaves it as
                ' it was.
                Select Case m_sBuySell
                    Case "BUY"
                        Me.GvColTotalWithdrawal.Visible = False
                    Case "SELL"
                        Me.GvColTotalWithdrawal.Visible = True
                End Select

                TxtStockCode.Text = m_sStockCode
                TxtStockName.Text = v_sStockName

                ' The format uses two decimals, grouped digits and no leading zero, so 1234.5
                ' shows as "1,234.50" and 0.5 as ".50".
                TxtTotalUnit.Text = FormatNumber(m_dTotalUnitDone.ToString(), 2, TriState.False, , TriState.True)
                TxtTotalNetProceed.Text = FormatNumber(m_dTotalNetProceed.ToString(), 2, TriState.False, , TriState.True)

            End If
        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it; otherwise it is absorbed
            ' and the method returns normally. The same pattern closes every method here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This hands back the lists built by Allocate through the ByRef arguments, so it is meant to
    ''' be called once the form has closed.
    ''' </summary>
    Public Sub Get_Result(ByRef r_sSubPoolList As String, ByRef r_sAllocation As String)
        Try
            r_sSubPoolList = Result_sSubPoolList
            r_sAllocation = Result_sAllocation

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormRSPoolSubPoolAllocation_Load(ByVal sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            Dim tempFundGrp As sp_PoolSubPoolAllocationDataTable = New sp_PoolSubPoolAllocationDataTable
            tempFundGrp = FendarenServices.RadarStockService _
                         .GetSubPoolFundAllocationView(m_sStockCode, m_sBuySell)


            ' Clearing DataSource first makes the grid drop any previous binding before the new
            ' table is attached.
            Me.GridFundGrp.DataSource = Nothing
            Me.GridFundGrp.DataSource = tempFundGrp

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnAllocate_Click(sender As System.Object, e As System.EventArgs) Handles BtnAllocate.Click
        Try
            ' The results are cleared first so that a rejected attempt never leaves lists from an
            ' earlier click.
            Result_sSubPoolList = ""
            Result_sAllocation = ""

            Dim atempTable As New DataTable
            atempTable = GridFundGrp.DataSource

            ' The allocated units must match the units done exactly, compared as Doubles. For
            ' example, 1000 done split 600 and 400 passes, while 600 and 300 is refused and the
            ' form stays open.
            If CDbl(atempTable.Compute("SUM(Allocation)", String.Empty)) <> m_dTotalUnitDone Then
                XtraMessageBox.Show("Total Unit Allocated <> Total Unit Done",
                                    "Allocation Error",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
            Else
                ' Rows are read from the bound table in its own row order, not the grid view's
                ' display order, so both lists follow table order.
                For index = 0 To atempTable.Rows.Count - 1
                    Dim dAllocation As Double = atempTable(index)("Allocation"),
                        dHolding As Double = atempTable(index)("CashAvailable")

                    ' Only positive allocations are checked against the row's holding or cash. An
                    ' allocation equal to the limit is accepted. A negative allocation is refused, as
                    ' it would offset units allocated over the total on another row.
                    If dAllocation < 0 OrElse (dAllocation > 0 AndAlso dAllocation > dHolding) Then
                        XtraMessageBox.Show(If(dAllocation < 0, "Allocation cannot be negative.", "Allocation cannot be greater than Holding / Cash Available."),
                                            "Allocation Error",
                                            MessageBoxButtons.OK,
                                            MessageBoxIcon.Error)
                        ' The lists are built while validating, so partial lists from earlier rows
                        ' are cleared before leaving.
                        Result_sSubPoolList = ""
                        Result_sAllocation = ""
                        Exit Sub
                    End If

                    ' Rows with a zero allocation are left out of both lists. For example, rows
                    ' A=600, B=0 and C=400 yield "A,C" and "600,400".
                    If dAllocation > 0 Then
                        If Result_sSubPoolList.Length > 0 Then
                            Result_sSubPoolList = Result_sSubPoolList & ","
                        End If
                        Result_sSubPoolList = Result_sSubPoolList & atempTable(index)("qFundGrpCode").ToString

                        If Result_sAllocation.Length > 0 Then
                            Result_sAllocation = Result_sAllocation & ","
                        End If
                        Result_sAllocation = Result_sAllocation & dAllocation.ToString
                    End If
                Next

                ' The form closes only after every row has passed.
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridViewFundGrp_CellValueChanged(sender As System.Object, e As CellValueChangedEventArgs) _
    Handles GridViewFundGrp.CellValueChanged
        Try
            ' Only edits to Allocation are checked. A value above the row's cash or holding is
            ' reset to zero after the message, while negative values pass here and are refused
            ' later by Allocate.
            If e.Column.FieldName = "Allocation" Then
                Dim dAllocation As Double = GridViewFundGrp.GetRowCellValue(e.RowHandle, "Allocation"),
                    dHolding As Double = GridViewFundGrp.GetRowCellValue(e.RowHandle, "CashAvailable")

                If dAllocation > dHolding Then
                    XtraMessageBox.Show("Allocation cannot be greater than Holding / Cash Available.",
                                        "Allocation Error",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Error)
                    GridViewFundGrp.SetRowCellValue(e.RowHandle, "Allocation", 0)
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
