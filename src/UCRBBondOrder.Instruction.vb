' Loads a bond buy or sell order into this control and lets the user edit and mail its grid of
' fund allocations. LoadInstruction fills the header controls from the first instruction row, then
' builds the shared DTView table: in buy mode it copies instruction rows into grid rows, and in
' sell mode it merges each fund's holding parcels and assigns units to them. sTrnMode, set when
' CmbBndTranMode changes, chooses the branch and the grid view, and that change also unbinds the
' grid. The key, click and validation handlers work on DTView and the bound views afterwards, and
' BNDInstructionEmail reads DTView row by row.
Imports DevExpress.XtraGrid.Columns
Imports FendarenServiceRef.FendarenServices.UtilityService
Imports FendarenServiceRef.FendarenServices.RadarUnitTrustService
Imports FendarenServiceRef.FendarenServices.SDFInvestmentService
Imports FendarenServiceRef.FendarenServices
Imports System.Data.OleDb
Imports DevExpress.XtraReports.UI
Imports System.Exception
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid

Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports FendarenServiceRef
Imports FendarenCommonLib.Common

Partial Public Class UCRBBondOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' All rows are taken to share the first row's stock, counterparty, price and remark. Setting
    ''' CmbBndTranMode.SelectedIndex runs CmbBndTranMode_EditValueChanged when the index changes,
    ''' and that handler sets the sTrnMode value that the branches below test.
    ''' </summary>
    Private Sub LoadInstruction(ByVal v_DTInstruction As RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnDataTable)
        Dim SelRow As Integer
        Dim i As Integer

        ' An empty table returns before Initialize, so whatever is already on screen stays as it
        ' was.
        If v_DTInstruction.Rows.Count < 1 Then
            Exit Sub
        End If

        'Call INITIALIZE FIRST
        Initialize()

        'LOAD DATA
        Select Case (v_DTInstruction(0).qTrnCode.ToUpper)
            ' Any code other than BUY or SELL leaves the mode selection, and therefore sTrnMode,
            ' unchanged.
            Case "BUY"
                Me.CmbBndTranMode.SelectedIndex = 0
            Case "SELL"
                Me.CmbBndTranMode.SelectedIndex = 1
        End Select

        With v_DTInstruction(0)

            Me.cmbBndStock.Text = .qStockCode
            LoadCMB(Me.cmbCounterParty, .qCPCode)
            cmbCounterParty.EditValue = .qCPCode
            Me.CalcPrice.Value = .Price
            Me.MmEditRemark.Text = .Remark
            Me.TxtDealerName.Text = ""
        End With

        Select Case sTrnMode
            ' Rows are written by position, so DTView must already hold a row at index i for every
            ' instruction. InitGrid is called only when the table is empty, with the first fund
            ' code.
            Case "B"
                'Load instruction for In Scrip
                For i = 0 To v_DTInstruction.Count - 1
                    With v_DTInstruction(i)

                        If DTView.Rows.Count <= 0 Then
                            InitGrid(.qFundCode)
                        End If

                        DTView(i).Item("qFundCode") = .qFundCode
                        DTView(i).Item("AllocateUnit") = .Unit
                        DTView(i).Item("UpFlag") = "F"
                        DTView(i).Item("qRepID") = .qRepresentativeID
                        DTView(i).Item("InstructionID") = .qInstructionID

                    End With
                Next

            Case "S"

                ' DTView is replaced here, so the sell branch always starts from an empty table
                ' and the duplicate check below only sees rows merged in this call.
                Dim BNDHolding As New DataTable
                DTView = New DataTable
                Dim BKValue As Integer

                ' BKValue is the day count from deal date to value date. For example, a deal on
                ' the 1st and a value date on the 4th give 3.
                BKValue = DateDiff(DateInterval.Day, Me.dtpDealDate.DateTime, Me.dtpValueDate.DateTime)

                'Load instruction for In Scrip
                For i = 0 To v_DTInstruction.Count - 1

                    'CHECK DTVIEW ALREADY HAS RECORD, IF TRUE IT SHOULD BE MODIFY NOT LOAD ANOTHER RECORD
                    If DTView.Rows.Count > 0 Then
                        ' A fund already merged by an earlier instruction is not fetched again.
                        ' The first of its parcel rows whose AllocateUnit is still 0 takes this
                        ' instruction, and any later rows are left alone.
                        DTView.DefaultView.Sort = "qFundCode"

                        If DTView.DefaultView.Find(v_DTInstruction(i).qFundCode) >= 0 Then
                            For iRow = 0 To DTView.Rows.Count - 1

                                If DTView(iRow).Item("qFundCode") = v_DTInstruction(i).qFundCode And DTView(iRow).Item("AllocateUnit") = 0 Then

                                    ' This caps the allocation at the parcel's TTLUnit. For
                                    ' example, an instruction for 500 against a parcel of 300
                                    ' allocates 300.
                                    If v_DTInstruction(i).Unit > DTView(iRow).Item("TTLUnit") Then
                                        DTView(iRow).Item("AllocateUnit") = DTView(iRow).Item("TTLUnit")
                                    Else
                                        DTView(iRow).Item("AllocateUnit") = v_DTInstruction(i).Unit
                                    End If

                                    DTView(iRow).Item("qRepID") = v_DTInstruction(i).qRepresentativeID
                                    Exit For

                                End If
                            Next

                            ' This skips the holding fetch even when no row of that fund had a
                            ' zero allocation, in which case the instruction is not placed
                            ' anywhere.
                            Continue For
                        End If
                    End If

                    DTView.TableName = "BndInst"
                    ' This fetches the parcels held for this stock and fund as at the deal date.
                    BNDHolding = RadarBondService.LoadBondHoldingbyStocknFund(Me.cmbBndStock.Text.ToString, v_DTInstruction(i).qFundCode, dtpDealDate.DateTime, BKValue, "O")

                    ' With no holding, the whole load is abandoned and the screen is reset,
                    ' including rows already merged for earlier funds.
                    If BNDHolding.Rows.Count < 1 Then
                        MsgBox("Does not allow short sell for Fund " & v_DTInstruction(i).qFundCode, MsgBoxStyle.Information, "Action Deny")
                        InitializeALL()
                        Exit Sub
                    End If

                    'APPEND ROW INTO DTVIEW WHICHEVER ROW THAT ALREADY EXIST IN DTVIEW TABLE WILL JUSE UPDATE ONLY
                    DTView.Merge(BNDHolding, True)

                    ' SelRow is the index of this fund's first merged row. It starts at 0 and
                    ' grows by each fund's parcel count, so after a fund with 3 parcels the next
                    ' fund begins at row 3. Only that first parcel gets the instruction's units,
                    ' with no TTLUnit cap.
                    DTView(SelRow).Item("InstructionID") = v_DTInstruction(i).qInstructionID
                    DTView(SelRow).Item("AllocateUnit") = v_DTInstruction(i).Unit
                    DTView(SelRow).Item("qRepID") = v_DTInstruction(i).qRepresentativeID
                    SelRow = SelRow + BNDHolding.Rows.Count

                Next

                ' After merging, a non-empty VetoErr is appended to Veto as "Veto-VetoErr", and
                ' each row's qMasterID and ParcelID are copied into the BndBuyTrnID and ParcID
                ' columns.
                For iLoop = 0 To DTView.Rows.Count - 1
                    If Not (DTView(iLoop).Item("VetoErr") = "") Then
                        DTView(iLoop).Item("Veto") = String.Format("{0}-{1}", DTView(iLoop).Item("Veto"), DTView(iLoop).Item("VetoErr"))
                    End If

                    DTView(iLoop).Item("BndBuyTrnID") = DTView(iLoop).Item("qMasterID")
                    DTView(iLoop).Item("ParcID") = DTView(iLoop).Item("ParcelID")
                Next

                Call LoadcmbRepID(gccCmbRepID, "")
        End Select

        Me.gcBondPurchase.DataSource = DTView
        Me.gcBondPurchaseView.ValidateEditor()

        ' In buy mode the units and fund codes are written again through the view, focusing each
        ' row, so the grid's own cell handling sees the values.
        If Me.sTrnMode = "B" Then
            For i = 0 To v_DTInstruction.Count - 1
                Me.gcBondPurchaseView.FocusedRowHandle = i
                Me.gcBondPurchaseView.SetRowCellValue(i, "AllocateUnit", v_DTInstruction(i).Unit)
                Me.gcBondPurchaseView.SetRowCellValue(i, "qFundCode", v_DTInstruction(i).qFundCode)
            Next
        ElseIf sTrnMode = "S" Then
        End If

        ' The loaded order's columns are locked. Choosing another stock calls EditableCols(True)
        ' again.
        Call EditableCols(False)

    End Sub


    ''' <summary>
    ''' Only the first security row is used. An empty result fails on Item(0).
    ''' </summary>
    Private Sub LoadStockDetails(ByVal v_sStock As String)

        Me.DTBndStock = SDFBondService.GetBndSecurityWithBndType(v_sStock)

        Me.txtBNDName.Text = DTBndStock.Item(0).Description
        Me.txtCurrency.Text = DTBndStock.Item(0).StockCurrency


    End Sub

    Public Sub setParcelID(ByVal v_sParID As String)

    End Sub

    ''' <summary>
    ''' This sends one mail per DTView row to the address looked up for that row's qRepID, with the
    ''' status fixed as IN QUEUE. Cost to Us is AllocateUnit times price over 100, rounded to 2
    ''' places. For example, 1,000,000 at 98.5 gives 985,000.00. The nominal value shows the
    ''' absolute unit count.
    ''' </summary>
    Private Sub BNDInstructionEmail()
        Dim si As Integer
        Dim siString, siSubset As String

        For si = 0 To Me.DTView.Rows.Count - 1

            siString = "<br>Dealer Name: " & LabelName.Text & "<br>" _
                        & "Trade Date: " & dtpDealDate.DateTime & "<br>" _
                        & "Settlement Date: " & dtpValueDate.DateTime & "<br>" _
                        & "Counter Party Name: " & cmbCounterParty.GetColumnValue("CPName") & "<br>" _
                        & "PCM Name: " & DTView(si).Item("qRepID") & "<br>" _
                        & "Client Name & b.e. code: " & FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", Me.DTView(si).Item("qFundCode"), "") & " & " & DTView(si).Item("qFundCode") & "<br>" _
                        & "Deal No.: " & DTView(si).Item("InstructionID") & "<br>" _
                        & "Transaction Type: " & CmbBndTranMode.Text & "<br>" _
                        & "Currency Type: " & txtCurrency.Text & "<br>" _
                        & "Nominal value: " & Format(Math.Abs(DTView(si).Item("AllocateUnit")), "N2") & "<br>" _
                        & "Bond Name: " & txtBNDName.Text & "<br>" _
                        & "ISIN No: " & cmbBndStock.Text & "<br>" _
                        & "Cost to Us: MYR " & Format(Math.Round((DTView(si).Item("AllocateUnit") * CalcPrice.Value) / 100, 2), "N2") & "<br>" _
                        & "Cost to Client: MYR " & Format(DTView(si).Item("MarketValue"), "N2") & "<br>" _
                        & "Status: " & "IN QUEUE" & "<br>" _
                        & "Remarks: " & MmEditRemark.Text

            ' The subject is built as "rep ID - bond name - IN QUEUE".
            siSubset = DTView(si).Item("qRepID") & " - " & txtBNDName.Text & " - " & "IN QUEUE"

            Call ModClientUtility.SendMail(FendarenServices.UtilityService.GetDesc("Email", "aaAAARepresentativeSdf", "qRepresentativeID", Me.DTView(si).Item("qRepID"), ""), siSubset, siString)
        Next si

    End Sub

    ''' <summary>
    ''' This only judges edits to AllocateUnit in the sell view: a value above the row's TTLUnit or
    ''' below zero is rejected, and zero is accepted. With TTLUnit 300, entering 350 fails. Edits to
    ''' other columns leave e.Valid untouched.
    ''' </summary>
    Private Sub gcBondSellView_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles gcBondSellView.ValidatingEditor
        Dim view As ColumnView = CType(sender, ColumnView)
        Dim Aloccolumn As GridColumn = view.Columns("TTLUnit")
        Dim colQty As GridColumn = view.Columns("AllocateUnit")

        Try
            'Check if allocate is bigger than
            If view.FocusedColumn Is colQty Then
                Dim unit As Double = view.GetFocusedRowCellValue(Aloccolumn)
                Dim editValue As Object = e.Value
                If editValue > unit Then
                    e.ErrorText = MYLanguage.Str_SellUnitErr
                    e.Valid = False
                    Exit Sub
                ElseIf editValue < 0 Then
                    e.ErrorText = MYLanguage.Str_SellUnitZeroErr
                    e.Valid = False
                    Exit Sub
                End If

                e.Valid = True
                Exit Sub

            End If

        Catch ex As Exception

            ' The exception is rethrown only when the PresentationPolicy handler asks for it;
            ' otherwise it is swallowed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub


    ''' <summary>
    ''' Switching mode re-initializes the screen, shows the search icon only for sell, and swaps the
    ''' grid's main view. It then unbinds the grid, so LoadInstruction must rebind DTView after
    ''' setting the mode.
    ''' </summary>
    Private Sub CmbBndTranMode_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBndTranMode.EditValueChanged
        Try

            Select Case Me.CmbBndTranMode.SelectedIndex
                Case 0 'BUY
                    Call Initialize()
                    Me.picBuySell.Image = My.Resources.Fendaren_Char_Buy
                    PictureEditSearch.Visible = False
                    Call EnableControls(True)
                    Me.gcBondPurchase.MainView = Me.gcBondPurchaseView
                    Me.sTrnMode = "B"
                Case 1 ' SELL
                    Call Initialize()
                    PictureEditSearch.Visible = True
                    Me.picBuySell.Image = My.Resources.Fendaren_Char_Sell
                    Call EnableControls(True)
                    Me.gcBondPurchase.MainView = Me.gcBondSellView

                    Me.sTrnMode = "S"
            End Select

            Me.gcBondPurchase.DataSource = Nothing

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    Private Sub PictureEditSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEditSearch.Click
        Try
            ' A stock must be chosen first. Only sell mode loads holdings from the search; buy
            ' mode does nothing.
            If Me.cmbBndStock.EditValue = "" Then
                MsgBox(MYLanguage.Str_PleaseSelectStocks, MsgBoxStyle.Information, MYLanguage.Str_StockCodeRequired)
                Exit Sub
            End If

            Select Case sTrnMode
                Case "B"

                Case "S"
                    LoadBndHolding()
            End Select

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    Private Sub cmbBndStock_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBndStock.EditValueChanged
        ' Picking a stock loads its name and currency, marks that no instruction has been loaded,
        ' rebuilds an empty grid and reopens the columns for editing.
        If Not Me.cmbBndStock.EditValue = "" Then
            LoadStockDetails(sender.Text)
            'flag to indicate the instruction is not clicked yet
            bInstruction = False
            InitGrid("")
            EditableCols(True)
        End If
    End Sub

    Private Sub gcBondPurchaseView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcBondPurchaseView.KeyUp
        Try
            Dim HandleRow As Integer
            HandleRow = Me.gcBondPurchaseView.RowCount - 1

            ' Insert adds a blank row only when the grid is empty or the last row already has a
            ' non-zero AllocateUnit, so at most one unfilled row is added at the end.
            If e.KeyCode = Keys.Insert Then
                If (Not Me.gcBondPurchaseView.GetRowCellValue(HandleRow, "AllocateUnit") = 0) Or HandleRow < 0 Then
                    Dim NewRow As DataRow
                    NewRow = DTView.NewRow
                    Me.DTView.Rows.Add(NewRow)
                    e.Handled = True
                End If
            End If
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    Private Sub gcBondPurchaseView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcBondPurchaseView.KeyDown
        Try
            ' Delete removes the focused row through the view, which also removes it from the
            ' bound DTView.
            If e.KeyCode = Keys.Delete Then
                Dim rIndex As Integer = Me.gcBondPurchaseView.FocusedRowHandle
                Me.gcBondPurchaseView.DeleteRow(rIndex)
                e.Handled = True
            End If
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub


    ''' <summary>
    ''' Clicking the grid unlocks editing only when a price and a stock are both set. The price is
    ''' checked first, so a missing price is reported even when the stock is missing too.
    ''' </summary>
    Private Sub gcBondPurchaseView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcBondPurchaseView.Click
        Try
            If Me.CalcPrice.Value = 0 Then
                MsgBox(MYLanguage.Str_PriceRequired, MsgBoxStyle.Information, MYLanguage.Str_EmptyMandatoryField)
                sender.OptionsBehavior.Editable = False

                Exit Sub
            End If

            If Me.cmbBndStock.Text = "" Then
                MsgBox(MYLanguage.Str_StockCodeRequired, MsgBoxStyle.Information, MYLanguage.Str_EmptyMandatoryField)
                sender.OptionsBehavior.Editable = False


                Exit Sub
            End If

            sender.OptionsBehavior.Editable = True

        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

End Class
