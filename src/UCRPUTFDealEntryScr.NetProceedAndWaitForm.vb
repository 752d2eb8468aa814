' Computes the net proceed and the actual upfront and commission rates from amount fields shared
' across the class, and switches the edit panel between update, reversal and cooling-off modes. It
' also resizes the layout when the tab changes and shows or hides a processing wait form.
' CalcOthers uses amounts such as dGrossProceed and dUpFrontAmount that must be filled before it
' runs. Every handler passes exceptions to ExceptionPolicy under "PresentationPolicy" and rethrows
' only when it returns True. SetWaitFormText changes the text of the form opened by
' ShowWaitForm(True).
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Math
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSplashScreen

Partial Public Class UCRPUTFDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Routine to calculate Net Proceed for UTF"

    ''' <summary>
    ''' Routine to calculate Net Proceed for UTF
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CalcOthers()
        Try
            ' Runs first so that iUpfrCalMethod is current when the rate branch below reads it.
            GetUpFrCalMethod()

            calcBaseCommAmt.Value = dCommAmount
            calcCpgCommAmt.Value = dCpgCommAmt
            calcUpfChargeAmt.Value = dUpFrontAmount
            calcCpgUpfrontAmt.Value = dCpgUpFrontAmt

            If cmbTrnCode.SelectedIndex = 0 Then
                ' Index 0 of the transaction code subtracts every charge from the gross amount,
                ' and any other index adds them. For example, a gross of 10,000 with an upfront
                ' charge of 300 and no other charges gives 9,700 at index 0 and 10,300 otherwise.
                calcNetProceed.Value = dGrossProceed - dUpFrontAmount - dCpgUpFrontAmt - dUpfrontRebate - dBankCharges - dUpfrontGST
            Else
                calcNetProceed.Value = dGrossProceed + dUpFrontAmount + dCpgUpFrontAmt + dUpfrontRebate + dBankCharges + dUpfrontGST
            End If

            ' The upfront total leaves out bank charges and GST, but the commission total includes
            ' the dCommAdj adjustment.
            calcTotUpfCharge.Value = dUpFrontAmount + dCpgUpFrontAmt + dUpfrontRebate
            calcTotCommAmt.Value = dCommAmount + dCpgCommAmt + dCommAdj

            ' Method 0 takes the upfront charge as a share of gross: 300 / 10,000 = 0.03, shown as
            ' "3.00%". Any other method charges on the net amount: 10,000 / 9,700 − 1 = 0.030927…,
            ' rounded to four places as 0.0309 and shown as "3.09%". A zero divisor gives 0.00%.
            ' Only method 0 takes the absolute value.
            If iUpfrCalMethod = 0 Then
                txtActualUpfRate.Text = Format(IIf(dGrossProceed = 0, 0, Abs(Math.Round((dUpFrontAmount + dCpgUpFrontAmt + dUpfrontRebate) / dGrossProceed, 4, MidpointRounding.AwayFromZero))), "0.00%")
            Else
                txtActualUpfRate.Text = Format(IIf(dGrossProceed - (dUpFrontAmount + dCpgUpFrontAmt + dUpfrontRebate) = 0, 0, Math.Round(dGrossProceed / (dGrossProceed - (dUpFrontAmount + dCpgUpFrontAmt + dUpfrontRebate)) - 1, 4, MidpointRounding.AwayFromZero)), "0.00%")
            End If

            ' The four-place rounding before the "0.00%" format keeps two decimals of percent.
            txtActualCommRate.Text = Format(IIf(dGrossProceed = 0, 0, Abs(Math.Round((dCommAmount + dCpgCommAmt + dCommAdj) / dGrossProceed, 4, MidpointRounding.AwayFromZero))), "0.00%")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

    Private Sub cmbCampaignCode_LostFocus(sender As Object, e As EventArgs) Handles cmbCampaignCode.LostFocus
        Try
            ' Recalculates the charges each time the campaign code loses focus.
            CalcCharges(False)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ceActionType_EditValueChanged(sender As Object, e As EventArgs) Handles ceActionType.EditValueChanged
        ' Index 1 is reversal. Index 2 is cooling off: it shows the cancel price column at
        ' position 11 and locks the transaction code. Index 0, and any other index including −1
        ' when nothing is selected, gives the update layout. Every case clears the return-upfront
        ' checkbox, and only cooling off shows it.
        Select Case ceActionType.SelectedIndex
            Case 0
                lblEAccDate.Text = "Accounting Date:"
                gccEffectiveCancelPrice.Visible = False
                gccOrderUnits.Caption = "Unit"
                btnESave.Text = "Update"
                cmbETrnCode.Enabled = True
                ceReturnUpFrChar.CheckState = CheckState.Unchecked
                ceReturnUpFrChar.Visible = False
            Case 1
                lblEAccDate.Text = "Reversal Date:"
                gccEffectiveCancelPrice.Visible = False
                gccOrderUnits.Caption = "Unit"
                btnESave.Text = "Reverse"
                cmbETrnCode.Enabled = True
                ceReturnUpFrChar.CheckState = CheckState.Unchecked
                ceReturnUpFrChar.Visible = False
            Case 2
                lblEAccDate.Text = "Cancellation Date:"
                gccEffectiveCancelPrice.Visible = True
                gccEffectiveCancelPrice.VisibleIndex = 11
                gccOrderUnits.Caption = "Cancel Unit"
                btnESave.Text = "Cooling Off"
                cmbETrnCode.Enabled = False
                ceReturnUpFrChar.CheckState = CheckState.Unchecked
                ceReturnUpFrChar.Visible = True
            Case Else
                lblEAccDate.Text = "Accounting Date:"
                gccEffectiveCancelPrice.Visible = False
                gccOrderUnits.Caption = "Unit"
                btnESave.Text = "Update"
                cmbETrnCode.Enabled = True
                ceReturnUpFrChar.CheckState = CheckState.Unchecked
                ceReturnUpFrChar.Visible = False
        End Select
        ' Reloads the order list so it matches the newly chosen mode.
        LoadOrder()
    End Sub

    ''' <summary>
    ''' Routine to change splitter position
    ''' </summary>
    ''' <param name="sender">sender object</param>
    ''' <param name="e">event args</param>
    ''' <remarks></remarks>
    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        ' The first tab widens the splitter to 710 and clears and disables the order list. Other
        ' tabs narrow it to 400 and initialise the enquiry before enabling the grid.
        If XtraTabControl1.SelectedTabPageIndex = 0 Then
            SplitContainerControl1.SplitterPosition = 710
            gcOrderList.DataSource = Nothing
            gcOrderList.Enabled = False
        Else
            SplitContainerControl1.SplitterPosition = 400
            InitialiseEnquiry()
            gcOrderList.Enabled = True
        End If
    End Sub

#Region "WaitForm"

    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption = True Then
                ' show wait form
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                ' Hide the wait form.
                SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Routine to change the wait form text
    ''' </summary>
    ''' <param name="v_sCaption">caption text</param>
    ''' <param name="v_sDesc">description text</param>
    ''' <remarks></remarks>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            ' Set the second caption line.
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' The description always ends with " Please wait...". With the default empty
            ' description, only that text with a leading space is shown.
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
