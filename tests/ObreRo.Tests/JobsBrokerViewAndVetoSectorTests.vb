Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

' The broker view and veto sector operations that answered the same whatever they were asked, driven through the screens
' that call them as the program opens them.
Public Class JobsBrokerViewAndVetoSectorTests

    ' EQUITY > Broker View, Initial: the stored broker holdings are none of them starting holdings, so
    ' Initial opens the entry of the starting holdings instead of refusing as if they were entered.
    <Fact>
    Public Sub BrokerViewOpensTheInitialHoldingsWhileNoneIsStarted()
        SignIn()
        Dim opened As Boolean = False
        Dim screen As New ObreRo.UcRSBrokerView
        OpenTab(screen, "Broker View", Sub()
                                           WhenShown(Of ObreRo.FormRadarStockInitialBrokerHolding)(Sub(f) opened = True)
                                           Press(screen, "btnInitial")
                                       End Sub)
        Assert.True(opened)
        Assert.Empty(Messages)
    End Sub

    ' COMPLIANCE > Veto Wizard, a fund's Sector veto: the sector picker shows the sectors the veto
    ' holds (FINANCE) as chosen, and only the others to choose from.
    <Fact>
    Public Sub VetoSectorPickerShowsTheVetoedSectorsApartFromTheOthers()
        SignIn()
        Dim picker As New ObreRo.FormVetoSector
        picker.Init("FUND01", "F", "FINANCE")
        Dim chosen As List(Of String) = Nothing, offered As List(Of String) = Nothing
        OpenDialog(picker, Sub()
                               chosen = ShownIn(ViewOf(picker, "gcSectorSelected"), "qKLSESector")
                               offered = ShownIn(ViewOf(picker, "gcSector"), "qKLSESector")
                           End Sub)
        Assert.Equal({"FINANCE"}, chosen.ToArray())
        Assert.DoesNotContain("FINANCE", offered)
        Assert.Contains("UTILITIES", offered)
    End Sub

End Class
