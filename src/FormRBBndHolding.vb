''' <summary>
''' Loads the bond holdings for one stock from the bond service into a grid, lets the user pick a
''' row and a sell method, and hands the choice back to the caller. The constructor sets the
''' captions, appends the stock code to the subtitle and loads the data. The select button stores
''' the chosen row's parcel, master ID and purchase date, then closes the form. The caller reads
''' these afterwards through ReturnSelectedMethod. If the form closes another way, those values keep
''' their defaults.
''' </summary>
Public Class FormRBBndHolding

    ''' <summary>
    ''' Filled by LoadBndHolding, bound to the grid, and returned whole by ReturnSelectedMethod.
    ''' </summary>
    Dim DTBndHolding As New DataTable
    ''' <summary>
    ''' These three fields are set only in btnBndSelect_Click.
    ''' </summary>
    Dim sParcelID As String
    Dim sMasterID As String
    Dim dtPurchaseDate As Date

    Private Sub ApplyUIText()

        Me.Text = MYLanguage.Hdr_BondHolding
        LblTitle.Text = MYLanguage.Hdr_BondHolding
        LblSubTitle.Text = MYLanguage.Lbl_SelectedStock

        gccParcelID.Caption = MYLanguage.Col_ParcelID
        gccMasterID.Caption = MYLanguage.Col_MasterID
        gccFundCode.Caption = MYLanguage.Col_FundCode
        gccTradeDate.Caption = MYLanguage.Col_TradeDate
        gccMaturityDate.Caption = MYLanguage.Col_MaturityDate
        gccHolding.Caption = MYLanguage.Col_TotalHolding
        gccMarketValue.Caption = MYLanguage.Col_MarketValue
        gccPrice.Caption = MYLanguage.Col_Price
        gccYield.Caption = MYLanguage.Col_Yield
        gcUFflag.Caption = MYLanguage.Col_UTFlag
        gccFreezeUnit.Caption = MYLanguage.Col_CurrentFreezeUnit

        ' Item order matters: index 0 is the FIFO choice tested in btnBndSelect_Click, and the
        ' index itself is returned as r_iType.
        rdgBndHolding.Properties.Items(0).Description = MYLanguage.Str_SellbyFIFO
        rdgBndHolding.Properties.Items(1).Description = MYLanguage.Str_SellFIFOOveride
        rdgBndHolding.Properties.Items(2).Description = MYLanguage.Str_SellByParcelID
        rdgBndHolding.Properties.Items(3).Description = MYLanguage.Str_SelectAll

        rdgBndHolding.SuperTip = GetSuperTips(MYLanguage.Stt_SellSelection, MYLanguage.Stc_SelectionDesc)
        btnBndSelect.Text = MYLanguage.Btn_Select
        btnBndSelect.SuperTip = GetSuperTips(MYLanguage.Stt_BndHoldSelection, MYLanguage.Stc_BndHoldSelection)

    End Sub

    Public Sub New(ByVal v_sStockCode As String, ByVal v_dtAccDate As Date, ByVal v_dtValueDate As Date, ByVal v_sAction As String, ByVal v_iBackdated As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        ' This must run before the next line, because it resets LblSubTitle to the bare label that
        ' the stock code is then appended to.
        ApplyUIText()
        LblSubTitle.Text = LblSubTitle.Text & v_sStockCode
        LoadBndHolding(v_sStockCode, v_dtAccDate, v_dtValueDate, v_sAction, v_iBackdated)
    End Sub

    Private Sub LoadBndHolding(ByVal v_sStockCode As String, ByVal v_dtAccDate As Date, ByVal v_dtValuedate As Date, ByVal v_sAction As String, v_iBackdated As Integer)
        Dim i As Integer
        ' Whole days from the account date to the value date, so a value date three days later
        ' gives 3; an earlier value date gives a negative count.
        Dim iTValue As Integer = DateDiff(DateInterval.Day, v_dtAccDate, v_dtValuedate)

        DTBndHolding = FendarenServiceRef.FendarenServices.RadarBondService.LoadBondHoldingbyStock(v_sStockCode, v_dtAccDate, iTValue, v_sAction, v_iBackdated)

        For i = 0 To DTBndHolding.Rows.Count - 1
            ' Rows with a veto error get it joined onto Veto, so Veto "A" with VetoErr "B" becomes
            ' "A-B".
            If Not DTBndHolding(i).Item("VetoErr") = "" Then
                DTBndHolding(i).Item("Veto") = String.Format("{0}-{1}", DTBndHolding(i).Item("Veto"), DTBndHolding(i).Item("VetoErr"))
            End If
            ' Every row also carries copies of its master ID and parcel ID under these columns in
            ' the table handed back to the caller.
            DTBndHolding(i).Item("BndBuyTrnID") = DTBndHolding(i).Item("qMasterID")
            DTBndHolding(i).Item("ParcID") = DTBndHolding(i).Item("ParcelID")
        Next

        gcBondHolding.DataSource = DTBndHolding
        gcBondHoldingView.BestFitColumns()

    End Sub

    Private Sub btnBndSelect_Click(sender As Object, e As EventArgs) Handles btnBndSelect.Click
        Try
            Dim irow As Integer
            ' With nothing selected, the form warns and stays open.
            If gcBondHoldingView.SelectedRowsCount = 0 Then
                MsgBox(MYLanguage.Str_BndHoldingNil, MsgBoxStyle.Critical, MYLanguage.Str_BndHoldingNilTitle)
                Exit Sub
            End If
            Dim iSelectRow() As Integer = gcBondHoldingView.GetSelectedRows()
            ' Only the first selected row is used, even when several are selected.
            irow = iSelectRow(0)
            If CInt(gcBondHoldingView.GetRowCellValue(irow, "UTFlag")) = 1 Then
                ' Rows with UTFlag 1 need confirmation for any method other than index 0; Cancel
                ' leaves the form open with nothing stored.
                If Not rdgBndHolding.SelectedIndex = 0 Then
                    If MsgBox(MYLanguage.Str_BndHoldingUTnonFIFO, MsgBoxStyle.OkCancel, MYLanguage.Str_UnitTrustFund) = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If
                End If
            End If
            sParcelID = gcBondHoldingView.GetRowCellValue(irow, "ParcelID")
            dtPurchaseDate = gcBondHoldingView.GetRowCellValue(irow, "PurchaseDate")
            sMasterID = gcBondHoldingView.GetRowCellValue(irow, "qMasterID")
            Me.Close()

        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True; otherwise it is
            ' absorbed and the form stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Function ReturnSelectedMethod(ByRef r_sParcelID As String, ByRef r_dtTradeDate As Date, ByRef r_sMasterID As String, ByRef r_iType As Integer) As DataTable
        r_sMasterID = sMasterID
        r_sParcelID = sParcelID
        r_dtTradeDate = dtPurchaseDate
        ' The radio index is returned even if the select button was never used.
        r_iType = rdgBndHolding.SelectedIndex
        ReturnSelectedMethod = DTBndHolding
    End Function
End Class
