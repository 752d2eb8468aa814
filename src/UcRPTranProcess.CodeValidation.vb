' Checks codes from an external manager's transaction data against local reference data and
' returns the matched local value, or "N/A" when nothing matches. Fund and counterparty codes are
' looked up through Fendaren service calls, transaction codes are checked against a fixed list per
' product type, and security codes are looked up by a route chosen by product type. Each Validate
' function passes exceptions to the "PresentationPolicy" exception policy, rethrows when the
' policy asks for it, and otherwise returns "N/A". A combo-box handler turns the selected UT flag
' into the value kept in sUTFlag.
Imports Resources_Traditional.FendarenLanguageResource

Partial Public Class UcRPTranProcess
    Inherits DevExpress.XtraEditors.XtraUserControl


    '20180410
    Private Function ValidateFundCode(ByVal v_sExtMgrFundCode As String) As String
        Try

            Dim lresult As FendarenServiceRef.RS_MatchingEngine.DsProGenFo.FoCTMMapFundPdfDataTable
            lresult = New FendarenServiceRef.RS_MatchingEngine.DsProGenFo.FoCTMMapFundPdfDataTable

            ' The lookup is keyed by the fixed source type "EFM" and the external fund code; when
            ' several rows match, only the first row's qLocalCode is used.
            lresult = FendarenServiceRef.FendarenServices.MatchingEngineService.GetFoCTMMapFundPdfBySourceType_ExtCode("EFM", v_sExtMgrFundCode)

            If lresult.Rows.Count > 0 Then
                Return lresult(0).qLocalCode
            Else
                Return "N/A"
            End If

        Catch ex As Exception
            ' When the policy returns True, the bare Throw rethrows the same exception with its
            ' stack trace; otherwise the failure is reported as "N/A", like a missing match.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
            Return "N/A"
        End Try
    End Function

    '20180413
    Private Function ValidateTranCode(ByVal v_sProductType As String, ByVal v_sTranCode As String) As String
        Try

            ' A code counts as valid only if it is in the list for its product type, for example
            ' ("EQT", "SP") gives "SP" but ("EQT", "BP") gives "N/A", and any other product type
            ' always gives "N/A".
            If v_sProductType = "BND" Then
                If v_sTranCode = "BP" Or v_sTranCode = "BS" Or v_sTranCode = "TP" Or v_sTranCode = "TS" Then
                    Return v_sTranCode
                Else
                    Return "N/A"
                End If
            ElseIf v_sProductType = "EQT" Then
                If v_sTranCode = "SP" Or v_sTranCode = "SS" Then
                    Return v_sTranCode
                Else
                    Return "N/A"
                End If

            ElseIf v_sProductType = "CSH" Then
                If v_sTranCode = "RP" Or v_sTranCode = "FP" Then
                    Return v_sTranCode
                Else
                    Return "N/A"
                End If
            Else
                Return "N/A"
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
            Return "N/A"
        End Try
    End Function

    '20180417
    Private Function ValidateCPCode(ByVal v_sCPCode As String) As String
        Try
            Dim lresult As FendarenServiceRef.RS_SDFGeneral.dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable
            ' The counterparty is matched on its external manager code, and the first row's
            ' qCPCode is returned.
            lresult = FendarenServiceRef.FendarenServices.SDFGeneralService.GetaaAAAMngExtMapCashCPPdfByExtMgrCPCode(v_sCPCode)

            If lresult.Rows.Count > 0 Then
                Return lresult(0).qCPCode
            Else
                Return "N/A"
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
            Return "N/A"
        End Try
    End Function

    '20180417
    Private Function ValidateStockCode(ByVal v_sProductType As String, ByVal v_sCode As String) As String
        Try

            If v_sProductType = "BND" Then
                Dim lresult As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
                lresult = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityByStockCode(v_sCode)
                If lresult.Rows.Count > 0 Then
                    Return lresult(0).qStockCode
                Else
                    Return "N/A"
                End If
            ElseIf v_sProductType = "CSH" Then
                ' Cash uses the same counterparty mapping lookup as ValidateCPCode, but it returns
                ' the qStockCode column instead of qCPCode.
                Dim lresult As FendarenServiceRef.RS_SDFGeneral.dsSDFGeneral.aaAAAMngExtMapCashCPPdfDataTable
                lresult = FendarenServiceRef.FendarenServices.SDFGeneralService.GetaaAAAMngExtMapCashCPPdfByExtMgrCPCode(v_sCode)
                If lresult.Rows.Count > 0 Then
                    Return lresult(0).qStockCode
                Else
                    Return "N/A"
                End If
            ElseIf v_sProductType = "EQT" Then
                ' Only the text before the first colon is looked up, so "0005:XX" becomes "0005";
                ' a code with no colon is used whole, and a Nothing code throws, which goes to the
                ' exception policy.
                Dim test As String() = v_sCode.Split(":"c)

                Dim lresult As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
                lresult = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityByStockCode(test(0))

                If lresult.Rows.Count > 0 Then
                    Return lresult(0).qStockCode
                Else
                    Return "N/A"
                End If
            Else
                Return "N/A"
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
            Return "N/A"
        End Try
    End Function

    Private Sub cmbUTFlag_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbUTFlag.SelectedIndexChanged
        Try
            ' Index 1 gives "0" and index 2 gives "1"; index 0, no selection (-1) and any other
            ' index give "%%".
            Select Case cmbUTFlag.SelectedIndex
                Case 1
                    sUTFlag = "0"
                Case 2
                    sUTFlag = "1"
                Case Else
                    sUTFlag = "%%"
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
