' Partial class of a user control that loads matching-process transactions into a grid, filtered
' by account type, stock code, counter party and order ID, and saves the rows the user selects.
' The constructor wires both lookup combos to shared handlers that fill their lists on demand,
' collects the grid columns in a fixed order, then resets the form. LoadGrid replaces the shared
' DT table with a service result and binds it to the grid. BtnSave_Click copies the selected
' non-group rows out of the bound table, sends them with the header fields, then calls Initialise
' again. LoadGrid sets the calculation flags and Initialise clears them.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports System.Data
Imports System.Linq
Imports System.Windows.Forms
Imports Microsoft
Imports Microsoft.VisualBasic
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports System.Text.RegularExpressions

Partial Public Class UcUTFMatchingEdit
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.cmbStockCode.ButtonPressed, (AddressOf CmbControl_ButtonPressed)
        ' ProcessNewValue fires for typed text not in the list; its handler reloads the list
        ' filtered by that text.
        AddHandler Me.cmbStockCode.ProcessNewValue, (AddressOf CmbControl_ProcessNewValue)

        AddHandler Me.cmbCPCode.ButtonPressed, (AddressOf CmbControl_ButtonPressed)
        AddHandler Me.cmbCPCode.ProcessNewValue, (AddressOf CmbControl_ProcessNewValue)

        ' The order of this array sets each column's VisibleIndex in HandleGridAppearance,
        ' starting at 1.
        gridviews = New DevExpress.XtraGrid.Columns.GridColumn() {gvColUTFTrnID, gvColPRSOriUTFID, gvColTrnCode, _
                                                                  gvColFundCode, gvColFundName, gvColTradeDate, _
                                                                  gvColValueDate, gvColSettleDate, gvColSettleCurrency, gvColTranUnit, _
                                                                  gvColTranPrice, gvColProceed, gvColUpfrontCharge, _
                                                                  gvColCpgUpFrAmt, gvColServiceFee, gvColGSTAmount, gvColBankCharges, _
                                                                  gvColNetInvAmt
                                                                 }

        ' Initialise asks the service for the business date, so a failing service call makes
        ' construction throw.
        Call Initialise()

        ApplyUIText()

    End Sub

    ''' <summary>
    ''' Shared by LoadGrid and BtnSave_Click; service calls replace this instance instead of
    ''' refilling it.
    ''' </summary>
    Dim DT As New RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessEditDataTable
    Dim sBuyCode() As String = {"UP", "UI", "UJ", "UN"}
    ''' <summary>
    ''' LoadGrid sets bSumCalc only for the CASH account type and bGridCalc after each bind;
    ''' Initialise clears both and sets bGridCalcCheck back to True.
    ''' </summary>
    Dim bSumCalc As Boolean = False
    Dim bGridCalc As Boolean = False
    Dim bGridCalcCheck As Boolean = True
    Dim errorIDs As New List(Of Object)()

    ''' <summary>
    ''' Returns the form to its start state: both dates become the business date, criteria and
    ''' totals are cleared, the totals group is hidden and the grid is unbound. It runs from the
    ''' constructor and after each successful save.
    ''' </summary>
    Private Sub Initialise()
        Dim bizDate As Date
        bSumCalc = False
        bGridCalc = False
        bGridCalcCheck = True
        chkDisableGridCalc.Checked = False
        iEPFFlag = 0
        iPRSFlag = 0

        bizDate = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        dtpValueDate.EditValue = bizDate
        dtpSettleDate.EditValue = bizDate
        cmbStockCode.SetMyValue("")
        txtStockName.Text = ""
        cmbCPCode.SetMyValue("")
        txtOrderID.Text = ""
        cmbAccountType.SelectedIndex = 0
        CmbTranMode.SelectedIndex = 0
        txtSettleGroup.Text = ""

        chkOvrGridPrice.Checked = False
        calcFinalPrice.Value = 0

        calcSumUnits.Value = 0
        calcSumGrossProceed.Value = 0
        calcSumUpfrontCharge.Value = 0
        calcSumUpfrontRebate.Value = 0
        calcSumCpgUpFrAmt.Value = 0
        calcSumBankCharges.Value = 0
        calcSumServiceFee.Value = 0
        calcSumNetInvAmt.Value = 0
        calcSumGSTAmount.Value = 0

        grpTotal.Enabled = False
        grpTotal.Visible = False

        ' Clearing and unbinding means a later save finds no rows from the previous search.
        DT.Clear()
        Grid_Data.DataSource = Nothing

        errorIDs.Clear()
        GridView.RefreshData()

    End Sub

    Private Sub ApplyUIText()
        With MainMdl.MYLanguage
            lblValueDate.Text = .Lbl_ValueDate
            LblStockCode.Text = "UTF Stock Code:"
            LblStockName.Text = "UTF Stock Name:"
            lblPrice.Text = "Price:"
            lblSettleGroup.Text = "Settle Group:"
            lblCPCode.Text = "Counter Party:"
            LblOrderID.Text = "Order ID:"
            btnSearch.Text = .Btn_Search
            BtnSave.Text = .Btn_Save
        End With

    End Sub

    ''' <summary>
    ''' The service call is picked by account type: CASH uses counter party "%%" with flags 0,0, PRS
    ''' passes 0,1 and every other type passes 1,0. When validation fails no query is made, and
    ''' whatever DT already holds is bound below.
    ''' </summary>
    Private Sub LoadGrid()

        Try

            If cmbAccountType.EditValue.ToString.ToUpper = "CASH" Then
                If dvpCashAcc.Validate() Then
                    DT = FendarenServices.RadarUTFService.GetUTFMatchingDataEdit(sTrnCode, "01-JAN-3000", "%%", cmbStockCode.EditValue, 0, 0, txtOrderID.Text)
                    If DT.Rows.Count > 0 Then
                        ' The settle date comes from the first returned row, so the settle group
                        ' below uses the server's date, not the picker's earlier value.
                        dtpSettleDate.EditValue = DT(0).SettleDate
                    End If

                    ' The settle group is the stock code, "*" and the settle date as eight digits,
                    ' e.g. stock "ABC" gives "ABC*" followed by yyyyMMdd.
                    txtSettleGroup.Text = cmbStockCode.EditValue + "*" + dtpSettleDate.DateTime.ToString("yyyyMMdd")
                    grpTotal.Enabled = False
                Else
                    txtSettleGroup.Text = ""
                    grpTotal.Enabled = False
                End If
            Else
                If dvpNonCash.Validate() Then
                    If cmbAccountType.EditValue.ToString.ToUpper = "PRS" Then
                        DT = FendarenServices.RadarUTFService.GetUTFMatchingDataEdit(sTrnCode, "01-JAN-3000", cmbCPCode.EditValue, cmbStockCode.EditValue, 0, 1, txtOrderID.Text)
                    Else
                        DT = FendarenServices.RadarUTFService.GetUTFMatchingDataEdit(sTrnCode, "01-JAN-3000", cmbCPCode.EditValue, cmbStockCode.EditValue, 1, 0, txtOrderID.Text)
                    End If
                End If
            End If


            Grid_Data.DataSource = DT
            GridView.BestFitColumns()
            GridView.ExpandAllGroups()

            bGridCalc = True

            ' Unlike the check above, this compares EditValue without ToUpper, so only exactly
            ' "CASH" turns on summary calculation.
            If cmbAccountType.EditValue = "CASH" Then
                bSumCalc = True
            End If

        Catch ex As Exception
            ' A True result from the policy rethrows; otherwise the error is absorbed and the
            ' method simply returns.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Every listed column is first made visible and renumbered, then hidden or grouped by account
    ''' type, so switching types never leaves columns hidden from an earlier choice.
    ''' </summary>
    Private Sub HandleGridAppearance()
        Dim i As Integer

        i = 1
        gvColPRSOriUTFID.Visible = True
        gvColSettleDate.Visible = True
        gvColValueDate.Visible = True
        gvColTranPrice.Visible = True
        For Each grid As GridColumn In gridviews
            grid.Visible = True
            grid.VisibleIndex = i
            i = i + 1
        Next

        Select Case cmbAccountType.EditValue
            Case "CASH"
                gvColPRSOriUTFID.GroupIndex = -1
                gvColPRSOriUTFID.Visible = False
                gvColSettleDate.Visible = False
                gvColValueDate.Visible = False

            Case "PRS"
                ' GroupIndex 0 makes the original ID the top grouping level, which adds group rows
                ' that the save skips.
                gvColPRSOriUTFID.GroupIndex = 0

            Case Else
                gvColPRSOriUTFID.GroupIndex = -1
                gvColPRSOriUTFID.Visible = False
        End Select

        GridView.BestFitColumns()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        Try
            ' Commits pending row edits so DT's rows are Unchanged before their values are copied.
            DT.AcceptChanges()
            If Grid_Data.DataSource IsNot Nothing Then DT = CType(Grid_Data.DataSource, RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessEditDataTable)
            Dim dtSelected As New RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessEditDataTable
            Dim myRow As RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessEditRow
            Dim nSelected = GridView.GetSelectedRows

            If nSelected.Count = 0 Then
                MessageBox.Show("No Data Selected!", "Select Data", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            Else
                For i As Integer = 0 To nSelected.Length - 1
                    ' Group rows have no data row behind them, so only real row handles are
                    ' copied.
                    If Not GridView.IsGroupRow(nSelected(i)) Then
                        myRow = dtSelected.NewspUTFMatchingProcessEditRow
                        ' The row is located by the qUTFTrnID shown in the grid, and ItemArray
                        ' copies its values into the new table; an ID not found in DT throws and
                        ' lands in the Catch.
                        myRow.ItemArray = DT.FindByqUTFTrnID(GridView.GetRowCellValue(nSelected(i), gvColUTFTrnID)).ItemArray
                        dtSelected.Rows.Add(myRow)
                    End If
                Next

                ' When the rounding check fails, nothing is sent and the form keeps its state.
                If Not ValidateUnitRoundingBeforeSave(dtSelected) Then Exit Sub

                ' The account type goes to the service as one flag: True only for CASH.
                FendarenServices.RadarUTFService.SaveUTFMatchingTrnEdit(dtSelected, IIf(cmbAccountType.EditValue = "CASH", True, False), _
                                                                     dtpValueDate.EditValue, dtpSettleDate.EditValue, txtSettleGroup.Text)
                MessageBox.Show("Saved!", "Matching Process Edit Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call Initialise()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
                ' After an absorbed error the grid is reloaded so it shows the data as it now
                ' stands.
                Call LoadGrid()
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Which list is loaded depends on the control's upper-cased Name, so renaming a combo stops
    ''' its list from loading.
    ''' </summary>
    Private Sub LoadCmb(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            Dim S As String
            Dim T As New DataTable
            Dim DS As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            Dim drNew As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow

            S = UCase(v_ObjCmb.Name)

            Select Case S
                Case "CMBSTOCKCODE"
                    Call ModClientUtility.QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBCPCODE"
                    ' Counter parties are taken from position rows marked uploaded F or X that
                    ' carry an order ID, joined to their names.
                    DS = FendarenServices.UtilityService.GetLookUpData("A.qCPCode|B.CPName", "FoUTFPositionTrn A LEFT OUTER JOIN aaAAACounterPartySdf B ON A.qCPCode=B.qCPCode", v_sKey, "A.Uploaded IN ('F','X') AND A.qUTFOrderID <> ''", Nothing, Nothing)

                    ' VB treats an empty string as equal to Nothing, so the default key also adds
                    ' the "%%"/"ALL" row, whose code is the same wildcard the CASH search uses.
                    If v_sKey = Nothing Then
                        drNew = DS.NewGeneralLookUpRow
                        drNew.Item("qCPCode") = "%%"
                        drNew.Item("CPName") = "ALL"
                        DS.Rows.InsertAt(drNew, 0)
                    End If

                    ' Passing True keeps distinct code/name pairs, removing repeats produced by
                    ' the join when one party has many position rows.
                    T = DS.DefaultView.ToTable(True, New String() {"qCPCode", "CPName"})

                    ModClientUtility.SetCMB(v_ObjCmb, T, "qCPCode|CPName", MainMdl.MYLanguage.Str_CPCode + "|" + MainMdl.MYLanguage.Str_CPName, "100|250", 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Both combos share this late-bound handler: the Combo button reloads the list each time
    ''' before opening it, and Delete clears the value.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try

            If e.Button.Kind = ButtonPredefines.Combo Then
                LoadCmb(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Delete Then
                sender.SetMyValue("")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try

            ' Text is read late-bound from the sender and used as the key, so the list is narrowed
            ' to what was typed.
            If sender.Text IsNot Nothing Then
                LoadCmb(sender, CType(sender.text, String))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
