' A user control for finding bond position transactions and cancelling the ones the user ticks.
' Enquiry fills DTBndFo from the bond service, filtered by buy or sell, stock and fund, and adds a
' client-side Boolean Selection column to it. The grid paints ticked rows yellow. Confirm gathers
' the ticked transaction IDs and sets the flag "PC" on each one. It then sets the uploaded flag
' "AC" on the whole set, marks the linked breach approvals "C", reverses each compliance approval
' and reloads the grid. The fund and stock lookups fill on demand, from the ellipsis button or
' from typed text.
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_LimitEngine
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef.RS_RadarBond
Imports DevExpress.XtraEditors.Controls

Public Class UCRBTrnCancellation
    ''' <summary>
    ''' Replaced by each LoadGridDetails call and bound to gcBond, so the cancel handler reads the
    ''' Selection values from the latest load.
    ''' </summary>
    Dim DTBndFo As New RS_RadarBond.dsProBndFo.FoBndPositionTrnDataTable

    Private Sub ApplyUIText()
        ' This company setting decides whether gccAccInt is captioned as accrued profit or as
        ' accrued interest.
        Dim mIslamicFlag As Boolean = FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag")

        GcBndTrnCancellation.Text = MainMdl.MYLanguage.Hdr_BondTrnCancellation
        LblTransactionType.Text = MainMdl.MYLanguage.Lbl_TransactionType
        LblFundCode.Text = MainMdl.MYLanguage.Lbl_FundCode
        lblStock.Text = MainMdl.MYLanguage.Lbl_StockCode
        btnEnquiry.Text = MainMdl.MYLanguage.Btn_Enquiry
        btnEnquiry.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_Enquiry, MainMdl.MYLanguage.Stc_Enquiry)
        btnCancelTrn.Text = MainMdl.MYLanguage.Btn_Confirm


        ' Item positions matter: LoadGridDetails maps index 0 to "%P" and index 1 to "%S".
        ' Reordering these items would swap the filter.
        CmbTranType.Text = MainMdl.MYLanguage.Str_Buy
        CmbTranType.Properties.Items(0) = MainMdl.MYLanguage.Str_Buy

        CmbTranType.Properties.Items(1) = MainMdl.MYLanguage.Str_Sell

        gccCheck.Caption = MainMdl.MYLanguage.Col_Select
        gvColTranID.Caption = MainMdl.MYLanguage.Col_TransactionID
        gccFundCode.Caption = MainMdl.MYLanguage.Col_FundCode
        gccStock.Caption = MainMdl.MYLanguage.Col_StockCode
        gccUnitFaceValue.Caption = MainMdl.MYLanguage.Col_UnitFaceValue
        gccSCProceed.Caption = MainMdl.MYLanguage.Col_SCNetProceed
        If mIslamicFlag = True Then
            gccAccInt.Caption = MainMdl.MYLanguage.Col_AccruedProfit
        Else
            gccAccInt.Caption = MainMdl.MYLanguage.Col_AccruedInterest
        End If
        gccMaturity.Caption = MainMdl.MYLanguage.Col_MaturityDate
        gvColCoupon.Caption = MainMdl.MYLanguage.Col_Coupon
        gvColPrice.Caption = MainMdl.MYLanguage.Col_Price
        gvColYield.Caption = MainMdl.MYLanguage.Col_Yield
        gvColCounterParty.Caption = MainMdl.MYLanguage.Col_CounterPartyCode
        gvColUploadFlag.Caption = MainMdl.MYLanguage.Col_Uploaded

        CmbTranType.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_TransactionType, MainMdl.MYLanguage.Stc_TransactionType)
        cmbFund.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_FundCode, MainMdl.MYLanguage.Stc_FundCode)
        cmbStock.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_StockCode, MainMdl.MYLanguage.Stc_StockCode)
        btnEnquiry.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_Enquiry, MainMdl.MYLanguage.Stc_Enquiry)
        btnCancelTrn.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_Cancel, MainMdl.MYLanguage.Stc_CancelTransaction)
    End Sub

    ''' <summary>
    ''' The two lookups share one pair of handlers, and LoadCmbCtrl tells them apart by control
    ''' name. The handlers are attached after ApplyUIText, once the controls exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        AddHandler cmbStock.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbFund.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbStock.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFund.ButtonPressed, AddressOf comboControl_ButtonPressed
    End Sub

    ''' <summary>
    ''' Runs on Load. It resets the filters to buy with empty stock and fund, and does not query the
    ''' grid.
    ''' </summary>
    Sub Initialize()
        CmbTranType.SelectedIndex = 0
        cmbStock.Text = ""
        cmbFund.Text = ""
    End Sub

    ''' <summary>
    ''' The sender is late-bound, so showpopup and editvalue are resolved at run time. Ellipsis
    ''' reloads the list with no search key, and Delete clears the value.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCmbCtrl(sender)
                sender.showpopup()
            End If

            If e.Button.Kind = ButtonPredefines.Delete Then
                sender.editvalue = ""
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Passes the typed text as the search key, so the popup shows only matching entries. Nothing
    ''' is loaded when the box is empty.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Dim objGrid = v_ObjCtrl.Properties
        Dim mFieldName As String
        Dim mCaptions As String
        Dim mFieldWidth As String
        Dim mTableName As String
        Dim DTGeneral As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        Try


            ' Controls are chosen by their Name string, so renaming cmbFund or cmbStock silently
            ' stops their lookups from loading. Any other control falls through and nothing
            ' happens.
            Select Case v_ObjCtrl.Name
                Case "cmbFund"
                    ' Field names, captions and widths are pipe-delimited lists that match by
                    ' position, e.g. qFundCode shows as "Fund Code" at width 100.
                    mFieldName = "qFundCode|FundName"
                    mCaptions = "Fund Code|Fund Name"
                    mFieldWidth = "100|250"
                    ' Fund codes come from bond transactions joined to fund names, and the
                    ' "Uploaded = 'F'" condition limits them to transactions with that flag.
                    mTableName = "(Select Bnd.qFundCode,Bnd.Uploaded,Fund.FundName From FoBndPositionTrn as Bnd inner join aaAAAFundSdf as Fund on Bnd.qFundCode = Fund.qFundCode) as BondTranFund"
                    DTGeneral = FendarenServices.UtilityService.GetLookUpData(mFieldName, mTableName, v_skey, "Uploaded = 'F'", Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCtrl, DTGeneral, mFieldName, mCaptions, mFieldWidth, 0, 0)
                Case "cmbStock"
                    mFieldName = "qStockCode|StockName"
                    mCaptions = "Stock Code|Stock Name"
                    mFieldWidth = "100|250"
                    ' Same pattern as the fund lookup, joining bond transactions to security names
                    ' and keeping only Uploaded = 'F'.
                    mTableName = "(Select Bnd.qStockCode,Bnd.Uploaded,Sec.StockName From FoBndPositionTrn as Bnd inner join aaAAASecuritySdf as Sec on Bnd.qStockCode = Sec.qStockCode) as BondTrnSec"
                    DTGeneral = FendarenServices.UtilityService.GetLookUpData(mFieldName, mTableName, v_skey, "Uploaded = 'F'", Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCtrl, DTGeneral, mFieldName, mCaptions, mFieldWidth, 1, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub LoadGridDetails()
        Try

            Dim mTranType As String = ""
            ' If no item is selected (index -1), mTranType stays an empty string and is passed on
            ' unchanged.
            Select Case CmbTranType.SelectedIndex
                Case 0
                    mTranType = "%P"
                Case 1
                    mTranType = "%S"
            End Select

            ' The first argument is a pipe-delimited list of uploaded-flag values. Stock and fund
            ' text is wrapped in % for contains matching, e.g. "ABC" becomes "%ABC%", and an empty
            ' box gives "%%".
            DTBndFo = FendarenServices.RadarBondService.GetFoBndTranbyUploadedFlag("AA|AB|F|X|OA|OB|OC|OK", mTranType, "%" & cmbStock.Text.ToString & "%", "%" & cmbFund.Text.ToString & "%")

            ' The service returns a new table each time, so the Selection column has to be added
            ' again on every load.
            Dim CheckColumn As New DataColumn("Selection", GetType(Boolean))
            DTBndFo.Columns.Add(CheckColumn)

            ' Each row starts at False rather than DBNull, so the CBool in RowStyle and the = True
            ' tests in the cancel handler always get a Boolean.
            For i As Integer = 0 To DTBndFo.Rows.Count - 1
                DTBndFo.Rows(i)("Selection") = False
            Next

            gcBond.DataSource = DTBndFo
            gcBondView.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fires for each row drawn. Ticking or unticking a row changes its colour on the next repaint.
    ''' </summary>
    Private Sub gcBondView_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gcBondView.RowStyle
        Try
            'Check Selection Or Not, If Selection is true then change row colour to yellow
            If CBool(gcBondView.GetRowCellValue(e.RowHandle, "Selection")) Then
                e.Appearance.BackColor = Color.Yellow
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


    Private Sub btnCancelTrn_Click(sender As Object, e As EventArgs) Handles btnCancelTrn.Click
        Try
            Dim DTBreachAprTrn As New DsProRskMo._FoAAABreachAprTrnDataTable
            Dim v_SelectCriteria As String = ""
            Dim v_counter As Integer = 0
            Dim v_TrnIDList As New List(Of String)

            ' Row handles 0 to RowCount - 1 are walked, so only rows present in the view are
            ' considered.
            For i As Integer = 0 To gcBondView.RowCount - 1
                'get the unique ID of the selected Transaction(s)
                If gcBondView.GetRowCellValue(i, "Selection") = True Then
                    If v_SelectCriteria = "" Then
                        ' Builds a SQL IN list with single quotes doubled, e.g. IDs A1 and B'2
                        ' become qBndTrnID in ('A1','B''2').
                        v_SelectCriteria = String.Format("qBndTrnID in ('{0}'", Convert.ToString(gcBondView.GetRowCellValue(i, "qBndTrnID")).Replace("'", "''"))
                    Else
                        v_SelectCriteria = String.Format("{0},'{1}'", v_SelectCriteria, Convert.ToString(gcBondView.GetRowCellValue(i, "qBndTrnID")).Replace("'", "''"))
                    End If

                    v_counter = v_counter + 1
                    ' The raw, unescaped IDs are kept separately for the per-transaction service
                    ' calls.
                    v_TrnIDList.Add(gcBondView.GetRowCellValue(i, "qBndTrnID"))
                End If
            Next
            ' The closing bracket is added even when nothing was ticked, but in that case the
            ' criteria are never used.
            v_SelectCriteria = v_SelectCriteria + ")"

            If v_counter = 0 Then
                MsgBox(MainMdl.MYLanguage.Str_NoSelectionContent, MsgBoxStyle.Information, MainMdl.MYLanguage.Str_NoSelection)
            Else
                ' Order of work: the per-ID "PC" flag first, then the bulk "AC" uploaded flag,
                ' then the breach and compliance updates. The grid still holds the old table until
                ' the reload at the end.
                For Each V_TrnID As String In v_TrnIDList
                    FendarenServices.RadarBondService.UpdateBondTranOmgeoFlag(V_TrnID, "PC")
                Next

                FendarenServices.RadarBondService.UpdateFoBndTranUploadedFlag(v_SelectCriteria, "AC")

                ' The view is walked a second time because the breach and compliance calls need
                ' qOrderBreachID and qBndTrnID from each ticked row.
                For i As Integer = 0 To gcBondView.RowCount - 1
                    If gcBondView.GetRowCellValue(i, "Selection") = True Then
                        ' Every approval row for the breach is set to "C", and then the whole
                        ' table is saved in a single update.
                        DTBreachAprTrn = FendarenServices.LimitEngineService.GetBreachAprTrnByBreachID(gcBondView.GetRowCellValue(i, "qOrderBreachID"))
                        For Each brest As DsProRskMo._FoAAABreachAprTrnRow In DTBreachAprTrn
                            brest.ApprovalFlag = "C"
                        Next
                        FendarenServices.LimitEngineService.UpdateBreachAprTrn(DTBreachAprTrn)

                        FendarenServices.SDFComplianceService.FoAAAAApprovalTrnReverseByEventTrxID(gcBondView.GetRowCellValue(i, "qBndTrnID"))

                    End If
                Next
                MsgBox(MainMdl.MYLanguage.Str_CancelSuccessfulContent, MsgBoxStyle.Information, MainMdl.MYLanguage.Str_CancelSuccessful)
                ' Reloads with the current filters. "AC" is not among the flag values
                ' LoadGridDetails passes to the service.
                LoadGridDetails()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs the search with whatever type, stock and fund are currently set.
    ''' </summary>
    Private Sub btnEnquiry_Click(sender As Object, e As EventArgs) Handles btnEnquiry.Click
        Try
            LoadGridDetails()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Load only resets the filters, so the grid stays empty until Enquiry is pressed.
    ''' </summary>
    Private Sub UCRBTrnCancellation_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Initialize()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
