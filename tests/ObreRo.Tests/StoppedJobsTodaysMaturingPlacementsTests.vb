Imports ObreRo

''' <summary>Lists that stayed empty or unfiltered on good input, through their screens.</summary>
Public Class StoppedJobsTodaysMaturingPlacementsTests

    ' CASH > Non-Omnibus Placement, Load Maturity: the currency's placements maturing on the business date
    ' are listed, of every financial institution, not one maturing the next working day nor one that
    ' matured on the working day before; with an institution chosen (its text selected, as picking it
    ' leaves it), only that institution's. A placement saved in Cash Deal Entry maturing that day is
    ' listed with its interest to maturity (200,000 at 3.65% for 7 days: 140), one reversed is not.
    <Fact>
    Public Sub NonOmnibusPlacementListsTheMaturitiesOfTheDayAndOfTheInstitutionChosen()
        SignIn()
        Dim ids As String() = Enumerable.Range(0, 5).Select(Function(i) "PLG" & Guid.NewGuid().ToString("N").Substring(0, 6)).ToArray()
        Dim other As String = ids(0), later As String = ids(1), matured As String = ids(2), dealt As String = ids(3), reversed As String = ids(4)
        Dim placement = Sub(id As String, institution As String, matures As Date)
                            AppServer.Store.Insert("BoCshPositionMstHst", "qEventTrxID", id, "qMasterID", id & "M", "qFundCode", "FUND01", "qCurrencyCode", "MYR", "qCPCode", institution, "qBankAccNo", "BANKAC01",
                                                   "qStockCode", "FDP*MYR*CPP5", "qIssuerGrpCode", "ISSUER01", "TradeDate", matures.AddDays(-1), "MaturityDate", matures, "UnitFaceValue", "5000",
                                                   "TranIncome", "5", "TranYTM", "0.0365", "SettFlag", "0", "CshTrnAccruedValuation", "0", "BufferAbsolute", "0", "BufferPercentage", "0")
                        End Sub
        placement(other, "BRK01", AppServer.Calendar.BizDate(0, 0))
        placement(later, "CPP5", AppServer.Calendar.BizDate(0, 1))
        placement(matured, "CPP5", AppServer.Calendar.BizDate(0, -1))
        For Each id As String In {dealt, reversed}
            AppServer.Store.Insert("BoCshEventTrn", "qEventTrxID", id, "qTrnCode", "FP", "qFundCode", "FUND01", "qStockCode", "FDP*MYR*CPP5", "qCPCode", "CPP5", "SettCurrency", "MYR", "qBankAccNo", "BANKAC01",
                                   "TradeDate", AppServer.Calendar.BizDate(0, 0).AddDays(-7), "MaturityDate", AppServer.Calendar.BizDate(0, 0), "TranYTM", 0.0365, "UnitFaceValue", 200000, "Interest", 0,
                                   "CshTrnAccruedValuation", 0, "ReversalFlag", If(id = reversed, 1, 0))
        Next
        Dim uc As New UcRCBoCashPlacement()
        Dim all As List(Of String) = Nothing, ofInstitution As List(Of String) = Nothing, interest As Object = Nothing
        Try
            WhileSamplePlacementsMatureToday(Sub() OpenTab(uc, "Non-Omnibus Placement", Sub()
                                                     uc.CmbCurrency.SetMyValue("MYR")
                                                     Press(uc, "btnLoadAll")
                                                     all = ListedIn(uc.grdCshTrn, "qEventTrxID")
                                                     interest = CType(uc.grdCshTrn.DataSource, DataTable).Select("qEventTrxID = '" & dealt & "'").Single()("TranIncome")
                                                     uc.CmbFI.SetMyValue("CPP5")
                                                     uc.CmbFI.Focus()
                                                     uc.CmbFI.SelectAll()
                                                     Press(uc, "btnLoadAll")
                                                     ofInstitution = ListedIn(uc.grdCshTrn, "qEventTrxID")
                                                 End Sub))
        Finally
            For Each id As String In ids
                AppServer.Store.Delete("BoCshPositionMstHst", "qEventTrxID", id)
                AppServer.Store.Delete("BoCshEventTrn", "qEventTrxID", id)
            Next
        End Try
        Assert.Contains("PLSNO01", all)
        Assert.Contains(other, all)
        Assert.DoesNotContain(later, all)
        Assert.DoesNotContain(matured, all)
        Assert.Contains(dealt, all)
        Assert.Equal(140D, CDec(interest))
        Assert.DoesNotContain(reversed, all)
        Assert.Contains("PLSNO01", ofInstitution)
        Assert.DoesNotContain(other, ofInstitution)
    End Sub

End Class
