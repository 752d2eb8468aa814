' Maps a derivative type code and a field name to the object that holds that field on the
' deal-entry screen, so shared code can read or set a field without picking the control for each
' type itself. Types CF, FA, OP, LN and RS each have their own editors. Where a type has no editor
' for a field, the method returns either a shared default control or a new MyObj with a fixed
' EditValue or Value. Any pair that matches no case returns Nothing, so callers must allow for it.
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors.ItemSlider
Imports FendarenCommon.MasterData
Imports FendarenControls
Imports FendarenServiceRef
Partial Public Class UcRPDEVDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' With no As clause the result is typed Object. Callers get controls and MyObj instances alike
    ''' and must use whichever member, such as EditValue or Value, the returned object exposes.
    ''' </summary>
    Private Function GetValue(v_sDerType As String, v_sItem As String)
        ' The outer Select picks the field and the inner Select picks the type. When a field has
        ' no Case Else, an unknown type code drops through to the final Return Nothing.
        Select Case v_sItem
            Case "StockCode"
                Select Case v_sDerType
                    Case "CF" : Return cmbCFStockCode
                    Case "FA" : Return cmbFAStockCode
                    Case "OP" : Return cmbOPStockCode
                    Case "LN" : Return cmbLNStockCode
                    Case "RS" : Return cmbRSStockCode
                End Select
            Case "TrnCode"
                Select Case v_sDerType
                    Case "CF" : Return RadioCFTrnCode
                    Case "FA" : Return RadioFATrnCode
                    Case "OP" : Return RadioOPTrnCode
                    Case "LN" : Return RadioLNTrnCode
                    Case "RS" : Return RadioRSTrnCode
                End Select
            Case "MaturityDate"
                Select Case v_sDerType
                    Case "CF" : Return dtpCFMaturityDate
                    Case "FA" : Return dtpFAMaturityDate
                    Case "OP" : Return dtpOPMaturityDate
                    Case "LN" : Return dtpLNMaturityDate
                    Case "RS" : Return dtpRSMaturityDate
                End Select
            Case "UnitFaceValue"
                Select Case v_sDerType
                    Case "CF" : Return CalcCFUnitFaceValue
                    Case "FA" : Return calcFAUnitFaceValue
                    Case "OP" : Return CalcOPUnitFaceValue
                    Case "LN" : Return CalcLNUnitFaceValue
                    Case "RS" : Return CalcRSUnitFaceValue
                End Select
            ' LN has no long/short editor, so LN and any unknown type get a new MyObj whose
            ' EditValue is "L".
            Case "LongShort"
                Select Case v_sDerType
                    Case "CF" : Return RadioCFLongShort
                    Case "FA" : Return RadioFALongShort
                    Case "OP" : Return RadioOPLongShort
                    Case "RS" : Return RadioRSLongShort
                    Case Else
                        Return New MyObj With {.EditValue = "L"}
                End Select
            ' For RS the open price slot is filled by its fix-rate calculator. LN and unknown
            ' types get Value 0.
            Case "OpenPrice"
                Select Case v_sDerType
                    Case "CF" : Return CalcCFOpenPrice
                    Case "FA" : Return CalcFAOpenPrice
                    Case "OP" : Return CalcOPOpenPrice
                    Case "RS" : Return CalcRSFixRate
                    Case Else
                        Return New MyObj With {.Value = 0}
                End Select
            ' RS answers cost price with its float-rate calculator.
            Case "CostPrice"
                Select Case v_sDerType
                    Case "CF" : Return CalcCFCostPrice
                    Case "FA" : Return CalcFACostPrice
                    Case "OP" : Return CalcOPCostPrice
                    Case "LN" : Return CalcLNCostPrice
                    Case "RS" : Return CalcRSFloatRate
                    Case Else
                        Return New MyObj With {.Value = 0}
                End Select
            ' The default here is 1, not 0. For example, LN is listed, but a type such as "XX"
            ' would get a MyObj with Value 1.
            Case "ExRate"
                Select Case v_sDerType
                    Case "CF" : Return CalcCFExRate
                    Case "FA" : Return CalcFAExRate
                    Case "OP" : Return CalcOPExRate
                    Case "LN" : Return CalcLNExRate
                    Case "RS" : Return CalcRSExRate
                    Case Else
                        Return New MyObj With {.Value = 1}
                End Select
            ' Brokerage and the three fee fields below have no RS editor, so RS gets a fresh MyObj
            ' with Value 0. Each call builds a new MyObj, so a value set on one is not seen by the
            ' next call.
            Case "Brokerage"
                Select Case v_sDerType
                    Case "CF" : Return CalcCFBrokerage
                    Case "FA" : Return CalcFABrokerage
                    Case "OP" : Return CalcOPBrokerage
                    Case "LN" : Return CalcLNBrokerage
                    Case Else
                        Return New MyObj With {.Value = 0}
                End Select
            Case "ClearingFee"
                Select Case v_sDerType
                    Case "CF" : Return CalcCFClearingFee
                    Case "FA" : Return CalcFAClearing
                    Case "OP" : Return CalcOPClearing
                    Case "LN" : Return CalcLNClearing
                    Case Else
                        Return New MyObj With {.Value = 0}
                End Select
            Case "StampDuty"
                Select Case v_sDerType
                    Case "CF" : Return CalcCFStampDuty
                    Case "FA" : Return CalcFAStamp
                    Case "OP" : Return CalcOPStamp
                    Case "LN" : Return CalcLNStamp
                    Case Else
                        Return New MyObj With {.Value = 0}
                End Select
            Case "CustodianFee"
                Select Case v_sDerType
                    Case "CF" : Return CalcCFCustodianFeeCC
                    Case "FA" : Return CalcFACust
                    Case "OP" : Return CalcOPCustodian
                    Case "LN" : Return CalcLNCustodian
                    Case Else
                        Return New MyObj With {.Value = 0}
                End Select
            ' This field has no default. An unrecognised type yields Nothing.
            Case "BtnBreach"
                Select Case v_sDerType
                    Case "CF" : Return btnCFBreachDetail
                    Case "FA" : Return btnFABreachDetail
                    Case "OP" : Return btnOPBreachDetail
                    Case "LN" : Return btnLNBreachDetail
                    Case "RS" : Return btnRSBreach
                End Select
            ' Each type has its own Dx object. An unknown type yields Nothing.
            Case "Validate"
                Select Case v_sDerType
                    Case "CF" : Return DxCF
                    Case "FA" : Return DxFA
                    Case "OP" : Return DxOP
                    Case "LN" : Return DxLN
                    Case "RS" : Return DxRS
                End Select
            ' Only RS uses its own combo. Every other code, including unknown ones, shares
            ' cmbBrokerCode.
            Case "CP"
                Select Case v_sDerType
                    Case "RS" : Return cmbRSCPCode
                    Case Else
                        Return cmbBrokerCode
                End Select
            ' This case has no body, so "PutCall" always ends at Return Nothing for every type.
            ' The option's call/put choice is returned under "CallPut" instead.
            Case "PutCall"

            ' FA, LN and RS all get the same CalcDefZero control rather than a new object, so they
            ' share one instance. Codes outside the five listed return Nothing.
            Case "WSPrice"
                Select Case v_sDerType
                    Case "CF" : Return CalcCFWSPrice
                    Case "OP" : Return CalcOPWSPrice
                    Case "FA" : Return CalcDefZero
                    Case "LN" : Return CalcDefZero
                    Case "RS" : Return CalcDefZero
                End Select
            ' Follows the same pattern as WSPrice: only CF and OP have profit editors, and the
            ' rest share CalcDefZero.
            Case "WSProfit"
                Select Case v_sDerType
                    Case "CF" : Return CalcCalcProfit
                    Case "OP" : Return CalcOPCalcProfit
                    Case "FA" : Return CalcDefZero
                    Case "LN" : Return CalcDefZero
                    Case "RS" : Return CalcDefZero
                End Select
            ' Only OP has an underlying asset. Every other code gets a new MyObj with an empty
            ' EditValue.
            Case "UnderLyingAsset"
                Select Case v_sDerType
                    Case "OP" : Return cmbOPUnderlyingAsset
                    Case Else : Return New MyObj With {.EditValue = ""}
                End Select
            ' Cap, floor and strike exist only for OP. Any other code, including unknown ones,
            ' gets the shared CalcDefZero control.
            Case "CapValue"
                Select Case v_sDerType
                    Case "OP" : Return CalcOPCapValue
                    Case Else : Return CalcDefZero
                End Select
            Case "FloorValue"
                Select Case v_sDerType
                    Case "OP" : Return CalcOPFloorValue
                    Case Else : Return CalcDefZero
                End Select
            Case "StrikePrice"
                Select Case v_sDerType
                    Case "OP" : Return CalcOPStrikePrice
                    Case Else : Return CalcDefZero
                End Select
            ' Non-OP codes get a new MyObj with EditValue "E".
            Case "DType"
                Select Case v_sDerType
                    Case "OP" : Return RadioOPDType
                    Case Else : Return New MyObj With {.EditValue = "E"}
                End Select
            ' Non-OP codes get a new MyObj with EditValue "N/A".
            Case "DigitalBarrier"
                Select Case v_sDerType
                    Case "OP" : Return CmbOPDigitalBarrier
                    Case Else : Return New MyObj With {.EditValue = "N/A"}
                End Select
            ' Non-OP codes get a new MyObj with EditValue "Call".
            Case "CallPut"
                Select Case v_sDerType
                    Case "OP" : Return RadioOPCallPut
                    Case Else : Return New MyObj With {.EditValue = "Call"}
                End Select
        End Select
        ' This line is reached when the field name is unknown, when the field is "PutCall", or
        ' when a type is unmatched under a field without Case Else.
        Return Nothing
    End Function

End Class
