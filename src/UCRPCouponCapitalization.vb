' A user control that lists position transactions for a chosen fund, stock and start date, and
' lets the user capitalise a coupon or reverse an earlier capitalisation. Loading fills the grid.
' Double-clicking a row copies its values into the entry fields and sets the mode in txtTag: 1 for
' a row whose SettFlag is -1, 0 otherwise. Saving reads that tag to call either the reverse
' service or the add service, then runs RollBondService for the row's fund, stock and master ID.
' Init resets the filters and dates and then calls Init2, which clears only the entry fields.
' Every handler passes its exceptions to ExceptionPolicy with "PresentationPolicy" and rethrows
' only when that call returns True.
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenServiceRef.RS_RadarPortFolio
Imports FendarenServiceRef.RS_Transaction
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenControls.FendarenLookUpEdit
Imports FendarenServiceRef

Public Class UCRPCouponCapitalization

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        AddHandler CType(cmbStockCode, DevExpress.XtraEditors.LookUpEditBase).ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CType(cmbFundCode, DevExpress.XtraEditors.LookUpEditBase).ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler CType(cmbStockCode, DevExpress.XtraEditors.ButtonEdit).ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CType(cmbFundCode, DevExpress.XtraEditors.ButtonEdit).ButtonPressed, AddressOf comboControl_ButtonPressed
        ' Init runs before ApplyUI, so BtnSave ends with the localized save caption rather than
        ' the literal "Save" that Init2 sets.
        Init()
        ApplyUI()

    End Sub
    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        Try
            LoadGridDetails()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        Try
            If GridView1.SelectedRowsCount <= 0 Then
                MsgBox(MYLanguage.Str_NoRowSelectedContent, MsgBoxStyle.Information, MYLanguage.Str_NoRowSelected)
                Exit Sub
            End If
            ' Clearing first means fields that the chosen branch does not fill keep Init2's zeros
            ' and blanks instead of values from an earlier row.
            Init2()
            ' A SettFlag of -1 marks the rows that RowStyle paints grey; choosing one switches the
            ' form to reverse mode and shows the reversal date.
            If GridView1.GetFocusedRowCellValue("SettFlag") = -1 Then
                LabelReversalDate.Visible = True
                dtpReversalDate.Visible = True

                Dim dr As RS_Transaction.DsProGenBo.BoAAAPositionTrnRow
                ' The full transaction is fetched by the row's qVoucherID, and only the first
                ' returned row is used; an empty result throws into the catch below.
                dr = FendarenServices.TransactionService.GetTranByEventID(GridView1.GetFocusedRowCellValue("qVoucherID"))(0)
                TxtMasterId.Text = dr.MasterBuyID
                txtEventID.Text = GridView1.GetFocusedRowCellValue("qEventTrxID")
                txtFund.Text = dr.qFundCode
                TxtStock.Text = dr.qStockCode
                txtSCNetProceed.Text = dr.TranBuyCapital
                TxtExpenses.Text = dr.TranExpenses
                TxtUnit.Text = dr.UnitFaceValue
                TxtPrice.Text = dr.TranPrice
                txtEditEventID.Text = dr.qEventTrxID
                ' BtnSave_Click reads this tag to choose the reverse call, and Init2 sets it back
                ' to 0.
                txtTag.Text = 1
                dr = Nothing
                BtnSave.Text = "Reverse"
            Else

                ' In save mode only the identifiers and the net proceed come from the grid;
                ' expenses, units and price stay at 0 for the user to enter.
                TxtMasterId.Text = GridView1.GetFocusedRowCellValue("MasterBuyID")
                txtEventID.Text = GridView1.GetFocusedRowCellValue("qEventTrxID")
                txtFund.Text = GridView1.GetFocusedRowCellValue("qFundCode")
                TxtStock.Text = GridView1.GetFocusedRowCellValue("qStockCode")
                txtSCNetProceed.Text = GridView1.GetFocusedRowCellValue("SCNetProceed")
                BtnSave.Text = "Save"
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If DXValSave.Validate Then
                ' txtTag holds 1 after a reversal row was chosen and 0 otherwise; for example, a
                ' plain row leaves 0, so AddCouponCapitalisation runs.
                If CDbl(txtTag.Text) = 1 Then
                    ' The reversal passes the event ID loaded from the transaction, the user's
                    ' reversal date and Date.MinValue as the third argument.
                    FendarenServices.RadarPortFolioService.CouponCapitaliseReverse(txtEditEventID.Text, dtpReversalDate.DateTime, Date.MinValue, txtEventID.Text)
                Else
                    FendarenServices.RadarPortFolioService.AddCouponCapitalisation(txtEventID.Text, txtSCNetProceed.Text, TxtExpenses.Text, dtpAccDate.DateTime, TxtUnit.Text, TxtPrice.Text, lstRemarks.Text)
                End If

                Dim driginal As String = ""
                ' The roll runs after both branches and uses the accounting date together with the
                ' fund, stock and master ID filled in from the selected row.
                FendarenServices.ProcessingService.RollBondService(dtpAccDate.DateTime, driginal, txtFund.Text, TxtStock.Text, TxtMasterId.Text, False)

                MsgBox("Done", MsgBoxStyle.Information, "Coupon Capitalization")
                ' Only a save that passed validation reloads the grid and clears the entry fields;
                ' a refused one keeps them for the user to correct.
                LoadGridDetails()
                Init2()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridView1_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle
        Try
            ' The sender is used late-bound; CInt on an empty or non-numeric SettFlag cell throws,
            ' and the catch below handles it.
            If CInt(sender.GetRowCellValue(e.RowHandle, "SettFlag")) = -1 Then
                e.Appearance.BackColor = Color.Gray
            Else
                e.Appearance.BackColor = Color.White
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#Region "Property"


