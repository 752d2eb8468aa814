' Supports the allocation screen's daily threshold check and its grid layout.
' RefreshDailyThreshold adds the grid's trade value from CalGridTotalTradeValue to the service's
' current purchase level, shows it beside the tier threshold and colours it when over.
' SendEmailAlert reuses those label texts in its mail, so the labels must be refreshed first, and
' then marks the tier as triggered. The other helpers push the final price into every grid row,
' show or hide strategy-mode controls and renumber the visible columns. Each method passes
' exceptions to the "PresentationPolicy" handler and rethrows only when the handler returns True.
Imports System.Timers
Imports System.Net.Mail
Imports FendarenServiceRef
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraNavBar
Imports FendarenCommonLib


Partial Public Class UcRSAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub UpdateTxtAlloPriceToGridAlloPrice()
        Try
            For N As Integer = 0 To DT.Rows.Count - 1
                ' CDbl throws on text that is not numeric. It fails on the first row, so no row
                ' changes; an empty table skips the loop.
                DT(N)("AlloPrice") = CDbl(TxtFinalPrice.Text)
            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub RefreshDailyThreshold()
        Try
            ' VB's And does not short-circuit, so both company settings are always fetched. The
            ' labels show only when the flag is on and the alert level is "ALLOCATION", in any
            ' letter case.
            If FendarenServices.UtilityService.GetCompanySetting("DailyThresHold") = True And FendarenServices.UtilityService.GetCompanySetting("DailyThresholdAlertLevel").ToUpper = "ALLOCATION" Then
                LblCPL.Visible = True
                LblCPLAmt.Visible = True
                LblNPT.Visible = True
                LblNPTAmt.Visible = True

                Dim dblCurrentPurchaseLevel As Double
                Dim dblNettPurThreshold As Double

                '"Current Purchase Level" = FendarenServices.RadarStockService.GetCurrentPurchaseLevel() +  "Total Trade Value of every One Portfolio(versus)"
                dblCurrentPurchaseLevel = FendarenServices.RadarStockService.GetCurrentPurchaseLevel(DtTradeDate.DateTime) + CalGridTotalTradeValue()

                '"Nett Purchase Threshold" = Threshold Amount for Current Tier
                dblNettPurThreshold = FendarenServices.RadarStockService.GetCurrentThresholdTierAmt()

                ' Formats to two decimals with grouping and no forced leading zero, so 1234567.891
                ' becomes "RM 1,234,567.89".
                LblCPLAmt.Text = "RM " + FormatNumber(dblCurrentPurchaseLevel, 2, TriState.False, TriState.UseDefault, TriState.True)
                LblNPTAmt.Text = "RM " + FormatNumber(dblNettPurThreshold, 2, TriState.False, TriState.UseDefault, TriState.True)

                ' A level of 120000 against a threshold of 100000 gives 1.2, so the text turns
                ' crimson. A zero threshold gives Infinity, which is crimson for a positive level,
                ' or NaN when both are zero, which compares false and stays black.
                If dblCurrentPurchaseLevel / dblNettPurThreshold > 1 Then
                    LblCPLAmt.ForeColor = Color.Crimson
                Else
                    LblCPLAmt.ForeColor = Color.Black
                End If
            Else
                LblCPL.Visible = False
                LblCPLAmt.Visible = False
                LblNPT.Visible = False
                LblNPTAmt.Visible = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Function CalGridTotalTradeValue() As Double
        Try
            Dim dblTotal As Double = 0

            ' Total Trade Value (ADD) = Sum of NETPROCEED from Grid Alloation Tab (Strategy1)
            For N As Integer = 0 To DT.Rows.Count - 1
                ' Each row with a non-zero ERate takes away NetProceed divided by its ERate, so a row with NetProceed
                ' -4000 and ERate 4 adds 1000 to the total.
                If CDbl(DT(N)("ERate")) <> 0 Then dblTotal -= CDbl(DT(N)("NetProceed")) / CDbl(DT(N)("ERate"))
            Next

            ' If the handler swallows an exception, the function returns VB's default of 0.
            Return dblTotal
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    Private Sub SendEmailAlert()
        Try
            'Email Info
            Dim strSubject As String = "Nett Purchase Threshold Alert"

            ' The amounts come straight from the label texts, so they are only as current as the
            ' last RefreshDailyThreshold call.
            Dim strBody As String = "This is an automated email to notify you that the Current Purchase Level are breached the Nett Purchase Threshold. " & _
            "<BR /><BR />Current Purchase Level: &nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;" & LblCPLAmt.Text & _
            "<BR />Nett Purchase Threshold: &nbsp;&nbsp;&nbsp;&nbsp;&nbsp;" & LblNPTAmt.Text & _
            "<BR /><BR />You are receiving this message because you are set to receive these notifications or someone else thought you should know about this particular notification."

            Dim rst As New RS_SDFCompliance.dsSDFCompliance._Limit_EmailAlertListSdfDataTable

            rst = FendarenServices.SDFComplianceService.Get_Limit_EmailAlertListSdfByAlertType("DT")

            Dim objDT047SdfMailAddresses As MailAddressCollection = New MailAddressCollection

            For N As Integer = 0 To rst.Rows.Count - 1
                objDT047SdfMailAddresses.Add(rst(N).Email)
            Next

            ' Recipients come from the "DT" alert-type list and are joined into one
            ' comma-separated string. If sending throws, the tier update below never runs.
            ModClientUtility.SendMail(String.Join(",", objDT047SdfMailAddresses), strSubject, strBody)

            Dim rstaaAAA As New RS_SDFCompliance.dsSDFCompliance.aaAAAThresholdTierSdfDataTable
            rstaaAAA = FendarenServices.SDFComplianceService.GetaaAAAThresholdTierSdfByActiveNoTrigger
            ' Only the first matching tier row is flagged, with the current time and user, and
            ' then saved back through the service.
            If rstaaAAA.Rows.Count > 0 Then
                rstaaAAA(0).TriggerFlag = True
                rstaaAAA(0).KeyInDate = Date.Now
                rstaaAAA(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                FendarenServices.SDFComplianceService.UpdateaaAAAThresholdTierSdf(rstaaAAA)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub SetGridColumnVisibleIndex()
        Try
            Dim N As Integer = 0
            For Each gv As DevExpress.XtraGrid.Columns.GridColumn In GridView.Columns
                ' Because of the colon, the single-line If also guards the increment, so visible
                ' columns are numbered 0, 1, 2… in collection order and hidden ones are skipped.
                If gv.Visible = True Then gv.VisibleIndex = N : N += 1
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Function StrategyModeHideShow(ByVal v_bHideShow As Boolean)
        Try
            BtnViewBreaches.Visible = v_bHideShow
            BtnPrint.Visible = v_bHideShow
            BtnProrate.Visible = v_bHideShow
            BtnFX.Visible = v_bHideShow
            GvColFundValue.Visible = v_bHideShow
            GvColCHolding.Visible = v_bHideShow
            GvColRuleMax.Visible = v_bHideShow
            ' The NetProceedFC column changes only on hide: SettlementMode 0 hides it and any
            ' other value shows it. On show, its visibility is left as it was.
            If v_bHideShow = False Then
                If FendarenServices.UtilityService.GetCompanySetting("SettlementMode") = 0 Then
                    GvColNetProceedFC.Visible = False
                Else
                    GvColNetProceedFC.Visible = True
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function
End Class
