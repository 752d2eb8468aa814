' Loads the omnibus placements that mature on the back-office business date and groups them by
' payment entity in a master-detail grid. Users can enter interest adjustments per placement, then
' settle the selected groups through the portfolio and cash services. GridBinding runs once from
' the constructor. It fetches both tables, adds derived columns, fills per-group subtotals and
' binds the tables through a DataSet relation from PaymentEntity to SettleGroup. Detail-view edits
' recompute the placement total and roll it up into the parent group row. The Settlement button
' then reads the Adjustment, Total and Settled values, which live in the shared DTPlacement rows
' the grid edits.
Imports FendarenServiceRef
Imports FendarenControls.ClsCBO
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef.RS_CashService.DsProCshBo
Imports System.Drawing
Imports System.ComponentModel
Imports FendarenServiceRef.RS_MastPort.DsMastPortBo

Public Class UcRCOmnibusMaturity
    ''' <summary>
    ''' One row per payment entity; it becomes the master level of gcGroup and carries the Selection
    ''' checkbox the settle button reads.
    ''' </summary>
    Private DTGroup As New pBoCshOmnibusGroupSelectDataTable
    ''' <summary>
    ''' Maturing placements linked to DTGroup by SettleGroup; it is the detail level, so grid edits
    ''' land directly in these rows.
    ''' </summary>
    Private DTPlacement As New pBoCshDownloadOmnibusMaturityDataTable
    'Declare message variables 
    Public strNoRecord As String = ""
    ''' <summary>
    ''' These message texts stay empty until ApplyUIText fills them from MYLanguage.
    ''' </summary>
    Public strMsgHdrSettlementConfirmation As String = ""
    Public strMsgConfirmSettle As String = ""
    Public strMsgTotal As String = ""
    Public strMsgSettledSuccessful As String = ""
    Public strMsgInterestAdjustSuccessful As String = ""

    ''' <summary>
    ''' Must run before GridBinding, which shows strNoRecord when no groups come back.
    ''' </summary>
    Private Sub ApplyUIText()
        ' === Grid column headers ===
        GvSelect.Caption = MYLanguage.Col_Select
        GvPaymentEntity.Caption = MYLanguage.Col_PaymentEntity
        GvPrinciple.Caption = MYLanguage.Col_Principle
        GvInterest.Caption = MYLanguage.Col_Interest
        GvAdjustment.Caption = MYLanguage.Col_Adjustment
        GvTotal.Caption = MYLanguage.Col_Total
        GvRate.Caption = MYLanguage.Col_Rate
        GvPlacementType.Caption = MYLanguage.Col_PlacementType
        GvFinancialInstitution.Caption = MYLanguage.Col_FinancialInstitition
        GvMaturityDate.Caption = MYLanguage.Col_MaturityDate

        ' Group columns
        GvFundCode2.Caption = MYLanguage.Col_FundCode
        GvPrinciple2.Caption = MYLanguage.Col_Principle
        GvInterest2.Caption = MYLanguage.Col_Interest
        GvAdjustment2.Caption = MYLanguage.Col_Adjustment
        GvTotal2.Caption = MYLanguage.Col_Total
        GvSettled2.Caption = MYLanguage.Col_Settled

        ' === Buttons ===
        btnUpload.Text = MYLanguage.Btn_Settlement

        ' === Constant strings still used later ===
        strNoRecord = MYLanguage.Str_NoRecord
        strMsgHdrSettlementConfirmation = MYLanguage.Str_MsgHdrSettlementConfirmation
        strMsgConfirmSettle = MYLanguage.Str_MsgConfirmSettle
        strMsgTotal = MYLanguage.Str_MsgTotal
        strMsgSettledSuccessful = MYLanguage.Str_MsgSettledSuccessful
        strMsgInterestAdjustSuccessful = MYLanguage.Str_MsgInterestAdjustSuccessful

        'Tooltips
        btnUpload.SuperTip = GetSuperTips(MYLanguage.Stt_SettleOmnibusMaturity, MYLanguage.Stc_SettleOmnibusMaturity)
    End Sub

    ''' <summary>
    ''' InitializeComponent must come first so the grid columns and button exist before captions are
    ''' set and data is bound.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        GridBinding()
    End Sub

    ''' <summary>
    ''' Fetches groups and placements for the current business date and prepares their derived
    ''' columns and subtotals. It then binds them as master-detail, or shows strNoRecord when there
    ''' are no groups.
    ''' </summary>
    Sub GridBinding()
        Dim FundCode As String = Nothing
        Dim BizDate As Date = FendarenServices.UtilityService.GetBoBizDate
        Dim SettleBizDate As Date = FendarenServices.UtilityService.GetWorkDay(BizDate, -1 * 1, g_CurrentCompanyID)

        DTGroup = FendarenServices.CashService.GetOmnibusGroupingList(g_CurrentCompanyID, BizDate, FundCode)
        DTPlacement = FendarenServices.CashService.DownloadOmnibusMaturity(g_CurrentCompanyID, BizDate)

        'Create new column for Group, Rate, Principle, Interest, Adjustment, Total
        Dim newGroupRateCol As New DataColumn("Rate", GetType(System.Double))
        Dim newGroupTotalCol As New DataColumn("Total", GetType(System.Double))
        Dim newGroupAdjustmentCol As New DataColumn("Adjustment", GetType(System.Double))
        Dim newGroupPrincipleCol As New DataColumn("Principle", GetType(System.Double))
        Dim newGroupInterestCol As New DataColumn("Interest", GetType(System.Double))
        ' The tables need separate Adjustment and Total column objects because a DataColumn can
        ' belong to only one DataTable at a time.
        Dim newAdjustmentCol As New DataColumn("Adjustment", GetType(System.Double))
        Dim newTotalCol As New DataColumn("Total", GetType(System.Double))
        Dim newDatePlacedCol As New DataColumn("DatePlaced", GetType(System.DateTime))
        Dim newMaturityCol As New DataColumn("Maturity", GetType(System.DateTime))
        Dim newCashTypeCol As New DataColumn("CashType", GetType(String))
        Dim newCPCodeCol As New DataColumn("CPCode", GetType(String))
        Dim newPostCol As New DataColumn("Group", GetType(String))
        Dim newSelCol As New DataColumn("Selection", GetType(System.Boolean))
        Dim newSettledCol As New DataColumn("Settled", GetType(System.Boolean))
        Dim CurrencyCol As New DataColumn("Currency", GetType(String))

        'Add new column into datatable
        DTPlacement.Columns.Add(newGroupTotalCol)
        DTPlacement.Columns.Add(newGroupAdjustmentCol)
        DTPlacement.Columns.Add(newSettledCol)

        DTGroup.Columns.Add(CurrencyCol)
        DTGroup.Columns.Add(newGroupRateCol)
        DTGroup.Columns.Add(newGroupPrincipleCol)
        DTGroup.Columns.Add(newGroupInterestCol)
        DTGroup.Columns.Add(newAdjustmentCol)
        DTGroup.Columns.Add(newTotalCol)
        DTGroup.Columns.Add(newDatePlacedCol)
        DTGroup.Columns.Add(newMaturityCol)
        DTGroup.Columns.Add(newCashTypeCol)
        DTGroup.Columns.Add(newCPCodeCol)
        DTGroup.Columns.Add(newPostCol)


        ' Selection exists only on the group table, since settlement is chosen per payment entity.
        DTGroup.Columns.Add(newSelCol)

        'Set positive value to DTRCSettle
        For ic As Integer = 0 To DTPlacement.Rows.Count - 1
            ' Amounts are made positive so totals and subtotals add up as magnitudes. For example,
            ' face -10000 and income -250 give Total 10000 + 250 = 10250, with Adjustment starting
            ' at 0.
            DTPlacement(ic).UnitFaceValue = Math.Abs(DTPlacement(ic).UnitFaceValue)
            DTPlacement(ic).TranIncome = Math.Abs(DTPlacement(ic).TranIncome)
            DTPlacement(ic).Item("Adjustment") = 0
            DTPlacement(ic).Item("Total") = DTPlacement(ic).UnitFaceValue + DTPlacement(ic).TranIncome

            ' Only SettFlag values 0 and 1 set Settled; any other value leaves the column DBNull.
            If DTPlacement(ic).SettFlag = 0 Then
                DTPlacement(ic).Item("Settled") = False
            ElseIf DTPlacement(ic).SettFlag = 1 Then
                DTPlacement(ic).Item("Settled") = True
            End If

            ' Each group whose PaymentEntity matches this placement's SettleGroup takes its rate,
            ' codes and currency from it. When a group has several placements, the last one in
            ' DTPlacement order wins.
            For t As Integer = 0 To DTGroup.Rows.Count - 1

                If DTGroup(t).PaymentEntity = DTPlacement(ic).SettleGroup Then
                    DTGroup(t).Item("Rate") = DTPlacement(ic).TranYTM
                    DTGroup(t).Item("CPCode") = DTPlacement(ic).qCPCode
                    ' Cash type is characters 0-2 and currency is characters 4-6 of the stock
                    ' code, with index 3 skipped. A code shorter than seven characters makes
                    ' Substring throw.
                    DTGroup(t).Item("CashType") = DTPlacement(ic).qStockCode.ToString().Substring(0, 3)
                    DTGroup(t).Item("Currency") = DTPlacement(ic).qStockCode.ToString().Substring(4, 3)
                    ' The group's Maturity is the business date itself; the settle button later
                    ' passes it as the settlement date.
                    DTGroup(t).Item("Maturity") = BizDate

                End If
                'Set Selection to false
                DTGroup(t).Item("Selection") = False

            Next

        Next
        'Sub Total of Placement
        For cnt As Integer = 0 To DTGroup.Rows.Count - 1
            ' Apostrophes are doubled so an entity name containing a quote cannot break the filter
            ' expression. If a group has no placements, Compute returns DBNull for all four sums.
            DTGroup(cnt).Item("Total") = DTPlacement.Compute("SUM(Total)", "SettleGroup='" & Replace(DTGroup(cnt).PaymentEntity, "'", "''") & "'") ' compute each group sub total and maturity amount
            DTGroup(cnt).Item("Adjustment") = DTPlacement.Compute("SUM(Adjustment)", "SettleGroup='" & Replace(DTGroup(cnt).PaymentEntity, "'", "''") & "'") ' compute each group sub total and maturity amount
            DTGroup(cnt).Item("Principle") = DTPlacement.Compute("SUM(UnitFaceValue)", "SettleGroup='" & Replace(DTGroup(cnt).PaymentEntity, "'", "''") & "'") ' compute each group sub total and maturity amount
            DTGroup(cnt).Item("Interest") = DTPlacement.Compute("SUM(TranIncome)", "SettleGroup='" & Replace(DTGroup(cnt).PaymentEntity, "'", "''") & "'") ' compute each group sub total and maturity amount    
        Next

        ' Binding only happens when groups exist, so the grid stays empty otherwise.
        If DTGroup.Rows.Count > 0 Then
            Dim pDs As New DataSet
            ' Both tables join one DataSet so a relation can link them; a DataTable cannot be
            ' added to a second DataSet while it still belongs to this one.
            pDs.Tables.Add(DTGroup)
            pDs.Tables.Add(DTPlacement)

            Dim keyColumn As DataColumn = pDs.Tables(0).Columns("PaymentEntity")
            Dim keyColumn1 As DataColumn = pDs.Tables(0).Columns("Group_Count")
            Dim foreignKeyColumn As DataColumn = pDs.Tables(1).Columns("SettleGroup")
            ' The key is Group_Count plus PaymentEntity. Because the relation below passes False
            ' for createConstraints, PaymentEntity alone need not be unique, and placements
            ' without a matching group do not raise errors.
            pDs.Tables(0).PrimaryKey = New DataColumn() {keyColumn1, keyColumn}
            pDs.Relations.Add("Placements", keyColumn, foreignKeyColumn, False)
            gcGroup.DataSource = pDs.Tables(0)
            gcGroup.ForceInitialize()

            GridView1.BestFitColumns()
            ' The level name must equal the relation name "Placements" for GridView2 to be used as
            ' the detail view.
            gcGroup.LevelTree.Nodes.Add("Placements", GridView2)



        Else
            MsgBox(strNoRecord)
        End If

    End Sub

    ''' <summary>
    ''' Settles every unsettled, non-zero-total placement under each selected group. Placements with
    ''' an adjustment are confirmed one by one and also get an interest update. A summary message
    ''' with counts follows.
    ''' </summary>
    Private Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        Try
            Dim SettledGrid As DevExpress.XtraGrid.Views.Grid.GridView = GridView2
            Dim StrGrp As String = ""
            Dim AdjustCount As Integer = 0
            Dim SettlementSuccessful As Boolean = False
            Dim SettledRecord As Integer = 0
            Dim AdjustSuccessful As Boolean = False
            Dim AdjustRecord As Integer = 0
            Dim PaymentEntity As String = ""

            'Get selection records
            For i As Integer = 0 To GridView1.RowCount - 1

                ' Row handles 0 to RowCount-1 address the master view's rows as currently
                ' displayed.
                If GridView1.GetRowCellValue(i, "Selection") = True Then
                    PaymentEntity = GridView1.GetRowCellValue(i, "PaymentEntity")

                    For cr As Integer = 0 To DTPlacement.Rows.Count - 1
                        ' Placements whose Total is zero are skipped entirely.
                        If DTPlacement(cr).SettleGroup = PaymentEntity And DTPlacement(cr).Item("Total") <> 0 Then
                            'if User Enter value, then  need trigger file to update Interest 0 , update trn header, to create the ADJINT trn


                            If DTPlacement(cr).Item("Settled") = False Then
                                Dim MAdjustment As Decimal = DTPlacement(cr).Item("Adjustment")
                                Dim arrSellTrnIDAmtMatInt(1) As String
                                Dim dubMatAmt As Double
                                ' The settlement date comes from the parent group row, which
                                ' GridBinding set to the business date.
                                Dim datMaturity As Date = GridView1.GetRowCellValue(i, "Maturity")


                                ' With an adjustment, the maturity amount is face plus the
                                ' adjustment's magnitude instead of the interest. For example,
                                ' face 10000 and adjustment -300 give 10300, and the interest
                                ' field sent is 0.
                                If MAdjustment <> 0 Then
                                    dubMatAmt = DTPlacement(cr).UnitFaceValue + Math.Abs(MAdjustment)
                                    'Set value to 0, so that it will not be insert into PostRate and NAV
                                    arrSellTrnIDAmtMatInt(0) = DTPlacement(cr).qEventTrxID & "," & dubMatAmt & "," & 0 & "," & "" & "," & "CSH"
                                    ' Answering No leaves the placement untouched and unsettled,
                                    ' so it can be retried.
                                    If MsgBox(strMsgConfirmSettle & DTPlacement(cr).qEventTrxID & ", Amount : " & dubMatAmt.ToString("N"), MsgBoxStyle.YesNo, strMsgHdrSettlementConfirmation) = MsgBoxResult.Yes Then

                                        ' After settlement succeeds, the placement's income is
                                        ' updated with the negated adjustment and the same
                                        ' maturity amount. The placement counts as settled even if
                                        ' this second call fails.
                                        If FendarenServices.RadarPortFolioService.UpdateSettlementTrnbyTrnID(arrSellTrnIDAmtMatInt, False, datMaturity, "DDT", "", "") = True Then
                                            'Update interest = 0
                                            If FendarenServices.RadarCashService.UpdatePostionTrnTranIncomeByEventID _
                                                (DTPlacement(cr).qEventTrxID, DTPlacement(cr).Item("Adjustment") * -1, DTPlacement(cr).UnitFaceValue + Math.Abs(DTPlacement(cr).Item("Adjustment")), SecurityManager.CurrentUser.U_ID) Then
                                                AdjustCount = AdjustCount + 1
                                                AdjustSuccessful = True
                                            Else
                                                AdjustSuccessful = False
                                            End If
                                            SettledRecord = SettledRecord + 1                                            ' to count correctly
                                            SettlementSuccessful = True
                                            ' Marking the row Settled greys and locks its
                                            ' Adjustment cell through the style and editor
                                            ' handlers below.
                                            DTPlacement(cr).Item("Settled") = True
                                        Else
                                            SettlementSuccessful = False
                                            DTPlacement(cr).Item("Settled") = False
                                        End If
                                        'create ADJ, POS to db
                                    End If

                                Else
                                    ' Without an adjustment, the maturity amount is face plus
                                    ' interest magnitude, for example 10000 + 250 = 10250, and no
                                    ' confirmation is asked.
                                    dubMatAmt = DTPlacement(cr).UnitFaceValue + Math.Abs(DTPlacement(cr).TranIncome)
                                    arrSellTrnIDAmtMatInt(0) = DTPlacement(cr).qEventTrxID & "," & dubMatAmt & "," & 0 & 0 & "," & "" & "," & "CSH"


                                    If FendarenServices.RadarPortFolioService.UpdateSettlementTrnbyTrnID(arrSellTrnIDAmtMatInt, False, datMaturity, "DDT", "", "") = True Then
                                        SettledRecord = SettledRecord + 1
                                        SettlementSuccessful = True
                                        DTPlacement(cr).Item("Settled") = True

                                    Else
                                        SettlementSuccessful = False
                                        DTPlacement(cr).Item("Settled") = False
                                    End If
                                End If


                            End If

                        End If

                    Next
                End If

            Next

            ' The message appears whenever at least one placement was settled.
            If SettledRecord > 0 Then
                ' Settlement and adjustment counts are reported separately because an adjusted
                ' placement counts in both.
                MsgBox(strMsgTotal & SettledRecord & strMsgSettledSuccessful)
            End If

            If AdjustCount > 0 Then
                MsgBox(strMsgTotal & AdjustCount & strMsgInterestAdjustSuccessful)
            End If


        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it; otherwise it is
            ' considered handled here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the placement Total consistent with an edited Adjustment, then rolls totals up to the
    ''' parent group row.
    ''' </summary>
    Private Sub GridView2_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView2.CellValueChanged
        'Get sender as GridView
        Dim View As GridView = CType(sender, GridView)

        'To compute correctly , if interest is 0, need to make sure it wont Double the income
        If e.Column.FieldName = "Adjustment" Then
            ' A non-zero adjustment replaces the interest in the total. For example, face 10000
            ' with adjustment 300 gives 10300, and resetting it to 0 restores face plus interest,
            ' 10000 + 250.
            If e.Value <> 0 Then 'if <> 0 , update to total acording to the sum of adjustment
                View.SetRowCellValue(e.RowHandle, "Total", CDec(View.GetRowCellValue(e.RowHandle, "UnitFaceValue") + e.Value))
            ElseIf e.Value = 0 Then 'if = 0 , total is neo change. 
                View.SetRowCellValue(e.RowHandle, "Total", CDec(View.GetRowCellValue(e.RowHandle, "UnitFaceValue") + View.GetRowCellValue(e.RowHandle, "TranIncome")))
            End If
        End If

        ' Setting Total above raises this event again, so the roll-up runs after every adjustment
        ' edit.
        If e.Column.FieldName = "Total" Then
            Dim StTotal As Double = 0
            Dim StTAdj As Double = 0
            For i As Integer = 0 To View.RowCount - 1
                StTAdj = StTAdj + View.GetRowCellValue(i, "Adjustment")
                StTotal = StTotal + View.GetRowCellValue(i, "Total")
            Next
            ' View is the detail clone for one parent, so its rows are exactly that group's
            ' placements, and SourceRowHandle points at the parent row in GridView1.
            GridView1.SetRowCellValue(View.SourceRowHandle, "Total", StTotal)
            GridView1.SetRowCellValue(View.SourceRowHandle, "Adjustment", StTAdj)
        End If
    End Sub

    ''' <summary>
    ''' Greys the Adjustment cell of settled placements so they read as locked.
    ''' </summary>
    Private Sub GridView2_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridView2.RowCellStyle
        Dim GV As GridView = CType(sender, GridView)
        If e.Column.FieldName = "Adjustment" Then
            If GV.GetRowCellValue(e.RowHandle, "Settled") = True Then

                e.Appearance.BackColor = Color.Gray
            End If
        End If
    End Sub

    ''' <summary>
    ''' Blocks editing Adjustment on settled placements, matching the grey styling above.
    ''' </summary>
    Private Sub GridView2_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridView2.ShowingEditor
        Dim sendergv As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If sendergv.FocusedColumn.FieldName = "Adjustment" And sendergv.GetRowCellValue(sendergv.FocusedRowHandle, "Settled") = True Then
            e.Cancel = True
        End If
    End Sub

End Class
