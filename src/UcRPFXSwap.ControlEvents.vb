' Handles the swap entry control's editor events and its per-row recalculation. Lookup combos are
' filled on demand from the utility service. Selection changes set state shared with the rest of
' the class: swap type, transaction mode and code, the two currency legs, counterparty and stock
' code. The currency combo filter relies on the pair being chosen first, because
' cmbCurrencyPair_EditValueChanged is what fills sBaseCur and sSettCur. Every handler passes
' exceptions to the presentation exception policy and rethrows only when the policy asks for it.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls


Partial Public Class UcRPFXSwap
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Private Variables "
#End Region


#Region " Private Sub Recalc "
    ''' <summary>
    ''' Runs only while bCalc is set. For each DTFXS row it derives SwapNetProceed from SCNetProceed
    ''' and txtRate, and SecondPrincipal from UnitFaceValue and txtMaturityRate. Both results are
    ''' negated and rounded to two decimals away from zero. Calc method 1 multiplies by the rate and
    ''' any other method divides by it.
    ''' </summary>
    Private Sub Recalc()
        If bCalc Then
            For i = 0 To DTFXS.Rows.Count - 1
                If GetFXSwapCalcMethod() = 1 Then
                    ' Example: SCNetProceed 1000 at rate 1.23455 gives 1234.55 after rounding,
                    ' stored as -1234.55. The text boxes are converted implicitly, so non-numeric
                    ' text raises an exception.
                    DTFXS.Rows(i).Item("SwapNetProceed") = -Math.Round(DTFXS.Rows(i).Item("SCNetProceed") * txtRate.Text, 2, MidpointRounding.AwayFromZero)
                    DTFXS.Rows(i).Item("SecondPrincipal") = -Math.Round(DTFXS.Rows(i).Item("UnitFaceValue") * txtMaturityRate.Text, 2, MidpointRounding.AwayFromZero)
                Else
                    ' In divide mode a zero rate stores 0 instead of dividing. Example: 1000 /
                    ' 1.25 = 800, stored as -800.00.
                    If txtRate.Text <> 0 Then
                        DTFXS.Rows(i).Item("SwapNetProceed") = -Math.Round(DTFXS.Rows(i).Item("SCNetProceed") / txtRate.Text, 2, MidpointRounding.AwayFromZero)
                    Else
                        DTFXS.Rows(i).Item("SwapNetProceed") = 0
                    End If
                    If txtMaturityRate.Text <> 0 Then
                        DTFXS.Rows(i).Item("SecondPrincipal") = -Math.Round(DTFXS.Rows(i).Item("UnitFaceValue") / txtMaturityRate.Text, 2, MidpointRounding.AwayFromZero)
                    Else
                        DTFXS.Rows(i).Item("SecondPrincipal") = 0
                    End If
                End If

            Next
            ' Accepting changes marks the recomputed values as unchanged, so these rows no longer
            ' report as modified after a recalc.
            DTFXS.AcceptChanges()
        End If
    End Sub
#End Region

