' Shows a drill-down window for one fund and currency, with the fund's asset holdings in one grid
' and its currency forward holdings in another. The constructor stores the fund code and currency,
' which every later step reads, and then sets the captions. Data is fetched only once the window
' is shown, and both grids are filled in turn from the derivative service using the same pair.
Imports FendarenCommonLib
Imports FendarenServiceRef.RS_RadarDerivative
Imports FendarenServiceRef.FendarenServices
Imports System.ServiceModel
Imports FendarenMultilingual.FendarenMultilingual.MultiLingualException
Imports FendarenControls                       'ExceptionPolicy
Imports DevExpress.XtraGrid.Views.Grid

Public Class FormFWDCurHedgeDrill
    ''' <summary>
    ''' Set once by the constructor and then used by the group captions and both service queries.
    ''' </summary>
    Dim sFundCode As String
    Dim sCurrency As String

    Public Sub New(ByVal v_sFundCode As String, ByVal v_sCurrency As String)

        ' This call is required by the designer.
        Me.InitializeComponent()
        sFundCode = v_sFundCode
        sCurrency = v_sCurrency
        ' Must run after the fields are set because the group captions embed them, e.g. fund "F1"
        ' with "USD" gives "F1's Asset Holding (USD)".
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub ApplyUIText()
        Dim m_MyLanguage = MainMdl.MYLanguage
        Me.Text = "Currency Hedge Listing"
        grpFundHol.Text = sFundCode & "'s Asset Holding (" & sCurrency & ")"
        grpFWDHol.Text = sFundCode & "'s Currency Forward Holding (" & sCurrency & ")"

        gccStockCode.Caption = m_MyLanguage.Col_StockCode
        gccStockName.Caption = m_MyLanguage.Col_StockName
        gccUFV.Caption = m_MyLanguage.Col_UnitFaceValue
        gccPriceCur.Caption = m_MyLanguage.Col_Price
        gccExchgRate.Caption = m_MyLanguage.Col_ExchangeRate
        gccMarketValueSC.Caption = m_MyLanguage.Col_MarketValueSC
        gccMarketValueFC.Caption = m_MyLanguage.Col_MarketValueFC
        gccStockCurrency.Caption = m_MyLanguage.Col_StockCurrency
        gccMasterID.Caption = m_MyLanguage.Col_MasterID
        gccProductType.Caption = m_MyLanguage.Col_ProductType

        gccFWDStockCode.Caption = m_MyLanguage.Col_StockCode
        gccFWDFundCurrency.Caption = "Fund Currency"
        gccFWDHedgeCur.Caption = m_MyLanguage.Col_HedgeCurrency
        gccFWDPurchaseDate.Caption = m_MyLanguage.Col_PurchaseDate
        gccFWDMaturityDate.Caption = m_MyLanguage.Col_MaturityDate
        gccFWDUFV.Caption = m_MyLanguage.Col_UnitFaceValue
        gccFWDMVSC.Caption = m_MyLanguage.Col_MarketValueSC
        gccFWDMVFC.Caption = m_MyLanguage.Col_MarketValueFC
        gccFWDRefPrice.Caption = m_MyLanguage.Col_FwdRefPrice
        gccFWDPriceCurr.Caption = m_MyLanguage.Col_Price
        gccFWDExchgRate.Caption = m_MyLanguage.Col_ExchangeRate
        gccFWDMasterID.Caption = m_MyLanguage.Col_MasterID
        m_MyLanguage = Nothing
    End Sub
    Private Sub FormFWDCurHedgedDrill_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            ' Lets pending messages run so the window paints before the blocking service calls.
            Application.DoEvents()

            Me.LoadHoldingData()
        Catch ex As Exception
            ' Rethrows only when the policy asks; otherwise the error is absorbed and the form
            ' stays open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub LoadHoldingData()
        ' Cleared first, so the grid stays empty if the service call throws.
        gcHolding.DataSource = Nothing
        Dim i_CurHeHoldInfoDataTable As New DsProDevFo.pGetCurHedgeOthAssetMstListDataTable
        i_CurHeHoldInfoDataTable = FendarenServiceRef.FendarenServices.RadarDerivativeService.GetCurHedgeOthMstDrill(sFundCode, sCurrency)
        gcHolding.DataSource = i_CurHeHoldInfoDataTable
        gvHolding.BestFitColumns()



        ' Reached only if the asset load succeeded; a failure there leaves this grid unloaded.
        gcFWDHol.DataSource = Nothing
        Dim i_CurHeFWDHoldInfoDataTable As New DsProDevFo.pGetCurHedgeFWDMstListDataTable
        i_CurHeFWDHoldInfoDataTable = FendarenServiceRef.FendarenServices.RadarDerivativeService.GetCurHedgeFWDMstDrill(sFundCode, sCurrency)
        gcFWDHol.DataSource = i_CurHeFWDHoldInfoDataTable
        gvFWDHol.BestFitColumns()


    End Sub
End Class
