' Shows a read-only detail view for one stock. The caller passes the stock code through Set_Stock,
' and the constructor sets the field captions from the language resources. The Load handler then
' fetches a price chart, the security record and the equity record from remote services and fills
' the text boxes. The stock code field is the only state shared between these steps, so Set_Stock
' must run before the form is shown. Errors in either step go to the presentation exception
' policy.
Imports FendarenServiceRef

Public Class FormStockDetails
    ''' <summary>
    ''' Holds the code set by Set_Stock; the Load handler passes it to every service query.
    ''' </summary>
    Private m_sStockCode As String = ""

    Public Sub Set_Stock(ByVal v_sStockCode As String)
        m_sStockCode = v_sStockCode
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Captions are set here, so they are in place before Load runs and do not depend on the
        ' stock code.
        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        Try
            LblIssuerSize.Text = MYLanguage.Lbl_IssuerSize
            LblIssuer.Text = MYLanguage.Lbl_Issuer
            LblIssuerGroup.Text = MYLanguage.Lbl_IssuerGrp
            LblSector.Text = MYLanguage.Lbl_Sector
            LblInternalSector.Text = MYLanguage.Lbl_InternalSector
            LblCurrency.Text = MYLanguage.Lbl_Currency
            LblCountry.Text = MYLanguage.Lbl_Country
            LblExchange.Text = MYLanguage.Lbl_Exchange
            LblISIN.Text = MYLanguage.Lbl_ISINCode
            LblPaidUpCapital.Text = MYLanguage.Lbl_PaidUpCapital

        Catch ex As Exception
            ' When the policy returns True the exception is rethrown; otherwise it is swallowed
            ' and the remaining captions keep their designer text.
            If ExceptionPolicy.HandleException(ex, _
                           "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormStockDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim dtAsAtDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, -1)
            ' The chart covers 15 days up to the business date, so an as-at date on the 20th gives
            ' a start on the 5th.
            Dim dtStartDate As Date = dtAsAtDate.AddDays(-15)

            Dim dtPriceChart As New RS_SDFRateRef.dsSDFRateRef.aaAAAPriceSdfDataTable
            dtPriceChart = FendarenServices.SDFRateRefService.GetPriceChartDataByStockDateRange(m_sStockCode, 1, dtStartDate, dtAsAtDate)
            ChartPrice.DataSource = dtPriceChart

            Dim dtSecurity As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            dtSecurity = FendarenServices.SDFTranService.GetSecurityByStockCode(m_sStockCode)

            Dim dtAAAEqtSecurityPdf As New RS_SDFEquity.dsSDFEquity.aaEqtSecurityPdfDataTable
            dtAAAEqtSecurityPdf = FendarenServices.SDFEquityService.GetEqtSecurityByStockCode(m_sStockCode)

            ' Without a security row every field stays blank and the title is unchanged, even if
            ' an equity row exists.
            If dtSecurity.Rows.Count > 0 Then
                Me.Text = m_sStockCode & " - " & dtSecurity(0).StockName.ToUpper
                LblStockDesc.Text = dtSecurity(0).Description.ToUpper
                ' This gives two decimals, no forced leading zero and digit grouping, so 1234567.5
                ' shows as "1,234,567.50" and 0.5 as ".50".
                TxtIssuerSize.Text = FormatNumber(dtSecurity(0).IssuedSize, 2, TriState.False, , TriState.True)
                TxtIssuer.Text = FendarenServices.UtilityService.GetDesc("IssuerName", "aaAAAIssuerSdf", "qIssuerCode", dtSecurity(0).qIssuerCode, "").ToUpper
                ' The group code comes from the issuer row and then keys the group-name lookup, so
                ' the group name depends on the issuer lookup.
                Dim sqIssuerGrpCode As String = FendarenServices.UtilityService.GetDesc("qIssuerGrpCode", "aaAAAIssuerSdf", "qIssuerCode", dtSecurity(0).qIssuerCode, "").ToUpper
                TxtIssuerGrp.Text = FendarenServices.UtilityService.GetDesc("IssuerGrpName", "aaAAAIssuerGrpSdf", "qIssuerGrpCode", sqIssuerGrpCode, "").ToUpper
                TxtCurrency.Text = dtSecurity(0).StockCurrency
                TxtCountry.Text = FendarenServices.UtilityService.GetDesc("CountryName", "aaAAACountrySdf", "qCountryID", dtSecurity(0).qCountryID, "").ToUpper
                TxtISIN.Text = dtSecurity(0).ISINCode.ToUpper
                TxtSector.Text = FendarenServices.UtilityService.GetDesc("SectorName", "aaAAASectorKLSESdf", "qKLSESector", dtSecurity(0).qKLSESector, "").ToUpper
                TxtIntSector.Text = FendarenServices.UtilityService.GetDesc("SectorName", "aaAAASectorInternalSdf", "qIntSector", dtSecurity(0).qIntSector, "").ToUpper

                ' Paid-up capital and exchange come from the separate equity record and are filled
                ' only when it returned a row.
                If dtAAAEqtSecurityPdf.Rows.Count > 0 Then
                    TxtPaidUpCapital.Text = FormatNumber(dtAAAEqtSecurityPdf(0).PaidUpCapital, 2, TriState.False, , TriState.True)
                    TxtExchange.Text = dtAAAEqtSecurityPdf(0).Exchange.ToUpper
                End If
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, _
                           "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
