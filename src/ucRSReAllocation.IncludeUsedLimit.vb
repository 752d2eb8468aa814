' Converts fund limits from the limit engine into unit quantities for each row of DT, then rebinds
' the allocation grid. Each row gets truncated RuleMax and Threshold values, with sell rows
' falling back to CurrentHolding when the engine returns zero and DevLimit is not set, plus
' CPercent.
Imports System.ComponentModel

Partial Public Class UcRSReAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "FOP Component"
    Private Sub IncludeUsedLimit()

        Try
            For i As Integer = 0 To DT.Rows.Count - 1 Step 1
                Dim LimitPercent As Double = 0
                ' Ccy comes from two chained lookups: stock code to exchange, then exchange to
                ' settlement code.
                Dim Ccy As Integer = CInt(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("SettlementLeg", "aaAAAExchangeSdf", "qExchgCode", _
                                       FendarenServiceRef.FendarenServices.UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", DT(i)("qStockCode").ToString, ""), ""))
                Dim OrderSide As String = ""
                ' Only "SP" counts as a buy; every other transaction code is treated as a sell.
                If DT(i)("qTrnCode") = "SP" Then
                    OrderSide = "B"
                Else
                    OrderSide = "S"
                End If

                Dim DevLimit As Boolean
                ' Dividing by the price per unit turns the limit into units, e.g. limit 10000 with
                ' AlloPrice 50 and ERate 2 gives 10000 / 25.0000 = 400.
                Dim MovingLimit As Double = FendarenServiceRef.FendarenServices.LimitEngineService.GetLimit(DevLimit, DT(i)("qFundCode").ToString, DT(i)("qStockCode").ToString, OrderSide, "A", Ccy, 1, LimitPercent) / Math.Round(DT(i)("AlloPrice") / DT(i)("ERate").ToString, 4, MidpointRounding.AwayFromZero)
                Dim MovingThreshold As Double = LimitPercent / Math.Round(DT(i)("AlloPrice") / DT(i)("ERate").ToString, 4, MidpointRounding.AwayFromZero)
                ' A zero price yields infinity or NaN; those and negative results are clamped to
                ' 0.
                If MovingLimit < 0.00 Or [Double].IsInfinity(MovingLimit) Or [Double].IsNaN(MovingLimit) Then
                    MovingLimit = 0.00
                End If
                If MovingThreshold < 0.00 Or [Double].IsInfinity(MovingThreshold) Or [Double].IsNaN(MovingThreshold) Then
                    MovingThreshold = 0.00
                End If
                ' Truncation drops partial units, so 400.9 becomes 400.
                DT(i)("RuleMax") = Math.Truncate(MovingLimit)
                DT(i)("Threshold") = Math.Truncate(MovingThreshold)
                If DT(i)("RuleMax") = 0.00 And OrderSide = "S" Then
                    If DevLimit = False Then
                        DT(i)("RuleMax") = DT(i)("CurrentHolding")
                    End If
                End If

                If DT(i)("Threshold") = 0.00 And OrderSide = "S" Then
                    If DevLimit = False Then
                        DT(i)("Threshold") = DT(i)("CurrentHolding")
                    End If
                End If

                Dim CPercent As Double = Math.Round((DT(i)("CurrentHolding") / (DT(i)("FundValue") / Math.Round(DT(i)("AlloPrice") / DT(i)("ERate"), 4, MidpointRounding.AwayFromZero))) * 100.00, 4, MidpointRounding.AwayFromZero)
                DT(i)("CPercent") = CPercent
            Next
            ' Clearing the source first makes the grid rebind to the updated rows.
            GridOrderAllocation.DataSource = Nothing
            GridOrderAllocation.DataSource = Me.DT
        Catch ex As Exception
            ' Rethrown only when the policy says so; otherwise rows processed so far keep their
            ' new values.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
#End Region


End Class
