' Sets up the unit pricing record form for one fund and valuation date, and runs its parameter
' grid (GridView5), where each row pairs an item name in "Items" with an editable "Value". The
' constructor stores the fund code, dates and country IDs in form fields, applies the language
' captions, then calls PopGrid. Editing then goes through three handlers: ShowingEditor limits
' editing to Value, CustomRowCellEdit picks that cell's editor from the row's item name, and
' RowUpdated checks the entry and saves it through UnitPricingService under VarFundCode,
' VarValDate and VarParmGrpID. A "Fee Calc. Method" of "F" opens FormFormulaFee, both after a save
' and on double-click.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.ComponentModel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Partial Public Class FormUnitPricingRec
    Inherits DevExpress.XtraEditors.XtraForm

    Private C As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' Holds the same nine fee and charge labels, in the same order, as VarField below.
    ''' </summary>
    Private VarAUMFee() As String = {"Management Fee", "Trustee Fee", "Licenses Fees", "Performance Fee", "Distribution", "Rounding", "Performance Fee (Crystallised)", "AUM Charges 1", "AUM Charges 2"}
    Private VarField() As String = {"Management Fee", "Trustee Fee", "Licenses Fees", "Performance Fee", "Distribution", "Rounding", "Performance Fee (Crystallised)", "AUM Charges 1", "AUM Charges 2"}

    Private Sub GridView5_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView5.CustomRowCellEdit
        Try
            If sender Is Nothing Then
                Return
            End If
            ' New editor items are built on every call; only the one picked below is assigned to
            ' the cell.
            Dim iTax As RepositoryItemComboBox = New RepositoryItemComboBox
            Dim iFee As RepositoryItemComboBox = New RepositoryItemComboBox
            Dim iRound As RepositoryItemComboBox = New RepositoryItemComboBox
            Dim iDistribution As RepositoryItemComboBox = New RepositoryItemComboBox
            Dim iHWM As RepositoryItemComboBox = New RepositoryItemComboBox
            Dim iYesNo As RepositoryItemComboBox = New RepositoryItemComboBox
            Dim iOvrHWM As RepositoryItemDateEdit = New RepositoryItemDateEdit

            iTax.Items.AddRange(New String() {"MYT", "MYL", "WSM", "WST", "P2P", "FUT", "FIX", "N/A"})
            iFee.Items.AddRange(New String() {"A", "B", "C", "D", "E", "F", "G"})
            iYesNo.Items.AddRange(New String() {"Y", "N"})
            iRound.Items.AddRange(New String() {"RoundUp", "RoundDown", "Nearest", "Truncate"})
            iHWM.Items.AddRange(New String() {"N/A", "A", "B", "C", "D", "E", "E2", "F", "G"})
            iDistribution.Items.AddRange(New String() {"Yes", "No"})

            Grid5.RepositoryItems.Add(iTax)
            Grid5.RepositoryItems.Add(iFee)
            Grid5.RepositoryItems.Add(iYesNo)
            Grid5.RepositoryItems.Add(iRound)
            Grid5.RepositoryItems.Add(iDistribution)
            Grid5.RepositoryItems.Add(iOvrHWM)

            ' Cells outside the Value column keep their default editor.
            If e.Column.FieldName <> "Value" Then
                Exit Sub
            End If

            Dim View As GridView = CType(sender, GridView)
            ' The editor depends on which parameter the row holds, so the row's Items text is read
            ' rather than the Value cell itself.
            Dim Value = View.GetRowCellValue(e.RowHandle, View.Columns("Items"))

            ' Each case accepts both the compact field name and the spaced display label. Both
            ' "Unit Creation Method" and "Fee Calc. Method" get the A–G list. Item names not
            ' listed keep the grid's default text editor.
            Select Case Value.ToString
                Case "TaxCalcMethod", "Tax Calc. Method"
                    e.RepositoryItem = iTax
                Case "UnitCreationMethod", "Unit Creation Method"
                    e.RepositoryItem = iFee
                Case "FeeCalcMethod", "Fee Calc. Method"
                    e.RepositoryItem = iFee
                Case "PublishPriceRoundOption", "Publish Price Round Option"
                    e.RepositoryItem = iRound
                Case "Perf. Fee Calc. Method", "PerfFeeCalcMethod"
                    e.RepositoryItem = iHWM
                Case "CRCN FX GnL in Class Fund", "CrCnFXGainInClass"
                    e.RepositoryItem = iDistribution
                Case "Ovr. HWM Date"
                    e.RepositoryItem = iOvrHWM

            End Select
        Catch ex As Exception
            ' HandleException returns True when the "PresentationPolicy" asks for a rethrow;
            ' otherwise the exception is absorbed and the grid keeps running.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try


    End Sub

    ''' <summary>
    ''' Only the Value column stays editable; no editor opens on any other column.
    ''' </summary>
    Private Sub GridView5_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridView5.ShowingEditor
        Try
            Dim view As GridView = CType(sender, GridView)
            If view.FocusedColumn.FieldName <> "Value" Then
                Dim row = view.GetRow(view.FocusedRowHandle)
                e.Cancel = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub GridView5_RowUpdated(ByVal sender As Object, ByVal e As RowObjectEventArgs) Handles GridView5.RowUpdated
        Try

            ' With no wildcard characters in the patterns, each Like here works as a whole-string
            ' match. Because the terms are joined with Or rather than OrElse, every one of the ten
            ' lookups runs on each update.
            If Not (GridView5.GetRowCellValue(e.RowHandle, "Items") Like "Rebate Method" Or GridView5.GetRowCellValue(e.RowHandle, "Items") Like "Benchmark Index" _
                Or GridView5.GetRowCellValue(e.RowHandle, "Items") Like "Fee Calc. Method" Or GridView5.GetRowCellValue(e.RowHandle, "Items") Like "Perf. Fee Calc. Method" _
                Or GridView5.GetRowCellValue(e.RowHandle, "Items") Like "Unit Creation Method" Or GridView5.GetRowCellValue(e.RowHandle, "Items") Like "Tax Calc. Method" _
                Or GridView5.GetRowCellValue(e.RowHandle, "Items") Like "Distribution Status" Or GridView5.GetRowCellValue(e.RowHandle, "Items") Like "Publish Price Round Option" _
                Or GridView5.GetRowCellValue(e.RowHandle, "Items") Like "CRCN FX GnL in Class Fund" Or GridView5.GetRowCellValue(e.RowHandle, "Items") Like "Ovr. HWM Date") Then

                ' An unlisted row (the listed ones hold codes, text or dates) whose value is not
                ' numeric is set back to 0 and the method returns without saving.
                If Not IsNumeric(GridView5.GetRowCellValue(e.RowHandle, "Value")) Then
                    MsgBox("Please key in number for " & GridView5.GetRowCellValue(e.RowHandle, "Items") & "!", vbCritical, MYLanguage.Hdr_Error)
                    GridView5.SetRowCellValue(e.RowHandle, "Value", 0)
                    Exit Sub
                End If
            End If

            ' The confirmation shows the value before the service call, so it appears even if the
            ' save then fails.
            MsgBox("Updating Value Of " & GridView5.GetRowCellValue(e.RowHandle, "Items") & " To: " & GridView5.GetRowCellValue(e.RowHandle, "Value"))
            ' The row's item name is passed as the field to update and its value as text, narrowed
            ' to the current fund, valuation date and parameter group. Single quotes in
            ' VarParmGrpID are doubled so the group ID stays one SQL string literal: a group O'B
            ' becomes 'O''B'.
            UnitPricingService.UpdateUnitPricingTrnByDateByFundDynamic(CStr(GridView5.GetRowCellValue(e.RowHandle, "Items")), CStr(GridView5.GetRowCellValue(e.RowHandle, "Value")), VarFundCode, VarValDate, False, " AND GroupID = '" & Replace(VarParmGrpID, "'", "''") & "'")
            MsgBox("Updated!", vbInformation, "Update Parameter")
            ' Only after a successful save of "F" for the fee method does the formula form open,
            ' modal, for the same fund and date. It is disposed once closed.
            If GridView5.GetRowCellValue(e.RowHandle, "Items") = "Fee Calc. Method" And GridView5.GetRowCellValue(e.RowHandle, "Value") = "F" Then
                Dim FormFormulaFee1 As New FormFormulaFee(VarFundCode, VarValDate)
                FormFormulaFee1.ShowDialog()
                FormFormulaFee1.Dispose()
                Exit Sub
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub Grid5_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Grid5.DoubleClick
        Try
            ' This lets the user reopen the formula form for a row already set to "F" without
            ' editing it again. CStr makes both sides string comparisons.
            If CStr(GridView5.GetFocusedRowCellValue("Items")) = "Fee Calc. Method" And CStr(GridView5.GetFocusedRowCellValue("Value")) = "F" Then
                Dim FormFormulaFee1 As New FormFormulaFee(VarFundCode, VarValDate)
                FormFormulaFee1.ShowDialog()
                FormFormulaFee1.Dispose()
                Exit Sub
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' v_dtLastValDate and v_dPriceChgInPerc are kept in fields for later use. The fund and
    ''' valuation date are fixed for the life of the form.
    ''' </summary>
    Public Sub New(ByVal v_sFundCode As String, ByVal v_dtValDate As DateTime, ByVal v_dtLastValDate As DateTime, ByVal v_dPriceChgInPerc As Decimal)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        VarPriceChgInPerc = v_dPriceChgInPerc
        VarFundCode = v_sFundCode
        VarValDate = v_dtValDate
        ' Looks up the fund's multi-class type by fund code and converts it to Short. A lookup
        ' result that cannot convert throws from the constructor.
        VarUPMultiClassType = CShort(UtilityService.GetDesc("UPMultiClassType", "aaAAAFundSdf", "qFundCode", VarFundCode, ""))
        ' Must run after VarFundCode is set, because ApplyUIText formats the fund code into the
        ' multi-class currency band caption.
        ApplyUIText()
        VarLstValDate = v_dtLastValDate
        ' The title shows the fund code followed by the date part of the valuation date, formatted
        ' by the current culture.
        LbTitle.Text = v_sFundCode & "(" & VarValDate.Date & ")"
        VarFundCountryID = UtilityService.GetDesc("FundCountryID", "aaAAAFundSdf", "qFundCode", v_sFundCode, "")
        ' The company's country comes from the globally selected company, not from the fund.
        VarCoCountryID = UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", MdlGlobalVariable.g_CurrentCompanyID, "")

        ' Runs last, so PopGrid can rely on every fund, date and country field set above.
        PopGrid(VarFundCode, VarValDate)
    End Sub

    Private Sub ApplyUIText()
        ' Uses a short local alias for the language resource object. Setting it to Nothing at the
        ' end clears only this alias.
        Dim T = MYLanguage

        'Column
        gccBuyPrice.Caption = T.Col_BuyPrice
        gccSellPrice.Caption = T.Col_SellPrice
        gccNAV.Caption = T.Col_NAV
        gccUnitRatio.Caption = T.Col_UnitRatio
        gccCurrency.Caption = T.Col_CurrencyCode
        gccPriceChange.Caption = T.Col_PriceChange
        gccExchgRate.Caption = T.Col_ExchangeRate
        gccTotalUnits.Caption = T.Col_TotalUnits
        gccNewUnits.Caption = T.Col_NewUnits
        gccTotalUnitsBF.Caption = T.Col_TotalUnitsBF
        gccFundCode.Caption = T.Col_FundCode

        'Button
        BtnReceivables.Text = T.Btn_Receivables

        'Label / Radio
        '-- Form
        Me.Text = T.Hdr_UnitPricingFundRecDetails
        grpUPFundRecord.Text = T.Hdr_UnitPricingDetails

        '-- Check
        XtraTabPage1.Text = T.Hdr_Main
        XtraTabPage2.Text = T.Hdr_ParamAndExp
        TabChecking.Text = T.Hdr_Checking
        TabMultiClass.Text = T.Hdr_MultiClass
        TabUPMCCur.Text = T.Hdr_MultiClassCur

        LabelSellPrice.Text = T.Str_SellPrice
        LabelGAV.Text = T.Str_GAV
        LabelNAV.Text = T.Str_NAV
        LabelUnitInCirculation.Text = T.Str_UnitInCirculation
        LabelMCR.Text = T.Str_MCR


        LabelProfitMovement.Text = T.Str_UPCheckProfitMov

        LabelC1CheckZero.Text = T.Str_UPCheckZero
        LabelC2CheckBSvsGAV.Text = T.Str_UPCheckBSvcGAV
        LabelC3CheckBSPL.Text = T.Str_UPCheckBSPL
        LabelC4CheckZeroAll.Text = T.Str_UPCheckZeroAll
        LabelC5CheckBFTB.Text = T.Str_UPCheckBFTB
        LabelC6CheckVal.Text = T.Str_UPCheckVal


        lblBaseFund.Text = T.Lbl_BaseFund
        lblBaseUnitPrice.Text = T.Str_BaseUnitPrice & ":"
        ' This note is fixed English text and does not change with the language resource.
        lblFeeRemarks.Text = " * Overwrite Fee columns are Sign Convention."
        ' The header text is a format string; its {0} placeholder receives the fund code.
        gcMCCurDetails.Caption = String.Format(T.Hdr_UPDenominatedInOthCur, VarFundCode)
        '-- Tooltip
        BtnReceivables.SuperTip = GetSuperTips(T.Stt_Receivables, T.Stc_ReceivablesList)


        T = Nothing
    End Sub

End Class
