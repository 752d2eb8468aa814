' A user control for recalling or returning parcels of a chosen security. Picking a security from
' an on-demand lookup and leaving the field loads its parcels into a grid, where the user enters a
' quantity per row. Save checks that the row quantities add up to the typed unit total, then sends
' each row with a positive quantity to ExecuteSBLMaturity. Initial runs on load and after a
' successful save, clearing the inputs and disabling them until a security is validated again. The
' business date is read once and used for both default dates.
Imports FendarenCommonLib
Imports System.ServiceModel
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports FendarenControls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports FendarenCommonLib.RiskCommonLib

Public Class UcRSBLRecallTransaction

    ''' <summary>
    ''' The field initializer fetches the business date once, when the control is built, so a
    ''' control kept open keeps that date for every later reset.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    Sub New()

        InitializeComponent()
        ' Typing text the list doesn't hold triggers a reload filtered by that text.
        AddHandler CmbSecCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        ' The glyph button reloads the list without a filter.
        AddHandler CmbSecCode.ButtonPressed, AddressOf comboControl_ButtonPressed

        ApplyUIText()

    End Sub

    Private Sub ApplyUIText()

        Text = MYLanguage.Str_RecallReturnTransaction
        GrpStock.Text = MYLanguage.Str_RecallTransactionDetails
        LblRecallReturn.Text = MYLanguage.Str_RecallReturnTransaction
        LblSecCode.Text = MYLanguage.Lbl_SecCode
        LblRecallUnit.Text = MYLanguage.Lbl_RecallUnit
        BtnSave.Text = MYLanguage.Btn_Save
        LblRecallDate.Text = MYLanguage.Lbl_RecallDate
        LblSettleDate.Text = MYLanguage.Lbl_SettleDate
        GvColCPName.Caption = MYLanguage.Col_CLA
        GvColPurchaseDate.Caption = MYLanguage.Col_PurchaseDate
        GvColSettleDate.Caption = MYLanguage.Col_SettlementDate
        GvColMaturityDate.Caption = MYLanguage.Col_MaturityDate
        GvColFundCode.Caption = MYLanguage.Col_FundCode
        GvColParcelID.Caption = MYLanguage.Col_ParcelID
        GvColUnit.Caption = MYLanguage.Col_Unit
        GvColRecallQty.Caption = MYLanguage.Col_RecallQty

        CmbRecallReturn.SuperTip = GetSuperTips(MYLanguage.Stt_RecallReturn, MYLanguage.Stc_RecallReturn)
        CmbSecCode.SuperTip = GetSuperTips(MYLanguage.Stt_Security, MYLanguage.Stc_Security)
        TxtRecallUnit.SuperTip = GetSuperTips(MYLanguage.Stt_Units, MYLanguage.Stc_Units)
        DtRecallDate.SuperTip = GetSuperTips(MYLanguage.Stt_RecallDate, MYLanguage.Stc_RecallDate)
        DtSettleDate.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SettlementDate)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

    End Sub

    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only Glyph-kind buttons reload the list; other button kinds are left alone.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                ' The sender arrives as Object and is converted late-bound to the LookUpEdit
                ' parameter, and showpopup is also late-bound.
                Call LoadCmbCtrl(sender)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB an empty string equals Nothing, so clearing the box skips the reload.
            If sender.text <> Nothing Then
                Call LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Try
            ' The control is matched by its Name, so any control other than CmbSecCode does
            ' nothing here.
            Select Case v_ObjCtrl.Name
                Case "CmbSecCode"
                    ' The typed text is passed as the key when called from ProcessNewValue, and
                    ' Nothing when called from the button.
                    QuickCMBLoad("SBLAPPROVEDLIST", v_ObjCtrl, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtRecallUnit_EditValueChanged(sender As Object, e As EventArgs) Handles TxtRecallUnit.EditValueChanged
        Try
            If TxtRecallUnit.Text.Length > 0 Then
                ' Reformats the entry to two decimals with digit grouping, so "1500" becomes
                ' "1,500.00". Text that isn't a number throws and goes to the exception policy.
                TxtRecallUnit.Text = FormatNumber(TxtRecallUnit.Text, 2, False, , True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub UcRSBLRecallTransaction_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Initial()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbSecCode_Validated(sender As Object, e As EventArgs) Handles CmbSecCode.Validated
        Try
            ' The grid loads before the inputs are enabled, so the recall fields open only once
            ' parcel rows are there to fill.
            LoadGrid()
            TxtRecallUnit.Enabled = True
            DtRecallDate.Enabled = True
            DtSettleDate.Enabled = True
            GridTran.Enabled = True
            BtnSave.Enabled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If DvpSave.Validate Then
                ' The grouped text, such as "1,500.00", is converted implicitly to 1500.
                Dim dbRecallUnit As Double = TxtRecallUnit.Text
                Dim dbTotalQty As Double = 0
                Dim dtTable As New DataTable
                ' GridTran.DataSource is the table LoadGrid bound, so the edited RecallQty values
                ' are read straight from it.
                dtTable = GridTran.DataSource

                For Each row In dtTable.Rows
                    dbTotalQty += CDbl(row("RecallQty"))
                Next

                ' A unit total of 1500 passes with row quantities of 1000 and 500. A total of zero
                ' is rejected even when every row is also zero.
                If dbTotalQty <> dbRecallUnit Or dbRecallUnit = 0 Then
                    MessageBox.Show("Total Recall Quantity doesn't Match with the Grid", MYLanguage.Str_NotMatch, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    If MessageBox.Show(MYLanguage.Str_ConfirmToSave, MYLanguage.Stt_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        For chk As Integer = 0 To dtTable.Rows.Count - 1
                            ' The string is compared with 0 numerically, so rows left at zero are
                            ' skipped.
                            If dtTable(chk)("RecallQty").ToString > 0 Then
                                ' The quantity is sent negated, together with the recall/return
                                ' combo's selected index. Rows go one call at a time, so if one
                                ' fails the earlier rows are already submitted, and the success
                                ' message and reset are skipped.
                                FendarenServices.TransactionService.ExecuteSBLMaturity(DtRecallDate.DateTime.Date, DtSettleDate.DateTime.Date, dtTable(chk)("ParcelID").ToString(), dtTable(chk)("RecallQty").ToString * -1, CmbRecallReturn.SelectedIndex)
                            End If
                        Next
                        MessageBox.Show(MYLanguage.Str_SaveSuccessfully, MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Initial()
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridViewTran_InvalidValueException(sender As Object, e As InvalidValueExceptionEventArgs) Handles GridViewTran.InvalidValueException
        Try
            ' Suppressing the default error prompt and closing the editor drops the invalid cell
            ' entry so the user can keep working.
            e.ExceptionMode = ExceptionMode.NoAction
            GridViewTran.HideEditor()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridViewTran_ValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs) Handles GridViewTran.ValidatingEditor

    End Sub

    Private Sub Initial()
        CmbSecCode.SetMyValue("")
        TxtRecallUnit.Text = "0"
        DtRecallDate.DateTime = dtBizDate
        ' The default settle date comes from GetWorkDay with an offset of 3 from the business
        ' date. The round trip through ToShortDateString drops any time part.
        DtSettleDate.DateTime = CDate(FendarenServices.UtilityService.GetWorkDay(dtBizDate, 3, "MY").ToShortDateString)
        GridTran.DataSource = Nothing

        TxtRecallUnit.Enabled = False
        DtRecallDate.Enabled = False
        DtSettleDate.Enabled = False
        BtnSave.Enabled = False
    End Sub

    Private Sub LoadGrid()
        Try
            Dim dtbSBLCollateralDetail_Mst As New RS_Transaction.DsProGenBo.BoAAAPositionMstHstDataTable

            ' The table returned by the service replaces the empty instance created above.
            dtbSBLCollateralDetail_Mst = FendarenServices.TransactionService.GetMstSBLByStock(CmbSecCode.Text)

            ' These added columns hold the user's recall quantity and the per-parcel name and
            ' settle date shown in the grid.
            dtbSBLCollateralDetail_Mst.Columns.Add(New Data.DataColumn("RecallQty", GetType(Double)))
            dtbSBLCollateralDetail_Mst.Columns.Add(New Data.DataColumn("CPName", GetType(String)))
            dtbSBLCollateralDetail_Mst.Columns.Add(New Data.DataColumn("SettleDate", GetType(Date)))

            For Each Row In dtbSBLCollateralDetail_Mst.Rows
                ' The shown units become the absolute face value minus the units already matured
                ' for the master ID, so -10000 with 4000 matured shows 6000. Only the bound table
                ' changes.
                Row("UnitFaceValue") = Math.Abs(Row("UnitFaceValue")) - FendarenServices.TransactionService.GetSBLTotalMaturedUnitByMasterID(Row("qMasterID"))
                ' Starting at zero lets the save total add up only the rows the user edits.
                Row("RecallQty") = 0
                Row("CPName") = FendarenServices.TransactionService.GetCLAByParcelID(Row("ParcelID"))
                ' Each row makes three service calls, so load time grows with the number of
                ' parcels.
                Row("SettleDate") = GetSettleDateByParcelID(Row("ParcelID"))
            Next

            ' Clearing the source first makes the grid rebind to the new table's columns.
            GridTran.DataSource = Nothing
            GridTran.DataSource = dtbSBLCollateralDetail_Mst
            GridViewTran.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Function GetSettleDateByParcelID(ByVal v_sParcelID As String) As Date
        Try
            Dim dtBbySBLTran As New RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable

            dtBbySBLTran = FendarenServices.TransactionService.GetTranByEventID(v_sParcelID)
            If dtBbySBLTran.Rows.Count > 0 Then
                ' The PayDate of the first transaction returned is used. When there is none, the
                ' function returns the default Date value.
                GetSettleDateByParcelID = dtBbySBLTran(0).PayDate
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Function
End Class