#Region " Private Sub in cmb "
    ''' <summary>
    ''' Picks the lookup by the control's upper-cased name; control names not listed load nothing.
    ''' v_skey, when given, is passed to the lookup as a search key.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As Object, Optional ByVal v_skey As String = Nothing)
        Dim l_Properties As Object = v_ObjCtrl.Properties
        Dim l_Col As String, l_Head As String, l_Alignment As String
        Dim l_dt As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        Try
            Select Case UCase(v_ObjCtrl.Name)
                Case "CMBCOUNTERPARTY"
                    l_Col = "qCPCode|CshCP"
                    l_Head = MYLanguage.Col_CounterPartyCode & "|" & MYLanguage.Stt_CashCP
                    ' Pipe-separated values line up with l_Col and l_Head, one entry per column.
                    l_Alignment = "100|250"

                    l_dt = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(l_Col, "aaCshCounterPartyPdf", v_skey, "", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, l_dt, l_Col, l_Head, l_Alignment, 0, 0)
                Case "CMBCURR"
                    ' The currency list is limited to the two legs of the selected pair.
                    QuickCMBLoad("CURRENCYSDF", v_ObjCtrl, v_skey, "qCurrencyCode IN ('" & sBaseCur & "','" & sSettCur & "')", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCURRENCYPAIR"
                    QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCtrl, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCtrl, v_skey, "Inactive = 0", Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' The policy decides whether the exception propagates or is absorbed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

#Region " Private Sub in Ctrl Button pressed "
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            ' The Close button reloads the full list with no search key and opens it. The Up
            ' button opens the new-record wizard, and only for the currency pair combo.
            If e.Button.Kind = ButtonPredefines.Close Then
                LoadCmbCtrl(sender)
                sender.showpopup()
            ElseIf e.Button.Kind = ButtonPredefines.Up Then
                Select Case UCase(sender.name)
                    Case "CMBCURRENCYPAIR"
                        AutoWizard.ShowNewRecord("IaaAAABenchmarkSdf")
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

#Region " Private Sub in ProcessNewValue "
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            ' Typed text becomes the search key for a filtered reload, and the popup is reopened
            ' to show the matches.
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region


#Region " Private Sub in rdgSwapType "
    Private Sub rdgSwapType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdgSwapType.SelectedIndexChanged
        Try
            ' Index 0 means FXS and 1 means LTFX; any other index keeps the previous type.
            If rdgSwapType.SelectedIndex = 0 Then
                sSwapType = "FXS"
            ElseIf rdgSwapType.SelectedIndex = 1 Then
                sSwapType = "LTFX"
            End If
            ' For a new entry Initialise is rerun. bNew and bCalc are then set back to True, so
            ' the form stays in new-entry mode with recalculation on, whatever Initialise left
            ' them as.
            If bNew Then
                Initialise()
                bNew = True
                bCalc = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

#Region " Private Sub in cmbCurrencyPair "
    Private Sub cmbCurrencyPair_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCurrencyPair.EditValueChanged
        Try
            ' Both legs are cleared first, so a blank pair or one that does not split into exactly
            ' two parts leaves them empty. Example: "EUR/USD" gives base EUR and settlement USD.
            sBaseCur = "" : sSettCur = ""
            If cmbCurrencyPair.EditValue <> "" Then
                Dim sTmp() As String
                sTmp = Split(cmbCurrencyPair.EditValue, "/")
                If sTmp.Length = 2 Then
                    sBaseCur = sTmp(0)
                    sSettCur = sTmp(1)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

#Region " Private Sub in cmbTranType "
    Private Sub cmbTranType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTranType.SelectedIndexChanged
        Try
            ' Index 0 is buy with code XO, index 1 is sell with XC, and anything else is mode E
            ' with no code. Initialise runs in every branch, and a second time for a new entry.
            If cmbTranType.SelectedIndex = 0 Then
                sTrnMode = "B"
                sTrnCode = "XO"
                Initialise()
            ElseIf cmbTranType.SelectedIndex = 1 Then
                sTrnMode = "S"
                sTrnCode = "XC"
                Initialise()
            Else
                sTrnMode = "E"
                sTrnCode = ""
                Initialise()
            End If
            If bNew Then
                Initialise()
                bNew = True
                bCalc = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

#Region " Private Sub in btnSave "
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' Any failure during the save goes through the same exception policy as the other
            ' handlers.
            SaveFXSTrn()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

#Region " Private Sub in dtpMaturityDate "
    Private Sub dtpMaturityDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpMaturityDate.EditValueChanged
        Try
            ' Changing the maturity date regenerates the value code.
            GenValCode()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

#Region " Private Sub in btnRefresh "
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            ' Refresh triggers only the veto check.
            RefreshVetoCheck()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

#Region " Private Sub in cmbCounterParty and cmbCurr "
    Private Sub cmb_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCurr.EditValueChanged, cmbCounterParty.EditValueChanged
        Try
            ' Only in mode B do counterparty and currency changes rebuild the stock code.
            ' GenValCode still runs in every mode.
            If sTrnMode = "B" Then
                Select Case sender.name.ToString.ToUpper
                    Case "CMBCOUNTERPARTY"
                        sCP = sender.editvalue
                        sCshCP = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", sCP, "")
                        ' A description of "0" from the lookup is treated as no cash counterparty.
                        If sCshCP = "0" Then
                            sCshCP = ""
                        End If
                    Case "CMBCURR"
                        If cmbCurr.EditValue <> "" Then
                            ' The swap currency is the other leg of the pair. Example: with pair
                            ' EUR/USD, choosing USD sets it to EUR.
                            If cmbCurr.Text = sBaseCur Then
                                txtSwapCurr.Text = sSettCur
                            Else
                                txtSwapCurr.Text = sBaseCur
                            End If
                        End If
                End Select
                ' All four values must be present, although the swap type itself is not part of
                ' the code. Example: EUR, USD and cash counterparty C give "FXS*EUR*USD*C", and
                ' the prefix is FXS even for LTFX.
                If sCshCP <> "" And
                   cmbCurr.EditValue <> "" And
                   txtSwapCurr.Text <> "" And
                   sSwapType <> "" Then
                    sStockCode = "FXS*" & cmbCurr.EditValue & "*" & txtSwapCurr.Text & "*" & sCshCP
                Else
                    sStockCode = ""
                End If
                ' The text box changes only when a code was built. An incomplete combination keeps
                ' the previously shown text while sStockCode is empty.
                If sStockCode <> "" Then
                    txtStockCode.Text = sStockCode
                End If
            End If
            GenValCode()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

End Class
