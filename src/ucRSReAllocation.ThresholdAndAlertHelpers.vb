' Supports an allocation screen: it copies the final price into every row of the DT table, totals
' that table's trade value, and compares a current purchase level against a net purchase threshold
' in four labels. SendEmailAlert builds its message from those label texts, so
' RefreshDailyThreshold must run first for the amounts to be current. Other helpers renumber
' visible grid columns and show or hide controls for strategy mode. Each method sends exceptions
' to the PresentationPolicy handler and rethrows only when the handler returns True. Otherwise the
' exception is swallowed.
Imports FendarenCommonLib.ExceptionManagement

Partial Public Class UcRSReAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' An empty table never parses the text. Text that cannot be parsed fails on the first row,
    ''' before any row changes.
    ''' </summary>
    Private Sub UpdateTxtAlloPriceToGridAlloPrice()
        Try
            For i As Integer = 0 To DT.Rows.Count - 1
                DT(i)("AlloPrice") = CDbl(TxtFinalPrice.Text)
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub RefreshDailyThreshold()
        Try
            ' The labels appear only when DailyThresHold is true and the alert level matches
            ' ALLOCATION in any letter case. Any other combination hides all four.
            If FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("DailyThresHold") = True And FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("DailyThresholdAlertLevel").ToUpper() = "ALLOCATION" Then
                LblCPL.Visible = True
                LblCPLAmt.Visible = True
                LblNPT.Visible = True
                LblNPTAmt.Visible = True
                ' The level is the service's figure for the trade date plus the grid total, minus
                ' m_dOriNetProceed. For example, 10,000 plus 2,500 minus 500 gives 12,000.
                Dim dCPL As Double = FendarenServiceRef.FendarenServices.RadarStockService.GetCurrentPurchaseLevel(DtTradeDate.DateTime) + CalGridTotalTradeValue() - m_dOriNetProceed
                Dim dNPT As Double = FendarenServiceRef.FendarenServices.RadarStockService.GetCurrentThresholdTierAmt()
                ' Two decimals with digit grouping turn 12000 into "RM 12,000.00". TriState.False
                ' drops the leading zero, so 0.5 shows as "RM .50".
                LblCPLAmt.Text = "RM " + FormatNumber(dCPL, 2, TriState.False, TriState.UseDefault, TriState.True)
                LblNPTAmt.Text = "RM " + FormatNumber(dNPT, 2, TriState.False, TriState.UseDefault, TriState.True)
                ' A ratio above 1 means the level exceeds the threshold. With a zero threshold, a
                ' positive level divides to infinity and turns crimson, while zero over zero gives
                ' NaN, which compares false and stays black.
                If dCPL / dNPT > 1 Then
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
            Dim dTotalTradeValue As Double = 0
            For i As Integer = 0 To DT.Rows.Count - 1
                ' The total is the negated sum of each row's NetProceed divided by its ERate, over the
                ' rows with a non-zero ERate. For example, NetProceed -1000 at ERate 4 adds 250.
                If CDbl(DT(i)("ERate")) <> 0 Then dTotalTradeValue -= CDbl(DT(i)("NetProceed")) / CDbl(DT(i)("ERate"))
            Next
            Return dTotalTradeValue
        Catch ex As Exception
            ' When the handler swallows the exception, the function falls through and returns the
            ' Double default of 0.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    Private Sub SendEmailAlert()
        Try
            Dim emailSubject As String = "Nett Purchase Threshold Alert"
            Dim emailBody As String = "This is an automated email to notify you that the Current Purchase Level are breached the Nett Purchase Threshold. <BR /><BR />Current Purchase Level: &nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;" & LblCPLAmt.Text & "<BR />Nett Purchase Threshold: &nbsp;&nbsp;&nbsp;&nbsp;&nbsp;" & LblNPTAmt.Text & "<BR /><BR />You are receiving this message because you are set to receive these notifications or someone else thought you should know about this particular notification."
            Dim sfLimitEmailAlerList As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance._Limit_EmailAlertListSdfDataTable
            sfLimitEmailAlerList = FendarenServiceRef.FendarenServices.SDFComplianceService.Get_Limit_EmailAlertListSdfByAlertType("DT")
            ' Add parses each address and throws on a malformed one. Joining the collection writes
            ' each address's text form separated by commas, so an empty list gives an empty
            ' recipient string.
            Dim headers As New System.Net.Mail.MailAddressCollection
            For loopCount As Integer = 0 To sfLimitEmailAlerList.Rows.Count - 1
                headers.Add(sfLimitEmailAlerList(loopCount).Email)
            Next
            ModClientUtility.SendMail(String.Join(",", headers), emailSubject, emailBody)

            Dim dtTier As New FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance.aaAAAThresholdTierSdfDataTable
            dtTier = FendarenServiceRef.FendarenServices.SDFComplianceService.GetaaAAAThresholdTierSdfByActiveNoTrigger
            ' Only the first returned tier row is marked triggered, with the current time and
            ' user, even when the query returns several rows.
            If dtTier.Rows.Count > 0 Then
                dtTier.Item(0).TriggerFlag = True
                dtTier.Item(0).KeyInDate = Date.Now
                dtTier.Item(0).KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                FendarenServiceRef.FendarenServices.SDFComplianceService.UpdateaaAAAThresholdTierSdf(dtTier)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Visible columns get consecutive indexes in collection order, which closes gaps left by
    ''' hidden ones. For example, visible A, hidden B and visible C become 0 and 1.
    ''' </summary>
    Private Sub SetGridColumnVisibleIndex()
        Try
            Dim miCount As Integer = 0
            For Each mColumn As DevExpress.XtraGrid.Columns.GridColumn In GridView.Columns
                If mColumn.Visible Then
                    mColumn.VisibleIndex = miCount
                    miCount = miCount + 1
                End If
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Passing True leaves the NetProceedFC column as it was. Passing False sets that column from
    ''' SettlementMode.
    ''' </summary>
    Private Function StrategyModeHideShow(ByVal v_bHideShow As Boolean)
        Try
            BtnPrint.Visible = v_bHideShow
            BtnProrate.Visible = v_bHideShow
            BtnFX.Visible = v_bHideShow
            GvColFundValue.Visible = v_bHideShow
            GvColCHolding.Visible = v_bHideShow
            GvColRuleMax.Visible = v_bHideShow
            If Not v_bHideShow Then
                ' A SettlementMode of 0 hides the foreign-currency net proceeds column, and any
                ' other value shows it. A non-numeric setting makes CInt throw.
                If CInt(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("SettlementMode")) = 0 Then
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
