' Lists interest rate swap cash flows from the portfolio service in a grid and can export the grid
' to an Excel file. The filters are a fund or client code, a stock code and a swap kind. The
' constructor attaches the same two handlers to both lookup combos, so their lists are fetched
' only when a combo button is pressed or text is typed. The swap kind sets sIRSType and picks
' which grid view is shown. Both the stock lookup filter and the list query read sIRSType. Listing
' replaces DT with the service result, adds readable derivative type names, then binds and fits
' the grid.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Public Class FormIRSCashFlow

    ''' <summary>
    ''' The company setting is read once, as the form instance is created and before the constructor
    ''' body runs. It decides whether the first combo uses client wording or fund wording.
    ''' </summary>
    Private bWholeSale As Boolean = CType(FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag"), Boolean)
    ''' <summary>
    ''' ApplyUIText sets sAll, sClientFundName and sClientFundCode to match bWholeSale. LoadCMB
    ''' reads them for the label of the "all" row and for the fund lookup's column headers.
    ''' </summary>
    Private sAll As String
    Private sClientFundName As String
    Private sClientFundCode As String
    ''' <summary>
    ''' The value is used as a stock code prefix in the lookup filter and is passed to the cash flow
    ''' query. It starts as "IRS" to match kind index 0.
    ''' </summary>
    Private sIRSType As String = "IRS"
    ''' <summary>
    ''' DT holds an empty typed table until the first listing, which replaces it with the service
    ''' result.
    ''' </summary>
    Private DT As RS_RadarPortFolio.DsProDevBo.spGenIRSCashFlowDataTable = New RS_RadarPortFolio.DsProDevBo.spGenIRSCashFlowDataTable

    Sub New()
        InitializeComponent()
        ' Both lookups share these handlers. LoadCMB chooses the data by the control's name, so
        ' the name strings there must match these controls.
        AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbStockCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' ApplyUIText adds the two kind items that the next line selects, so it has to run first.
        ' Selecting index 0 also fires the change handler, which calls Initialise.
        ApplyUIText()
        cmbIRSType.SelectedIndex = 0
        Initialise()
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub


    Private Sub Initialise()
        ' "%%" is the wildcard meaning all. It equals the key of the first row that LoadCMB
        ' inserts into each full list.
        cmbFundCode.SetMyValue("%%")
        cmbStockCode.SetMyValue("%%")
        ' The columns are removed from the table the grid was bound to, and the grid is unbound.
        ' The result is an empty grid until the next listing.
        DT.Columns.Clear()
        gcIRSCashFlow.DataSource = Nothing
    End Sub


    Private Sub ApplyUIText()

        LblStockCode.Text = MainMdl.MYLanguage.Lbl_StockCode
        lblIRSType.Text = MainMdl.MYLanguage.Lbl_IRSType
        btnList.Text = MainMdl.MYLanguage.Btn_ListOnly
        btnExcel.Text = MainMdl.MYLanguage.Btn_ExportToExcel
        btnClear.Text = MainMdl.MYLanguage.Btn_Clear
        grpCashFlow.Text = "Cash Flow Transactions"
        grpFilter.Text = MainMdl.MYLanguage.Hdr_FilterCriteria
        Me.Text = "IRS Cash Flow"

        gccNO.Caption = MainMdl.MYLanguage.Col_No
        gccMasterID.Caption = MainMdl.MYLanguage.Col_MasterID
        gccStockCode.Caption = MainMdl.MYLanguage.Col_StockCode
        gccCashFlowDate.Caption = "Cash Flow Date"
        gccCashFlow.Caption = "Cash Flow"
        gccFixedRate.Caption = MainMdl.MYLanguage.Col_FixRate
        gccFloatRate.Caption = MainMdl.MYLanguage.Col_FloatRate
        gccCurrency.Caption = MainMdl.MYLanguage.Col_CurrencyCode
        gccUFV.Caption = "Principal Amount"

        gccCNo.Caption = MainMdl.MYLanguage.Col_No
        gccCMasterID.Caption = MainMdl.MYLanguage.Col_MasterID
        gccCStockCode.Caption = MainMdl.MYLanguage.Col_StockCode
        gccCFundCode.Caption = MainMdl.MYLanguage.Col_FundCode
        gccCCashFlowDate.Caption = "Cash Flow Date"
        gccCUFV.Caption = "Principal Amount"
        gccCCoCurrency.Caption = "Currency"
        gccCCoRate.Caption = "Rate"
        gccCCashFlow.Caption = "Cash Flow"
        gccCSecondPrincipal.Caption = "Swap Principal Amount"
        gccCSwapCurrency.Caption = "Swap Currency"
        gccCSwapRate.Caption = "Swap Rate"
        gccCSwapCashFlow.Caption = "Swap Cash Flow"
        gccCDerType.Caption = "Derivative Type"
        gccCDerTypeDesc.Caption = "Derivative Type"

        btnList.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_List, MainMdl.MYLanguage.Stc_List)
        btnExcel.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Export, MainMdl.MYLanguage.Stc_ExportToExcel)
        btnClear.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Clear, MainMdl.MYLanguage.Stc_Clear)
        cmbStockCode.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_StockCode, MainMdl.MYLanguage.Stc_StockCode)

        If bWholeSale = True Then

            lblFundCode.Text = MainMdl.MYLanguage.Lbl_ClientCode
            gccFundCode.Caption = MainMdl.MYLanguage.Stt_ClientCode
            cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_ClientCode, MainMdl.MYLanguage.Stc_ClientCode)
            sAll = "All Client"
            sClientFundCode = MainMdl.MYLanguage.Col_ClientCode
            sClientFundName = MainMdl.MYLanguage.Col_ClientName

        Else

            lblFundCode.Text = MainMdl.MYLanguage.Lbl_FundCode
            gccFundCode.Caption = MainMdl.MYLanguage.Col_FundCode
            cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_FundCode, MainMdl.MYLanguage.Stc_FundCode)
            sAll = "All Fund"
            sClientFundCode = MainMdl.MYLanguage.Col_FundCode
            sClientFundName = MainMdl.MYLanguage.Col_FundName

        End If

        cmbIRSType.Properties.Items.Add(MainMdl.MYLanguage.Str_IRS)
        cmbIRSType.Properties.Items.Add(MainMdl.MYLanguage.Str_CurrencyIRS)
    End Sub


    ''' <summary>
    ''' With no key, the whole lookup is fetched and a "%%" row is put at index 0. With a key, for
    ''' example typed text "AB", that key goes to the lookup service and no wildcard row is added.
    ''' Names that match neither case leave the combo unchanged.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)

        Select Case UCase(v_ObjCmb.Name)

            Case Is = "CMBFUNDCODE"

                ' The fund list comes from a company-scoped function for g_CurrentCompanyID,
                ' restricted to rows with ShadowFlag 0.
                Dim dtMG As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", String.Format("dbo.fn_GetFundListByCompany('{0}')", g_CurrentCompanyID), v_sKey, "ShadowFlag=0", Nothing, Nothing)

                If v_sKey = Nothing Then
                    Dim DR As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = dtMG.NewGeneralLookUpRow
                    DR("qFundCode") = "%%" : DR("FundName") = sAll : dtMG.Rows.InsertAt(DR, 0)
                End If

                ModClientUtility.SetCMB(v_ObjCmb, dtMG, "qFundCode|FundName", sClientFundCode & "|" & sClientFundName, "100|250", 0, 0)

            Case Is = "CMBSTOCKCODE"

                ' Stock rows are limited to product type IRS and to codes starting with the
                ' current kind. For example, after Currency IRS is chosen the pattern is "CRS%".
                Dim dtMG As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qStockCode|StockName", "aaAAASecuritySDF", v_sKey, "qProductType = 'IRS' AND qStockCode LIKE '" & sIRSType & "%'", Nothing, Nothing)

                If v_sKey = Nothing Then
                    Dim DR As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = dtMG.NewGeneralLookUpRow
                    DR("qStockCode") = "%%" : DR("StockName") = "%%" : dtMG.Rows.InsertAt(DR, 0)
                End If

                ModClientUtility.SetCMB(v_ObjCmb, dtMG, "qStockCode|StockName", MainMdl.MYLanguage.Str_StockCode & "|" & MainMdl.MYLanguage.Str_StockName, "100|250", 0, 0)

        End Select
    End Sub


    ''' <summary>
    ''' The list is rebuilt on every button press, so it reflects the current kind, and then the
    ''' popup opens.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try

            LoadCMB(CType(sender, LookUpEdit))
            sender.ShowPopup()

        Catch ex As Exception
            ' The exception goes to the presentation policy, and it is rethrown only when the
            ' policy returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Typed text causes a reload filtered by that text. Empty text is ignored, so the current list
    ''' stays.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(CType(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click
        Try
            gcIRSCashFlow.DataSource = Nothing
            DT.Columns.Clear()
            ' The fund and stock arguments are the combos' edit values, "%%" when left at the
            ' default. The third argument is always the wildcard.
            DT = FendarenServices.RadarPortFolioService.IRSCshFlow(CStr(cmbFundCode.EditValue), CStr(cmbStockCode.EditValue), "%%", sIRSType)

            ' The returned table may not have DerTypeDesc, so it is added as a string column with
            ' an empty default.
            If Not DT.Columns.Contains("DerTypeDesc") Then
                DT.Columns.Add("DerTypeDesc", GetType(String))
                DT.Columns.Item("DerTypeDesc").DefaultValue = ""
            End If

            ' DerType codes "1" through "6" map to names. For example, a row with DerType "4" gets
            ' "Fixed-for-Float". Other codes leave DerTypeDesc as it was.
            For i As Integer = 0 To DT.Rows.Count - 1
                Select Case DT(i)("DerType")
                    Case "1"
                        DT(i)("DerTypeDesc") = "Plain Vanilla IRS"
                    Case "2"
                        DT(i)("DerTypeDesc") = "Forward Rate Agreement"
                    Case "3"
                        DT(i)("DerTypeDesc") = "Fixed-for-Fixed"
                    Case "4"
                        DT(i)("DerTypeDesc") = "Fixed-for-Float"
                    Case "5"
                        DT(i)("DerTypeDesc") = "Float-for-Fixed"
                    Case "6"
                        DT(i)("DerTypeDesc") = "Float-for-Float"
                End Select
            Next

            gcIRSCashFlow.DataSource = DT

            Dim gv As New GridView
            ' MainView is the IRS view or the CRS view, depending on the last kind selection.
            gv = CType(gcIRSCashFlow.MainView, GridView)
            gv.BestFitColumns()
            gv.ExpandAllGroups()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click

        Try
            Dim DialogSave As New SaveFileDialog

            ' ExportToXls writes the older .xls format, which matches this filter.
            DialogSave.Filter = "Excel file|*.xls"
            DialogSave.ShowDialog()

            ' If the dialog is cancelled, FileName stays empty and nothing is exported.
            If DialogSave.FileName <> "" Then
                Dim sExcelFilePath As String
                sExcelFilePath = DialogSave.FileName
                ' Any file already at the chosen path is deleted before the grid is written there.
                If System.IO.File.Exists(sExcelFilePath) = True Then
                    System.IO.File.Delete(sExcelFilePath)
                End If
                Dim gv As New GridView
                ' The export writes whichever view is currently shown, with its current columns
                ' and rows.
                gv = CType(gcIRSCashFlow.MainView, GridView)
                gv.ExportToXls(sExcelFilePath)

                MessageBox.Show(MainMdl.MYLanguage.Str_ExportDone, MainMdl.MYLanguage.Str_Export, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Index 0 means plain IRS and any other index means currency IRS. The switch also changes the
    ''' stock prefix and the view. Initialise then resets both filters to "%%" and unbinds the grid,
    ''' because a previous stock selection or result may belong to the other kind.
    ''' </summary>
    Private Sub cmbIRSType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIRSType.SelectedIndexChanged

        Try
            If cmbIRSType.SelectedIndex = 0 Then
                sIRSType = "IRS"
                gcIRSCashFlow.MainView = gvIRSCashFlow
                gvIRSCashFlow.BestFitColumns()
            Else
                sIRSType = "CRS"
                gcIRSCashFlow.MainView = gvCRSCashFlow
                gvCRSCashFlow.BestFitColumns()
            End If
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            ' This returns the screen to IRS. The filters and the grid are reset even when the
            ' index is already 0, since no change event fires then.
            cmbIRSType.SelectedIndex = 0
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
