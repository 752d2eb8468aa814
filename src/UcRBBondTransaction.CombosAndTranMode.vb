' Loads lookup combos on demand and switches the bond transaction form between buy, sell and edit
' modes. A combo's dropdown button or newly typed text both lead to LoadCmbCtrl, which picks a
' lookup source and filter from the control's Name; the bond list's source also depends on the
' selected transaction mode. Changing the mode calls Init2, swaps the purchase grid's main view,
' toggles the holding and upload controls and stores a one-letter code in sTrnMode. Capital value
' is recomputed from total face value and price, and the purchase grid validator rejects negative
' allocation units and repeated fund codes.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports FendarenServiceRef
Imports DevExpress.XtraCharts
Imports Newtonsoft.Json
Imports System.Resources
Imports FendarenControls

Partial Public Class UcRBBondTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The control is passed as Object, so Name and Properties are resolved at run time. v_skey is
    ''' forwarded as the lookup search key. A control whose name matches no case loads nothing.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As Object, Optional ByVal v_skey As String = Nothing)
        Dim vCtrlProp As Object
        Dim sColName, sColumnHead, sColWidth As String
        vCtrlProp = v_ObjCtrl.Properties
        Dim v_Data As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        Try
            Select Case v_ObjCtrl.Name

                Case "cmbCounterParty"
                    ' Column names, headings and widths are pipe-separated lists whose entries
                    ' line up by position.
                    sColName = "qCPCode|CPName"
                    sColumnHead = "Counter Party Code|Counter Party Name"
                    sColWidth = "100|250"
                    ' Only counterparties that are active and whose type is 2, 3 or 4 are offered.
                    v_Data = FendarenServices.UtilityService.GetLookUpData(sColName, "aaAAACounterPartySdf", v_skey, "Inactive =0 And qCPType in (2,3,4)", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, v_Data, sColName, sColumnHead, sColWidth, 0, 0)


                Case "cmbBndStock"
                    ' Index 1 lists bonds from the holding source with no Inactive filter. Any
                    ' other index lists active bonds from the security master. Both drop bonds
                    ' that mature before the back-office business date.
                    If CmbBndTranMode.SelectedIndex = 1 Then
                        QuickCMBLoad("BNDSECURITYPDF_HOLDING", v_ObjCtrl, v_skey,
                     "qProductType = 'BND' and MaturityDate >='" & DbDate(FendarenServices.UtilityService.GetBoBizDate(0, 0)) & "'", Nothing, Nothing, Nothing, 0, 0)
                    Else
                        QuickCMBLoad("BNDSECURITYPDF", v_ObjCtrl, v_skey,
                        "qProductType = 'BND' and Inactive =0 and MaturityDate >='" & DbDate(FendarenServices.UtilityService.GetBoBizDate(0, 0)) & "'", Nothing, Nothing, Nothing, 0, 0)
                    End If

                Case "cmbInvType"
                    QuickCMBLoad("INVESTMENTTYPE", v_ObjCtrl, v_skey, "", Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it. Otherwise it is
            ' swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
            'throw exception to the UI
        End Try
    End Sub

    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            ' Only the Down button reloads the list, with no search key, so each opening fetches
            ' fresh data.
            If e.Button.Kind = ButtonPredefines.Down Then
                LoadCmbCtrl(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
                'throw exception to the UI
            End If
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            ' The list is filtered by the text the user typed. Empty text does nothing.
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
                'throw exception to the UI
            End If
        End Try
    End Sub

    Private Sub CmbBndTranMode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbBndTranMode.EditValueChanged
        Try

            Init2()
            ' Modes are matched on the upper-cased display text. With any other text, the views
            ' and sTrnMode stay as they were, but Init2 still runs and printing is still disabled.
            Select Case DirectCast(CmbBndTranMode, TextEdit).Text.ToUpper
                Case "BUY"
                    picBuySell.Image = My.Resources.Fendaren_Char_Buy

                    btnListHolding.Enabled = False
                    gccHolding.Visible = False
                    btnUploadedTrn.Enabled = False
                    gcBondPurchase.DataSource = Nothing
                    gcBondPurchase.MainView = gcBondPurchaseView
                    ' Buy unbinds the grid and then adds a new row, giving the user a blank entry
                    ' line.
                    gcBondPurchaseView.AddNewRow()
                    lbltext.Visible = True
                    sTrnMode = "B"
                Case "SELL"
                    picBuySell.Image = My.Resources.Fendaren_Char_Sell

                    btnListHolding.Enabled = True
                    btnUploadedTrn.Enabled = False
                    gccHolding.Visible = True
                    BtnProRateFill.Visible = True
                    BtnProRateFill.Enabled = True
                    gcBondPurchase.MainView = gcBondSellView

                    lbltext.Visible = False
                    sTrnMode = "S"
                    gcBondPurchase.DataSource = Nothing

                Case "EDIT"
                    picBuySell.Image = My.Resources.Fendaren_Char_Edit
                    gcBondPurchase.MainView = gcBondEditView
                    btnListHolding.Enabled = False
                    btnUploadedTrn.Enabled = True
                    lbltext.Visible = False
                    sTrnMode = "E"
                    ' The three client-facing columns in edit mode are shown only when bWSFlag is
                    ' set.
                    gcEditWSProfit.Visible = bWSFlag
                    gcEditPricetoClient.Visible = bWSFlag
                    gcEditYieldtoClient.Visible = bWSFlag
                    gcBondPurchase.DataSource = Nothing

            End Select
            ' Printing is turned off after every mode change.
            btnPrint.Enabled = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub calcTtlFaceValue_ValueChanged(sender As Object, e As EventArgs) Handles calcTtlFaceValue.ValueChanged
        ' Price is quoted per 100 of face value. For example, a face value of 1,000,000 at a price
        ' of 98.5 gives 1,000,000 × 98.5 / 100 = 985,000.
        txtCapitalValue.EditValue = calcTtlFaceValue.Value * CalcPrice.Value / CDec(100)
    End Sub

    Private Sub CalcPrice_ValueChanged(sender As Object, e As EventArgs) Handles CalcPrice.ValueChanged

        ' With no bond selected, the price is neither checked against limits nor used to recompute
        ' capital value.
        If cmbBndStock.EditValue = "" Then

        Else

            ' A price that fails the limit check is shown in orange-red with a warning. A passing
            ' price restores the normal colour and clears the warning.
            If PriceLimitCheck() = False Then
                CalcPrice.BackColor = Color.OrangeRed
                LabelControl1.Text = MYLanguage.Str_PriceLimitBreach
                LabelControl1.ForeColor = Color.Red
            Else
                CalcPrice.BackColor = Color.LightGoldenrodYellow
                LabelControl1.Text = ""
            End If

            txtCapitalValue.EditValue = calcTtlFaceValue.Value * CalcPrice.Value / CDec(100)

            ' ForceCalc runs only after capital value has been updated with the new price.
            ForceCalc()

        End If
    End Sub

    Private Sub gcBondPurchaseView_ValidatingEditor(ByVal sender As Object, ByVal e As BaseContainerValidateEditorEventArgs) Handles gcBondPurchaseView.ValidatingEditor

        Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        Dim vbQty As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("UnitFaceValue")
        Dim vAllocateUnit As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("AllocateUnit")
        Dim vFCode As DevExpress.XtraGrid.Columns.GridColumn = view.Columns("qFundCode")

        ' The cast works only while the grid is bound to a DataTable.
        Dim dt As DataTable = gcBondPurchase.DataSource

        Try

            ' Allocation units are checked only when that column is being edited, and negative
            ' values are rejected.
            If view.FocusedColumn Is vAllocateUnit Then
                ' validate quantity, must be non-negative
                If e.Value < 0 Then
                    e.Valid = False
                    view.SetColumnError(vAllocateUnit, "Purchase Units cannot be less than zero")
                Else
                    view.ClearColumnErrors()
                End If
            End If

            ' a fund may appear only once
            If calcTtlFaceValue.Value > 0 Then

                If view.FocusedColumn Is vFCode Then
                    For i = 0 To dt.Rows.Count - 1
                        If e.Value = dt(i)("qFundCode") Then
                            e.Valid = False
                            view.SetColumnError(vFCode, "Duplicate fund detected")
                            Exit For
                        Else
                            view.ClearColumnErrors()
                        End If
                    Next
                End If


            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
                'throw exception to the UI
            End If
        End Try

    End Sub

End Class
