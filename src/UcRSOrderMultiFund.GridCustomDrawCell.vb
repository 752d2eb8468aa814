' Colours the cells of the fund-order grid as they are drawn, using each row's Veto value, its
' five broker amounts, its RuleMax and Threshold limits, and whether each broker is allowed for
' the row's fund. One handler checks which column is being painted and applies that column's
' rules. Rows whose Veto text is not "True" are greyed in every checked column except Remark.
' Broker columns compare the row total with RuleMax and, when the order method is "Group", scan
' every row of DT. The outcome is kept in per-broker breach fields on the control. Any exception
' goes through the "PresentationPolicy" exception policy.
Imports RKLib.ExportData
Imports RKLib.ReportControl
Imports Fendaren.lib.LibChart
Imports Fendaren.Temp
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports RKLib.PrintControl
Imports RKLib.OrderFund
Imports Fendaren.ReportSharedLib
Imports RKLib.CommonLib
Imports RKLib.WAModule
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports RKLib.Export.ExportCsv
Imports RKLib.OrderBE
Imports ObreRo.ExceptionManagement

Partial Class UcRSOrderMultiFund
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs for each cell the grid paints and recomputes its colours from the current cell values
    ''' on every repaint. It changes only the appearance in e and never the underlying data. The
    ''' column tests are separate Ifs, but each cell has one field name, so at most one block
    ''' applies.
    ''' </summary>
    Private Sub GridView_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView.CustomDrawCell
        Try
            ' ERate is light yellow for vetoed-in rows and grey otherwise, with no limit checks.
            If e.Column.FieldName = "ERate" Then
                Dim sVeto As String

                ' The Veto value is converted to a String by late binding, so a Boolean True
                ' becomes "True". A Nothing value compares unequal to "True" in VB, so such a row
                ' is greyed.
                sVeto = GridView.GetRowCellValue(e.RowHandle, "Veto")

                If sVeto <> "True" Then
                    e.Appearance.BackColor = Color.Gainsboro
                Else
                    e.Appearance.BackColor = Color.LightGoldenrodYellow
                End If
            End If
            If e.Column.FieldName = "RuleMax" Then
                Dim sVeto As String
                Dim dTotalBroker As Double
                Dim dRuleMax As Double
                Dim dThreshold As Double

                sVeto = GridView.GetRowCellValue(e.RowHandle, "Veto")
                ' Adds the five broker cells of this row. CDbl on a DBNull cell throws
                ' InvalidCastException, which the Catch block below handles, so the cell keeps
                ' whatever appearance was set before the failure.
                dTotalBroker = CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker1")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker2")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker3")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker4")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker5"))
                ' RuleMax and Threshold are converted implicitly to Double from the row's cell
                ' values.
                dRuleMax = GridView.GetRowCellValue(e.RowHandle, "RuleMax")
                dThreshold = GridView.GetRowCellValue(e.RowHandle, "Threshold")

                ' A row whose Veto is not "True" only gets the grey background, and its foreground
                ' colour is left unchanged.
                If sVeto <> "True" Then
                    e.Appearance.BackColor = Color.Gainsboro
                Else

                    ' When the trading-mode combo's selected index is 2, the RuleMax cell keeps
                    ' the grid's default appearance and no limit colouring is applied.
                    If CmbTradingMode.SelectedIndex <> 2 Then

                        ' A row whose brokers sum to zero or less keeps the default appearance, so
                        ' an empty order shows neither red nor white.
                        If dTotalBroker > 0 Then
                            ' RuleMax is tested before Threshold. For example, brokers of 100 and
                            ' 50 give a total of 150; with RuleMax 120 the cell turns OrangeRed
                            ' with white text. With RuleMax 200 and Threshold 140 it turns yellow,
                            ' and with Threshold 160 it is white.
                            If dTotalBroker > dRuleMax Then
                                e.Appearance.BackColor = Color.OrangeRed
                                e.Appearance.ForeColor = Color.White
                            ElseIf dTotalBroker > dThreshold Then
                                e.Appearance.BackColor = Color.Yellow
                                e.Appearance.ForeColor = Color.OrangeRed
                            Else
                                e.Appearance.BackColor = Color.White
                                e.Appearance.ForeColor = Color.Black
                            End If
                        End If
                    End If

                End If
            End If
            ' Broker1 cell: grey when the row is vetoed out, then coloured by broker validity,
            ' then by the RuleMax breach rules.
            If e.Column.FieldName = "Broker1" Then
                Dim sVeto As String

                sVeto = GridView.GetRowCellValue(e.RowHandle, "Veto")

                If sVeto <> "True" Then
                    e.Appearance.BackColor = Color.Gainsboro
                Else
                    Dim sCode As String

                    ' The fund code is read from the data row behind the grid row handle, so it
                    ' belongs to the drawn row even when the grid is sorted or filtered.
                    sCode = GridView.GetDataRow(e.RowHandle).Item("qFundCode").ToString

                    ' A broker not allowed for this fund is flagged red if it holds an amount,
                    ' and greyed otherwise.
                    If Not CheckValidBroker(sCode, 1) Then
                        ' e.CellValue is the Broker1 amount being drawn, and CDbl throws on DBNull
                        ' just as in the totals.
                        If CDbl(e.CellValue) > 0 Then
                            e.Appearance.BackColor = Color.Red

                            e.Appearance.ForeColor = Color.White
                        Else
                            e.Appearance.BackColor = Color.Gainsboro
                            e.Appearance.ForeColor = Color.Black
                        End If
                    Else
                        ' When the trading-mode index is 2, an allowed broker is drawn plain light
                        ' yellow and no breach flags are touched.
                        If CmbTradingMode.SelectedIndex <> 2 Then
                            Dim dTotalBroker As Double = 0.0

                            ' This is the whole row's total across all five brokers, not the
                            ' Broker1 amount alone.
                            dTotalBroker = CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker1")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker2")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker3")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker4")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker5"))
                            Dim dTotalBrokerCheck As Double = GridView.GetRowCellValue(e.RowHandle, "RuleMax")
                            ' This is this broker's own amount in the row. It decides whether this
                            ' broker shares the blame when the row is over its limit.
                            Dim dTotalBrokerCheck2 As Double = GridView.GetRowCellValue(e.RowHandle, "Broker1")


                            ' Over-limit rows flag only brokers that hold an amount. For example,
                            ' with a total of 150 against RuleMax 120, a Broker1 of 30 sets the
                            ' breach, but a Broker1 of 0 clears it.
                            If dTotalBroker > dTotalBrokerCheck Then
                                If dTotalBrokerCheck2 > 0 Then
                                    bBroker1Breach = True
                                Else
                                    bBroker1Breach = False
                                End If
                            Else
                                ' The row is within its limit, so the Broker1 breach now depends
                                ' only on the group-wide flag. That flag is reset to False here
                                ' and is then set only by the scan below.
                                BBroker1BreachGlobal = False
                                ' Only in "Group" order method can another row's breach turn this
                                ' cell red. In any other method the flag stays False and the cell
                                ' is drawn normally.
                                If m_sOrderMethod = "Group" Then
                                    ' Scans every row of DT, not just the visible grid rows. The
                                    ' scan continues after a hit; once set, the flag is never
                                    ' cleared inside the loop.
                                    For iRow As Integer = 0 To DT.Rows.Count - 1 Step 1
                                        Dim dbBr1 As Double
                                        Dim dbBr2 As Double
                                        Dim dbBr3 As Double
                                        Dim dbBr4 As Double
                                        Dim dbBr5 As Double
                                        Dim dbMaxBr As Double

                                        ' Values are read straight from the DataRow and converted
                                        ' implicitly to Double, so a DBNull entry throws and ends
                                        ' the paint of this cell.
                                        dbBr1 = DT.Rows(iRow).Item("Broker1")
                                        dbBr2 = DT.Rows(iRow).Item("Broker2")
                                        dbBr3 = DT.Rows(iRow).Item("Broker3")
                                        dbBr4 = DT.Rows(iRow).Item("Broker4")
                                        dbBr5 = DT.Rows(iRow).Item("Broker5")

                                        dbMaxBr = DT.Rows(iRow).Item("RuleMax")

                                        ' For example, a row with brokers 80, 60, 0, 0 and 0
                                        ' against RuleMax 100 is over its limit; because its
                                        ' Broker1 is 80, every in-limit Broker1 cell in the group
                                        ' turns OrangeRed.
                                        If dbBr1 + dbBr2 + dbBr3 + dbBr4 + dbBr5 > dbMaxBr Then
                                            If dbBr1 > 0 Then
                                                BBroker1BreachGlobal = True

                                            End If
                                        End If
                                    Next
                                End If

                                ' Copies the group-wide result into the per-broker field, so both
                                ' fields end this call holding the same value.
                                If Not BBroker1BreachGlobal Then
                                    bBroker1Breach = False
                                Else
                                    bBroker1Breach = True
                                End If
                            End If

                            ' A breach paints OrangeRed with white text; otherwise the allowed
                            ' broker is light yellow with black text.
                            If bBroker1Breach Then
                                e.Appearance.BackColor = Color.OrangeRed
                                e.Appearance.ForeColor = Color.White
                            Else
                                e.Appearance.BackColor = Color.LightGoldenrodYellow

                                e.Appearance.ForeColor = Color.Black
                            End If
                        Else
                            e.Appearance.BackColor = Color.LightGoldenrodYellow

                            e.Appearance.ForeColor = Color.Black
                        End If
                    End If
                End If
            End If
            ' Broker2 cell: same rules as Broker1, but it checks validity for broker 2 and uses
            ' the Broker2 amount and breach fields.
            If e.Column.FieldName = "Broker2" Then
                Dim sVeto As String

                sVeto = GridView.GetRowCellValue(e.RowHandle, "Veto")

                If sVeto <> "True" Then
                    e.Appearance.BackColor = Color.Gainsboro
                Else
                    Dim sCode As String

                    sCode = GridView.GetDataRow(e.RowHandle).Item("qFundCode").ToString

                    ' A disallowed broker that still holds any positive amount, fractional or
                    ' not, is flagged red.
                    If Not CheckValidBroker(sCode, 2) Then
                        ' The disallowed test uses the drawn cell's own value, so a row whose
                        ' other brokers hold amounts does not affect it.
                        If CDbl(e.CellValue) > 0 Then
                            e.Appearance.BackColor = Color.Red

                            e.Appearance.ForeColor = Color.White
                        Else
                            e.Appearance.BackColor = Color.Gainsboro
                            e.Appearance.ForeColor = Color.Black
                        End If

                    Else
                        ' When the trading-mode index is 2, the cell is plain light yellow and
                        ' bBroker2Breach keeps whatever value an earlier draw left in it.
                        If CmbTradingMode.SelectedIndex <> 2 Then
                            Dim dTotalBroker As Double = 0.0

                            dTotalBroker = CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker1")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker2")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker3")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker4")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker5"))
                            Dim dTotalBrokerCheck As Double = GridView.GetRowCellValue(e.RowHandle, "RuleMax")
                            Dim dTotalBrokerCheck2 As Double = GridView.GetRowCellValue(e.RowHandle, "Broker2")


                            ' For example, with a total of 150 against RuleMax 120, Broker2 is
                            ' blamed only if its own amount is above 0.
                            If dTotalBroker > dTotalBrokerCheck Then
                                If dTotalBrokerCheck2 > 0 Then
                                    bBroker2Breach = True
                                Else
                                    bBroker2Breach = False
                                End If
                            Else
                                ' The row is within its limit, so the group flag for Broker2 is
                                ' rebuilt from scratch on this draw.
                                BBroker2BreachGlobal = False
                                If m_sOrderMethod = "Group" Then
                                    For iRow As Integer = 0 To DT.Rows.Count - 1 Step 1
                                        Dim dbBr1 As Double
                                        Dim dbBr2 As Double
                                        Dim dbBr3 As Double
                                        Dim dbBr4 As Double
                                        Dim dbBr5 As Double
                                        Dim dbMaxBr As Double

                                        dbBr1 = DT.Rows(iRow).Item("Broker1")
                                        dbBr2 = DT.Rows(iRow).Item("Broker2")
                                        dbBr3 = DT.Rows(iRow).Item("Broker3")
                                        dbBr4 = DT.Rows(iRow).Item("Broker4")
                                        dbBr5 = DT.Rows(iRow).Item("Broker5")

                                        dbMaxBr = DT.Rows(iRow).Item("RuleMax")

                                        ' Any DT row over its own RuleMax with a positive Broker2
                                        ' marks Broker2 as breached for the whole group.
                                        If dbBr1 + dbBr2 + dbBr3 + dbBr4 + dbBr5 > dbMaxBr Then
                                            If dbBr2 > 0 Then
                                                BBroker2BreachGlobal = True

                                            End If
                                        End If
                                    Next
                                End If

                                If Not BBroker2BreachGlobal Then
                                    bBroker2Breach = False
                                Else
                                    bBroker2Breach = True
                                End If
                            End If

                            ' The colour follows the breach field just set, so each cell reflects
                            ' the data at the moment it is drawn.
                            If bBroker2Breach Then
                                e.Appearance.BackColor = Color.OrangeRed
                                e.Appearance.ForeColor = Color.White
                            Else
                                e.Appearance.BackColor = Color.LightGoldenrodYellow

                                e.Appearance.ForeColor = Color.Black
                            End If
                        Else
                            e.Appearance.BackColor = Color.LightGoldenrodYellow

                            e.Appearance.ForeColor = Color.Black
                        End If
                    End If
                End If
            End If
            ' Broker3 cell: same rules as Broker1, using broker 3's validity, its amount and the
            ' Broker3 breach fields.
            If e.Column.FieldName = "Broker3" Then
                Dim sVeto As String

                sVeto = GridView.GetRowCellValue(e.RowHandle, "Veto")

                If sVeto <> "True" Then
                    e.Appearance.BackColor = Color.Gainsboro
                Else

                    Dim sCode As String

                    sCode = GridView.GetDataRow(e.RowHandle).Item("qFundCode").ToString

                    ' A disallowed Broker3 with any positive amount is red and without one is grey, as
                    ' for Broker2.
                    If Not CheckValidBroker(sCode, 3) Then
                        If CDbl(e.CellValue) > 0 Then
                            e.Appearance.BackColor = Color.Red

                            e.Appearance.ForeColor = Color.White
                        Else
                            e.Appearance.BackColor = Color.Gainsboro
                            e.Appearance.ForeColor = Color.Black
                        End If

                    Else
                        ' When the trading-mode index is 2, the limit checks are skipped and the
                        ' cell is plain light yellow.
                        If CmbTradingMode.SelectedIndex <> 2 Then
                            Dim dTotalBroker As Double = 0.0

                            dTotalBroker = CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker1")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker2")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker3")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker4")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker5"))
                            Dim dTotalBrokerCheck As Double = GridView.GetRowCellValue(e.RowHandle, "RuleMax")
                            Dim dTotalBrokerCheck2 As Double = GridView.GetRowCellValue(e.RowHandle, "Broker3")


                            ' In an over-limit row, Broker3 is flagged only when it holds a
                            ' positive amount.
                            If dTotalBroker > dTotalBrokerCheck Then
                                If dTotalBrokerCheck2 > 0 Then
                                    bBroker3Breach = True
                                Else
                                    bBroker3Breach = False
                                End If
                            Else
                                ' The group flag is reset before the DT scan, so a breach cleared
                                ' in the data stops showing on the next repaint.
                                BBroker3BreachGlobal = False
                                If m_sOrderMethod = "Group" Then
                                    For iRow As Integer = 0 To DT.Rows.Count - 1 Step 1
                                        Dim dbBr1 As Double
                                        Dim dbBr2 As Double
                                        Dim dbBr3 As Double
                                        Dim dbBr4 As Double
                                        Dim dbBr5 As Double
                                        Dim dbMaxBr As Double

                                        dbBr1 = DT.Rows(iRow).Item("Broker1")
                                        dbBr2 = DT.Rows(iRow).Item("Broker2")
                                        dbBr3 = DT.Rows(iRow).Item("Broker3")
                                        dbBr4 = DT.Rows(iRow).Item("Broker4")
                                        dbBr5 = DT.Rows(iRow).Item("Broker5")

                                        dbMaxBr = DT.Rows(iRow).Item("RuleMax")

                                        ' The sum uses this DT row's own RuleMax, so each row is
                                        ' judged against its own limit.
                                        If dbBr1 + dbBr2 + dbBr3 + dbBr4 + dbBr5 > dbMaxBr Then
                                            If dbBr3 > 0 Then
                                                BBroker3BreachGlobal = True

                                            End If
                                        End If
                                    Next
                                End If

                                If Not BBroker3BreachGlobal Then
                                    bBroker3Breach = False
                                Else
                                    bBroker3Breach = True
                                End If
                            End If

                            ' OrangeRed marks a RuleMax breach, which is different from the pure
                            ' Red used for a disallowed broker.
                            If bBroker3Breach Then
                                e.Appearance.BackColor = Color.OrangeRed
                                e.Appearance.ForeColor = Color.White
                            Else
                                e.Appearance.BackColor = Color.LightGoldenrodYellow

                                e.Appearance.ForeColor = Color.Black
                            End If
                        Else
                            e.Appearance.BackColor = Color.LightGoldenrodYellow

                            e.Appearance.ForeColor = Color.Black
                        End If
                    End If

                End If
            End If

            ' Broker4 cell: same rules as Broker1, using broker 4's validity, its amount and the
            ' Broker4 breach fields.
            If e.Column.FieldName = "Broker4" Then
                Dim sVeto As String

                sVeto = GridView.GetRowCellValue(e.RowHandle, "Veto")

                If sVeto <> "True" Then
                    e.Appearance.BackColor = Color.Gainsboro
                Else
                    Dim sCode As String

                    sCode = GridView.GetDataRow(e.RowHandle).Item("qFundCode").ToString

                    ' A disallowed Broker4 with any positive amount is red and without one is grey, as
                    ' for Broker2.
                    If Not CheckValidBroker(sCode, 4) Then
                        If CDbl(e.CellValue) > 0 Then
                            e.Appearance.BackColor = Color.Red

                            e.Appearance.ForeColor = Color.White
                        Else
                            e.Appearance.BackColor = Color.Gainsboro
                            e.Appearance.ForeColor = Color.Black
                        End If

                    Else
                        ' When the trading-mode index is 2, the cell is plain light yellow with no
                        ' RuleMax check.
                        If CmbTradingMode.SelectedIndex <> 2 Then
                            Dim dTotalBroker As Double = 0.0

                            dTotalBroker = CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker1")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker2")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker3")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker4")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker5"))
                            Dim dTotalBrokerCheck As Double = GridView.GetRowCellValue(e.RowHandle, "RuleMax")
                            Dim dTotalBrokerCheck2 As Double = GridView.GetRowCellValue(e.RowHandle, "Broker4")


                            ' In an over-limit row, Broker4 is flagged only if its own amount is
                            ' positive.
                            If dTotalBroker > dTotalBrokerCheck Then
                                If dTotalBrokerCheck2 > 0 Then
                                    bBroker4Breach = True
                                Else
                                    bBroker4Breach = False
                                End If
                            Else
                                ' The Broker4 group flag is cleared here and then set only by an
                                ' over-limit DT row with a positive Broker4.
                                BBroker4BreachGlobal = False
                                If m_sOrderMethod = "Group" Then
                                    For iRow As Integer = 0 To DT.Rows.Count - 1 Step 1
                                        Dim dbBr1 As Double
                                        Dim dbBr2 As Double
                                        Dim dbBr3 As Double
                                        Dim dbBr4 As Double
                                        Dim dbBr5 As Double
                                        Dim dbMaxBr As Double

                                        dbBr1 = DT.Rows(iRow).Item("Broker1")
                                        dbBr2 = DT.Rows(iRow).Item("Broker2")
                                        dbBr3 = DT.Rows(iRow).Item("Broker3")
                                        dbBr4 = DT.Rows(iRow).Item("Broker4")
                                        dbBr5 = DT.Rows(iRow).Item("Broker5")

                                        dbMaxBr = DT.Rows(iRow).Item("RuleMax")

                                        ' For example, DT brokers 0, 0, 0, 50 and 70 against
                                        ' RuleMax 100 give 120, which is over the limit, so a
                                        ' positive Broker4 sets the flag.
                                        If dbBr1 + dbBr2 + dbBr3 + dbBr4 + dbBr5 > dbMaxBr Then
                                            If dbBr4 > 0 Then
                                                BBroker4BreachGlobal = True

                                            End If
                                        End If
                                    Next
                                End If

                                If Not BBroker4BreachGlobal Then
                                    bBroker4Breach = False
                                Else
                                    bBroker4Breach = True
                                End If
                            End If

                            ' A breach paints OrangeRed with white text; otherwise the cell is
                            ' light yellow with black text.
                            If bBroker4Breach Then
                                e.Appearance.BackColor = Color.OrangeRed
                                e.Appearance.ForeColor = Color.White
                            Else
                                e.Appearance.BackColor = Color.LightGoldenrodYellow

                                e.Appearance.ForeColor = Color.Black
                            End If
                        Else
                            e.Appearance.BackColor = Color.LightGoldenrodYellow

                            e.Appearance.ForeColor = Color.Black
                        End If
                    End If
                End If
            End If

            ' Broker5 cell: same rules as Broker1, using broker 5's validity, its amount and the
            ' Broker5 breach fields.
            If e.Column.FieldName = "Broker5" Then
                Dim sVeto As String

                sVeto = GridView.GetRowCellValue(e.RowHandle, "Veto")

                If sVeto <> "True" Then
                    e.Appearance.BackColor = Color.Gainsboro
                Else
                    Dim sCode As String

                    sCode = GridView.GetDataRow(e.RowHandle).Item("qFundCode").ToString

                    ' A disallowed Broker5 with any positive amount is red and without one is grey, as
                    ' for Broker2.
                    If Not CheckValidBroker(sCode, 5) Then
                        If CDbl(e.CellValue) > 0 Then
                            e.Appearance.BackColor = Color.Red

                            e.Appearance.ForeColor = Color.White
                        Else
                            e.Appearance.BackColor = Color.Gainsboro
                            e.Appearance.ForeColor = Color.Black
                        End If

                    Else
                        ' When the trading-mode index is 2, the cell is plain light yellow.
                        If CmbTradingMode.SelectedIndex <> 2 Then
                            Dim dTotalBroker As Double = 0.0

                            dTotalBroker = CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker1")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker2")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker3")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker4")) + CDbl(GridView.GetRowCellValue(e.RowHandle, "Broker5"))
                            Dim dTotalBrokerCheck As Double = GridView.GetRowCellValue(e.RowHandle, "RuleMax")
                            Dim dTotalBrokerCheck2 As Double = GridView.GetRowCellValue(e.RowHandle, "Broker5")


                            ' In an over-limit row, Broker5 is flagged only if it holds a positive
                            ' amount.
                            If dTotalBroker > dTotalBrokerCheck Then
                                If dTotalBrokerCheck2 > 0 Then
                                    bBroker5Breach = True
                                Else
                                    bBroker5Breach = False
                                End If
                            Else
                                ' The Broker5 group flag is rebuilt from the DT scan each time a
                                ' Broker5 cell in an in-limit row is drawn.
                                BBroker5BreachGlobal = False
                                If m_sOrderMethod = "Group" Then
                                    For iRow As Integer = 0 To DT.Rows.Count - 1 Step 1
                                        Dim dbBr1 As Double
                                        Dim dbBr2 As Double
                                        Dim dbBr3 As Double
                                        Dim dbBr4 As Double
                                        Dim dbBr5 As Double
                                        Dim dbMaxBr As Double

                                        dbBr1 = DT.Rows(iRow).Item("Broker1")
                                        dbBr2 = DT.Rows(iRow).Item("Broker2")
                                        dbBr3 = DT.Rows(iRow).Item("Broker3")
                                        dbBr4 = DT.Rows(iRow).Item("Broker4")
                                        dbBr5 = DT.Rows(iRow).Item("Broker5")

                                        dbMaxBr = DT.Rows(iRow).Item("RuleMax")

                                        ' Any over-limit DT row with a positive Broker5 marks
                                        ' every in-limit Broker5 cell in the group.
                                        If dbBr1 + dbBr2 + dbBr3 + dbBr4 + dbBr5 > dbMaxBr Then
                                            If dbBr5 > 0 Then
                                                BBroker5BreachGlobal = True

                                            End If
                                        End If
                                    Next
                                End If

                                If Not BBroker5BreachGlobal Then
                                    bBroker5Breach = False
                                Else
                                    bBroker5Breach = True
                                End If
                            End If

                            ' The outcome is stored in bBroker5Breach before it is used, so the
                            ' field keeps the result of the last Broker5 cell drawn.
                            If bBroker5Breach Then
                                e.Appearance.BackColor = Color.OrangeRed
                                e.Appearance.ForeColor = Color.White
                            Else
                                e.Appearance.BackColor = Color.LightGoldenrodYellow

                                e.Appearance.ForeColor = Color.Black
                            End If
                        Else
                            e.Appearance.BackColor = Color.LightGoldenrodYellow

                            e.Appearance.ForeColor = Color.Black
                        End If
                    End If
                End If
            End If

            ' Remark is light yellow in every row, whatever its Veto value.
            If e.Column.FieldName = "Remark" Then
                e.Appearance.BackColor = Color.LightGoldenrodYellow
            End If

            ' TPercent follows the same Veto-only rule as ERate: grey when vetoed out, light
            ' yellow otherwise.
            If e.Column.FieldName = "TPercent" Then
                Dim sVeto As String

                sVeto = GridView.GetRowCellValue(e.RowHandle, "Veto")

                If sVeto <> "True" Then
                    e.Appearance.BackColor = Color.Gainsboro
                Else
                    e.Appearance.BackColor = Color.LightGoldenrodYellow
                End If
            End If
        Catch ex As Exception
            ' HandleException applies the named policy and returns True when the exception should
            ' be rethrown. Otherwise the cell is drawn with whatever appearance was set before the
            ' failure.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