#End Region

#Region "Procedure"


    Private Sub Init()
        ' Both dates start at the business date that GetBoBizDate returns.
        dtpAccDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        dtpStartdate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        ' The reversal date defaults to the same business date, even though it stays hidden until
        ' a reversal row is chosen.
        dtpReversalDate.DateTime = dtpStartdate.DateTime
        ' Blank edit values make LoadGridDetails send "%%", so after a reset the grid is not
        ' filtered by fund or stock.
        cmbFundCode.EditValue = ""
        cmbStockCode.EditValue = ""
        Init2()
    End Sub
    Private Sub Init2()
        ' Numeric boxes are reset to 0, which becomes the text "0", so the later calls that read
        ' them get zero rather than an empty string.
        TxtExpenses.Text = 0
        TxtUnit.Text = 0
        TxtPrice.Text = 0
        txtFund.Text = ""
        txtSCNetProceed.Text = 0
        TxtUnit.Text = 0
        TxtPrice.Text = 0
        TxtExpenses.Text = 0
        TxtStock.Text = ""
        lstRemarks.Text = ""
        txtEventID.Text = ""
        TxtMasterId.Text = ""
        txtTag.Text = 0
        txtEditEventID.Text = ""
        ' These reversal controls are shown again only by the reverse-mode branch of
        ' GridView1_DoubleClick.
        LabelReversalDate.Visible = False
        dtpReversalDate.Visible = False
        BtnSave.Text = "Save"

    End Sub
    Private Sub ApplyUI()
        labelAccDate.Text = MYLanguage.Lbl_AccountingDate
        LabelAmout.Text = MYLanguage.Lbl_Amount
        LabelExpenses.Text = MYLanguage.Lbl_Expenses
        LabelFund.Text = MYLanguage.Lbl_FundCode
        LabelFund1.Text = MYLanguage.Lbl_FundCode
        LabelStartDate.Text = MYLanguage.Lbl_StartDate
        LabelStock.Text = MYLanguage.Lbl_StockCode
        LabelStock1.Text = MYLanguage.Lbl_StockCode
        LabelEventID.Text = MYLanguage.Lbl_TransactionID
        LabelMasterID.Text = MYLanguage.Lbl_MasterID
        LabelUnit.Text = MYLanguage.Lbl_Units
        LabelPrice.Text = MYLanguage.Lbl_Price
        LabelReversalDate.Text = MYLanguage.Lbl_ReversalDate
        LblRemarks.Text = MYLanguage.Lbl_Remarks
        LabelExpenses.Text = MYLanguage.Lbl_Expenses
        btnLoad.Text = MYLanguage.Btn_Load
        btnReset.Text = MYLanguage.Btn_Reset
        BtnSave.Text = MYLanguage.Btn_Save
        colAccDate.Caption = MYLanguage.Col_AccDate
        colAmount.Caption = MYLanguage.Col_Amount
        colFund.Caption = MYLanguage.Col_Fund
        colStock.Caption = MYLanguage.Col_Stock
        colMasterID.Caption = MYLanguage.Col_MasterID
        colEvenID.Caption = MYLanguage.Col_EventTrxID
        colParcelID.Caption = MYLanguage.Col_ParcelID
        colUnits.Caption = MYLanguage.Col_Unit
    End Sub
    Private Sub LoadGridDetails()
        Try
            Dim dt As RS_RadarPortFolio.DsProGenBo.BoAAAPositionTrnDataTable
            ' The service codes are fixed to "ITA" and "BI", and a blank filter becomes "%%"; for
            ' example, fund "F1" with a blank stock queries ("F1", "%%").
            dt = FendarenServices.RadarPortFolioService.GetTranbyAssetClassTrnCodeFundStock("ITA", "BI", IIf(cmbFundCode.EditValue = "", "%%", cmbFundCode.EditValue).ToString, IIf(cmbStockCode.EditValue = "", "%%", cmbStockCode.EditValue).ToString, dtpStartdate.DateTime)
            GridControl1.DataSource = dt
            GridView1.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The ellipsis button loads the full list with no search key and then opens the popup.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCmbCtrl(sender)
                sender.showpopup()
            End If
            ' The delete button clears the lookup to "", which LoadGridDetails then treats as no
            ' filter.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.editvalue = ""
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Text the lookup does not recognise becomes the search key for reloading its list,
            ' and the popup reopens with the matches.
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Dim ctrlProperties As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = v_ObjCtrl.Properties
        Dim dsData As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        Try
            ' The lookup type is chosen by control name, so any other control passed in is left
            ' unloaded and nothing is thrown.
            Select Case v_ObjCtrl.Name
                Case "cmbFundCode"
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCtrl, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "cmbStockCode"
                    ModClientUtility.QuickCMBLoad("STOCKSDF", v_ObjCtrl, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
