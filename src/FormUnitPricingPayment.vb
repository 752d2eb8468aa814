' A form that lists the funds for a chosen stock cycle and UT flag in a banded grid, with one
' Double column per fee and one per GST amount, and posts one payment journal per grid row through
' the unit pricing service. The constructor wires the currency combo, sets captions, applies
' default filter values in Init and then builds the grid in FillGrid. Saving, refreshing, or
' changing the cycle or UT flag clears the grid's data source and rebuilds the table, so every
' amount goes back to zero. The currency list loads only when the combo's ellipsis is pressed or
' new text is typed, and a wait form covers the journal run.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraVerticalGrid.Rows
Imports Microsoft.VisualBasic.ApplicationServices
Imports FendarenCommonLib.PublicClass
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UnitPricingService

Public Class FormUnitPricingPayment
    ''' <summary>
    ''' AddNewColumn replaces this on every call, so it holds only the column object built for the
    ''' most recently added field name.
    ''' </summary>
    Dim C As New BandedGridColumn

    ''' <summary>
    ''' Init must run before FillGrid, because FillGrid reads cboUTFlag.SelectedIndex and
    ''' CmbCycle.EditValue, which Init sets. Changing those values in Init can already raise
    ''' CmbCycle_EditValueChanged and fill the grid, and the explicit FillGrid call still loads it
    ''' when no change event fires.
    ''' </summary>
    Public Sub New(Optional v_dtValDate As Date = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' The currency combo has no Handles clause here, so its events are attached by hand. The
        ' ellipsis button loads the full list, and typed text that is not in the list reloads the
        ' list filtered by that text.
        AddHandler cmbCurrency.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbCurrency.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()


        Init(v_dtValDate)
        FillGrid()

    End Sub
    ''' <summary>
    ''' Captions come from MainMdl.MYLanguage, typed as Class_EN_US. The "Other Charges", "License
    ''' Fee" and band captions are fixed English strings and do not change with that object.
    ''' </summary>
    Private Sub ApplyUIText()
        Dim MYLanguage As Class_EN_US = MainMdl.MYLanguage
        LblValueDate.Text = MYLanguage.Lbl_ValueDate
        LblCycle.Text = MYLanguage.Lbl_FundCycle
        LblUTFlag.Text = MYLanguage.Lbl_UTFlag
        LblCurrency.Text = MYLanguage.Lbl_Currency

        gvColFundCode.Caption = MYLanguage.Col_FundCode
        gvColFundName.Caption = MYLanguage.Col_FundName
        gvColMngFee.Caption = MYLanguage.Col_ManagementFee
        gvColMngRebate.Caption = MYLanguage.Col_ManagementFeeRebate
        gvColTaxation.Caption = MYLanguage.Col_Taxation
        gvColAuditorFee.Caption = MYLanguage.Col_AuditorFees
        gvColCustodianFee.Caption = MYLanguage.Col_CustodianFee
        gvColTrusteeFee.Caption = MYLanguage.Col_TrusteeFee
        gvColBrokerageFee.Caption = MYLanguage.Col_BrokerageFee
        gvColDistriInc.Caption = MYLanguage.Col_DistributedIncome
        gvColBankCharges.Caption = MYLanguage.Col_BankCharges
        gvColCDSTransfer.Caption = MYLanguage.Col_CDSTransfer
        ' The GST columns reuse the plain fee captions. Only the band they sit under, "GST on
        ' Service Fee Payment", tells them apart from the fee columns.
        gvGSTMngFee.Caption = MYLanguage.Col_ManagementFee
        gvGSTTrusteeFee.Caption = MYLanguage.Col_TrusteeFee
        gvGSTAuditorFee.Caption = MYLanguage.Col_AuditorFees
        gvGSTBroFee.Caption = MYLanguage.Col_BrokerageFee
        gvGSTCustFee.Caption = MYLanguage.Col_CustodianFee
        gvGSTBankCharges.Caption = MYLanguage.Col_BankCharges
        gvColOthCharges1.Caption = "Other Charges 1"
        gvColOthCharges2.Caption = "Other Charges 2"
        gvColOthCharges3.Caption = "Other Charges 3"
        gvGSTOthCharges1.Caption = "Other Charges 1"
        gvGSTOthCharges2.Caption = "Other Charges 2"
        gvGSTOthCharges3.Caption = "Other Charges 3"
        gvColLicenseFee.Caption = "License Fee"
        gvGSTLicenseFee.Caption = "License Fee"
        gvColPerformanceFee.Caption = MYLanguage.col_PerformanceFee
        gvGSTPerformanceFee.Caption = MYLanguage.col_PerformanceFee
        gvColAUMCharges1.Caption = MYLanguage.Lbl_AUMCharges1
        gvColAUMCharges2.Caption = MYLanguage.Lbl_AUMCharges2
        gvGSTAUMCharges1.Caption = MYLanguage.Lbl_AUMCharges1
        gvGSTAUMCharges2.Caption = MYLanguage.Lbl_AUMCharges2
        Me.Text = MYLanguage.Hdr_UnitPricingPayment
        LblTitle.Text = MYLanguage.Hdr_UnitPricingPayment
        grpDate.Text = MYLanguage.Hdr_ValueDate
        BtnSave.Text = MYLanguage.Btn_Save
        GridBandUPricingPayment.Caption = "Service Fee Payment"
        gridBandGSTPayment.Caption = "GST on Service Fee Payment"
        gridBandFund.Caption = MYLanguage.Col_Fund
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

        DateEditValueDate.SuperTip = GetSuperTips(MYLanguage.Stt_ValueDate, MYLanguage.Stc_ValueDate)
        CmbCycle.SuperTip = GetSuperTips(MYLanguage.Stt_Cycle, MYLanguage.Stc_Cycle)
        cboUTFlag.SuperTip = GetSuperTips(MYLanguage.Stt_UTFlag, MYLanguage.Stc_UTFlag)

    End Sub
    Private Sub Init(v_dtValDate As Date)
        ' When the caller omits the date, Nothing for a Date is 01/01/0001, so today's date is shown instead.
        DateEditValueDate.EditValue = If(v_dtValDate = Nothing, Date.Today, v_dtValDate)
        ' Fills the cycle combo from the "STOCKCYCLE" lookup. Selecting item 0 next picks the
        ' first cycle, and that cycle becomes the filter for GetFundListLookUp.
        ModClientUtility.QuickCMBLoad("STOCKCYCLE", CmbCycle, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 1)
        CmbCycle.ItemIndex = 0
        ' The selected index itself is the UT flag value sent to both the fund lookup and
        ' CreatePaymentJournal, so reordering the combo's items changes the meaning of the flag.
        cboUTFlag.SelectedIndex = 1

        ' "Fund Currency" matches the row LoadCMB inserts at the top of the currency list when it
        ' is called without a key, so the default shows before the list is ever loaded.
        cmbCurrency.SetMyValue("Fund Currency")
    End Sub
    ''' <summary>
    ''' Builds a new DataTable on every call and binds it, replacing the earlier one, so values
    ''' typed into the grid do not survive a reload. Funds come from the SDF fund lookup, filtered
    ''' by the UT flag index and the selected cycle.
    ''' </summary>
    Private Sub FillGrid()
        Dim v_iUTFlag As Integer = cboUTFlag.SelectedIndex
        Dim dt As RS_SDFTran.dsSDFTran.aaAAAFundSdfLookUpDataTable = FendarenServiceRef.FendarenServices.SDFTranService.GetFundListLookUp(False, True, v_iUTFlag, CmbCycle.EditValue)
        Dim dtt As New DataTable
        dtt.Clear()
        dtt.Columns.Clear()
        ' Columns added with False get no DataType, so they keep DataColumn's default String type.
        ' Every column added with True is set to Double.
        AddNewColumn("qFundCode", dtt, False)
        AddNewColumn("FundName", dtt, False)
        AddNewColumn("MngFee", dtt, True)
        AddNewColumn("MngRebate", dtt, True)
        AddNewColumn("TrusteeFee", dtt, True)
        AddNewColumn("Taxation", dtt, True)
        AddNewColumn("AuditorFee", dtt, True)
        AddNewColumn("CustodianFee", dtt, True)
        AddNewColumn("BrokerageFee", dtt, True)
        AddNewColumn("DistriInc", dtt, True)
        AddNewColumn("BankCharges", dtt, True)
        AddNewColumn("CDSTransfer", dtt, True)
        AddNewColumn("GSTMngFee", dtt, True)
        AddNewColumn("GSTTrusteeFee", dtt, True)
        AddNewColumn("GSTAuditorFee", dtt, True)
        AddNewColumn("GSTCustodianFee", dtt, True)
        AddNewColumn("GSTBrokerageFee", dtt, True)
        AddNewColumn("GSTBankCharges", dtt, True)
        AddNewColumn("OthCharges1", dtt, True)
        AddNewColumn("OthCharges2", dtt, True)
        AddNewColumn("OthCharges3", dtt, True)
        AddNewColumn("LicenseFee", dtt, True)
        AddNewColumn("GSTOthCharges1", dtt, True)
        AddNewColumn("GSTOthCharges2", dtt, True)
        AddNewColumn("GSTOthCharges3", dtt, True)
        AddNewColumn("GSTLicenseFee", dtt, True)
        AddNewColumn("PerformanceFee", dtt, True)
        AddNewColumn("GSTPerformanceFee", dtt, True)
        AddNewColumn("AUMCharges1", dtt, True)
        AddNewColumn("AUMCharges2", dtt, True)
        AddNewColumn("GSTAUMCharges1", dtt, True)
        AddNewColumn("GSTAUMCharges2", dtt, True)

        ' Produces one row per fund returned by the lookup. Every amount starts at 0 rather than
        ' DBNull, so CreatePaymentJournal reads numbers even for cells nobody touched. An empty
        ' lookup gives an empty grid and no journals on save.
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim dr As DataRow = dtt.NewRow

            dr.Item("qFundCode") = dt(i).qFundCode
            dr.Item("FundName") = dt(i).FundName
            dr.Item("MngFee") = 0
            dr.Item("MngRebate") = 0
            dr.Item("TrusteeFee") = 0
            dr.Item("Taxation") = 0
            dr.Item("AuditorFee") = 0
            dr.Item("CustodianFee") = 0
            dr.Item("BrokerageFee") = 0
            dr.Item("DistriInc") = 0
            dr.Item("BankCharges") = 0
            dr.Item("CDSTransfer") = 0
            dr.Item("GSTMngFee") = 0
            dr.Item("GSTTrusteeFee") = 0
            dr.Item("GSTAuditorFee") = 0
            dr.Item("GSTCustodianFee") = 0
            dr.Item("GSTBrokerageFee") = 0
            dr.Item("GSTBankCharges") = 0
            dr.Item("OthCharges1") = 0
            dr.Item("OthCharges2") = 0
            dr.Item("OthCharges3") = 0
            dr.Item("LicenseFee") = 0
            dr.Item("GSTOthCharges1") = 0
            dr.Item("GSTOthCharges2") = 0
            dr.Item("GSTOthCharges3") = 0
            dr.Item("GSTLicenseFee") = 0
            dr.Item("PerformanceFee") = 0
            dr.Item("GSTPerformanceFee") = 0
            dr.Item("AUMCharges1") = 0
            dr.Item("AUMCharges2") = 0
            dr.Item("GSTAUMCharges1") = 0
            dr.Item("GSTAUMCharges2") = 0
            dtt.Rows.Add(dr)
        Next

        ' BestFitColumns runs after binding, so column widths follow the fund codes and names that
        ' were just loaded.
        GridUPPayment.DataSource = dtt
        BandedGridViewUPPayment.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Adds v_sColName to the table as a column, typed Double when v_bDouble is True. It also
    ''' configures a BandedGridColumn in C with the same caption and field name. Any exception is
    ''' caught and dropped. A repeated name therefore leaves the first column of that name in place,
    ''' and execution continues.
    ''' </summary>
    Private Sub AddNewColumn(v_sColName As String, ByRef r_DataTable As DataTable, v_bDouble As Boolean)
        Try
            C = New BandedGridColumn
            C.Caption = v_sColName
            C.Visible = True
            C.BestFit()
            C.FieldName = v_sColName
            C.OptionsColumn.AllowEdit = False

            r_DataTable.Columns.Add(v_sColName)
            If v_bDouble Then
                ' The type can still be changed at this point because the table has no rows yet.
                ' FillGrid adds every column before it adds any rows.
                r_DataTable.Columns(v_sColName).DataType = GetType(Double)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Creates journals for every row and then rebuilds the grid, which resets all amounts to zero.
    ''' If CreatePaymentJournal throws, the reload is skipped and the grid keeps its values. The
    ''' exception is rethrown only when the "PresentationPolicy" handler asks for it.
    ''' </summary>
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            CreatePaymentJournal()

            GridUPPayment.DataSource = Nothing
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Walks the view's row handles from 0 to RowCount-1, reads each fee and GST cell and calls the
    ''' service once per fund. It collects one result line per fund into v_sError, which at the end
    ''' holds both successes and failures for a single message box.
    ''' </summary>
    Private Sub CreatePaymentJournal()
        Try


            Dim v_iLoop As Integer = 0
            Dim v_sFundCode As String
            Dim v_dMngFee As Double = 0.0
            Dim v_dMngRebate As Double = 0.0
            Dim v_dTrusteeFee As Double = 0.0
            Dim v_dTaxation As Double = 0.0
            Dim v_dAuditorFee As Double = 0.0
            Dim v_dCustodianFee As Double = 0.0
            Dim v_dBrokerageFee As Double = 0.0
            Dim v_dDistriInc As Double = 0.0
            Dim v_dBankCharges As Double = 0.0
            Dim v_dCDSTransfer As Double = 0.0
            Dim v_dPerformanceFee As Double = 0.0
            Dim v_dGSTMngFee As Double = 0.0
            Dim v_dGSTTrusteeFee As Double = 0.0
            Dim v_dGSTAuditorFee As Double = 0.0
            Dim v_dGSTCustFee As Double = 0.0
            Dim v_dGSTBroFee As Double = 0.0
            Dim v_dGSTBankCharges As Double = 0.0
            Dim v_dGSTPerformanceFee As Double = 0.0
            Dim v_dOthCharges1 As Double = 0.0
            Dim v_dOthCharges2 As Double = 0.0
            Dim v_dOthCharges3 As Double = 0.0
            Dim v_dLicenseFee As Double = 0.0
            Dim v_dGstOtherCharges1 As Double = 0.0
            Dim v_dGstOtherCharges2 As Double = 0.0
            Dim v_dGstOtherCharges3 As Double = 0.0
            Dim v_dGSTLicenseFee As Double = 0.0
            Dim v_dAUMCharges1 As Double = 0.0
            Dim v_dAUMCharges2 As Double = 0.0
            Dim v_dGSTAUMCharges1 As Double = 0.0
            Dim v_dGSTAUMCharges2 As Double = 0.0

            Dim v_sJournalID As String
            Dim v_sError As String = ""

            ' The wait form must be shown before SetWaitFormText, because the caption and
            ' description are applied to the form the default splash manager currently has open.
            ShowWaitForm(True)
            SetWaitFormText("Unit Pricing - Payment Journal", "Creating Payment Journal.")

            For v_iLoop = 0 To BandedGridViewUPPayment.RowCount - 1
                ' Resetting the ID to empty on each row stops a journal ID from the previous fund
                ' being reported for a fund whose call returns no ID.
                v_sJournalID = ""
                v_sFundCode = BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "qFundCode")
                ' IIf evaluates both branches and returns Object, which is then converted to
                ' Double. A DBNull cell becomes 0.0, and a cell holding 125.5 becomes 125.5. The
                ' same pattern repeats for every amount column below.
                v_dMngFee = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "MngFee")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "MngFee"), 0.0)
                v_dMngRebate = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "MngRebate")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "MngRebate"), 0.0)
                v_dTrusteeFee = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "TrusteeFee")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "TrusteeFee"), 0.0)
                v_dTaxation = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "Taxation")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "Taxation"), 0.0)
                v_dAuditorFee = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "AuditorFee")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "AuditorFee"), 0.0)
                v_dCustodianFee = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "CustodianFee")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "CustodianFee"), 0.0)
                v_dBrokerageFee = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "BrokerageFee")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "BrokerageFee"), 0.0)
                v_dDistriInc = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "DistriInc")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "DistriInc"), 0.0)
                v_dBankCharges = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "BankCharges")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "BankCharges"), 0.0)
                v_dCDSTransfer = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "CDSTransfer")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "CDSTransfer"), 0.0)
                v_dPerformanceFee = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "PerformanceFee")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "PerformanceFee"), 0.0)
                v_dGSTMngFee = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTMngFee")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTMngFee"), 0.0)
                v_dGSTTrusteeFee = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTTrusteeFee")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTTrusteeFee"), 0.0)
                v_dGSTAuditorFee = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTAuditorFee")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTAuditorFee"), 0.0)
                v_dGSTCustFee = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTCustodianFee")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTCustodianFee"), 0.0)
                v_dGSTBroFee = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTBrokerageFee")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTBrokerageFee"), 0.0)
                v_dGSTBankCharges = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTBankCharges")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTBankCharges"), 0.0)
                v_dOthCharges1 = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "OthCharges1")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "OthCharges1"), 0.0)
                v_dOthCharges2 = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "OthCharges2")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "OthCharges2"), 0.0)
                v_dOthCharges3 = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "OthCharges3")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "OthCharges3"), 0.0)
                v_dLicenseFee = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "LicenseFee")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "LicenseFee"), 0.0)
                v_dGstOtherCharges1 = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTOthCharges1")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTOthCharges1"), 0.0)
                v_dGstOtherCharges2 = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTOthCharges2")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTOthCharges2"), 0.0)
                v_dGstOtherCharges3 = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTOthCharges3")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTOthCharges3"), 0.0)
                v_dGSTLicenseFee = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTLicenseFee")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTLicenseFee"), 0.0)
                v_dGSTPerformanceFee = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTPerformanceFee")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTPerformanceFee"), 0.0)
                v_dAUMCharges1 = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "AUMCharges1")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "AUMCharges1"), 0.0)
                v_dAUMCharges2 = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "AUMCharges2")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "AUMCharges2"), 0.0)
                v_dGSTAUMCharges1 = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTAUMCharges1")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTAUMCharges1"), 0.0)
                v_dGSTAUMCharges2 = IIf(IsDBNull(BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTAUMCharges2")) = False, BandedGridViewUPPayment.GetRowCellValue(v_iLoop, "GSTAUMCharges2"), 0.0)
                ' The argument order differs from the grid's column order. Other charges 1 and 2
                ' and the license fee come before the GST amounts, while the UT flag index,
                ' journal ID, performance fees, currency, other charges 3 and the AUM amounts come
                ' after them. The currency is the combo's EditValue, which can be the "Fund
                ' Currency" entry. A True result with a blank journal ID adds nothing to the
                ' message.
                If FendarenServices.UnitPricingService.CreatePaymentJournal(v_sFundCode, DateEditValueDate.EditValue, v_dMngFee, v_dMngRebate, v_dTrusteeFee, v_dTaxation, v_dAuditorFee, v_dCustodianFee, v_dBrokerageFee, v_dDistriInc, v_dBankCharges, v_dCDSTransfer, v_dOthCharges1, v_dOthCharges2, v_dLicenseFee, v_dGSTMngFee, v_dGSTTrusteeFee, v_dGSTAuditorFee, v_dGSTCustFee, v_dGSTBroFee, v_dGSTBankCharges, v_dGstOtherCharges1, v_dGstOtherCharges2, v_dGSTLicenseFee, cboUTFlag.SelectedIndex, v_sJournalID, v_dPerformanceFee, v_dGSTPerformanceFee, cmbCurrency.EditValue, v_dOthCharges3, v_dAUMCharges1, v_dAUMCharges2, v_dGstOtherCharges3, v_dGSTAUMCharges1, v_dGSTAUMCharges2) = True Then
                    ' For example, fund "F01" returning ID "J100" adds the line: F01, the success
                    ' text, then = 'J100'.
                    If Trim(v_sJournalID) <> "" Then
                        v_sError = v_sError & v_sFundCode & " " & MainMdl.MYLanguage.Str_PaymentSuccessfullyJournalID & " = '" & v_sJournalID & "'" & vbNewLine
                    End If
                Else
                    ' A False result is recorded in the same message as the successes, so one run
                    ' can report some funds posted and others failed.
                    v_sError = v_sError & v_sFundCode & " " & MainMdl.MYLanguage.Str_PaymentFailToCreate & vbNewLine
                End If

            Next
            ShowWaitForm(False)
            ' The title is the same success text whatever the outcome, and the body may be empty
            ' when the grid has no rows. The reader has to check each line.
            MsgBox(v_sError, MsgBoxStyle.Information, MainMdl.MYLanguage.Str_PaymentSuccCreated)
        Catch ex As Exception
            ' Closes the wait form before rethrowing, so it is not left over the form when the
            ' exception reaches the button handler's policy check.
            ShowWaitForm(False)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reloads from the service with the current cycle and UT flag, discarding any amounts in the
    ''' grid.
    ''' </summary>
    Private Sub ToolStripButtonRefresh_Click(sender As Object, e As EventArgs) Handles ToolStripButtonRefresh.Click
        Try
            GridUPPayment.DataSource = Nothing
            FillGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' The dialog's result is not checked. A cancelled dialog leaves FileName empty, and that empty
    ''' name is what prevents the export.
    ''' </summary>
    Private Sub ToolStripButtonExcel_Click(sender As Object, e As EventArgs) Handles ToolStripButtonExcel.Click
        Try

            Dim dlgSaveFileDialog As New SaveFileDialog
            dlgSaveFileDialog.Filter = "Excel file|*.xls"
            dlgSaveFileDialog.ShowDialog()

            If dlgSaveFileDialog.FileName <> "" Then
                GridUPPayment.ExportToXls(dlgSaveFileDialog.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both the cycle combo and the UT flag combo. The Nothing check skips
    ''' reloads while the cycle has no value, because FillGrid passes that value straight to the
    ''' fund lookup.
    ''' </summary>
    Private Sub CmbCycle_EditValueChanged(sender As Object, e As EventArgs) Handles CmbCycle.EditValueChanged, cboUTFlag.SelectedIndexChanged
        Try
            If CmbCycle.EditValue IsNot Nothing Then
                GridUPPayment.DataSource = Nothing
                FillGrid()

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub
    ''' <summary>
    ''' Chooses the lookup by the control's upper-cased Name, so the handler can be shared between
    ''' combos. Only "CMBCURRENCY" is handled, and a control with any other name is left unchanged.
    ''' v_sKey narrows the currency lookup.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional v_sKey As String = Nothing, Optional v_sCriteria As String = Nothing)
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBCURRENCY"
                Dim dt As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qCurrencyCode|CurrencyName", "aaAAACurrencySdf", v_sKey, "", Nothing, Nothing)
                ' A VB string compared with Nothing is also equal when it is empty, so both a
                ' missing key and an empty key add the "Fund Currency" row at position 0. A
                ' filtered reload with typed text does not add it.
                If v_sKey = Nothing Then
                    Dim nRow As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = dt.NewGeneralLookUpRow
                    nRow("qCurrencyCode") = "Fund Currency"
                    nRow("CurrencyName") = "Fund Currency"
                    dt.Rows.InsertAt(nRow, 0)
                End If
                ' Both code and name are shown in the popup, with widths 100 and 250. Their
                ' headers come from the language object.
                ModClientUtility.SetCMB(v_ObjCmb, dt, "qCurrencyCode|CurrencyName", MainMdl.MYLanguage.Col_CurrencyCode & "|" & MainMdl.MYLanguage.Col_Description, "100|250", 0, 0)
        End Select
    End Sub
    ''' <summary>
    ''' Only the ellipsis button triggers a load. The sender is late-bound, so ShowPopup is resolved
    ''' at run time on whatever control raised the event.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try

            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub
    ''' <summary>
    ''' Runs when the typed text is not in the current list. Empty text also equals Nothing here, so
    ''' clearing the box does not reload the list. Otherwise the list is reloaded using the typed
    ''' text as the key, and the popup reopens on the filtered result.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub
    ''' <summary>
    ''' True closes any open splash form and then shows FormProcessing over this form, so each call
    ''' starts from a single fresh wait form. False only closes it.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try

            If bCaption = True Then

                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True, False)


            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Appends " Please wait..." to the description, so "Creating Payment Journal." is displayed as
    ''' "Creating Payment Journal. Please wait...".
    ''' </summary>
    Private Sub SetWaitFormText(v_sCaption As String, Optional v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

End Class
