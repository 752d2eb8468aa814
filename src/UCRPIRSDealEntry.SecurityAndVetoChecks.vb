' Builds instrument codes and runs fund veto checks for the IRS and CRS tabs of a deal-entry
' control. When a tab's mode is "B", field-change handlers build a stock code from settlement
' currency, cash counterparty and fixed tenor, and write it into that tab's stock code box. A
' change to that box fires btnRefresh_Click, which runs the limit engine's veto check for every
' fund row in the active tab's grid. GenValCode then appends the maturity date to form the
' valuation code. Both tabs share the fields sCP, sCshCP, sStockCode and bVeto, so the last
' handler to run decides their values.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraEditors
Imports FendarenCommonLib.ClassCommonLib
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports System.ServiceModel
Imports DevExpress.XtraGrid

Partial Public Class UCRPIRSDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Init Data"
#End Region

#Region " Details Function "

    ''' <summary>
    ''' Creates a security for the stock code through the utility service. GetObj resolves the tab's
    ''' control by role name, and a False return only shows an error message. The equity flag is 0
    ''' when the settlement currency equals sGlobalCurr and 1 otherwise, and the approval argument
    ''' is the inverse of bStockApproval.
    ''' </summary>
    Private Sub AutoCreateSecurity(ByVal v_sStockCode As String, ByVal v_sIRSType As String)
        Dim iISEquity As Integer
        Dim iCCIRS As Integer
        Dim sCurrencyPair As String
        Dim bRetVal As Boolean

        'Equity=0/FX=1
        If CType(GetObj(v_sIRSType, "SettCurr"), LookUpEdit).Text = sGlobalCurr Then
            iISEquity = 0
        Else
            iISEquity = 1
        End If

        If v_sIRSType = "CRS" Then
            ' Only CRS computes a calculation method; for IRS iCCIRS keeps its default of 0.
            iCCIRS = GetCCIRSCalcMethod()
        End If

        ' When the tab has no currency pair control, Nothing is passed to the service.
        If GetObj(v_sIRSType, "CurrencyPair") Is Nothing Then
            sCurrencyPair = Nothing
        Else
            sCurrencyPair = GetObj(v_sIRSType, "CurrencyPair").EditValue
        End If

        bRetVal = FendarenServiceRef.FendarenServices.UtilityService.AutoCreateSecurity(v_sStockCode, v_sIRSType & " with " & GetObj(v_sIRSType, "CP").EditValue, "IRS with " & GetObj(v_sIRSType, "CP").EditValue, "IRS", "DEV", GetObj(v_sIRSType, "CP").EditValue, GetObj(v_sIRSType, "SettCurr").EditValue, "330", "DEV", v_sIRSType, iISEquity, IIf(bStockApproval, False, True), GetObj(v_sIRSType, "SettCurr").EditValue, GetObj(v_sIRSType, "RoundCurr").EditValue, iCCIRS, sCurrencyPair, 0, -1)
        If bRetVal = False Then
            MessageBox.Show(MYLanguage.Str_FailToCreateStockSecurity, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Splits the CRS currency pair on "/" and takes the element GetParam returns at position 1.
    ''' Returns 1 when the chosen CRS currency equals that element and -1 when it doesn't.
    ''' </summary>
    Private Function GetCCIRSCalcMethod() As Integer
        Dim sCCySwap As String

        sCCySwap = FendarenCommonLib.ClassCommonLib.GetParam(cmbCCurrencyPair.EditValue, "/", 1).ToString
        If cmbCCurr.Text = sCCySwap Then
            GetCCIRSCalcMethod = 1
        Else
            GetCCIRSCalcMethod = -1
        End If
    End Function

    ''' <summary>
    ''' Reads only the first returned row. Inactive = 99 gives False and any other value gives True.
    ''' An empty result throws with the stock code appended to the message, so callers must handle
    ''' the exception.
    ''' </summary>
    Private Function CheckStockApprovalStatus(ByVal v_sStockCode As String) As Boolean
        Dim DT As RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable

        CheckStockApprovalStatus = False
        DT = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityByStockCode(v_sStockCode)
        If DT.Rows.Count > 0 Then
            If DT(0).Inactive = 99 Then
                CheckStockApprovalStatus = False
            Else
                CheckStockApprovalStatus = True
            End If
        Else
            Throw New Exception(MYLanguage.Str_InvalidStockCode & v_sStockCode)
        End If
    End Function

    ''' <summary>
    ''' IRS tab handler. In mode "B", for example, settlement currency USD, cash counterparty ABC
    ''' and tenor 6 produce "IRS*USD*ABC*6M".
    ''' </summary>
    Private Sub cmb_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCounterParty.EditValueChanged, cmbFloatIndex.EditValueChanged, txtFixTenor.EditValueChanged, cmbSettCurr.EditValueChanged
        Try
            If sVTrnMode = "B" Then 'Bloomberg
                Select Case sender.name.ToString.ToUpper
                    Case "CMBCOUNTERPARTY"
                        sCP = sender.editvalue
                        sCshCP = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", sCP, "")
                        ' A GetDesc result of "0" is treated as no cash counterparty, which blocks
                        ' code generation below.
                        If sCshCP = "0" Then sCshCP = ""
                    Case "TXTFIXTENOR"
                        ' Payment frequency per year is 12 divided by the tenor in months, rounded
                        ' by CInt to the nearest even integer. Tenor 5 gives 2.4, which becomes 2;
                        ' tenor 8 gives 1.5, which becomes 2. Empty tenor text makes CDbl throw,
                        ' and the handler's exception policy catches it.
                        If CDbl(txtFixTenor.Text) <> 0 Then
                            txtFrequency.Text = CInt(12 / CInt(txtFixTenor.Text))
                        End If
                End Select

                ' All four inputs must be present; otherwise sStockCode is cleared.
                If sCshCP <> "" And cmbFloatIndex.EditValue <> "" And cmbSettCurr.EditValue <> "" And CDbl(txtFixTenor.Text) <> 0 Then
                    sStockCode = "IRS*" & cmbSettCurr.EditValue & "*" & sCshCP & "*" & Trim(txtFixTenor.Text) & "M"
                Else
                    sStockCode = ""
                End If

                ' An empty code leaves the previous text box value in place. A changed value fires
                ' btnRefresh_Click and re-runs the veto checks.
                If sStockCode <> "" Then txtStockCode.Text = sStockCode
            End If

            ' Runs in every mode; GenValCode checks the mode itself.
            Call GenValCode("IRS")
            ' This name test is case-sensitive, unlike the Select above. The next coupon date is
            ' the last coupon date plus the tenor in months, moved by GetWorkDay to a working day
            ' for sGlobalCountryCode.
            If sender.name = "txtFixTenor" AndAlso (CDbl(txtFixTenor.Text) <> 0 And (Not dtpLCD.EditValue Is Nothing)) Then
                'Calculate next coupon date when the tenor is entered
                Dim dtemp As Date
                dtemp = DateAdd(DateInterval.Month, CInt(txtFixTenor.Text), dtpLCD.EditValue)
                dtpNCD.EditValue = FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(dtemp, 0, sGlobalCountryCode)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' CRS counterpart of cmb_EditValueChanged. The code also needs the swap currency and a
    ''' settlement currency, giving the form "CRS*ccy*swapccy*cashCP*tenorM".
    ''' </summary>
    Private Sub cmbC_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCCounterParty.EditValueChanged, cmbCFloatIndex.EditValueChanged, txtCFixTenor.EditValueChanged, cmbCCurr.EditValueChanged
        Try
            If sCTrnMode = "B" Then
                Select Case sender.name.ToString.ToUpper
                    Case "CMBCCOUNTERPARTY"
                        sCP = sender.editvalue
                        sCshCP = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", sCP, "")
                        If sCshCP = "0" Then sCshCP = ""

                    Case "TXTCFIXTENOR"
                        If CDbl(txtCFixTenor.Text) <> 0 Then
                            txtCFrequency.Text = CInt(12 / CInt(txtCFixTenor.Text))
                        End If

                    Case "CMBCCURR"
                        If cmbCCurr.EditValue <> "" Then
                            ' The swap and settlement currency become whichever pair currency was
                            ' not chosen. Choosing sCFirstCur selects sCSecCur, and the reverse
                            ' also holds.
                            If cmbCCurr.Text = sCFirstCur Then
                                txtCSwapCurr.Text = sCSecCur
                                cmbCSettCurr.SetMyValue(sCSecCur)
                            Else
                                txtCSwapCurr.Text = sCFirstCur
                                cmbCSettCurr.SetMyValue(sCFirstCur)
                            End If
                        End If
                End Select

                If sCshCP <> "" And txtCSwapCurr.Text <> "" And cmbCCurr.EditValue <> "" And CDbl(txtCFixTenor.Text) <> 0 And cmbCSettCurr.EditValue <> "" Then
                    sStockCode = "CRS*" & cmbCCurr.EditValue & "*" & txtCSwapCurr.Text & "*" & sCshCP & "*" & Trim(txtCFixTenor.Text) & "M"
                Else
                    sStockCode = ""
                End If

                If sStockCode <> "" Then txtCStockCode.Text = sStockCode
            End If

            Call GenValCode("CRS")
            If sender.name = "txtCFixTenor" AndAlso (CDbl(txtCFixTenor.Text) <> 0 And (Not dtpCLCD.EditValue Is Nothing)) Then
                'Calculate next coupon date when the tenor is entered
                Dim dtemp As Date
                dtemp = DateAdd(DateInterval.Month, CInt(txtCFixTenor.Text), dtpCLCD.EditValue)
                dtpCNCD.EditValue = FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(dtemp, 0, sGlobalCountryCode)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Also bound to both stock code boxes, so a newly generated code triggers a veto refresh. Tab
    ''' index 0 is IRS; any other index is treated as CRS.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click, txtStockCode.EditValueChanged, txtCStockCode.EditValueChanged
        Try
            If xtcIRS.SelectedTabPageIndex = 0 Then
                RefreshVetoCheck("IRS")
            Else
                RefreshVetoCheck("CRS")
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

#Region "Veto Checking"

    ''' <summary>
    ''' Copies NAV, veto text and limit figures for v_DR's fund from the matching v_DTSelect row,
    ''' located by sorting on qFundCode and calling Find. A failed veto is stored as "False-"
    ''' followed by the error text.
    ''' </summary>
    Private Sub AssignLimitandVeto(v_DTSelect As DataTable, v_DR As DataRow)
        Dim iDiff As Integer
        Dim DTPortFolios As New DataTable
        Dim FoundRow As Integer
        Dim rowView As DataRowView

        GetDateDiff(iDiff)
        v_DTSelect.DefaultView.Sort = "qFundCode"
        FoundRow = v_DTSelect.DefaultView.Find(v_DR("qFundCode"))
        rowView = v_DTSelect.DefaultView(FoundRow)
        v_DR("NAV") = rowView("NAV")
        If rowView("Veto") = "False" Then 'Veto by Err Message
            v_DR("Veto") = rowView("Veto") & "-" & rowView("VetoErr")
        Else
            v_DR("Veto") = rowView("Veto")
        End If
        ' For a transaction type starting with "E", Proceed is added to the adjusted max limit.
        ' For a type starting with "C", a zero adjusted limit is replaced by SCNetProceed.
        If CType(cmbTranType, TextEdit).Text.StartsWith("E") Then
            rowView("MaxLimitAdj") = rowView("MaxLimitAdj") + rowView("Proceed")
        End If
        If CType(cmbTranType, TextEdit).Text.StartsWith("C") And rowView("MaxLimitAdj") = 0 Then
            rowView("MaxLimitAdj") = rowView("SCNetProceed")
        End If
        v_DR("MaxLimitAdj") = rowView("MaxLimitAdj")
        v_DR("MaxLimit") = rowView("MaxLimit")
        v_DR("ExchgRateSF") = rowView("ExchgRateSF")
        ' Commits the adjustments made to the source row through the row view.
        v_DTSelect.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Only the first character of the veto text decides bVeto: "F" gives False and anything else
    ''' gives True. An empty string throws, and the exception policy handles it.
    ''' </summary>
    Private Sub VetoandLimitChecking(ByVal v_sVeto As String, ByVal v_dProceed As Double, ByVal v_dMaxLimit As Double)
        Try
            If CStr(v_sVeto.ElementAt(0)) = "F" Then
                bVeto = False
            Else
                bVeto = True
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    'Veto checking
    Private Function VetoChecking(ByVal v_sIRSType As String, ByVal v_sFundCode As String, ByVal v_sStockCode As String, ByRef v_sVetoErr As String) As Boolean
        ' A blank fund code, or a mode other than "B", skips the service call and passes as True
        ' with empty error text.
        Dim bRetVal As Boolean = True
        Dim bToTest As Boolean = False

        Select Case v_sIRSType
            Case "IRS"
                If sVTrnMode = "B" Then bToTest = True
            Case "CRS"
                If sCTrnMode = "B" Then bToTest = True
        End Select

        v_sVetoErr = ""
        If v_sFundCode <> "" And bToTest Then
            bRetVal = FendarenServiceRef.FendarenServices.LimitEngineService.GetVetoByFundStock(v_sFundCode, v_sStockCode, v_sVetoErr, v_sIRSType)
            If bRetVal = False Then
                ' Error text becomes "False - reason" on failure and "True" on success, because
                ' the Boolean is concatenated as a string.
                v_sVetoErr = bRetVal & " - " & v_sVetoErr
            Else
                v_sVetoErr = bRetVal
            End If
        End If
        Return bRetVal
    End Function

    'IRS and CRS Placement Veto Check
    Private Sub RefreshVetoCheck(ByVal v_sIRSType As String)
        Dim bRetVal As Boolean = True
        Dim i As Integer
        Dim sVetoErr As String = ""

        Select Case v_sIRSType
            Case "IRS"
                With gcIRSOpenView
                    ' Checks each fund row against the tab's current stock code and writes the
                    ' result and text into the row's veto columns. bVeto is only set to False here
                    ' and never back to True, so one failing fund leaves it False.
                    For i = 0 To .RowCount - 1
                        bRetVal = VetoChecking("IRS", .GetRowCellValue(i, gccFundCode), txtStockCode.Text, sVetoErr)
                        If bRetVal = False Then
                            bVeto = False
                        End If
                        .SetRowCellValue(i, gccVeto, bRetVal)
                        .SetRowCellValue(i, gccVetoErr, sVetoErr)
                    Next
                    .BestFitColumns()
                End With
            Case "CRS"
                With gvCCIRS
                    For i = 0 To .RowCount - 1
                        bRetVal = VetoChecking("CRS", .GetRowCellValue(i, gccCFundCode), txtCStockCode.Text, sVetoErr)
                        If bRetVal = False Then
                            bVeto = False
                        End If
                        .SetRowCellValue(i, gccCVeto, bRetVal)
                        .SetRowCellValue(i, gccCVetoErr, sVetoErr)
                    Next
                    .BestFitColumns()
                End With
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' The valuation code is the stock code, "*", and the maturity date in ddMMyyyy form. It is
    ''' only built in mode "B" with a non-empty stock code.
    ''' </summary>
    Private Sub GenValCode(ByVal v_sIRSType As String)
        Dim dtSelect As Date

        If v_sIRSType = "IRS" Then
            If txtStockCode.Text <> "" And sVTrnMode = "B" Then
                dtSelect = dtpMaturityDate.EditValue
                txtValCode.Text = txtStockCode.Text & "*" & dtSelect.ToString("ddMMyyyy")
            End If
        ElseIf v_sIRSType = "CRS" Then
            If txtCStockCode.Text <> "" And sCTrnMode = "B" Then
                dtSelect = dtpCMaturityDate.EditValue
                txtCValCode.Text = txtCStockCode.Text & "*" & dtSelect.ToString("ddMMyyyy")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Routes a maturity date change to the matching tab's valuation code by control name.
    ''' </summary>
    Private Sub GenValCode_EditValueChanged(sender As Object, e As EventArgs) Handles dtpMaturityDate.EditValueChanged, dtpCMaturityDate.EditValueChanged
        Try
            Select Case UCase(sender.name)
                Case "DTPMATURITYDATE"
                    Call GenValCode("IRS")
                Case "DTPCMATURITYDATE"
                    Call GenValCode("CRS")
            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

#End Region


End Class
