' Lets the user close an existing currency forward holding or reverse a booked one, and keeps
' dependent fields in step. Picking a holding opens a modal dialog and copies the first selected
' row into the form: identity fields are locked, the mode is forced to close, and the bank rate is
' left for entry. An empty or cancelled pick resets the form instead. Reversal sends the group ID,
' two dates and a '*'-joined key to the portfolio service. While the form is being filled, bLoad
' is True, which stops the deliver-with-FX handler from overwriting the client rate.
Imports DevExpress.XtraEditors
Imports FendarenCommonLib
Imports FendarenServiceRef
Partial Public Class UcRPCurrencyForwardBO
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub btnListHolding_Click(sender As Object, e As EventArgs) Handles btnListHolding.Click
        Try
            Dim StockCode As String = ""
            Dim ClientRegion As String = ""
            Dim ClientType As String = ""

            Dim objListHold As New FormCurrencyFwdHolding
            DTGrid = New DataTable

            Cursor = Cursors.WaitCursor

            objListHold.Initialize(False)
            objListHold.ShowDialog()

            ' The selection is read after ShowDialog returns but before Dispose, while the dialog
            ' object is still usable.
            DTGrid = objListHold.ReturnSelectedTran()
            objListHold.Dispose()

            ' A cancelled pick (Nothing) and an empty pick are handled the same way. The form is
            ' reset into close mode with the transaction type locked, and the wait cursor is
            ' restored before exiting.
            If DTGrid Is Nothing Then
                Cursor = Cursors.Default
                Init()
                rgOpenClose.SelectedIndex = 1
                cmbTrnType.SelectedIndex = 0
                cmbTrnType.Enabled = False
                Exit Sub
            ElseIf DTGrid.Rows.Count = 0 Then
                Cursor = Cursors.Default
                Init()
                rgOpenClose.SelectedIndex = 1
                cmbTrnType.SelectedIndex = 0
                cmbTrnType.Enabled = False
                Exit Sub
            End If

            Init()
            bLoad = True
            rgOpenClose.SelectedIndex = 1
            ' Only the first returned row is used, even if the dialog returns several.
            cmbFundCode.SetMyValue(DTGrid(0)("qFundCode").ToString)
            dtpTradeDate.DateTime = CDate(DTGrid(0)("MaturityDate"))
            dtpAccDate.DateTime = dtBoBizDate
            ' The accounting date cannot be earlier than the holding's purchase date.
            dtpAccDate.Properties.MinValue = CDate(DTGrid(0)("PurchaseDate"))
            dtpSpotDate.DateTime = dtBoBizDate
            dtpMaturityDate.DateTime = CDate(DTGrid(0)("MaturityDate"))
            ' This must follow the maturity date: setting maturity fires its change handler, which
            ' recomputes the fixing date, and this line then replaces that value with the stored
            ' NCD.
            dtpFixDate.DateTime = CDate(DTGrid(0)("NCD"))
            StockCode = DTGrid(0)("qStockCode").ToString
            dtPurchaseDate = CDate(DTGrid(0)("PurchaseDate"))

            ' The combo is loaded before its text is set so the value can match a list entry.
            ' Segments 2, 3 and 4 of the '*'-separated stock code give the two currencies and the
            ' counterparty, the same positions btnReverse_Click rebuilds.
            LoadCMB(cmbFI, Nothing)
            cmbFI.Text = GetParam(StockCode, "*", 4)
            txtCurr1.Text = GetParam(StockCode, "*", 2)
            txtCurr2.Text = GetParam(StockCode, "*", 3)
            txtCshCP.Text = GetParam(StockCode, "*", 4)

            ' The master ID fills both the group and master fields; reversal later sends the group
            ' ID.
            txtGroupID.Text = DTGrid(0)("qMasterID").ToString
            txtMasterID.Text = DTGrid(0)("qMasterID").ToString
            txtParcelID.Text = DTGrid(0)("ParcelID").ToString
            txtMasterBuyID.Text = ""
            txtHedgeTagKey.Text = CStr(DTGrid(0)("vaHedgeTagKey"))
            txtRefNo.Text = CStr(DTGrid(0)("ContractNote"))

            txtOpenRefNo.Text = CStr(DTGrid(0)("ContractNote"))
            txtValCode.Text = CStr(DTGrid(0)("ValCode"))

            cmbCurrPair.SetMyValue(FendarenServices.UtilityService.GetDesc("qCurrencyPair", "aaDerSecurityPdf", "qStockCode", StockCode, ""))

            cmbHedgeCurr.Text = GetParam(StockCode, "*", 2).ToString
            cmbSettledCurr.Text = GetParam(StockCode, "*", 3).ToString

            CalcFaceValue.Value = CDec(DTGrid(0)("UnitFaceValue"))

            ' In both branches the reference price comes from fRefPrice, is locked, and is also
            ' kept in CalcOriRefPrice so that clearing the override can restore it. Only when
            ' bWSFlag is set is the WS price loaded from the row; otherwise it keeps what Init
            ' left and is shaded.
            If bWSFlag = True Then
                CalcListWSPrice.Value = CDec(DTGrid(0)("WSPrice"))
                CalcListWSPrice.Properties.ReadOnly = True
                CalcListWSPrice.BackColor = Color.White

                CalcOriRefPrice.Value = CDec(DTGrid(0)("fRefPrice"))
                CalcListRefPrice.Value = CDec(DTGrid(0)("fRefPrice"))
                CalcListRefPrice.Properties.ReadOnly = True
                CalcListRefPrice.BackColor = Color.White
            Else
                CalcListWSPrice.Properties.ReadOnly = True
                CalcListWSPrice.BackColor = Color.LightGoldenrodYellow

                CalcOriRefPrice.Value = CDec(DTGrid(0)("fRefPrice"))
                CalcListRefPrice.Value = CDec(DTGrid(0)("fRefPrice"))
                CalcListRefPrice.Properties.ReadOnly = True
                CalcListRefPrice.BackColor = Color.White
            End If

            ' The two empty locals are passed in, and their values afterwards are what the region
            ' and type boxes show.
            SetClientInfo(CStr(DTGrid(0)("qFundCode")), ClientRegion, ClientType)

            txtClientRegion.Text = ClientRegion
            txtClientType.Text = ClientType

            Cursor = Cursors.Default

            EnableCtrl(objClose, True)

            ' These fields describe the holding being closed, so they are locked after loading.
            cmbFI.Enabled = False
            cmbCurrPair.Enabled = False
            cmbHedgeCurr.Enabled = False
            txtHedgeTagKey.Enabled = False
            txtValCode.Enabled = False
            chkValCode.Enabled = False

            chkDeliverFX.Enabled = True ' Enable Cashflow deliver with FX - can check
            chkDeliverFX.Checked = False

            txtOpenRefNo.Visible = True
            lblOpenRefNo.Visible = True
            CalcExRateBnk.Focus()
            ' Disabled so the user cannot switch back to open mode after a holding is loaded.
            rgOpenClose.Enabled = False

            btnSave.Enabled = True

            bLoad = False

        Catch ex As Exception
            ' The policy decides whether the exception is rethrown or absorbed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnReverse_Click(sender As Object, e As EventArgs) Handles btnReverse.Click
        Try
            Dim BatchNo As String = txtMasterID.Text
            Dim KeyStr As String

            ' Four fields are joined with '*', so "X", "Y", "Z" and "W" give "X*Y*Z*W".
            KeyStr = txtCurr.Text & "*" & txtCurr1.EditValue & "*" & txtCurr2.EditValue & "*" & txtCshCP.EditValue

            ' Nothing happens unless a holding is loaded and the user confirms. The form is reset
            ' only when the service reports success; a False result shows no message.
            If txtMasterID.Text <> "" Then
                If MsgBox(MYLanguage.Str_AreYouSureToReverse, MsgBoxStyle.YesNo, MYLanguage.Str_RevConfirmation) = vbYes Then
                    If FendarenServices.RadarPortFolioService.ReverseFWDEvent(txtGroupID.Text, CDate(dtpRevAccDate.EditValue), CDate(dtpRevDate.EditValue), KeyStr) Then
                        MessageBox.Show(MYLanguage.Str_TransactionReversed, MYLanguage.Btn_ReverseS, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Init()
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub dtpMaturityDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpMaturityDate.EditValueChanged
        Try
            If dtpMaturityDate.EditValue IsNot Nothing AndAlso dtpTradeDate.EditValue IsNot Nothing Then

                ' The candidate fixing date is the service's weekday offset of -2 from maturity.
                Dim dtNCD As Date = FendarenServices.UtilityService.GetWeekDay(dtpMaturityDate.DateTime.Date, -2)

                ' If the candidate falls on or before the trade date, fixing is set to maturity.
                ' For example, a candidate equal to the trade date gives fixing on the maturity
                ' date.
                If dtNCD <= dtpTradeDate.EditValue Then
                    dtpFixDate.EditValue = dtpMaturityDate.EditValue
                Else
                    dtpFixDate.EditValue = dtNCD
                End If

                SetValCode()
            End If

        Catch ex As Exception
            ' This one database conversion message is shown as a date format mismatch and then
            ' absorbed; every other error goes to the policy.
            If ex.Message.Contains("Error converting data type date to datetime.") Then
                MessageBox.Show("Different date format between PC and Server.", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub chkValCode_CheckedChanged(sender As Object, e As EventArgs) Handles chkValCode.CheckedChanged
        Try
            SetValCode()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnChgValCode_Click(sender As Object, e As EventArgs) Handles btnChgValCode.Click
        Try
            ' The dialog is shown modally and nothing is read back from it.
            Dim objChg As New FormCurrencyFwdChgValCode
            objChg.ShowDialog()
            objChg.Dispose()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub chkOvrRefPrice_CheckedChanged(sender As Object, e As EventArgs) Handles chkOvrRefPrice.CheckedChanged
        Try
            ' Checking the box unlocks and shades the reference price. Unchecking it locks the
            ' price and restores the value kept in CalcOriRefPrice.
            If chkOvrRefPrice.Checked = True Then
                CalcListRefPrice.ReadOnly = False
                CalcListRefPrice.BackColor = Color.LightGoldenrodYellow
            Else
                CalcListRefPrice.ReadOnly = True
                CalcListRefPrice.BackColor = Color.White
                CalcListRefPrice.Value = CalcOriRefPrice.Value
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub chkDeliverFX_CheckedChanged(sender As Object, e As EventArgs) Handles chkDeliverFX.CheckedChanged
        Try
            ' Skipped while loading, so the Checked = False reset during the holding load leaves
            ' the client rate untouched. Otherwise checking copies the reference price into the
            ' client rate, and unchecking sets it to zero.
            If bLoad = False Then
                If chkDeliverFX.Checked = True Then
                    CalcExRateClient.EditValue = CalcListRefPrice.EditValue
                Else
                    CalcExRateClient.EditValue = 0
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
