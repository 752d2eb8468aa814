' Shows a pick list of swap-style holdings (IRS, FRA, currency IRS or FX swap) for one fund or
' client and one stock code, and hands the user's choice back to the caller. The type passed to
' the constructor sets the captions, which grid columns are hidden, and which stock codes the
' lookup offers. The two lookup combos are filled only when their button is pressed or new text is
' typed. List validates the inputs and loads the grid from the portfolio service. Select stores
' the first selected row and closes the form, and the caller then reads those values through
' ReturnSelectedMethod.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Public Class FormIRSHolding
    Dim DTIRSHolding As New DataTable
    Dim sParcelID As String
    Dim sMasterID As String
    Dim dtPurchaseDate As Date
    ''' <summary>
    ''' Read once from the company setting when the form is created. ApplyUIText uses it to switch
    ''' every label and the lookup headers between client wording and fund wording.
    ''' </summary>
    Dim bWholeSale As Boolean = FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag")
    ''' <summary>
    ''' sAll, sClientFundCode and sClientFundName are set only in ApplyUIText and read by LoadCMB,
    ''' so ApplyUIText must run before any combo is loaded.
    ''' </summary>
    Dim sAll As String
    Dim sClientFundName As String
    Dim sClientFundCode As String
    ''' <summary>
    ''' Only "IRS", "FRA", "CRS" and "FXS" are handled below. Any other value leaves the header and
    ''' title empty and hides no columns.
    ''' </summary>
    Dim sIRSType As String

    Dim sHeaderText As String
    Dim sTitleText As String

    Private Sub ApplyUIText()
        With Me
            ' Header and title are built the same way. For example, "FRA" gives "FRA " followed by
            ' the holding caption, and "FXS" gives "FX Swap " followed by that caption.
            Select Case sIRSType
                Case "CRS"
                    sHeaderText = MYLanguage.Hdr_CurrencyIRSHolding
                Case "IRS", "FRA"
                    sHeaderText = sIRSType & " " & MYLanguage.Btn_Holding
                Case "FXS"
                    sHeaderText = "FX Swap" & " " & MYLanguage.Btn_Holding
            End Select

            .Text = sHeaderText
            Select Case sIRSType
                Case "CRS"
                    sTitleText = MYLanguage.Hdr_CurrencyIRSHolding
                Case "IRS", "FRA"
                    sTitleText = sIRSType & " " & MYLanguage.Btn_Holding
                Case "FXS"
                    sTitleText = "FX Swap" & " " & MYLanguage.Btn_Holding
            End Select
            LblTitle.Text = sTitleText

            LblStockCode.Text = MYLanguage.Lbl_StockCode

            gccParcelID.Caption = MYLanguage.Col_ParcelID
            gccMasterID.Caption = MYLanguage.Col_MasterID
            gccFundCode.Caption = MYLanguage.Col_FundCode
            gccPurchaseDate.Caption = MYLanguage.Col_TradeDate
            gccMaturityDate.Caption = MYLanguage.Col_MaturityDate
            gccMarketValue.Caption = MYLanguage.Col_MarketValue
            gccPrice.Caption = MYLanguage.Col_Price
            gccLCD.Caption = MYLanguage.Col_LCD
            gccNCD.Caption = MYLanguage.Col_NCD
            gccFixRate.Caption = MYLanguage.Col_FixRate
            gccFloatRate.Caption = MYLanguage.Col_FloatRate
            gccFrequency.Caption = MYLanguage.Col_Frequency
            gccStockCode.Caption = MYLanguage.Col_StockCode
            gccHolding.Caption = MYLanguage.Col_PrincipalAmt
            gccCSecondPrincipal.Caption = MYLanguage.Col_SwapPrincipal
            gccDerType.Caption = MYLanguage.Col_SwapType
            gccDerTypeDesc.Caption = MYLanguage.Col_SwapType
            gccCNCDRate.Caption = MYLanguage.Stt_SettleRate
            gccCSwapNCDRate.Caption = MYLanguage.Col_SwapSettleRate
            gccFXSwapRate.Caption = "Maturity Rate"

            'Selection
            .rdgIRSHolding.Properties.Items(0).Description = MYLanguage.Str_SellByParcelID
            .rdgIRSHolding.Properties.Items(1).Description = MYLanguage.Str_IRSHoldingByMasterID

            'Button
            btnSelect.Text = MYLanguage.Btn_Select
            btnList.Text = MYLanguage.Btn_ListOnly

            btnSelect.SuperTip = GetSuperTips(MYLanguage.Stt_BndHoldSelection, MYLanguage.Stc_SelectIRSTrn)
            btnList.SuperTip = GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_List)
            rdgIRSHolding.SuperTip = GetSuperTips(MYLanguage.Stt_SellSelection, MYLanguage.Stc_SelectionDesc)

            cmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)

            ' Wholesale companies select by client, others by fund. The same combo and grid column
            ' serve both; only the texts change.
            If bWholeSale = True Then
                lblFundCode.Text = MYLanguage.Lbl_ClientCode
                gccFundCode.Caption = MYLanguage.Stt_ClientCode
                cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_ClientCode, MYLanguage.Stc_ClientCode)
                sAll = "All Client"
                sClientFundCode = MYLanguage.Col_ClientCode
                sClientFundName = MYLanguage.Col_ClientName

            Else
                lblFundCode.Text = MYLanguage.Lbl_FundCode
                gccFundCode.Caption = MYLanguage.Col_FundCode
                cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
                sAll = "All Fund"
                sClientFundCode = MYLanguage.Col_FundCode
                sClientFundName = MYLanguage.Col_FundName

            End If
        End With
    End Sub

    ''' <summary>
    ''' The order matters here. Handlers are attached first, then ApplyUIText fills the texts that
    ''' LoadCMB needs. The combos then get their defaults, and the table is cleared, so
    ''' ReturnSelectedMethod returns Nothing if List is never pressed.
    ''' </summary>
    Public Sub New(ByVal v_sIRSType As String)
        ' This call is required by the designer.
        InitializeComponent()

        'Add new event handler
        AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbStockCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' Add any initialization after the InitializeComponent() call.
        sIRSType = v_sIRSType
        Call ApplyUIText()

        ' "%%" is the key of the "all" row that LoadCMB puts first in the fund list. The same
        ' value is passed to the service when listing without a narrower choice.
        cmbFundCode.SetMyValue("%%")
        cmbStockCode.SetMyValue("")
        DTIRSHolding = Nothing

        HandleAppearance(sIRSType)

    End Sub

    ''' <summary>
    ''' Hides the columns that do not apply to the instrument type. For example, CRS keeps the swap
    ''' principal and the settle rates but hides the fixed, float and FX swap rate columns.
    ''' </summary>
    Private Sub HandleAppearance(ByVal v_sIRSType As String)
        Select Case v_sIRSType
            Case "IRS", "FRA"
                gccCSecondPrincipal.Visible = False
                gccCNCDRate.Visible = False
                gccCSwapNCDRate.Visible = False
                gccDerType.Visible = False
                gccFXSwapRate.Visible = False

            Case "CRS"
                gccFloatRate.Visible = False
                gccFixRate.Visible = False
                gccFXSwapRate.Visible = False

            Case "FXS"
                gccLCD.Visible = False
                gccNCD.Visible = False
                gccFrequency.Visible = False
                gccCSwapNCDRate.Visible = False
                gccCNCDRate.Visible = False
                gccFixRate.Visible = False
                gccFloatRate.Visible = False
        End Select
    End Sub

    Private Sub LoadIRSHolding()
        ' Each load replaces the whole table with the result for the combos' current values. Both
        ' values are passed through unchanged.
        DTIRSHolding = FendarenServices.RadarPortFolioService.LoadIRSHoldingbyFundNStock(cmbFundCode.EditValue, cmbStockCode.EditValue)

        ' The description column is added when the service result lacks it. Its default is "", so
        ' rows with an unmatched DerType show a blank description.
        If DTIRSHolding.Columns.Contains("DerTypeDesc") = False Then
            Dim column As DataColumn = New DataColumn("DerTypeDesc", GetType(String))
            column.DefaultValue = ""
            DTIRSHolding.Columns.Add(column)
        End If

        Dim iQty As Integer
        Dim trnLegType As Object

        For iQty = 0 To DTIRSHolding.Rows.Count - 1
            trnLegType = DTIRSHolding.Rows(iQty).Item("DerType")

            ' Maps each DerType code to a readable description. For example, "4" becomes
            ' "Fixed-for-Float CCIRS" and "LFS" becomes "Long Term FX Swap". Codes not listed keep
            ' the default.
            If trnLegType = "1" Then
                DTIRSHolding.Rows(iQty).Item("DerTypeDesc") = "Plain Vanilla IRS"
            ElseIf trnLegType = "2" Then
                DTIRSHolding.Rows(iQty).Item("DerTypeDesc") = "Forward Rate Agreement"
            ElseIf trnLegType = "3" Then
                DTIRSHolding.Rows(iQty).Item("DerTypeDesc") = "Fixed-for-Fixed CCIRS"
            ElseIf trnLegType = "4" Then
                DTIRSHolding.Rows(iQty).Item("DerTypeDesc") = "Fixed-for-Float CCIRS"
            ElseIf trnLegType = "5" Then
                DTIRSHolding.Rows(iQty).Item("DerTypeDesc") = "Float-for-Fixed CCIRS"
            ElseIf trnLegType = "6" Then
                DTIRSHolding.Rows(iQty).Item("DerTypeDesc") = "Float-for-Float CCIRS"
            ElseIf trnLegType = "FS" Then
                DTIRSHolding.Rows(iQty).Item("DerTypeDesc") = "FX Swap"
            ElseIf trnLegType = "LFS" Then
                DTIRSHolding.Rows(iQty).Item("DerTypeDesc") = "Long Term FX Swap"
            End If
        Next

        ' The table is bound only after the descriptions are filled in, so the grid shows them on
        ' first display.
        gcIRSHolding.DataSource = DTIRSHolding
        gcIRSHoldingView.BestFitColumns()
        gcIRSHoldingView.ExpandAllGroups()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Try
            ' With no row selected, a message is shown and the form stays open, so the stored
            ' selection fields keep their old values.
            If gcIRSHoldingView.SelectedRowsCount = 0 Then
                MsgBox(MYLanguage.Str_BndHoldingNil, MsgBoxStyle.Critical, MYLanguage.Str_BndHoldingNilTitle)
                Exit Sub
            End If

            ' Only the first selected row is used, even when several are selected.
            Dim selectedRows As Integer() = gcIRSHoldingView.GetSelectedRows()
            sParcelID = gcIRSHoldingView.GetRowCellValue(selectedRows(0), "ParcelID")
            dtPurchaseDate = gcIRSHoldingView.GetRowCellValue(selectedRows(0), "PurchaseDate")
            sMasterID = gcIRSHoldingView.GetRowCellValue(selectedRows(0), "qMasterID")

            ' Closing does not clear the fields, so ReturnSelectedMethod can still read them
            ' afterwards.
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Meant to be called once the form has closed. It copies the stored selection, the radio
    ''' choice (item 0 sells by parcel ID, item 1 by master ID) and the current stock code into the
    ''' ByRef arguments. It returns the last loaded table, not only the chosen row.
    ''' </summary>
    Public Function ReturnSelectedMethod(ByRef r_sParcelID As String, ByRef r_dtTradeDate As Date, ByRef r_sMasterID As String,
        ByRef r_iType As Integer, ByRef r_sStockCode As String) As DataTable
        r_sMasterID = sMasterID
        r_sParcelID = sParcelID
        r_dtTradeDate = dtPurchaseDate
        r_iType = rdgIRSHolding.SelectedIndex
        r_sStockCode = cmbStockCode.EditValue
        Return DTIRSHolding
    End Function

    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click
        Try
            ' The validation provider blocks the load when its rules fail, so the service is never
            ' called with inputs that did not pass.
            If dvpIRSHolding.Validate() = True Then
                LoadIRSHolding()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The combo is identified by its upper-cased control name. When v_sKey is Nothing the full
    ''' list is loaded; otherwise the lookup is narrowed by the key.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Dim dtlookup As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Dim dr As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
        Select Case UCase(v_ObjCmb.Name)
            Case Is = "CMBFUNDCODE"
                ' Single quotes in the company ID are doubled before it is placed inside the
                ' function-call text. Only rows with ShadowFlag = 0 are requested.
                dtlookup = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", String.Format("dbo.fn_GetFundListByCompany('{0}')", Replace(MdlGlobalVariable.g_CurrentCompanyID, "'", "''")), v_sKey, "ShadowFlag = 0", Nothing, Nothing)

                ' The "all" row is added only to an unfiltered list. It goes in at index 0 so it
                ' appears first, and its key matches the "%%" default set in the constructor.
                If v_sKey = Nothing Then
                    dr = dtlookup.NewGeneralLookUpRow()
                    dr("qFundCode") = "%%"
                    dr("FundName") = sAll
                    dtlookup.Rows.InsertAt(dr, 0)
                End If
                ModClientUtility.SetCMB(v_ObjCmb, dtlookup, "qFundCode|FundName",
                                        sClientFundCode & "|" & sClientFundName, "100|250", 0, 0)
            Case Is = "CMBSTOCKCODE"
                ' Stock codes are limited to product type 'IRS' and to codes that begin with the
                ' form's type. For example, "CRS" gives the condition LIKE 'CRS%'. Quotes in the
                ' type are doubled as for the company ID.
                dtlookup = FendarenServices.UtilityService.GetLookUpData("qStockCode|StockName", "aaAAASecuritySDF", v_sKey, "qProductType = 'IRS' AND qStockCode LIKE '" & Replace(sIRSType, "'", "''") & "%'", Nothing, Nothing)
                ModClientUtility.SetCMB(v_ObjCmb, dtlookup, "qStockCode|StockName",
                                        MYLanguage.Str_StockCode & "|" & MYLanguage.Str_StockName, "100|250", 0, 0)
        End Select
    End Sub

    ''' <summary>
    ''' Every button press reloads the full list before opening the popup, so the entries reflect
    ''' the current data.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            LoadCMB(sender)
            sender.ShowPopup()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Typed text that is not in the list reloads the combo filtered by that text. Because an empty
    ''' string equals Nothing in VB, clearing the text does not reload anything.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            ' Each handler passes errors to the presentation policy and rethrows only when the
            ' policy asks for it.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
