' Lists a fund's current cash holdings for a trade date in an editable grid and posts each ticked
' row to the cash service as a quick cash adjustment. Search calls GridBinding, which fetches the
' holdings into DTCsh, adds helper columns and binds the table to GCTrn. Editing a row's
' counterparty or cash type rebuilds that row's stock code as type*currency*counterparty and
' checks that the code exists. Update walks the bound table, sends the selected rows one by one,
' then calls Init, which clears the grid and filters.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports FendarenServiceRef
Imports DevExpress.XtraGrid
Imports DevExpress.XtraSplashScreen

Public Class UCRPCashAdjustment
    ''' <summary>
    ''' These lookup editors are shared by every grid row. CustomRowCellEdit hands them to the
    ''' qCPCode and qCshType cells, and GridBinding refills their lists on each search.
    ''' </summary>
    Dim cmbCPCode As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim cmbCashType As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' Read once when the control is built. It sets the default trade date, the minimum of
    ''' RepositoryItemDateEdit1, and the default and upper limit of each row's AccDate.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    Dim DTCshTrn As RS_CashService.DsProGenBo.BoAAAPositionTrnDataTable = New RS_CashService.DsProGenBo.BoAAAPositionTrnDataTable()
    Dim DTCshMst As RS_CashService.DsProGenBo.BoAAAPositionMstHstDataTable = New RS_CashService.DsProGenBo.BoAAAPositionMstHstDataTable()
    ''' <summary>
    ''' Replaced by the table the cash service returns on every search; once bound it is what
    ''' btnUpdate_Click reads back from GCTrn.
    ''' </summary>
    Dim DTCsh As New DataTable
    ''' <summary>
    ''' These message strings are filled from MYLanguage by ApplyUIText and shown by the search,
    ''' cell-edit and update handlers.
    ''' </summary>
    Public strLoading As String = ""
    Public strReady As String = ""
    Public strInvalidStockCode As String = ""
    Public strNoRecord As String = ""
    Public strNoRecordSelected As String = ""
    Public strMsgQuickCashAdjust As String = ""
    Public strMsgHeaderQuickCashAdjust As String = ""
    ''' <summary>
    ''' Read from the CoIslamicFlag company setting at construction; it only chooses which header
    ''' caption ApplyUIText shows.
    ''' </summary>
    Public bIslamicGlobalFlag As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag"))

    Private Sub ApplyUIText()
        GcHeaderCashAdjustment.Text = MYLanguage.Str_HeaderCashAdjustment
        If bIslamicGlobalFlag = True Then
            GcHeaderCashAdjustment.Text = MYLanguage.Str_HeaderCashAdjustmentIslamic
        Else
            GcHeaderCashAdjustment.Text = MYLanguage.Str_HeaderCashAdjustment
        End If


        lblFund.Text = MYLanguage.Lbl_FundCode
        lblTradeDate.Text = MYLanguage.Lbl_TradeDate

        gvSelection.Caption = MYLanguage.Col_Select
        gvFund.Caption = MYLanguage.Col_FundCode
        gvPrinciple.Caption = MYLanguage.Col_Principle
        gvRate.Caption = MYLanguage.Col_Rate
        gvFinancialInstitution.Caption = MYLanguage.Col_FinancialInstitition
        gvStockCode.Caption = MYLanguage.Col_StockCode
        gvCashType.Caption = MYLanguage.Col_CashType
        gvPlaceDate.Caption = MYLanguage.Col_PlaceDate
        gvMaturityDate.Caption = MYLanguage.Col_MaturityDate
        gvMasterID.Caption = MYLanguage.Col_MasterID
        gvAccDate.Caption = MYLanguage.Col_AccDate

        btnSearch.Text = MYLanguage.Btn_Search
        btnUpdate.Text = MYLanguage.Btn_Update

        strLoading = MYLanguage.Str_Loading
        strReady = MYLanguage.Str_Ready
        strInvalidStockCode = MYLanguage.Str_InvalidStockCode
        strNoRecord = MYLanguage.Str_NoRecord
        strNoRecordSelected = MYLanguage.Str_NoRecordSelected
        strMsgQuickCashAdjust = MYLanguage.Str_MsgQuickCashAdjust
        strMsgHeaderQuickCashAdjust = MYLanguage.Str_MsgHeaderQuickCashAdjust

        cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        dtTradeDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        btnSearch.SuperTip = GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
        btnUpdate.SuperTip = GetSuperTips(MYLanguage.Stt_Update, MYLanguage.Stc_Update)
    End Sub

    Public Sub New()
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            '' Add initialization code
            ApplyUIText()
            ' The fund list is not loaded here; it is loaded only when an editor button is pressed
            ' or unmatched text is typed.
            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True; otherwise it ends here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try


    End Sub

    ''' <summary>
    ''' Chooses by the control's upper-cased name, so only cmbFundCode is filled (from the "FUNDSDF"
    ''' source); any other lookup passed in is left unchanged. v_sKey is passed on to QuickCMBLoad
    ''' as the key.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Select Case UCase(CType(v_ObjCmb, Control).Name)
            Case "CMBFUNDCODE" : QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
        End Select
    End Sub

    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            ' Redo, and any button kind other than Delete, reloads the full list and opens the
            ' popup. Delete takes no action in this handler.
            If e.Button.Kind = ButtonPredefines.Redo Then
                LoadCMB(CType(sender, LookUpEdit))
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Delete Then
            Else
                LoadCMB(CType(sender, LookUpEdit))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            ' Runs when typed text matches no list entry; the text becomes the load key and the
            ' popup reopens. Empty text skips the reload.
            If sender.Text <> Nothing Then
                LoadCMB(CType(sender, LookUpEdit), sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub UCRPCashReservation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub Init()
        Try
            dtTradeDate.DateTime = dtBoBizDate
            cmbFundCode.Text = ""
            ' Dates in RepositoryItemDateEdit1 must fall after the business date: a business date
            ' of day D gives a minimum of D+1.
            RepositoryItemDateEdit1.MinValue = DateAdd(DateInterval.Day, 1, dtBoBizDate)
            GCTrn.DataSource = Nothing
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            ' Unbinding first means that an empty or failed search leaves the grid blank instead
            ' of showing earlier results.
            GCTrn.DataSource = Nothing
            GridBinding()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Picks the shared lookup editors by field name; other columns keep their designer editors.
    ''' </summary>
    Private Sub GVTrn_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GVTrn.CustomRowCellEdit
        If e.Column.FieldName = "qCPCode" Then
            e.RepositoryItem = cmbCPCode
        End If
        If e.Column.FieldName = "qCshType" Then
            e.RepositoryItem = cmbCashType
        End If
    End Sub

    ''' <summary>
    ''' Both branches build the stock code the same way. With cash type "TYP", global currency "CUR"
    ''' and CshCP "CP1", the result is "TYP*CUR*CP1".
    ''' </summary>
    Private Sub GVTrn_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GVTrn.CellValueChanged
        Dim View As GridView = sender

        If e.Column.FieldName = "qCPCode" Then
            ' (0) takes the first counterparty record returned, so an empty result raises an
            ' exception inside this handler.
            Dim qCPCode As String = FendarenServices.SDFCashService.GetCshCounterParty(GVTrn.GetRowCellValue(e.RowHandle, "qCPCode"))(0).CshCP
            Dim stockCode As String = GVTrn.GetRowCellValue(e.RowHandle, "qCshType") + "*" + FendarenServices.UtilityService.GetGlobalCurrency() + "*" + qCPCode
            GVTrn.SetRowCellValue(e.RowHandle, "qStockCode", stockCode)
            ' check valid stockcode
            If FendarenServices.UtilityService.CheckRecExist("qStockCode", stockCode, "aaAAASecuritySdf", "") Then
                GVTrn.SetRowCellValue(e.RowHandle, "qStockCode", stockCode)
            Else
                MsgBox(strInvalidStockCode & stockCode)
            End If
        End If
        If e.Column.FieldName = "qCshType" Then
            Dim qCPCode As String = FendarenServices.SDFCashService.GetCshCounterParty(GVTrn.GetRowCellValue(e.RowHandle, "qCPCode"))(0).CshCP
            Dim stockCode As String = GVTrn.GetRowCellValue(e.RowHandle, "qCshType") + "*" + FendarenServices.UtilityService.GetGlobalCurrency() + "*" + qCPCode
            GVTrn.SetRowCellValue(e.RowHandle, "qStockCode", stockCode)
            ' check valid stockcode
            If FendarenServices.UtilityService.CheckRecExist("qStockCode", stockCode, "aaAAASecuritySdf", "") Then
                GVTrn.SetRowCellValue(e.RowHandle, "qStockCode", stockCode)
            Else
                MsgBox(strInvalidStockCode + stockCode)
                Exit Sub
            End If
        End If
    End Sub

    Public Sub GridBinding()
        Try
            Dim adate As Date = dtTradeDate.DateTime
            Dim fcode As String = cmbFundCode.EditValue
            Dim sEqty As String = ""
            Dim qCPDesc As String = ""
            ' A Nothing EditValue also equals "" under VB string comparison, so no fund selection
            ' at all is sent as "%%".
            If fcode = "" Then
                fcode = "%%"
            End If
            DTCsh.Rows.Clear()
            DTCsh = FendarenServices.CashService.GetCashCurrentHoldingByFundNTradeDate(fcode, adate)
            ' These columns are added on the client side: the tick box, the editable cash type and
            ' counterparty, and AccDate, which Update sends as the adjustment date.
            DTCsh.Columns.Add(New DataColumn("qCshType", GetType(String)))
            DTCsh.Columns.Add(New DataColumn("Selection", GetType(Boolean)))
            DTCsh.Columns.Add(New DataColumn("qCPCode", GetType(String)))
            DTCsh.Columns.Add(New DataColumn("AccDate", GetType(Date)))


            For i As Integer = 0 To DTCsh.Rows.Count - 1
                DTCsh(i).Item("Selection") = False
                ' The rate is shown as a percentage, so 0.045 becomes 4.5. btnUpdate_Click divides
                ' it by 100 again before sending.
                DTCsh(i).Item("PurchaseYTM") = CDbl(DTCsh(i).Item("PurchaseYTM") * 100)
                ' The stock code is split by fixed positions: for "TYP*CUR*CP1", Substring(0,3)
                ' gives "TYP" and Substring(8) gives "CP1". A code shorter than 8 characters
                ' throws.
                DTCsh(i).Item("qCshType") = DTCsh(i).Item("qStockCode").ToString.Substring(0, 3)
                ' stockcode *, transform Stockcode into CP
                sEqty = DTCsh(i).Item("qStockCode")
                qCPDesc = sEqty.Substring(8, Len(sEqty) - 8)
                ' Finds the qCPCode whose CshCP in aaCshCounterPartyPdf matches the parsed value.
                ' This is the reverse of the lookup in GVTrn_CellValueChanged.
                DTCsh(i).Item("qCPCode") = FendarenServices.UtilityService.GetDesc("qCPCode", "aaCshCounterPartyPdf", "CshCP", qCPDesc, "")
                ' Limits AccDate to the range from the trade date to the business date. The same
                ' values are set on each pass of the loop.
                RepositoryItemDateEdit2.MinValue = adate
                RepositoryItemDateEdit2.MaxValue = dtBoBizDate
                DTCsh(i).Item("AccDate") = dtBoBizDate
            Next

            cmbCPCode.DataSource = FendarenServices.SDFCashService.GetCshCPList()
            cmbCPCode.DisplayMember = "qCPCode"
            cmbCPCode.ValueMember = "qCPCode"
            GCTrn.RepositoryItems.Add(cmbCPCode)

            cmbCashType.DataSource = FendarenServices.SDFCashService.getAllCshType()
            cmbCashType.DisplayMember = "CshTypeDesc"
            cmbCashType.ValueMember = "qCshType"
            GCTrn.RepositoryItems.Add(cmbCashType)


            ' With no rows, the grid stays unbound (the caller has already cleared it) and
            ' strNoRecord is shown.
            If DTCsh.Rows.Count > 0 Then
                GCTrn.DataSource = DTCsh
                GCTrn.ForceInitialize()
                GVTrn.BestFitColumns()
            Else
                MsgBox(strNoRecord)
                Exit Sub
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        Try
            DTCshTrn.Rows.Clear()
            DTCshMst.Rows.Clear()
            DTCshTrn.NewBoAAAPositionTrnRow()
            DTCshMst.NewBoAAAPositionMstHstRow()
            Dim errMsg As String = ""
            Dim cnt As Integer = 0

            ShowWaitForm(True)
            ' This is DTCsh from the last search. Before any search the source is Nothing, so
            ' DT.Rows throws and the Catch below handles it.
            Dim DT As DataTable = GCTrn.DataSource
            For i As Integer = 0 To DT.Rows.Count - 1
                ' Only ticked rows are sent. The rate goes out as a fraction again, and AccDate
                ' and MaturityDate go out as edited.
                If DT(i).Item("Selection") = True Then
                    cnt = cnt + 1
                    If FendarenServices.CashService.executeQuickCashAdjustment(DT(i).Item("qMasterID"), DT(i).Item("PurchaseYTM") / 100, DT(i).Item("AccDate"), DT(i).Item("MaturityDate"), errMsg) = False Then
                        ' The first failure stops the loop with the service's message. Rows before
                        ' it have already been sent, and the Catch closes the wait form.
                        Throw New Exception(errMsg)
                    End If
                End If
            Next
            ShowWaitForm(False)
            ' cnt counts the selected rows sent, and the loop reaches here only if every call
            ' succeeded.
            If cnt > 0 Then
                MessageBox.Show(cnt.ToString + " records updated." + vbCrLf + strMsgQuickCashAdjust, strMsgHeaderQuickCashAdjust, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MsgBox(strNoRecordSelected)
            End If
            ' Clears the grid and filters, so the user must search again to see the adjusted
            ' holdings.
            Init()
        Catch ex As Exception
            ' Closes the wait form when the failure happened while it was showing.
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' An open form is always closed first, so at most one wait form is showing. CloseForm(False)
    ''' does not complain when none is open.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption = True Then
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Acts on the form opened through SplashScreenManager.Default, so call it after
    ''' ShowWaitForm(True). The description always gets " Please wait..." appended.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
