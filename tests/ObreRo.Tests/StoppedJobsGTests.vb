Imports ObreRo

''' <summary>Lists that stayed empty or unfiltered on good input, through their screens.</summary>
Public Class StoppedJobsGTests

    ' CASH > Non-Omnibus Placement, Load Maturity: the currency's maturing placements are listed, of
    ' every financial institution; with one chosen (its text selected, as picking it leaves it), only
    ' that institution's.
    <Fact>
    Public Sub NonOmnibusPlacementListsTheMaturitiesOfTheInstitutionChosen()
        SignIn()
        Dim other As String = "PLG" & Guid.NewGuid().ToString("N").Substring(0, 6)
        AppServer.Store.Insert("BoCshPositionMstHst", "qEventTrxID", other, "qMasterID", other & "M", "qFundCode", "FUND01", "qCurrencyCode", "MYR", "qCPCode", "BRK01", "qBankAccNo", "BANKAC01",
                               "qStockCode", "FDP*MYR*CPP5", "qIssuerGrpCode", "ISSUER01", "TradeDate", New Date(2026, 11, 19), "MaturityDate", New Date(2026, 11, 20), "UnitFaceValue", "5000",
                               "TranIncome", "5", "TranYTM", "0.0365", "SettFlag", "0", "CshTrnAccruedValuation", "0", "BufferAbsolute", "0", "BufferPercentage", "0")
        Dim uc As New UcRCBoCashPlacement()
        Dim all As List(Of String) = Nothing, ofInstitution As List(Of String) = Nothing
        Try
            OpenTab(uc, "Non-Omnibus Placement", Sub()
                                                     uc.CmbCurrency.SetMyValue("MYR")
                                                     Press(uc, "btnLoadAll")
                                                     all = ListedIn(uc.grdCshTrn, "qEventTrxID")
                                                     uc.CmbFI.SetMyValue("CPP5")
                                                     uc.CmbFI.Focus()
                                                     uc.CmbFI.SelectAll()
                                                     Press(uc, "btnLoadAll")
                                                     ofInstitution = ListedIn(uc.grdCshTrn, "qEventTrxID")
                                                 End Sub)
        Finally
            AppServer.Store.Delete("BoCshPositionMstHst", "qEventTrxID", other)
        End Try
        Assert.Contains("PLSNO01", all)
        Assert.Contains(other, all)
        Assert.Contains("PLSNO01", ofInstitution)
        Assert.DoesNotContain(other, ofInstitution)
    End Sub

End Class
