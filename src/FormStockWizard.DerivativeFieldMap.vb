' Resolves a field key and the derivative type currently chosen in CmbDerType to the object whose
' EditValue holds that field. GetDerObj upper-cases both the key and the type, so "fixcurrency"
' with type "dci" still returns cmbDerDCIBaseCurr. When the chosen type has no control for a
' field, a new MyObj carrying a fixed default EditValue is returned instead, so callers can read
' EditValue late-bound either way. A key that matches no case returns the bare Object created at
' the start, which has no EditValue member.
Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function GetDerObj(ByVal v_sItem As String) As Object

        Dim myGUIProp As String = UCase(CmbDerType.EditValue)
        ' This starting value is what comes back for an unrecognised key, because no branch below
        ' overwrites it.
        Dim myDynamicObj As Object = New Object
        Select Case UCase(v_sItem)
            Case "FIXCURRENCY"
                Select Case myGUIProp
                    Case "DRS"
                        myDynamicObj = cmbDerRSFixCurr
                    Case "DCF"
                        myDynamicObj = CmbDerCFFixCurr
                    Case "DCI"
                        myDynamicObj = cmbDerDCIBaseCurr
                    ' For any type other than DRS, DCF or DCI, the fixed-leg currency mirrors the
                    ' general currency code by copying CmbDerCurCode's current value into a MyObj.
                    ' The value is captured at call time and does not follow later edits.
                    Case Else
                        myDynamicObj = New MyObj
                        myDynamicObj.EditValue = CmbDerCurCode.EditValue
                End Select
            Case "FLOATCURRENCY"
                Select Case myGUIProp
                    Case "DCF"
                        myDynamicObj = CmbDerCFFloatCurr
                    Case "DRS"
                        myDynamicObj = cmbDerRSFloatCurr
                    Case "DCI"
                        myDynamicObj = cmbDerDCIAltCurr
                    ' This has the same fallback as the fixed currency, so for other types both
                    ' legs report the same currency code.
                    Case Else
                        myDynamicObj = New MyObj
                        myDynamicObj.EditValue = CmbDerCurCode.EditValue
                End Select
            Case "PUTCALL"
                If myGUIProp = "DOP" Then
                    myDynamicObj = CmbDerOptPC
                Else
                    myDynamicObj = New MyObj
                    myDynamicObj.EditValue = MYLanguage.Str_Put
                End If
            Case "MATURITYDATE"
                Select Case myGUIProp
                    Case "DFA"
                        myDynamicObj = dtpDerFAMaturityDate
                    Case "DOP"
                        myDynamicObj = dtpDerOPMaturityDate
                    ' This is not a placeholder. Any type other than DFA or DOP, including DRS or
                    ' DLN, gets the SP maturity date picker.
                    Case Else
                        myDynamicObj = dtpDerSPMaturityDate
                End Select
            ' GUARANTEEDDATE and ISSUEDATE always return the SP pickers, whatever the selected
            ' type.
            Case "GUARANTEEDDATE"
                myDynamicObj = dtpDerSPGuaranteedDate
            Case "ISSUEDATE"
                myDynamicObj = dtpDerSPIssueDate
            Case "STRIKEPRICE"
                Select Case myGUIProp
                    Case "DOP"
                        myDynamicObj = CalcDerOPStrikePrice
                    Case "DFA"
                        myDynamicObj = calcDerFAStrikePrice
                    Case Else
                        ' For types without a strike control the strike is 0. For example, item
                        ' "STRIKEPRICE" with type "DRS" yields a MyObj whose EditValue is 0.
                        myDynamicObj = New MyObj
                        myDynamicObj.EditValue = 0
                End Select
            Case "ICONTRACTMULTIPLE"
                If myGUIProp = "DFA" Then
                    myDynamicObj = cmbDerMultipleContract
                Else
                    ' The contract-multiple flag defaults to the localized "No" string outside
                    ' DFA.
                    myDynamicObj = New MyObj
                    myDynamicObj.EditValue = MYLanguage.Str_No
                End If
            ' The four deposit and fee amounts and the contract limit below follow one pattern:
            ' DFA gets its calculator control and every other type gets 0.
            Case "MNSPOTMTHDEP"
                If myGUIProp = "DFA" Then
                    myDynamicObj = calDerSMDPaid
                Else
                    myDynamicObj = New MyObj
                    myDynamicObj.EditValue = 0
                End If
            Case "MNBACKMTHDEP"
                If myGUIProp = "DFA" Then
                    myDynamicObj = calDerBMDPaid
                Else
                    myDynamicObj = New MyObj
                    myDynamicObj.EditValue = 0
                End If
            Case "MNSPREADDEP"
                If myGUIProp = "DFA" Then
                    myDynamicObj = calDerSpreadDeposit
                Else
                    myDynamicObj = New MyObj
                    myDynamicObj.EditValue = 0
                End If
            Case "MNCLEARINGFEE"
                If myGUIProp = "DFA" Then
                    myDynamicObj = calDerClearingFee
                Else
                    myDynamicObj = New MyObj
                    myDynamicObj.EditValue = 0
                End If
            Case "IMAXCONTRACTLIMIT"
                If myGUIProp = "DFA" Then
                    myDynamicObj = calcDerMaxContractLimit
                Else
                    myDynamicObj = New MyObj
                    myDynamicObj.EditValue = 0
                End If
            Case "OPTTYPE"
                If myGUIProp = "DOP" Then
                    myDynamicObj = CmbDerOptAE
                Else
                    myDynamicObj = New MyObj
                    ' "E" is the default exercise style when no option control applies.
                    myDynamicObj.EditValue = "E"
                End If
            Case "LINKEDASSET"
                If myGUIProp = "DLN" Then
                    myDynamicObj = txtDerLinkedAsset
                Else
                    myDynamicObj = New MyObj
                    myDynamicObj.EditValue = ""
                End If
            Case "RATE"
                If myGUIProp = "DLN" Then
                    myDynamicObj = calDerLNInterestRate
                Else
                    myDynamicObj = New MyObj
                    myDynamicObj.EditValue = 0
                End If
            Case "LCD"
                Select Case myGUIProp
                    Case "DLN"
                        myDynamicObj = dtDerLNLCD
                    Case "DRS"
                        myDynamicObj = dtpDerRSLCD
                    ' LCD and NCD default to the string "1-Jan-3000", not a Date, so any code
                    ' comparing or converting it must parse that text.
                    Case Else
                        myDynamicObj = New MyObj
                        myDynamicObj.EditValue = "1-Jan-3000"
                End Select
            Case "NCD"
                Select Case myGUIProp
                    Case "DLN"
                        myDynamicObj = dtDerLNNCD
                    Case "DRS"
                        myDynamicObj = dtpDerRSNCD
                    Case Else
                        myDynamicObj = New MyObj
                        myDynamicObj.EditValue = "1-Jan-3000"
                End Select
            Case "FREQ"
                If myGUIProp = "DRS" Then
                    myDynamicObj = CalcDerRSFrecuency
                Else
                    myDynamicObj = txtDerSPFrequency
                End If
            ' The observation period and description always come from the SP controls, regardless
            ' of type.
            Case "SP_OBSPERIOD"
                myDynamicObj = txtDerSPTotalObsPeriod
            Case "SP_DESCRIPTION"
                myDynamicObj = meDerSPDescription
            Case "BASIS"
                If myGUIProp = "DRS" Then
                    myDynamicObj = cmbDerRSBasis
                Else
                    myDynamicObj = cmbDerSPExcelBasis
                End If
            Case "INDEX"
                If myGUIProp = "DRS" Then
                    myDynamicObj = RadioDerRSRateIndex
                Else
                    ' "N/A" stands in for the rate index when the type is not DRS.
                    myDynamicObj = New MyObj
                    myDynamicObj.EditValue = "N/A"
                End If
            Case "CSHCP"
                If myGUIProp = "DCI" Then
                    myDynamicObj = cmbDerDCICshCp
                Else
                    ' Outside DCI the cash counterparty is an empty string.
                    myDynamicObj = New MyObj
                    myDynamicObj.EditValue = ""
                End If
        End Select

        ' The result is either a form control or a MyObj, and callers rely only on its EditValue.
        Return myDynamicObj
    End Function


End Class
