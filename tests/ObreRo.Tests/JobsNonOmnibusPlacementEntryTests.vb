' Adds a non-omnibus placement on the cash placement screen and checks that it is uploaded to the
' fund's cash positions. The position IDs present beforehand are noted, and the screen is driven
' inside WhileSamplePlacementsMatureToday. The finally block copies out and deletes every position
' the run added, and the assertions then run on those copies.
Imports ObreRo

''' <summary>Non-omnibus placement entry, which stopped on good input, through its screens.</summary>
Public Class JobsNonOmnibusPlacementEntryTests

    ' CASH > Non-Omnibus Placement: after Load Maturity lists the currency's maturing placements, New adds a
    ' placement row to them; filled in (FUND04, a fixed deposit with CPP5 from BANKAC01, 120,000 at 3.25% for
    ' 30 days) it passes the veto check and is uploaded as the fund's placement.
    <Fact>
    Public Sub NonOmnibusPlacementAddedAfterTheMaturitiesIsUploaded()
        SignIn()
        ' This is a snapshot of the existing IDs; any ID not in it afterwards was added by this
        ' run.
        Dim before As String() = AppServer.Store.Table("FoCshPositionTrn").Select().Select(Function(r) Convert.ToString(r("qCshTrnID"))).ToArray()
        Dim uc As New UcRCBoCashPlacement()
        Dim maturities As List(Of String) = Nothing
        ' Clone copies only the schema, giving ImportRow a table whose rows outlive the deletes
        ' below.
        Dim uploaded As DataTable = AppServer.Store.Table("FoCshPositionTrn").Clone()
        Try
            WhileSamplePlacementsMatureToday(Sub() OpenTab(uc, "Non-Omnibus Placement", Sub()
                                                     uc.CmbCurrency.SetMyValue("MYR")
                                                     Press(uc, "btnLoadAll")
                                                     maturities = ListedIn(uc.grdCshTrn, "qEventTrxID")
                                                     Press(uc, "btnNew")
                                                     ' Single fails unless exactly one row carries the
                                                     ' New flag, which is the row btnNew just added.
                                                     Dim row As Integer = Enumerable.Range(0, uc.GridView1.RowCount).Single(Function(i) CBool(uc.GridView1.GetRowCellValue(i, "New")))
                                                     uc.GridView1.SetRowCellValue(row, "qFundCode", "FUND04")
                                                     uc.GridView1.SetRowCellValue(row, "CashType", "FDP")
                                                     uc.GridView1.SetRowCellValue(row, "qCPCode", "CPP5")
                                                     uc.GridView1.SetRowCellValue(row, "qBankAccNo", "BANKAC01")
                                                     uc.GridView1.SetRowCellValue(row, "Injection", 120000D)
                                                     uc.GridView1.SetRowCellValue(row, "Rate", 3.25D)
                                                     uc.GridView1.SetRowCellValue(row, "Tenure", 30)
                                                     Press(uc, "btnUpload")
                                                 End Sub))
        Finally
            ' This sits in Finally so the added positions are removed even when the screen throws.
            For Each row As DataRow In AppServer.Store.Table("FoCshPositionTrn").Select().Where(Function(r) Not before.Contains(Convert.ToString(r("qCshTrnID"))))
                uploaded.ImportRow(row)
            Next
            For Each row As DataRow In uploaded.Rows
                AppServer.Store.Delete("FoCshPositionTrn", "qCshTrnID", row("qCshTrnID"))
            Next
        End Try
        Assert.Contains("PLSNO01", maturities)
        ' The expected message is built from language strings, with the count 1 placed between
        ' them.
        Assert.Contains(MainMdl.MYLanguage.Str_MsgTotal & "1" & MainMdl.MYLanguage.Str_MsgUploadedSuccessful, Messages)
        Dim placement As DataRow = Assert.Single(uploaded.Rows.Cast(Of DataRow))
        Assert.Equal("FUND04", CStr(placement("qFundCode")))
        ' The stock code combines the cash type, currency and counterparty as they were set: FDP,
        ' MYR and CPP5.
        Assert.Equal("FDP*MYR*CPP5", CStr(placement("qStockCode")))
        Assert.Equal("BANKAC01", CStr(placement("SourceBankAccNo")))
        Assert.Equal(120000D, CDec(placement("FaceValue")))
    End Sub

End Class
