' Lists cash transactions for one fund, or for no fund filter, on a chosen trade date, and lets
' the user pick one to hand back to whoever opened the form. The opener calls Init to set
' captions, messages and the default date. List fills DTCsh from the cash service and binds it to
' the grid. Edit narrows DTCsh's DefaultView to the focused row, marks a selection and closes the
' form. The caller then reads that row through ReturnSelectedTran, while Cancel clears the table
' so nothing is returned.
Imports FendarenControls
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid


Public Class FormRPCashTranListing

    ''' <summary>
    ''' Fetched once when the form is built; Init uses it as the default trade date.
    ''' </summary>
    Private dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Holds the last List result; its DefaultView filter, set by Edit, decides what
    ''' ReturnSelectedTran returns.
    ''' </summary>
    Private DTCsh As New DataTable
    ''' <summary>
    ''' True only after Edit has filtered the view. Each List resets it, so a fresh query drops any
    ''' earlier pick.
    ''' </summary>
    Private bTranSelected As Boolean = False

    ''' <summary>
    ''' Both message texts stay empty until ApplyUIText runs through Init, so an empty-selection box
    ''' before Init shows blank text.
    ''' </summary>
    Public StrMsgCashTrnListingSelectOneRow As String = ""
    Public StrMsgHdrCashTrnListingSelectOneRow As String = ""

    ''' <summary>
    ''' Read once at construction; when true, ApplyUIText relabels the rate column as a profit rate.
    ''' </summary>
    Public bIslamicGlobalFlag As Boolean = CBool(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag"))

    Public Sub New()
        Try
            InitializeComponent()
            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Dispatches on the upper-cased control name, and only the fund lookup is handled; any other
    ''' control is left unchanged. The key is Nothing on a button press and the typed text on a new
    ''' value.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFUNDCODE"
                ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
        End Select
    End Sub


    Private Sub cmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Plus takes the first branch and any kind other than Minus takes the second; both
            ' reload the list and open it, while Minus does neither.
            If (e.Button.Kind = ButtonPredefines.Plus) Then
                LoadCMB(CType(sender, LookUpEdit))
                sender.ShowPopup()
            ElseIf (e.Button.Kind <> ButtonPredefines.Minus) Then
                LoadCMB(CType(sender, LookUpEdit))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Empty or missing text leaves the list untouched; otherwise the typed text is passed
            ' as the load key before the popup opens.
            If (sender.Text <> Nothing) Then
                LoadCMB(CType(sender, LookUpEdit), CStr(sender.text))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub ApplyUIText()
        lblFund.Text = MYLanguage.Lbl_FundCode
        lblTradeDate.Text = MYLanguage.Lbl_TradeDate

        gcFundCode.Caption = MYLanguage.Col_Fund
        gcStockCode.Caption = MYLanguage.Col_StockCode
        gcUnitFaceValue.Caption = MYLanguage.Col_TotalPlacement
        gcTrnCode.Caption = MYLanguage.Col_TransactionCode
        gcCPCode.Caption = MYLanguage.Col_FinancialInstitition
        gcTradeDate.Caption = MYLanguage.Col_TradeDate
        gcMaturityDate.Caption = MYLanguage.Col_MaturityDate
        gcIntRate.Caption = MYLanguage.col_InterestRate
        StrMsgCashTrnListingSelectOneRow = MYLanguage.Str_NoRowSelectedContent
        StrMsgHdrCashTrnListingSelectOneRow = MYLanguage.Str_NoRowSelected
        btnList.Text = MYLanguage.Btn_ListOnly
        btnEdit.Text = MYLanguage.Btn_Edit
        btnCancel.Text = MYLanguage.Btn_Cancel
        GcCashTrnList.Text = MYLanguage.Hdr_AddFundBankInfo
        Me.Text = MYLanguage.Hdr_CashTranListing

        btnList.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_List)
        dtTradeDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        btnEdit.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Edit, MYLanguage.Stc_EditTrn)
        btnCancel.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_Cancel)

        ' Runs after the general captions, so it overrides the interest-rate caption set earlier.
        If (bIslamicGlobalFlag = True) Then
            gcIntRate.Caption = MYLanguage.col_ProfitRate
        End If

    End Sub

    ''' <summary>
    ''' Must be called before the form is shown, or captions, tooltips and message texts stay unset.
    ''' </summary>
    Public Sub Init()
        Try
            Me.ApplyUIText()
            dtTradeDate.DateTime = dtBoBizDate
            cmbFundCode.EditValue = ""
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click
        Try
            Dim dtTrad As Date = dtTradeDate.DateTime
            Dim szFundCode As String = CStr(cmbFundCode.EditValue)
            Dim i As Integer
            ' With no fund chosen, "%%" is sent to the service in place of an empty code.
            If szFundCode = "" Then
                szFundCode = "%%"
            End If

            DTCsh = FendarenServiceRef.FendarenServices.RadarCashService.GetCashTrnListingByFundAndDate(szFundCode, dtTrad)
            ' A new listing replaces DTCsh, so any earlier selection no longer applies.
            bTranSelected = False

            gcCshTrn.DataSource = DTCsh
            ' Scales TranYTM in place after binding, e.g. 0.0425 becomes 4.25. Each List fetches a
            ' fresh table, so values are scaled only once, and ReturnSelectedTran hands back the
            ' scaled figure.
            For i = 0 To DTCsh.Rows.Count - 1
                DTCsh.AsEnumerable()(i).Item("TranYTM") = CDbl(DTCsh.AsEnumerable()(i).Item("TranYTM") * 100)
            Next

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Try
            ' Only the selection count is checked; the values below come from the focused row.
            If (gcCshTrnView.SelectedRowsCount <= 0) Then
                MsgBox(StrMsgCashTrnListingSelectOneRow, MsgBoxStyle.Information, StrMsgHdrCashTrnListingSelectOneRow)
                Exit Sub
            End If

            ' A DBNull in the unit, date or rate cells makes CDbl or CDate throw. The exception
            ' goes to the policy handler, and the form stays open without a selection.
            Dim sTradeID As String = CStr(gcCshTrnView.GetFocusedRowCellValue("qEventTrxID"))
            Dim sFundCode As String = CStr(gcCshTrnView.GetFocusedRowCellValue("qFundCode"))
            Dim sStockCode As String = CStr(gcCshTrnView.GetFocusedRowCellValue("qStockCode"))
            Dim dUnit As Double = CDbl(gcCshTrnView.GetFocusedRowCellValue("UnitFaceValue"))
            Dim sCPCode As String = CStr(gcCshTrnView.GetFocusedRowCellValue("qCPCode"))
            Dim dTradeDate As Date = CDate(gcCshTrnView.GetFocusedRowCellValue("TradeDate"))
            Dim dMaturityDate As Date = CDate(gcCshTrnView.GetFocusedRowCellValue("MaturityDate"))
            Dim dTranYTM As Double = CDbl(gcCshTrnView.GetFocusedRowCellValue("TranYTM"))

            ' This filter narrows DefaultView to the focused row, and ReturnSelectedTran hands
            ' back DefaultView. Rows sharing the same ID, stock code and trade date text would all
            ' be returned. The date literal is written in the invariant culture.
            DTCsh.DefaultView.RowFilter = "qEventTrxID ='" & Replace(sTradeID, "'", "''") & "'" & " and qStockCode ='" & Replace(sStockCode, "'", "''") & "'" & " and TradeDate = #" & dTradeDate.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"

            ' Set only after the filter is in place, so ReturnSelectedTran never returns an
            ' unfiltered view.
            bTranSelected = True
            Me.Close()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Public Function ReturnSelectedTran() As DataTable
        Dim dt As New DataTable
        ' Cancel sets DTCsh to Nothing, so callers get Nothing. Closing any other way without
        ' Edit also returns Nothing.
        If (DTCsh Is Nothing OrElse Not bTranSelected) Then
            ReturnSelectedTran = Nothing
        Else
            ' ToTable copies the filtered rows, with all columns, into a new table, so later
            ' changes to DTCsh do not reach the caller.
            ReturnSelectedTran = DTCsh.DefaultView.ToTable
        End If
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Clearing the table makes ReturnSelectedTran return Nothing even if Edit had run before.
        DTCsh = Nothing
        Me.Close()
    End Sub

End Class
