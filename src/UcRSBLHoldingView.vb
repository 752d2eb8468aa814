' A filter-driven grid view of holdings, with a date and two lookup combos (fund and security) as
' the filter criteria. Any change to one of the three filters calls LoadGridData, which fetches
' rows from the transaction service once all three show text and rebinds the grid. The combo lists
' are not filled at construction; they are loaded on demand when the user presses the ellipsis
' button or types a value. Each loader returns an "ALL" row that LoadGridData turns into a "%%"
' pattern.
Imports FendarenControls
Imports ObreRo.MainMdl
Imports FendarenServiceRef
Imports FendarenControls.ModClientUtility

Public Class UcRSBLHoldingView

#Region " Constructors "

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        AddHandler cmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        ' Both combos share the same two handlers, and LoadCmbCtrl tells them apart by the
        ' control's Name.
        AddHandler cmbFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbSecCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbSecCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        ' Runs after InitializeComponent, so these localized texts replace any captions the
        ' designer set.
        Call ApplyUIText()

    End Sub

#End Region

#Region " Methods "


    Private Sub ApplyUIText()
        ' Groups
        GrpFilter.Text = MYLanguage.Hdr_FilterCriteria
        ' Labels
        lblDate.Text = MYLanguage.Lbl_Date
        lblSecCode.Text = MYLanguage.Lbl_SecurityCode
        lblFundCode.Text = MYLanguage.Lbl_FundCode
        BtnPrint.Text = MYLanguage.Btn_Print


        GvColFundCode.Caption = MYLanguage.Col_FundCode
        GvColStockCode.Caption = MYLanguage.Col_StockCode
        GvColStockName.Caption = MYLanguage.Col_StockName
        GvColUnitFaceValue.Caption = MYLanguage.Col_CurrentHolding
        GvColRulesAllowed.Caption = MYLanguage.Col_RuleAllowed
        GvColRulesPerc.Caption = MYLanguage.Col_Percentage
        GvColLendingOut.Caption = MYLanguage.Col_LendOut
        GvColAvailableForLend.Caption = MYLanguage.Col_AvailableForLend
        GvColPrice.Caption = MYLanguage.Col_MarketPrice
        GvColMarketValue.Caption = MYLanguage.Col_MarketValue
        GvColCostFC.Caption = MYLanguage.Col_Cost
        GvColAvgCost.Caption = MYLanguage.Col_AvgCost
        GvColUGNL.Caption = MYLanguage.Col_UnGnL


        ' SuperTips
        DtDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Date, MYLanguage.Stc_Date)
        cmbSecCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Security, MYLanguage.Stc_Security)
        cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)

    End Sub

    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        Try

            ' User pressed Ellipsis button
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                ' The list is fetched again on every ellipsis press, with no search key, so the
                ' "ALL" row is always placed at the top.
                LoadCmbCtrl(sender)
                sender.showpopup()
            End If

        Catch ex As Exception
            ' The "PresentationPolicy" exception policy decides whether the error is swallowed or
            ' rethrown to the caller.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    ' If user enters new value in edit box
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB an empty string equals Nothing, so an empty edit box skips the lookup
            ' entirely.
            If sender.text <> Nothing Then

                ' The typed text becomes the search key, so the returned list is narrowed and gets
                ' no "ALL" row.
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Try
            Dim v_Field, v_Header, v_Width As String
            Dim dt_CmbSource As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

            ' Only these two control names are handled; any other control passed in leaves its
            ' list unchanged.
            Select Case v_ObjCtrl.Name

                Case "cmbSecCode"
                    v_Field = "VS_StockCode|StockName"
                    v_Header = "Security Code|Security Name"
                    v_Width = "100|250"

                    ' The three pipe-delimited strings line up by position. The first column is
                    ' VS_StockCode, headed "Security Code" and 100 wide; the second is StockName,
                    ' headed "Security Name" and 250 wide.
                    dt_CmbSource = FendarenServices.UtilityService.GetLookUpData(v_Field, "v_SBLApprovedList", v_skey, Nothing, Nothing, Nothing)

                    ' This is true for both Nothing and an empty key, which is the full-list case.
                    If v_skey = Nothing Then
                        Dim dr As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow

                        dr = dt_CmbSource.NewGeneralLookUpRow
                        dr("VS_StockCode") = "ALL"
                        dr("StockName") = "ALL Stock"

                        ' Inserting at index 0 makes "ALL" the first choice, above the service
                        ' rows.
                        dt_CmbSource.Rows.InsertAt(dr, 0)
                    End If
                    SetCMB(v_ObjCtrl, dt_CmbSource, v_Field, v_Header, v_Width, 0, 0)

                Case "cmbFundCode"
                    v_Field = "qFundCode|FundName"
                    v_Header = "Fund Code|Fund Name"
                    v_Width = "100|250"


                    ' This call also passes a condition string that keeps only rows with Inactive
                    ' and ShadowFlag both 0.
                    dt_CmbSource = FendarenServices.UtilityService.GetLookUpData(v_Field, "aaAAAFundSdf", v_skey, " Inactive = 0 AND ShadowFlag = 0", Nothing, Nothing)
                    If v_skey = Nothing Then
                        Dim dr As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow

                        dr = dt_CmbSource.NewGeneralLookUpRow
                        dr("qFundCode") = "ALL"
                        dr("FundName") = "ALL Fund"

                        dt_CmbSource.Rows.InsertAt(dr, 0)
                    End If
                    SetCMB(v_ObjCtrl, dt_CmbSource, v_Field, v_Header, v_Width, 0, 0)


            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

#End Region

#Region " User Control Related "

    Private Sub UcRSBLHoldingView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Each of these three assignments can raise one of the EditValueChanged handlers
            ' below. LoadGridData only queries once all three controls show text.
            DtDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, -1)
            cmbFundCode.SetMyValue("ALL")
            cmbSecCode.SetMyValue("ALL")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        Try
            Call LoadGridData()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbSecCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbSecCode.EditValueChanged
        Try
            Call LoadGridData()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub DtDate_EditValueChanged(sender As Object, e As EventArgs) Handles DtDate.EditValueChanged
        Try
            Call LoadGridData()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadGridData()
        Try
            ' All three filters must have text; otherwise the grid keeps whatever it showed
            ' before.
            If DtDate.Text.Length > 0 And cmbFundCode.Text.Length > 0 And cmbSecCode.Text.Length > 0 Then
                Dim dsSBL As New RS_Transaction.dsProLenBo.sp_SBLHoldingViewDataTable
                ' "ALL" is sent as the "%%" pattern and any other text is passed as shown. For
                ' example, fund "ALL" with security "X" becomes ("%%", "X"). The .Date call drops
                ' the time part of the picked date.
                dsSBL = FendarenServices.TransactionService.GetSBLHoldingView(DtDate.DateTime.Date, IIf(cmbFundCode.Text = "ALL", "%%", cmbFundCode.Text), IIf(cmbSecCode.Text = "ALL", "%%", cmbSecCode.Text))
                ' The old binding is cleared before the newly returned table is attached.
                GridData.DataSource = Nothing
                GridData.DataSource = dsSBL
                ' Column widths are refitted to the new contents after every reload.
                GridViewData.BestFitColumns()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try

    End Sub

    ''' <summary>
    ''' Opens a print preview of the grid's current rows, so it reflects whatever filters were last
    ''' applied.
    ''' </summary>
    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        Try
            Me.GridViewData.ShowPrintPreview()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
