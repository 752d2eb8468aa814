' A user control that lists position transactions with their settlements and reverses the ones the
' user ticks, either whole transactions or settlements only. Filter combos for fund, stock and
' transaction ID load their lists when opened or typed into. The list button fetches a transaction
' table and a settlement table, links them in a DataSet and binds them as a master grid with a
' settlement detail level. Ticks in the master grid feed a custom footer summary whose running
' count is kept in a shared field, and the transaction reverse button reads that field. Both
' reverse buttons check an end-of-day company setting, ask for confirmation, call the service and
' then reload the grid.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid


Public Class UcRPTranReversal
  ''' <summary>
  ''' Both tables are replaced with new service results on each load, where they gain extra Boolean
  ''' columns; the settlement reverse reads its ticks directly from DTSett rows, not from the grid.
  ''' </summary>
  Dim DTTran As New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.pBoAAAPositionTranSettMasterDetailSelectDataTable
  Dim DTSett As New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.pBoAAAPositionSettMasterDetailSelectDataTable
  ''' <summary>
  ''' Count of ticked master rows, rebuilt by GridView1's custom summary; btnReverse refuses to run
  ''' while it is 0.
  ''' </summary>
  Dim iTotalChecked As Integer = 0
  ''' <summary>
  ''' Reversal date passed to the service alongside the picker's text; seeded from the business date
  ''' and updated by the picker's EditValueChanged handler.
  ''' </summary>
  Dim dtRevDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)

  Sub New()
    InitializeComponent()
    ApplyUIText()
    AddHandler GridView1.CellValueChanged, AddressOf GridView1_CellValueChanged
  End Sub

  Public Sub Initialize()
    Try
      Me.dtpReversalDate.Text = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
      Me.dtpTranDate.Text = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
      Me.DTSett.Clear()
      Me.DTTran.Clear()
    Catch ex As Exception
      ' The exception goes to the presentation policy and is rethrown only when the policy returns
      ' True; every handler below follows the same pattern.
      If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
        Throw
      End If
    End Try

  End Sub

  Private Sub ApplyUIText()
    Me.LabelControl1.Text = MYLanguage.Lbl_TransactionDate
    Me.LabelControl9.Text = MYLanguage.Lbl_FundCode
    Me.LabelControl10.Text = MYLanguage.Lbl_StockCode
    Me.LabelControl2.Text = MYLanguage.Lbl_TransactionID
    Me.LabelControl7.Text = MYLanguage.Lbl_ReversalDate
    Me.btnListTran.Text = MYLanguage.Btn_ListTran
    Me.btnReverse.Text = MYLanguage.Btn_Reverse
    Me.btnRevSett.Text = MYLanguage.Btn_SettlementS

    Me.GroupControl1.Text = MYLanguage.Hdr_TransactionFilterInformation
    Me.GroupControl2.Text = MYLanguage.Hdr_ReversalInformation
    Me.Selection.Caption = MYLanguage.Col_Select
    Me.TranID.Caption = MYLanguage.Col_TranID
    Me.TranCode.Caption = MYLanguage.Col_TransactionCode
    Me.FundCode.Caption = MYLanguage.Col_FundCode
    Me.StockCode.Caption = MYLanguage.Col_StockCode
    Me.TradeDate.Caption = MYLanguage.Col_TradeDate
    ' Display format for the footer value produced by GridView1_CustomSummaryCalculate.
    Me.Selection.SummaryItem.DisplayFormat = MYLanguage.Str_SelectionSummaryItem

    Me.btnListTran.SuperTip = GetSuperTips(MYLanguage.Stt_ViewTrans, MYLanguage.Stc_ViewTrans)
    Me.btnReverse.SuperTip = GetSuperTips(MYLanguage.Stt_Reverse, MYLanguage.Stc_Reverse)
    Me.btnRevSett.SuperTip = GetSuperTips(MYLanguage.Stt_Reverse, MYLanguage.Stc_ReverseSettOnly)
  End Sub

  ''' <summary>
  ''' Fetches settlements and transactions with the same four filters, marks each transaction as
  ''' settled or not, and binds transactions as the master level with settlements as the detail
  ''' level. Empty filter text is sent as Nothing.
  ''' </summary>
  Private Sub LoadTrnIntoGrid()
    Try

      Dim sTranID As String = Me.cmbTranID.Text
      Dim sFund As String = Me.cmbFundCode.Text
      Dim sStock As String = Me.cmbStockCode.Text

      Dim dReverseDate As Date = CDate(Me.dtpTranDate.Text)
      ' A transaction ID overrides the picked date: for ID 'T1', both queries receive 'T1'
      ' together with 1 January 1900.
      If sTranID.Length > 0 Then
        dReverseDate = "1-1-1900"
      End If

      ' A Date always renders as non-empty text, so the date argument is always sent and never
      ' Nothing.
      Me.DTSett = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetSettMasterDetails(IIf(sTranID.Length > 0, sTranID, Nothing), IIf(sFund.Length > 0, sFund, Nothing), IIf(sStock.Length > 0, sStock, Nothing),
                                                                                           IIf(dReverseDate.ToString.Length > 0, dReverseDate, Nothing))
      Me.DTTran = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetTranSettMasterDetails(IIf(sTranID.Length > 0, sTranID, Nothing), IIf(sFund.Length > 0, sFund, Nothing), IIf(sStock.Length > 0, sStock, Nothing),
                                                                                           IIf(dReverseDate.ToString.Length > 0, dReverseDate, Nothing))
      ' Selection and Settled exist only on the client; DataColumnCollection.Add raises an
      ' exception if the table already has a column with that name.
      Me.DTSett.Columns.Add("Selection", GetType(Boolean))

      Me.DTTran.Columns.Add("Selection", GetType(Boolean))
      Me.DTTran.Columns.Add("Settled", GetType(Boolean))

      ' Only a non-empty transaction list is bound; otherwise a no-record message is shown and the
      ' grid is unbound, whatever DTSett holds.
      If Me.DTTran.Rows.Count > 0 Then
        For i As Integer = 0 To DTTran.Rows.Count - 1
          Me.DTTran.Item(i).Item("Selection") = False
          ' Settled is True when SettleID still has text after trimming: '  ' gives False, 'S12'
          ' gives True.
          If Trim(Me.DTTran.Item(i).SettleID).Length > 0 Then
            Me.DTTran.Item(i).Item("Settled") = True
          Else
            Me.DTTran.Item(i).Item("Settled") = False
          End If
        Next
        For i As Integer = 0 To DTSett.Rows.Count - 1
          Me.DTSett.Item(i).Item("Selection") = False
        Next
        ' A DataTable can belong to only one DataSet, so adding raises an exception if either
        ' table is already in one.
        Dim ds As New DataSet
        ds.Tables.Add(Me.DTTran)
        ds.Tables.Add(Me.DTSett)

        Dim colParent As DataColumn
        colParent = ds.Tables(0).Columns("SettleID")
        Dim colParentID As DataColumn
        colParentID = ds.Tables(0).Columns("qEventTrxID")
        Dim colChild As DataColumn
        colChild = ds.Tables(1).Columns("qSettleID")

        ' The key pairs transaction ID with SettleID, so setting it raises an exception if two
        ' rows share both values.
        ds.Tables(0).PrimaryKey = New DataColumn() {colParentID, colParent}
        ' Passing False for createConstraints adds no unique or foreign key constraint, so
        ' settlement rows with no matching transaction do not raise errors. The relation name
        ' Settlement is what the level tree below binds GridView2 to.
        ds.Relations.Add("Settlement", colParent, colChild, False)

        Me.gcTranList.DataSource = ds.Tables(0)
        ' ForceInitialize builds the grid's columns immediately, so BestFitColumns has columns to
        ' size.
        Me.gcTranList.ForceInitialize()
        GridView1.BestFitColumns()
        Me.gcTranList.LevelTree.Nodes.Add("Settlement", Me.GridView2)
      Else
        MsgBox(MYLanguage.Str_NoRecord)
        Me.gcTranList.DataSource = Nothing
        Me.gcTranList.Refresh()
      End If

    Catch ex As Exception
      If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
        Throw
      End If
    End Try
  End Sub

  Private Sub btnListTran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListTran.Click
    Try
      ' A blank transaction date is raised as an exception, so the presentation policy reports it
      ' and nothing is loaded.
      If Me.dtpTranDate.Text <> "" Then
        LoadTrnIntoGrid()
      Else
        Throw New ApplicationException("Please Select Date!")
      End If
    Catch ex As Exception
      If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
        Throw
      End If
    End Try
  End Sub


  ''' <summary>
  ''' v_sStock is the filter text for the STOCKSDF list: the drop-down button passes '%%', and typed
  ''' text passes the text itself.
  ''' </summary>
  Private Sub LoadcmbStockCode(ByVal v_sStock As String, ByVal v_sTop As String)
    Try
      QuickCMBLoad("STOCKSDF", cmbStockCode, v_sStock, Nothing, Nothing, Nothing, Nothing, 0, 0)
    Catch ex As Exception
      If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
        Throw
      End If
    End Try
  End Sub

  ''' <summary>
  ''' The drop-down arrow loads every fund; typing a new value loads the list filtered by that text.
  ''' </summary>
  Private Sub cmbFundCode_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbFundCode.ButtonPressed
    If e.Button.Kind = ButtonPredefines.Combo Then
      QuickCMBLoad("FUNDSDF", sender, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0)
      sender.ShowPopup()
    End If
  End Sub

  Private Sub cmbFundCode_ProcessNewValue(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFundCode.ProcessNewValue
    If Me.cmbFundCode.Text <> "" Then
      QuickCMBLoad("FUNDSDF", sender, sender.Text, Nothing, Nothing, Nothing, Nothing, 0, 0)
      sender.ShowPopup()
    End If
  End Sub
  Private Sub cmbStockCode_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbStockCode.ButtonPressed
    If e.Button.Kind = ButtonPredefines.Combo Then
      LoadcmbStockCode("%%", "")
      sender.showpopup()
    End If
  End Sub
  Private Sub cmbStockCode_ProcessNewValue(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStockCode.ProcessNewValue
    If Me.cmbStockCode.Text <> "" Then
      LoadcmbStockCode(Me.cmbStockCode.Text.ToString, "Top")
      sender.showpopup()
    End If
  End Sub

  ''' <summary>
  ''' Configures a lookup from three pipe-separated strings whose entry counts must match, such as
  ''' 'qEventTrxID|TradeDate', two captions and '150|200'. Each position yields one column, and the
  ''' first field becomes both the value member and the display member. A width that is not a whole
  ''' number fails in CInt.
  ''' </summary>
  Private Sub SetCMB(ByVal v_ObjCMB As DevExpress.XtraEditors.LookUpEdit, ByVal v_DT As DataTable, ByVal v_sCol As String, ByVal v_sColName As String, ByVal v_sWidth As String)
    Try
      If v_DT.Rows.Count > 0 Then
        Dim col() As String = v_sCol.Split("|")
        Dim colnames() As String = v_sColName.Split("|")
        Dim colwidth() As String = v_sWidth.Split("|")

        With v_ObjCMB.Properties
          If .Columns.Count > 0 Then .Columns.Clear()
          For i As Integer = 0 To col.Length - 1
            .Columns.Add(New LookUpColumnInfo(col(i), CInt(colwidth(i)), colnames(i)))
          Next
          .ValueMember = col(0)
          .DisplayMember = col(0)
          .DataSource = v_DT
        End With
        ' Clearing the edit value after rebinding means no value from the previous list stays
        ' selected.
        v_ObjCMB.EditValue = Nothing
      Else
        ' An empty result unbinds the lookup instead of keeping the old rows.
        v_ObjCMB.Properties.DataSource = Nothing
        MsgBox(MYLanguage.Str_NoRecord)
      End If
    Catch ex As Exception
      If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
        Throw
      End If
    End Try
  End Sub

  ''' <summary>
  ''' Builds the transaction ID list. With a key, it filters on that exact ID; without one, it
  ''' filters on the chosen fund and stock and keeps only rows with ReversalFlag=0. Both filters
  ''' keep only rows whose AccDate is on or after the transaction date picker.
  ''' </summary>
  Private Sub LoadcmbTranID(Optional ByVal v_sKey As String = Nothing)
    Dim dtTmp As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
    Dim scols As String, sColsName As String, sWidth As String
    scols = "qEventTrxID|TradeDate"
    sColsName = MYLanguage.Col_TranID & "|" & MYLanguage.Col_TradeDate
    sWidth = "150|200"

    ' VB compares a string with Nothing as if Nothing were an empty string, so an empty key also
    ' takes the fund-and-stock branch. Single quotes are doubled so typed text stays inside the
    ' SQL literal.
    If v_sKey <> Nothing Then
      ' The date is concatenated as DateTime's default text, so its format follows the current
      ' culture.
      dtTmp = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(scols, "BoAAAPositionTrn", v_sKey, " qEventTrxID='" & Replace(v_sKey, "'", "''") & "' AND AccDate >='" & Me.dtpTranDate.DateTime & "'", "qEventTrxID", Nothing)
    ElseIf v_sKey = Nothing Then
      dtTmp = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(scols, "BoAAAPositionTrn", v_sKey, " qFundCode='" & Replace(Me.cmbFundCode.Text, "'", "''") &
                                                                         "' and qStockCode='" & Replace(cmbStockCode.Text, "'", "''") & "' and ReversalFlag=0 AND AccDate >='" & Me.dtpTranDate.DateTime & "'", "qEventTrxID", Nothing)
    End If
    SetCMB(cmbTranID, dtTmp, scols, sColsName, sWidth)
  End Sub

  Private Sub cmbTranID_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbTranID.ButtonPressed
    If e.Button.Kind = ButtonPredefines.Combo Then
      ' The unkeyed list needs both fund and stock, because its filter is built from both.
      If Me.cmbFundCode.Text = "" Or Me.cmbStockCode.Text = "" Then
        MsgBox(MYLanguage.Str_SelectFundNStock)
        Exit Sub
      End If

      LoadcmbTranID()
      Me.cmbTranID.ShowPopup()
    End If

  End Sub

  Private Sub cmbTranID_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles cmbTranID.ProcessNewValue

    If Me.cmbTranID.Text <> Nothing Then
      LoadcmbTranID(Me.cmbTranID.Text)
      Me.cmbTranID.ShowPopup()
    End If
  End Sub

  ''' <summary>
  ''' Runs once per row between Start and Finalize. A ticked row adds its field value and an
  ''' unticked row subtracts it. With the summary on the Boolean Selection field, True converts to 1
  ''' and False to 0, so two ticked rows out of five give 2.
  ''' </summary>
  Private Sub GridView1_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GridView1.CustomSummaryCalculate
    Try
      If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Start Then
        iTotalChecked = 0
      End If

      If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Calculate Then
        If CBool(GridView1.GetRowCellValue(e.RowHandle, "Selection")) Then
          iTotalChecked += (System.Convert.ToInt32(e.FieldValue))
        ElseIf Not CBool(GridView1.GetRowCellValue(e.RowHandle, "Selection")) Then
          iTotalChecked -= (System.Convert.ToInt32(e.FieldValue))

        End If
      End If

      If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize Then
        ' The footer total and the field that btnReverse checks hold the same count.
        e.TotalValue = iTotalChecked

      End If
    Catch ex As Exception
      If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
        Throw
      End If
    End Try
  End Sub

  ''' <summary>
  ''' Checks the end-of-day setting and asks for confirmation, then requires a reversal date and at
  ''' least one tick. It reverses each ticked master row through the service and reloads the grid.
  ''' </summary>
  Private Sub btnReverse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReverse.Click
    Try
      ' A setting of '0' counts as completed. Any other value goes through CBool, so 'False'
      ' blocks the reversal, and text that CBool cannot convert raises an exception for the Catch.
      If Not If(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("EODCompleted_OP_UW") = "0", True, CBool(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("EODCompleted_OP_UW"))) Then
        DevExpress.XtraEditors.XtraMessageBox.Show("End of day integration for OnePortfolio and BelbeTor is in process, cannot proceed at this time.", "Cannot Proceed", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Exit Sub
      End If
      If MessageBox.Show(MYLanguage.Str_ConfirmReverseTransaction, MYLanguage.Str_ConfirmReverse, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
        If Me.dtpReversalDate.Text = Nothing Then Throw New ApplicationException("Please Select Reversal Date!")


        If iTotalChecked = 0 Then
          Throw New ApplicationException("Please Select Transaction To Reverse!")
        Else
          ' Row handles 0 to RowCount-1 cover the rows the view holds after filtering, so a ticked
          ' row hidden by a filter is not reversed.
          For i As Integer = 0 To GridView1.RowCount - 1
            If CBool(GridView1.GetRowCellValue(i, "Selection")) Then
              ' Both date arguments come from dtpReversalDate: the stored dtRevDate and the
              ' picker's current text.
              FendarenServiceRef.FendarenServices.RadarPortFolioService.TranReverse((GridView1.GetRowCellValue(i, "qEventTrxID")).ToString, dtRevDate, CDate(Me.dtpReversalDate.Text))
            End If
          Next
          ' The reported number is the footer count, not a count of the service calls made in this
          ' loop.
          MessageBox.Show(iTotalChecked & MYLanguage.Str_TransactionReversed, MYLanguage.Str_ReversalResult, MessageBoxButtons.OK)
        End If

        ' Reloading rebuilds both tables with Selection set to False, which clears every tick.
        LoadTrnIntoGrid()
      End If


    Catch ex As Exception
      If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
        Throw
      End If
    End Try

  End Sub

  Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
    ' A tick in Selection changes the count of checked transactions that the footer shows and
    ' btnReverse reads, so the summary is calculated again.
    If e.Column.FieldName = "Selection" Then GridView1.UpdateTotalSummary()
  End Sub

  Private Sub UcRPTranReversal_Load(sender As Object, e As EventArgs) Handles Me.Load
    Initialize()
  End Sub

  Private Sub dtpReversalDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpReversalDate.EditValueChanged
    ' Keeps dtRevDate in step with the picker, so both reverse buttons pass the chosen date.
    dtRevDate = CDate(dtpReversalDate.EditValue)
  End Sub

  ''' <summary>
  ''' Reverses settlements only. Unlike btnReverse, it reads ticks from DTSett rows, ignores the
  ''' footer count and counts its own service calls. The grid reloads only when at least one
  ''' settlement was reversed.
  ''' </summary>
  Private Sub btnRevSett_Click(sender As Object, e As EventArgs) Handles btnRevSett.Click
    Try
      If Not If(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("EODCompleted_OP_UW") = "0", True, CBool(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("EODCompleted_OP_UW"))) Then
        DevExpress.XtraEditors.XtraMessageBox.Show("End of day integration for OnePortfolio and BelbeTor is in process, cannot proceed at this time.", "Cannot Proceed", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Exit Sub
      End If

      If MessageBox.Show(MYLanguage.Str_ConfirmReverseSettlement, MYLanguage.Str_ConfirmReverse, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
        Dim iCountSett As Integer = 0
        For i As Integer = 0 To DTSett.Rows.Count - 1
          If DTSett.Item(i).Item("Selection") Then
            Dim sSettleID As String = DTSett.Item(i).Item("qSettleID")
            ' The argument order differs from TranReverse: the picker date comes before dtRevDate,
            ' and the settlement's transaction code is passed as well.
            FendarenServiceRef.FendarenServices.RadarPortFolioService.SettReverse(sSettleID, CDate(dtpReversalDate.Text), dtRevDate, DTSett.Item(i).Item("qTrnCode"))
            iCountSett += 1
          End If
        Next
        If iCountSett > 0 Then
          MessageBox.Show(iCountSett & MYLanguage.Str_SettlementReversed, MYLanguage.Str_ReversalResult, MessageBoxButtons.OK)
          LoadTrnIntoGrid()
        End If
      End If

    Catch ex As Exception
      If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
        Throw
      End If
    End Try

  End Sub
End Class
