' Resets and validates a contra-trade entry screen. Initial clears the fund, stock and
' counterparty selectors, defaults the trade date, unbinds the sale, purchase and contra grids,
' re-enables the inputs and hides the contra group. Validation rejects any negative fee in the
' contra grid. ValidationContraFeeVsSumOriginal checks that fees split across contra rows add back
' up to the original transaction's fees. Exceptions go through the "PresentationPolicy" handler
' and are rethrown only when it returns True.
Imports FendarenServiceRef

Partial Public Class UcRPEQTContraTrade
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Member"

#End Region

#Region "Private Method"
    Private Sub Initial()
        Try

            Me.CmbFundCode.SetMyValue("")
            Me.CmbStockCode.SetMyValue("")
            Me.CmbCpCode.SetMyValue("")

            ' Trade date defaults to the back-office business date from the utility service.
            Me.DtpTradeDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)

            Me.GridTrnSale.DataSource = Nothing
            Me.GridTrnPurchase.DataSource = Nothing

            Me.CmbFundCode.Enabled = True
            Me.CmbStockCode.Enabled = True
            Me.CmbCpCode.Enabled = True
            Me.DtpTradeDate.Enabled = True
            Me.BtnSearch.Enabled = True
            Me.BtnSave.Enabled = True

            Me.GridTrnContra.DataSource = Nothing
            Me.GrpContraTrn.Visible = False

            ' Shared flag with the rest of the class; cleared so a fresh search starts without it
            ' set.
            bNoUnitLeft = False

            RemoveControlError()
        Catch ex As Exception
            ' When the policy returns False the exception is swallowed and the method ends
            ' normally.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Returns True for an empty grid; otherwise False as soon as one row has any of the seven fee
    ''' columns below zero.
    ''' </summary>
    Private Function Validation() As Boolean
        Dim bVal As Boolean
        Try
            bVal = True

            With GridViewContra
                For i As Integer = 0 To .RowCount - 1
                    If .GetRowCellValue(i, "BrokerageFee") < 0 OrElse _
                        .GetRowCellValue(i, "ClearingFee") < 0 OrElse _
                        .GetRowCellValue(i, "StampDuty") < 0 OrElse _
                        .GetRowCellValue(i, "VAT") < 0 OrElse _
                        .GetRowCellValue(i, "VATF") < 0 OrElse _
                        .GetRowCellValue(i, "SalesTax") < 0 OrElse _
                        .GetRowCellValue(i, "TransactionLevy") < 0 Then
                        bVal = False
                        Exit For
                    End If
                Next
            End With

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

        Return bVal
    End Function

    ''' <summary>
    ''' Compares per-event fee totals with the original transaction; rows of one original event must
    ''' sit next to each other in the grid for the totals to group correctly.
    ''' </summary>
    Private Function ValidationContraFeeVsSumOriginal() As Boolean
        Dim bVal As Boolean
        Try
            bVal = True
            Dim dtTran As New RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable
            Dim drTran As RS_Transaction.DsProGenBo.BoAAAPositionTrnRow
            Dim deBroker As Decimal = 0.0
            Dim deCreg As Decimal = 0.0
            Dim deStamp As Decimal = 0.0
            Dim deVat As Decimal = 0.0
            Dim deVatF As Decimal = 0.0
            Dim deSalesTax As Decimal = 0.0
            Dim deTransactionLevy As Decimal = 0.0

            With GridViewContra
                For i As Integer = 0 To .RowCount - 1
                    ' Each fee is rounded to two places, midpoint away from zero, before adding,
                    ' e.g. 1.005 and 2.345 give 1.01 + 2.35 = 3.36.
                    deBroker += Math.Round(.GetRowCellValue(i, "BrokerageFee"), 2, MidpointRounding.AwayFromZero)
                    deCreg += Math.Round(.GetRowCellValue(i, "ClearingFee"), 2, MidpointRounding.AwayFromZero)
                    deStamp += Math.Round(.GetRowCellValue(i, "StampDuty"), 2, MidpointRounding.AwayFromZero)
                    deVat += Math.Round(.GetRowCellValue(i, "VAT"), 2, MidpointRounding.AwayFromZero)
                    deVatF += Math.Round(.GetRowCellValue(i, "VATF"), 2, MidpointRounding.AwayFromZero)
                    deSalesTax += Math.Round(.GetRowCellValue(i, "SalesTax"), 2, MidpointRounding.AwayFromZero)
                    deTransactionLevy += Math.Round(.GetRowCellValue(i, "TransactionLevy"), 2, MidpointRounding.AwayFromZero)

                    ' A run ends when this row's OriEventID is set and differs from the next
                    ' row's; for IDs A, A, B the check fires at the second A with the sums of both
                    ' A rows.
                    If .GetRowCellValue(i, "OriEventID") <> Nothing And _
                        .GetRowCellValue(i, "OriEventID") <> .GetRowCellValue(i + 1, "OriEventID") Then

                        dtTran = FendarenServices.TransactionService.GetTranByEventID(CStr(.GetRowCellValue(i, "OriEventID")))
                        ' Only the first returned row is used as the original transaction.
                        drTran = dtTran(0)

                        ' Decimal comparison is exact, so a one-cent gap on any fee fails the
                        ' whole validation.
                        If deBroker <> drTran.BrokerageFee OrElse _
                            deCreg <> drTran.ClearingFee OrElse _
                            deStamp <> drTran.StampDuty OrElse _
                            deVat <> drTran.VAT OrElse _
                            deVatF <> drTran.VATF OrElse _
                            deSalesTax <> drTran.SalesTax OrElse _
                            deTransactionLevy <> drTran.TransactionLevy Then
                            bVal = False
                            Exit For
                        End If

                        ' Accumulators restart so the next event's run sums from zero.
                        deBroker = 0
                        deCreg = 0
                        deStamp = 0
                        deVat = 0
                        deVatF = 0
                        deSalesTax = 0
                        deTransactionLevy = 0
                    End If
                Next
            End With

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

        Return bVal
    End Function

    ''' <summary>
    ''' Clears the search validator's error marks from every control listed in objValidate.
    ''' </summary>
    Private Sub RemoveControlError()
        For Each oVal As Object In objValidate
            Me.DvpSearch.RemoveControlError(oVal)
        Next
    End Sub

#End Region

End Class
