' Handles reset, loading an existing transaction, reversal and date changes for the
' product-transaction control. btnTrnList_Click opens a transaction listing dialog, copies the
' chosen row into the single-row DTUPT table, and fills the editors from it. It also sets the
' shared class fields bNew, bCalc, sTrnCode and iSign. bCalc is false while the load runs and is
' set back to true at the end.
Imports FendarenControls
Imports FendarenServiceRef.RS_Transaction
Imports ObreRo.MainMdl
Partial Public Class UcRPUniversalProductTran
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Try
            ' The transaction type goes back to its first entry before Initialise runs.
            cmbTranType.SelectedIndex = 0
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnTrnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrnList.Click
        Try
            ' Both flags are cleared before loading; bCalc is restored below even when the dialog
            ' returns nothing.
            bNew = False
            bCalc = False
            Dim bVeto As Boolean = True
            Dim sVetoErr As String = ""
            Dim dr As DataRow
            Dim fList As New FormGENTrnListing

            fList.ShowDialog()
            ' The chosen row is read after the dialog closes but before it is disposed. Nothing
            ' means no selection, and the editors are left unchanged.
            dr = fList.GetGENTrn()
            fList.Dispose()

            If dr IsNot Nothing Then
                ' The grid is unbound while DTUPT is emptied and refilled, and rebound once the
                ' row and limits are set.
                gcUPT.DataSource = Nothing
                DTUPT.Rows.Clear()

                ' Listing columns map to grid columns under other names, for example
                ' SCGrossProceed to GrossProceed, OtherFee to Expenses and ExchgRateSF to
                ' ExchangeRate.
                Dim r As DataRow = DTUPT.NewRow()
                r("qEventTrxID") = dr("qEventTrxID")
                r("UnitFaceValue") = dr("UnitFaceValue")
                r("GrossProceed") = dr("SCGrossProceed")
                r("Expenses") = dr("OtherFee")
                r("NetProceed") = dr("SCNetProceed")
                r("qFundCode") = dr("qFundCode")
                r("ExchangeRate") = dr("ExchgRateSF")
                ' VetoChecking fills sVetoErr through its argument, and both the result and the
                ' message are stored on the row.
                bVeto = VetoChecking(dr("qFundCode"), dr("qStockCode"), sVetoErr)
                r("Veto") = bVeto
                r("VetoErr") = sVetoErr
                sTrnCode = dr("qTrnCode")

                ' The code "GO" gives a sign of +1, and any other transaction code gives -1.
                If sTrnCode = "GO" Then
                    iSign = 1
                Else
                    iSign = -1
                End If

                'Controls
                SetTrnMode(r("UnitFaceValue"))
                DTUPT.Rows.Add(r)

                dtpTradeDate.EditValue = dr("TradeDate")
                dtpAccDate.EditValue = dr("AccDate")
                dtpSettleDate.EditValue = dr("PayDate")
                dtpMaturityDate.EditValue = dr("MaturityDate")
                Call cmbStockCode.SetMyValue(dr("qStockCode"))

                ' "Parcel" selects the first entry; any other flag value selects the second.
                If dr("ParcelAveFlag") = "Parcel" Then
                    cmbParcelAve.SelectedIndex = 0
                Else
                    cmbParcelAve.SelectedIndex = 1
                End If

                Call cmbInvType.SetMyValue(dr("qInvType"))
                Call cmbValMethod.SetMyValue(dr("ValMethod"))
                mmRemarks.Text = dr("Remarks")
                Call cmbTradeCP.SetMyValue(dr("qCPCode"))
                txtPrice.Text = dr("TranPrice")
                txtYield.Text = dr("TranYTM")
                dtpLCD.EditValue = dr("LCD")
                dtpNCD.EditValue = dr("NCD")
                dtpFirstPmtDate.EditValue = dr("CapProcDate")
                ' Limits are assigned to the only row in DTUPT after it has been added, using the
                ' mode set by SetTrnMode.
                Call AssignLimit(DTUPT, DTUPT(0), sTrnMode, 0)

                gcUPT.DataSource = DTUPT
                Call ControlEnable(objEdit, True)
            End If

            gcUPT.Enabled = True
            bCalc = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnReverse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReverse.Click
        Try

            Dim fList As New FormGENTrnListing

            ' Reversal mode is set before the dialog opens, and nothing is read back from it
            ' afterwards.
            fList.SetRevFlag(True)
            fList.ShowDialog()
            fList.Dispose()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A change to either the settlement date or the accounting date recalculates the limits.
    ''' </summary>
    Private Sub dtp_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpSettleDate.EditValueChanged, dtpAccDate.EditValueChanged
        Try
            RefreshLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
