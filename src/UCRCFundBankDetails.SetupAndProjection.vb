' Partial class of a DevExpress user control that shows fund bank-detail rows in a grid and lets
' the user pick a currency and a grouping before loading. The constructor fills captions, tooltips
' and message strings from MYLanguage, wires the currency lookup handlers, and shows the three
' option check boxes only for one company. Lookup handlers reload their combo's data source and
' then open its popup. The helpers turn fund-info and projection tables into case-insensitive
' dictionaries keyed by fund code, so per-fund values such as CPT1–CPT3 can be filled by lookup.
' The Load button runs LoadGrid, and any edited grid cell is passed to ReCalcGridView.
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors.Controls
Imports System.Runtime.CompilerServices
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenControls
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Deployment.Application

Partial Public Class UCRCFundBankDetails
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Class-level typed table; as a field it is shared by every member of this partial class.
    ''' </summary>
    Private dt As New FendarenServiceRef.RS_RadarCash.DsProCshFo._FoCshBankDetailDataTable

    ''' <summary>
    ''' Read once per instance during field initialization, which runs before the constructor body
    ''' and so before any control exists.
    ''' </summary>
    Public bAutoCapInjWith As String = UtilityService.GetCompanySetting("AutoCapInjWith")
    ''' <summary>
    ''' The setting is converted implicitly to Integer when it is assigned, so a non-numeric value
    ''' fails at construction.
    ''' </summary>
    Public iInsuranceCapType As Integer = UtilityService.GetCompanySetting("CapitalType")

    Private _projectionLoaded As Boolean = False
    ''' <summary>
    ''' These message strings stay empty until ApplyUIText runs in the constructor; anything that
    ''' reads them earlier gets "".
    ''' </summary>
    Public strLoading As String = ""
    Public strReady As String = ""
    Public strDone As String = ""
    Public strCmdOmnibusItem0 As String = ""
    Public strCmdOmnibusItem1 As String = ""
    Public strCmdOmnibusItem2 As String = ""
    Public strModeSave As String = ""
    Public strMsgCashFlowSaveBefore As String = ""
    Public strConfirmToSave As String = ""
    Public strMsgSave As String = "" ' save
    Public strMsgCashFundBankDetailSaving As String = ""
    Public strNoRowSelected As String = ""
    Public strConfirmation As String = ""
    Public strMsgFundBankDetailSaveCapInOut As String = ""
    Public strSaving As String = ""
    Public strDeleteDone As String = ""
    Public strDeleteConfirmation As String = ""
    Public strConfirmDeleteCashFlow As String = ""
    Public strConfirmToTransfer As String = ""
    Public StrConfirmTransferHeader As String = ""

#Region " Windows Form "

#End Region

    ''' <summary>
    ''' Sets control captions, button texts and tooltips, mostly from MYLanguage resources but with
    ''' some fixed English literals, and copies the dialog texts into the public string fields. It
    ''' dereferences designer controls, so it must run after InitializeComponent.
    ''' </summary>
    Private Sub ApplyUIText()
        LblCurrency.Text = MYLanguage.Lbl_CurrencyCode
        LblCashDisplay.Text = MYLanguage.Lbl_CashDisplay
        lblNewEdit.Text = MYLanguage.Lbl_CashFlowDisplay
        lblGroup.Text = "Grouping"
        GvSelect.Caption = MYLanguage.Col_Select
        GvTrustee.Caption = MYLanguage.Col_Trustee
        GvFundName.Caption = MYLanguage.Col_FundName
        GvFund.Caption = MYLanguage.Col_Fund
        GvAdditionalCash.Caption = MYLanguage.Col_AdditionalCash
        GvCapitalInOut.Caption = MYLanguage.Col_CapInOut
        GvActualBankBalance.Caption = MYLanguage.Col_ActualBankBal
        GvGLBankBalance.Caption = MYLanguage.Col_GLBankBalance
        GvEffectiveBankBalance.Caption = MYLanguage.Col_EffectiveBankBalance
        GvInflow.Caption = MYLanguage.Col_TodayInFlow
        GvOutflow.Caption = MYLanguage.Col_TodayOutFlow
        GvCashAvailable.Caption = MYLanguage.Col_CashAvailable
        GvPlaceFlag.Caption = MYLanguage.Col_PlaceFlag
        GvCurrency.Caption = MYLanguage.Col_CurrencyCode
        GvUnsettle.Caption = "Unsettle In/Out Flow"
        GvT1.Caption = "T + 1"
        GvT2.Caption = "T + 2"
        GvT3.Caption = "T + 3"
        GvTTotal.Caption = "Total"
        btnLoadAll.Text = MYLanguage.Btn_LoadCashFlow
        btnSave.Text = MYLanguage.Btn_Save
        btnPrint.Text = MYLanguage.Btn_Print
        btnDelete.Text = MYLanguage.Btn_Delete
        btnAddNew.Text = MYLanguage.Btn_AddNew
        ceCashProjection.Text = MYLanguage.lbl_CashProjectionT3
        ceTodayPlacement.Text = "Include Today Placement?"
        ceCBCC.Text = "Include Creation/Cancellation?"
        ceExcludeUnsettle.Text = "Exclude Unsettle from In/Out Flow?"
        gcCashFlowInfo.Text = MYLanguage.Hdr_CashFlowInfo
        strLoading = MYLanguage.Str_Loading
        strReady = MYLanguage.Str_Ready
        strDone = MYLanguage.Str_Done
        strModeSave = MYLanguage.Str_ModeSave
        strMsgCashFlowSaveBefore = MYLanguage.Str_MsgCashFlowSaveBefore
        strConfirmToSave = MYLanguage.Str_ConfirmToSave
        strConfirmToTransfer = MYLanguage.Str_ConfirmToTransfer
        strMsgSave = MYLanguage.Str_RecordSaved
        strMsgCashFundBankDetailSaving = MYLanguage.Str_MsgCashFundBankDetailSaving
        strNoRowSelected = MYLanguage.Str_NoRowSelected
        strConfirmation = MYLanguage.Str_Confirmation
        strMsgFundBankDetailSaveCapInOut = MYLanguage.Str_MsgFundBankDetailSaveCapInOut
        strSaving = MYLanguage.Str_Saving
        strDeleteConfirmation = MYLanguage.Str_DeleteConfirmation
        strDeleteDone = MYLanguage.Str_DeleteDone
        strConfirmDeleteCashFlow = MYLanguage.Str_ConfirmDeleteCashFlow
        StrConfirmTransferHeader = MYLanguage.Str_ConfirmTransferHeader
        btnLoadAll.SuperTip = GetSuperTips(MYLanguage.Stt_LoadCashFlow, MYLanguage.Stc_LoadCashFlow)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_SaveCashFlow, MYLanguage.Stc_SaveCashFlow)
        btnPrint.SuperTip = GetSuperTips(MYLanguage.Stt_Print, MYLanguage.Stc_PrintCashFlow)
        btnDelete.SuperTip = GetSuperTips(MYLanguage.Stt_Delete, MYLanguage.Stc_DeleteCashFlow)
        btnAddNew.SuperTip = GetSuperTips(MYLanguage.Stt_AddNew, MYLanguage.Stc_AddNewCashFlow)
        CmbCurrency.SuperTip = GetSuperTips(MYLanguage.Stt_CurrencyCode, MYLanguage.Stc_CurrencyCode)
        ceCashProjection.SuperTip = GetSuperTips(MYLanguage.Stt_CashProjectionT3, MYLanguage.Stc_CashProjectionT3)
        ceTodayPlacement.SuperTip = GetSuperTips("Include Today Placement", "Check to include Today Placement to Outflow.")
        ceCBCC.SuperTip = GetSuperTips("Include Creation and Cancellation", "Check to include CC and CB to Inflow/Outflow.")
        ceExcludeUnsettle.SuperTip = GetSuperTips("Exclude Unsettle from In/Out Flow", "Check to exclude unsettle transaction from Inflow/Outflow.")
        cmbGroup.SuperTip = GetSuperTips("Grouping", "Please select grouping before load.")
    End Sub

    ''' <summary>
    ''' Order matters here: controls are created, then labelled, then given handlers, then the
    ''' company-specific check boxes are shown or hidden.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ApplyUIText()

            ' Attached with AddHandler rather than Handles, so the same generic handlers can serve
            ' any lookup passed as sender.
            AddHandler CmbCurrency.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler CmbCurrency.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

            ' The three option check boxes are visible only when the current company ID is exactly
            ' "KB"; for every other company they are hidden.
            If g_CurrentCompanyID = "KB" Then
                ceCBCC.Visible = True
                ceTodayPlacement.Visible = True
                ceExcludeUnsettle.Visible = True
            Else
                ceCBCC.Visible = False
                ceTodayPlacement.Visible = False
                ceExcludeUnsettle.Visible = False
            End If
        Catch ex As Exception
            ' HandleException returns True when the policy wants the exception rethrown; otherwise
            ' it is swallowed and construction carries on.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the control's upper-cased name; only CMBCURRENCY is handled, so any other
    ''' lookup passed here is left untouched. The optional key is forwarded to QuickCMBLoad together
    ''' with the "CURRENCYSDF" source.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBCURRENCY"
                QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
        End Select
    End Sub
    ''' <summary>
    ''' Both branches do the same thing, so pressing any button on the lookup reloads its list and
    ''' opens the popup.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then

                ' sender is an Object; it is converted implicitly to LookUpEdit for LoadCMB, and
                ' ShowPopup is called late-bound.
                LoadCMB(sender)
                sender.ShowPopup()

            Else

                LoadCMB(sender)
                sender.ShowPopup()


            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB a string compared with Nothing is compared with "", so empty typed text skips
            ' the reload.
            If sender.Text <> Nothing Then
                ' The typed text becomes the key for QuickCMBLoad, so the reloaded list depends on
                ' what the user typed.
                LoadCMB(sender, sender.text)

                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Loads the CSHFLOWGROUP attributes into cmbGroup. Attribute serves as both display and value
    ''' member, so the selected value is the attribute text itself. When the query returns no rows
    ''' the combo keeps its previous columns and data source and no popup opens.
    ''' </summary>
    Private Sub LoadcmbGroupID()


        Try

            Dim l_Results As DataTable
            l_Results = FendarenServices.UtilityService.GetDynamicData("select Attribute from aaAAARptAttributeSdf where qRptAttGrp = 'CSHFLOWGROUP'")


            If l_Results.Rows.Count > 0 Then
                cmbGroup.Properties.Columns.Clear()
                cmbGroup.Properties.Columns.Add(New LookUpColumnInfo("Attribute", 100, "Group"))
                cmbGroup.Properties.DisplayMember = "Attribute"
                cmbGroup.Properties.ValueMember = "Attribute"

                cmbGroup.Properties.DataSource = l_Results
                cmbGroup.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try


    End Sub
    ''' <summary>
    ''' Only the combo drop-down button triggers a reload; other button kinds do nothing.
    ''' </summary>
    Private Sub cmbGroup_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbGroup.ButtonPressed
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
            LoadcmbGroupID()
        End If

    End Sub
    Private Sub cmbGroup_ProcessNewValue(ByVal sender As Object, ByVal e As EventArgs) Handles cmbGroup.ProcessNewValue

        Call LoadcmbGroupID()
    End Sub
    ''' <summary>
    ''' Chooses the heading text from whether cash flow already exists for the selected currency.
    ''' </summary>
    Private Sub Init()
        Try
            If checkDataExistence() = True Then
                lblNewEdit.Text = MYLanguage.Lbl_CashFlowDisplayOld
            Else
                lblNewEdit.Text = MYLanguage.Lbl_CashFlowDisplay
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' groupColumn is placed straight into the SELECT as an expression converted to nvarchar.
    ''' Blank, whitespace or "0" gives a constant 0, so every fund shares GroupID "0". For example,
    ''' "Region" yields CONVERT(nvarchar(255), Region) AS GroupID. Keys ignore case, empty fund
    ''' codes are skipped, and when a code repeats the first row read is kept.
    ''' </summary>
    Private Function GetFundInfoMap(ByVal groupColumn As String) As Dictionary(Of String, DataRow)
        Dim l_sGroupExpr As String = "CAST(0 AS nvarchar(255))"
        If Not String.IsNullOrWhiteSpace(groupColumn) AndAlso groupColumn <> "0" Then
            l_sGroupExpr = "CONVERT(nvarchar(255), " & groupColumn & ")"
        End If

        Dim l_dtFundInfo As DataTable = FendarenServices.UtilityService.GetDynamicData(
            "SELECT qFundCode, FundName, qCPCode, CreditLimit, " & l_sGroupExpr & " AS GroupID FROM aaAAAFundSdf WITH (NOLOCK)")
        Dim l_FundInfoMap As New Dictionary(Of String, DataRow)(StringComparer.OrdinalIgnoreCase)
        For Each l_drFundInfo As DataRow In l_dtFundInfo.Rows
            Dim l_sFundCode As String = l_drFundInfo("qFundCode").ToString()
            If l_sFundCode <> "" AndAlso Not l_FundInfoMap.ContainsKey(l_sFundCode) Then
                l_FundInfoMap.Add(l_sFundCode, l_drFundInfo)
            End If
        Next

        Return l_FundInfoMap
    End Function

    ''' <summary>
    ''' Returns defaultValue when the fund code is empty or absent from the map, when the row has no
    ''' such column, or when the value is DBNull. For example, a fund whose CreditLimit is NULL
    ''' returns the supplied default rather than DBNull.
    ''' </summary>
    Private Function GetFundInfoValue(ByVal fundInfoMap As Dictionary(Of String, DataRow), ByVal fundCode As String, ByVal columnName As String, ByVal defaultValue As Object) As Object
        If Not String.IsNullOrEmpty(fundCode) AndAlso fundInfoMap.ContainsKey(fundCode) Then
            Dim l_drFundInfo As DataRow = fundInfoMap(fundCode)
            If l_drFundInfo.Table.Columns.Contains(columnName) AndAlso Not DBNull.Value.Equals(l_drFundInfo(columnName)) Then
                Return l_drFundInfo(columnName)
            End If
        End If

        Return defaultValue
    End Function

    ''' <summary>
    ''' Sums TotalSum per fund into three buckets for date1, date2 and date3, counting only rows
    ''' whose StockCurrency equals currencyCode. Example: for fund F1, rows (date1, 100), (date1,
    ''' 50) and (date3, -20) give {150, 0, -20}. Dates are compared exactly, including any time
    ''' part. A fund whose rows match none of the three dates still gets an all-zero entry. CDate
    ''' and CDec throw if SetDate or TotalSum is DBNull.
    ''' </summary>
    Private Function BuildProjectionMap(ByVal dtProjection As DataTable, ByVal currencyCode As String, ByVal date1 As Date, ByVal date2 As Date, ByVal date3 As Date) As Dictionary(Of String, Decimal())
        Dim l_ProjectionMap As New Dictionary(Of String, Decimal())(StringComparer.OrdinalIgnoreCase)
        For Each l_drProjection As DataRow In dtProjection.Rows
            If l_drProjection("StockCurrency").ToString() <> currencyCode Then
                Continue For
            End If

            Dim l_sFundCode As String = l_drProjection("qFundCode").ToString()
            If l_sFundCode = "" Then
                Continue For
            End If

            If Not l_ProjectionMap.ContainsKey(l_sFundCode) Then
                ' Decimal(2) declares the upper bound, giving three zeroed slots at indexes 0 to
                ' 2.
                l_ProjectionMap.Add(l_sFundCode, New Decimal(2) {})
            End If

            Dim l_aValues As Decimal() = l_ProjectionMap(l_sFundCode)
            Dim l_dtSetDate As Date = CDate(l_drProjection("SetDate"))
            Dim l_dTotalSum As Decimal = CDec(l_drProjection("TotalSum"))
            If l_dtSetDate = date1 Then
                l_aValues(0) += l_dTotalSum
            ElseIf l_dtSetDate = date2 Then
                l_aValues(1) += l_dTotalSum
            ElseIf l_dtSetDate = date3 Then
                l_aValues(2) += l_dTotalSum
            End If
        Next

        Return l_ProjectionMap
    End Function

    Private Sub ApplyProjectionTotals(ByVal targetRow As DataRow, ByVal projectionMap As Dictionary(Of String, Decimal()), ByVal fundCode As String)
        ' Zeroed first so a fund with no projection entry shows 0 instead of keeping values from
        ' an earlier load.
        targetRow("CPT1") = 0D
        targetRow("CPT2") = 0D
        targetRow("CPT3") = 0D
        If Not String.IsNullOrEmpty(fundCode) AndAlso projectionMap.ContainsKey(fundCode) Then
            Dim l_aProjection As Decimal() = projectionMap(fundCode)
            targetRow("CPT1") = l_aProjection(0)
            targetRow("CPT2") = l_aProjection(1)
            targetRow("CPT3") = l_aProjection(2)
        End If
    End Sub

    ''' <summary>
    ''' Same rules as GetFundInfoMap for any key column: keys ignore case, empty keys are skipped,
    ''' and the first row wins for a duplicate key.
    ''' </summary>
    Private Function BuildRowMap(ByVal dtSource As DataTable, ByVal keyColumn As String) As Dictionary(Of String, DataRow)
        Dim l_RowMap As New Dictionary(Of String, DataRow)(StringComparer.OrdinalIgnoreCase)
        For Each l_drSource As DataRow In dtSource.Rows
            Dim l_sKey As String = l_drSource(keyColumn).ToString()
            If l_sKey <> "" AndAlso Not l_RowMap.ContainsKey(l_sKey) Then
                l_RowMap.Add(l_sKey, l_drSource)
            End If
        Next

        Return l_RowMap
    End Function

    ''' <summary>
    ''' The Done message appears only if LoadGrid returns without throwing.
    ''' </summary>
    Private Sub btnLoadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadAll.Click
        Try
            LoadGrid()
            MessageBox.Show(strDone, strDone, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The result is assigned through the function name. If the service call throws and the policy
    ''' does not rethrow, the function returns the Boolean default False. "%%" is passed as the
    ''' first argument alongside the selected currency text.
    ''' </summary>
    Public Function checkDataExistence() As Boolean

        Try
            checkDataExistence = RadarCashService.CheckCashFlowExists("%%", CmbCurrency.Text)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Function
    ''' <summary>
    ''' Effective balance takes the actual bank balance unless that balance is 0, in which case it
    ''' falls back to the GL balance. Example: actual 0 and GL 5,000 give 5,000, while actual 4,800
    ''' and GL 5,000 give 4,800. It walks row handles 0 to RowCount-1, which are the view's visible
    ''' rows.
    ''' </summary>
    Private Sub CalculateGridCashBalance()
        For i = 0 To GvBank.RowCount - 1
            If (GvBank.GetRowCellValue(i, "ActualBankBalance") = 0) Then
                GvBank.SetRowCellValue(i, "EffectiveBankBalance", GvBank.GetRowCellValue(i, "GLBankBalance"))
            Else
                GvBank.SetRowCellValue(i, "EffectiveBankBalance", GvBank.GetRowCellValue(i, "ActualBankBalance"))
            End If
        Next
    End Sub

#Region "Grid Event"
    ''' <summary>
    ''' Every edited cell, whether typed by the user or set in code, hands its row handle and field
    ''' name to ReCalcGridView.
    ''' </summary>
    Private Sub gvbank_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GvBank.CellValueChanged
        Try
            Call ReCalcGridView(e.RowHandle, e.Column.FieldName)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

End Class
