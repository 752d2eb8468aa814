' Shows one local transaction and one broker transaction side by side in two vertical grids, and
' colours the broker rows whose values differ from the local ones. Call Set_Parameters before the
' form loads, because Load reads the stored IDs, status and broker name. On load, Initial sets the
' status label and colour, and the two import methods fetch rows by ID from the matching engine
' service, add display columns and bind each grid. Compare then marks mismatches on the broker
' grid and writes a summary chosen by status. Each step catches its own exceptions and hands them
' to the exception policy, which decides whether to rethrow.
Imports FendarenServiceRef
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.Utils
Imports DevExpress.XtraVerticalGrid.Rows
Public Class FormCTMTranCompare
    ''' <summary>
    ''' These four values keep their empty defaults until Set_Parameters assigns them.
    ''' </summary>
    Private m_LocalID As String = ""
    Private m_MatchTranID As String = ""
    Private m_MatchStatus As String = ""
    Private m_BrokerName As String = ""
    ''' <summary>
    ''' The import methods replace both tables with the service result. If a fetch throws first,
    ''' these empty instances remain, so Compare's row counts stay zero rather than failing on
    ''' Nothing.
    ''' </summary>
    Private DTLocal As New RS_MatchingEngine.DsProGenFo.FoCTMPositionTrnDataTable
    Private DTBroker As New RS_MatchingEngine.DsProGenFo.FoCTMPositionTrnDataTable


    ''' <summary>
    ''' The order matters: Initial needs the parameters, and Compare reads both tables that the two
    ''' imports fill in.
    ''' </summary>
    Private Sub FormCTMTranCompare_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Initial()
            ImportLocalTran()
            ImportBrokerTran()
            Compare()

        Catch ex As Exception
            ' The named policy returns True only when the exception should propagate. Otherwise
            ' the error is absorbed and the form stays open with whatever has loaded.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Captions are set here so they exist before Load; Initial later sets the caption of
    ''' gvRowBroker to the broker name.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub


    ''' <summary>
    ''' Status strings are matched exactly and case-sensitively. Any other value keeps the panel's
    ''' designer colour, and Matched and Force Matched share the same green.
    ''' </summary>
    Private Sub Initial()
        Try
            LblMatchStatus.Text = m_MatchStatus
            gvRowBroker.Properties.Caption = m_BrokerName
            Select Case m_MatchStatus
                Case "Pending"
                    pMatchStatus.BackColor = Color.White
                Case "Matched"
                    pMatchStatus.BackColor = Color.LightGreen
                Case "Tolerance Matched"
                    pMatchStatus.BackColor = Color.Moccasin
                Case "Force Matched"
                    pMatchStatus.BackColor = Color.LightGreen
                Case "Not Match"
                    pMatchStatus.BackColor = Color.LightCoral
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Applies language strings to UI controls.
    ''' </summary>
    Private Sub ApplyUIText()
        ' Form Title
        Me.Text = MYLanguage.Str_Compare
        LblSubTitle.Text = MYLanguage.Str_TransactionDetailsBetweenTwo
        GrpSummary.Text = MYLanguage.Str_MatchingSummary

        ' Local Section Grid Rows
        gvRowBuySell.Properties.Caption = MYLanguage.Lbl_TransactionType
        gvRowStockCode.Properties.Caption = MYLanguage.Lbl_StockCode
        gvRowStockName.Properties.Caption = MYLanguage.Lbl_StockName
        gvRowPrice.Properties.Caption = MYLanguage.Lbl_Price
        gvRowQuantity.Properties.Caption = MYLanguage.Lbl_Quantity
        gvRowBF.Properties.Caption = MYLanguage.Lbl_BrokerageFee
        gvRowCF.Properties.Caption = MYLanguage.Lbl_ClearingFee
        gvRowSD.Properties.Caption = MYLanguage.Lbl_StampDuty
        gvRowGST.Properties.Caption = MYLanguage.Lbl_SSTAmt
        gvRowOF.Properties.Caption = MYLanguage.Lbl_OtherFee
        gvRowAccInt.Properties.Caption = MYLanguage.Lbl_AccruedInterest
        gvRowGP.Properties.Caption = MYLanguage.Lbl_GrossProceed
        gvRowNP.Properties.Caption = MYLanguage.Lbl_NetProceed
        gvRowCurrency.Properties.Caption = MYLanguage.Lbl_Currency
        gvRowTradeDate.Properties.Caption = MYLanguage.Lbl_TradeDate
        gvRowSettleDate.Properties.Caption = MYLanguage.Lbl_SettleDate

        ' Broker Section Grid Rows
        gvRowBuySell_Broker.Properties.Caption = MYLanguage.Lbl_TransactionType
        gvRowStockCode_Broker.Properties.Caption = MYLanguage.Lbl_StockCode
        gvRowStockName_Broker.Properties.Caption = MYLanguage.Lbl_StockName
        gvRowPrice_Broker.Properties.Caption = MYLanguage.Lbl_Price
        gvRowQuantity_Broker.Properties.Caption = MYLanguage.Lbl_Quantity
        gvRowBF_Broker.Properties.Caption = MYLanguage.Lbl_BrokerageFee
        gvRowCF_Broker.Properties.Caption = MYLanguage.Lbl_ClearingFee
        gvRowSD_Broker.Properties.Caption = MYLanguage.Lbl_StampDuty
        gvRowGST_Broker.Properties.Caption = MYLanguage.Lbl_SSTAmt
        gvRowOF_Broker.Properties.Caption = MYLanguage.Lbl_OtherFee
        gvRowAccInt_Broker.Properties.Caption = MYLanguage.Lbl_AccruedInterest
        gvRowGP_Broker.Properties.Caption = MYLanguage.Lbl_GrossProceed
        gvRowNP_Broker.Properties.Caption = MYLanguage.Lbl_NetProceed
        gvRowCurrency_Broker.Properties.Caption = MYLanguage.Lbl_Currency
        gvRowTradeDate_Broker.Properties.Caption = MYLanguage.Lbl_TradeDate
        gvRowSettleDate_Broker.Properties.Caption = MYLanguage.Lbl_SettleDate

    End Sub

    ''' <summary>
    ''' Both IDs are later passed to the same service lookup, GetFoCTMPositionTrnByCTMID, so the
    ''' local and broker sides differ only by which ID is given.
    ''' </summary>
    Public Sub Set_Parameters(v_sLocalID As String, v_sMatchTranID As String, v_sMatchStatus As String, v_sBroker As String)
        m_LocalID = v_sLocalID
        m_MatchTranID = v_sMatchTranID
        m_MatchStatus = v_sMatchStatus
        m_BrokerName = v_sBroker
    End Sub

    Private Sub ImportBrokerTran()

        Try
            ' The returned table replaces the field's current instance, and the grid is bound to
            ' it below.
            DTBroker = FendarenServices.MatchingEngineService.GetFoCTMPositionTrnByCTMID(m_MatchTranID)
            Dim DCBuySell As New DataColumn("BuySell", GetType(String))
            ' The two display columns are added before the loop so every row can be filled before
            ' binding.
            DTBroker.Columns.Add(DCBuySell)

            Dim DCStockName As New DataColumn("StockName", GetType(String))
            DTBroker.Columns.Add(DCStockName)

            Dim i As Integer
            For i = 0 To DTBroker.Rows.Count - 1
                ' Only the code "SP" shows as BUY; any other transaction code is displayed as
                ' SELL.
                If DTBroker(i).qTrnCode = "SP" Then
                    DTBroker.Rows(i).Item("BuySell") = "BUY"
                Else
                    DTBroker.Rows(i).Item("BuySell") = "SELL"
                End If
                ' Looks up the StockName for the row's qStockCode, which makes one service call
                ' for every row in the table.
                DTBroker.Rows(i).Item("StockName") = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", DTBroker(i).qStockCode, "")
            Next

            ' Binding comes after the loop, so the grid shows the filled BuySell and StockName
            ' values on first display.
            VGridBroker.DataSource = DTBroker

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try



    End Sub

    ''' <summary>
    ''' Mirrors ImportBrokerTran, using m_LocalID and VGridLocal. A change to one method usually
    ''' needs the same change in the other.
    ''' </summary>
    Private Sub ImportLocalTran()

        Try
            DTLocal = FendarenServices.MatchingEngineService.GetFoCTMPositionTrnByCTMID(m_LocalID)
            Dim DCBuySell As New DataColumn("BuySell", GetType(String))
            DTLocal.Columns.Add(DCBuySell)

            Dim DCStockName As New DataColumn("StockName", GetType(String))
            DTLocal.Columns.Add(DCStockName)


            Dim i As Integer
            For i = 0 To DTLocal.Rows.Count - 1
                If DTLocal(i).qTrnCode = "SP" Then
                    DTLocal.Rows(i).Item("BuySell") = "BUY"
                Else
                    DTLocal.Rows(i).Item("BuySell") = "SELL"
                End If
                DTLocal.Rows(i).Item("StockName") = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", DTLocal(i).qStockCode, "")
            Next

            VGridLocal.DataSource = DTLocal

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Only the first row of each table is compared, and only broker grid rows are coloured.
    ''' Highlights are only ever set, never cleared, so the method expects to run once per form.
    ''' </summary>
    Private Sub Compare()

        Try
            ' Highlight  fields which are not matched
            If DTLocal.Rows.Count > 0 And DTBroker.Rows().Count > 0 Then
                ' BuySell is the added untyped column, so it is read through Item and ToString.
                ' The other fields use the typed accessors, and StockName is not compared because
                ' it comes from the stock code.
                If DTLocal.Rows(0).Item("BuySell").ToString <> DTBroker.Rows(0).Item("BuySell").ToString Then
                    gvRowBuySell_Broker.Appearance.BackColor = Color.LightCoral
                End If
                If DTLocal(0).qStockCode <> DTBroker(0).qStockCode Then
                    gvRowStockCode_Broker.Appearance.BackColor = Color.LightCoral
                End If
                ' Equality is exact with no tolerance. A price or fee that differs by 0.01 is
                ' flagged even when the status is Tolerance Matched.
                If DTLocal(0).DealPrice <> DTBroker(0).DealPrice Then
                    gvRowPrice_Broker.Appearance.BackColor = Color.LightCoral
                End If
                If DTLocal(0).AllocationQuantity <> DTBroker(0).AllocationQuantity Then
                    gvRowQuantity_Broker.Appearance.BackColor = Color.LightCoral
                End If
                If DTLocal(0).AllocationCommission <> DTBroker(0).AllocationCommission Then
                    gvRowBF_Broker.Appearance.BackColor = Color.LightCoral
                End If
                If DTLocal(0).ClearingFee <> DTBroker(0).ClearingFee Then
                    gvRowCF_Broker.Appearance.BackColor = Color.LightCoral
                End If
                If DTLocal(0).StampDuty <> DTBroker(0).StampDuty Then
                    gvRowSD_Broker.Appearance.BackColor = Color.LightCoral
                End If
                If DTLocal(0).GST <> DTBroker(0).GST Then
                    gvRowGST_Broker.Appearance.BackColor = Color.LightCoral
                End If
                If DTLocal(0).OtherFee <> DTBroker(0).OtherFee Then
                    gvRowOF_Broker.Appearance.BackColor = Color.LightCoral
                End If
                If DTLocal(0).AccInt <> DTBroker(0).AccInt Then
                    gvRowAccInt_Broker.Appearance.BackColor = Color.LightCoral
                End If
                If DTLocal(0).AllocationGrossProceed <> DTBroker(0).AllocationGrossProceed Then
                    gvRowGP_Broker.Appearance.BackColor = Color.LightCoral
                End If
                If DTLocal(0).AllocationNetProceed <> DTBroker(0).AllocationNetProceed Then
                    gvRowNP_Broker.Appearance.BackColor = Color.LightCoral
                End If
                If DTLocal(0).SettCurrency <> DTBroker(0).SettCurrency Then
                    gvRowCurrency_Broker.Appearance.BackColor = Color.LightCoral
                End If
                If DTLocal(0).TradeDate <> DTBroker(0).TradeDate Then
                    gvRowTradeDate_Broker.Appearance.BackColor = Color.LightCoral
                End If
                If DTLocal(0).SettleDate <> DTBroker(0).SettleDate Then
                    gvRowSettleDate_Broker.Appearance.BackColor = Color.LightCoral
                End If
            End If

            ' Display summary
            If m_MatchStatus = "Matched" Then
                LblSummary.Text = "All fields are matched."
            End If

            If m_MatchStatus = "Tolerance Matched" Then
                ' Explains a Tolerance Matched status: net proceeds agree within tolerance, and
                ' the listed causes account for the individual fee rows that are still
                ' highlighted.
                LblSummary.Text = "Net proceed are matched within the tolerance amount." & vbCrLf &
                    "Possible problem are:" & vbCrLf &
                    "1 - Fee are calculate differently with the same total amount." & vbCrLf &
                    "2 - Fees are place at difference column, not as requested." & vbCrLf &
                    "3 - Might due to thousand seperator issue on the source file (.csv)"
            End If

            If m_MatchStatus = "Force Matched" Then
                LblSummary.Text = "Field are not matched, but user choose to follow broker's detail as final."
            End If

            If m_MatchStatus = "Pending" Then
                ' Matches the Pending case in Initial, where the broker side usually has no row
                ' and nothing is highlighted.
                LblSummary.Text = "Transaction not found in broker file." & vbCrLf &
                    "It might due to wrong stock code are entered."
            End If

            If m_MatchStatus = "Not Match" Then
                LblSummary.Text = "Transaction are not match."
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

End Class
