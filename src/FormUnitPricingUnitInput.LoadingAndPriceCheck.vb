' Loads and checks unit pricing input for one value date across two tabs: regular input
' transactions and multi-class fund switch transactions. Init sets both date editors, and FillGrid
' or FillGridSW then binds the service results to each grid. LoadRec and LoadRecSW open a modal
' record dialog for the focused row and reload their grid afterwards. CheckPrice reads the
' DataTable that FillGrid bound to GridUPInput and writes closed-fund notices and price mismatches
' into MemoEdit1. GetLastRow and releaseObject work on late-bound Excel COM objects.
Imports FendarenControls
Imports DevExpress.XtraReports.UI
Imports FendarenCommonLib.ClassCommonLib
Imports FendarenMultilingual
Imports System.Runtime.InteropServices
Imports FendarenServiceRef.RS_UnitPricing.DsProGenUp
Imports DevExpress.Export
Imports DevExpress.XtraPrinting
Imports FendarenServiceRef.RS_Valuation.DSVProGen
Imports DevExpress.Spreadsheet
Imports FendarenServiceRef.RS_FundSetUp.DSFProGen
Imports System.Data.SqlClient
Imports FendarenServiceRef
Imports FendarenCommonLib


Partial Public Class FormUnitPricingUnitInput
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ApplyUIText()
        ' Most captions come from the MYLanguage text set, while the switch-tab captions, titles
        ' and remarks are fixed English strings; setting lang to Nothing at the end clears only
        ' this local reference.
        Dim lang As Class_EN_US = MYLanguage

        'Screen Labels
        LblValueDate.Text = lang.Lbl_ValueDate
        LblSWValDate.Text = lang.Lbl_ValueDate

        'Dataset
        gvColFundCode.Caption = lang.Col_FundCode
        gvColUnitsCreated.Caption = lang.Col_UnitsCreated
        gvColUnitsReinvest.Caption = lang.Col_UnitsReinvest
        gvColUnitsRedeem.Caption = lang.Col_UnitsRedeem
        gvColUnitsBonus.Caption = lang.Col_UnitsBonus
        gvColDollarCreated.Caption = lang.Col_DollarCreated
        gvColDollarReinvest.Caption = lang.Col_DollarReinvest
        gvColDollarRedeem.Caption = lang.Col_DollarRedeem
        gvColDollarBonus.Caption = lang.Col_DollarBonus
        gvColSplit.Caption = lang.Col_Split
        gvColUnitOnly.Caption = lang.Col_UnitOnly
        gvColRedeemUnitOnly.Caption = lang.Col_RedeemUnitOnly
        gvColKeyInDate.Caption = lang.Col_KeyInDate
        gvColKeyInBy.Caption = lang.Col_KeyInBy
        gvColDate.Caption = lang.Col_Date
        gvColSettleDate.Caption = lang.Col_SettleDate

        'Dataset of Switch
        gvColSwitchFundFrom.Caption = "Fund From"
        gvColSwitchFundTo.Caption = "Fund To"
        gvColUnitTo.Caption = "Unit To"
        gvColUnitFrom.Caption = "Unit From"
        gvColAmountTo.Caption = "Amount To"
        gvColAmountFrom.Caption = "Amount From"
        gvColSWKeyInDate.Caption = lang.Col_KeyInDate
        gvColSWKeyInBy.Caption = lang.Col_KeyInBy

        gvColBaseFund.Caption = lang.Col_BaseFundCode
        gvColCurPair.Caption = lang.Col_CurrencyPair
        gvColSwitchRate.Caption = "Switch Ex. Rate"
        gvColEqualCreditAmt.Caption = lang.col_EqualCreditAmt
        gvColEqualCreditUnit.Caption = lang.col_EqualCreditUnit
        gvColContRedeemAmt.Caption = lang.col_ContRedeemAmt
        gvColContRedeemUnit.Caption = lang.col_ContRedeemUnit

        'Buttons
        BtnImport.Text = lang.Btn_Import
        ToolStripButtonNew.Text = lang.Btn_New
        ToolStripButtonSWNew.Text = lang.Btn_New

        Me.Text = "Unit Pricing Input"
        LblTitle.Text = lang.Hdr_UnitPricingUnitInputTransList
        LblSWTitle.Text = "Unit Pricing - Multi Class Funds Switching Transaction List"
        grpDate.Text = ""
        grpSWDate.Text = ""
        GridBand2.Caption = "Unit Pricing Input Transactions"
        GridBand3.Caption = "Multi Class Funds Switch Transactions"
        xtpUPInput.Text = "U.P. Input"
        xtpUPMCFundSwitch.Text = "MC Funds Switch"
        lblSWRemarks.Text = "- To create FX Transaction during Close Fund process" & vbNewLine _
                           & "- Amount Switch In/Out must be key in into Unit Pricing Input as Creation/Cancellation as well."

        ' Each SuperTip is built by GetSuperTips from a title string and a content string of the
        ' language set.
        DateEditValueDate.SuperTip = GetSuperTips(lang.Stt_ValueDate, lang.Stc_ValueDate)
        BtnImport.SuperTip = GetSuperTips(lang.Stt_Import, lang.Stc_ImportUnitPricing)
        lang = Nothing
    End Sub
    ''' <summary>
    ''' The default #12:00:00 AM# is midnight of 1 January 0001, the same value as
    ''' DateTime.MinValue; both date editors receive the same date so the two tabs start in step,
    ''' and the memo is cleared so an earlier CheckPrice report does not linger.
    ''' </summary>
    Private Sub Init(Optional ByVal v_dtValDate As DateTime = #12:00:00 AM#)
        ' Load blank to ensure Tab can controls the Tab control
        ' Otherwise read only have problem where data is displayed
        xtpUPInput.Select()

        DateEditValueDate.DateTime = v_dtValDate
        dtpSWValDate.EditValue = v_dtValDate
        MemoEdit1.Text = ""
    End Sub
    Private Sub LoadRec()
        Try
            Dim sFundCode As String
            Dim dtValDate As DateTime
            Dim dtSettleDate As DateTime
            ' The fund code is read from the focused row before the RowCount check, so it is taken
            ' even when the grid is empty.
            sFundCode = BandedGridViewUPInput.GetFocusedRowCellValue("qFundCode")
            ' With no rows, the value date comes from the editor and dtSettleDate keeps its
            ' default of 1 January 0001; otherwise both dates come from the focused row.
            If BandedGridViewUPInput.RowCount = 0 Then
                dtValDate = CDate(DateEditValueDate.EditValue)
            Else
                ' Formatting to dd-MMM-yyyy text and parsing it back with ConvertStrToDate drops
                ' any time-of-day part from the row's dates.
                dtValDate = ConvertStrToDate(Format(BandedGridViewUPInput.GetFocusedRowCellValue("qValDate"), "dd-MMM-yyyy"))
                dtSettleDate = ConvertStrToDate(Format(BandedGridViewUPInput.GetFocusedRowCellValue("SettleDate"), "dd-MMM-yyyy"))
            End If
            Dim FormRec As New FormUnitPricingUnitInputRec
            FormRec.Init(dtValDate, sFundCode, "", dtSettleDate)
            ' ShowDialog blocks until the record form closes, and the reload then uses the
            ' editor's date, not the focused row's date.
            FormRec.ShowDialog()
            FillGrid(DateEditValueDate.DateTime)
        Catch ex As Exception
            ' HandleException decides by the "PresentationPolicy" policy whether the exception is
            ' rethrown; when it returns False the error goes no further.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Each row of the bound table is checked against its fund's pricing record for that date, and
    ''' the findings are appended after sExtraMsg. sMsg starts as Nothing, which VB string
    ''' concatenation treats as empty.
    ''' </summary>
    Private Sub CheckPrice(Optional ByVal sExtraMsg As String = "")
        Try
            Dim dtRec As New DataTable
            Dim decUnitsCreated As Decimal
            Dim decUnitsRedeem As Decimal
            Dim decUnitsReinvest As Decimal
            Dim decUnitsBonus As Decimal
            Dim decDollarCreated As Decimal
            Dim decDollarRedeem As Decimal
            Dim decDollarReinvest As Decimal
            Dim decDollarBonus As Decimal
            Dim decdBuyPrice As Decimal = 0
            Dim iRnd As Integer
            Dim dtValDate As String
            Dim dtCloseDate As String
            Dim sFundCode As String
            Dim sClose As String
            Dim sMsg As String


            ' The company setting text goes straight into the CASE expression of both queries; "0"
            ' is changed to "False" so that it can equal the 'False' literal there.
            Dim stm1cr As String = FendarenServices.UtilityService.GetCompanySetting("UPInputTm1CrMthdA")
            If stm1cr = "0" Then stm1cr = "False"

            dtRec = TryCast(GridUPInput.DataSource, DataTable)
            For i As Integer = 0 To dtRec.Rows.Count - 1
                sFundCode = dtRec(i)("qFundCode")
                decUnitsCreated = dtRec(i)("UnitsCreated")
                decUnitsRedeem = dtRec(i)("UnitsRedeem")
                decUnitsReinvest = dtRec(i)("UnitsReInvest")
                decUnitsBonus = dtRec(i)("UnitsBonus")
                decDollarCreated = dtRec(i)("DollarCreated")
                decDollarRedeem = dtRec(i)("DollarRedeem")
                decDollarReinvest = dtRec(i)("DollarReinvest")
                decDollarBonus = dtRec(i)("DollarBonus")
                ' Dates are formatted as dd-MMM-yyyy text because they are embedded as string
                ' literals in the SQL below.
                dtValDate = Format(dtRec(i)("qValDate"), "dd-MMM-yyyy")

                Dim dtCloseFlag As New DataTable
                Dim m1CrDtCloseFlag As New DataTable
                ' Non-method-A rows match on qValDate. Method-A rows match on LastValDate when the
                ' setting is 'True', otherwise on qValDate. Single quotes in the fund code and
                ' setting are doubled to keep the literals intact.
                dtCloseFlag = FendarenServices.UtilityService.GetDynamicData("select * from boaaaupricingtrn where " +
                                                                             "qFundCode='" + Replace(sFundCode, "'", "''") + "'" +
                                                                             " and ((qValDate='" + dtValDate + "' " +
                                                                                    "And UnitCreationMethod <> 'A')" +
                                                                                    " or (Case When '" + Replace(stm1cr, "'", "''") + "'" +
                                                                                              " = 'True' then LastValDate else qValDate End" +
                                                                                              " = '" + dtValDate + "' And UnitCreationMethod = 'A'))")

                ' Same query with the CASE test reversed, so method-A rows match on the other date
                ' column. For example, with the setting "0" mapped to "False", the first query
                ' matches method A by qValDate and this one by LastValDate.
                m1CrDtCloseFlag = FendarenServices.UtilityService.GetDynamicData("select * from boaaaupricingtrn where " +
                                                                                "qFundCode='" + Replace(sFundCode, "'", "''") + "'" +
                                                                                " and ((qValDate='" + dtValDate + "' " +
                                                                                       "And UnitCreationMethod <> 'A')" +
                                                                                       " or (Case When '" + Replace(stm1cr, "'", "''") + "'" +
                                                                                                 " = 'False' then LastValDate else qValDate End" +
                                                                                                 " = '" + dtValDate + "' And UnitCreationMethod = 'A'))")



                ' Only the first returned row is read. A CloseFlag of "T" produces a closed-fund
                ' message and skips every price check for that row. A fund with no matching
                ' pricing record is skipped silently.
                If dtCloseFlag.Rows.Count > 0 Then
                    Dim dr As DataRow = dtCloseFlag.NewRow
                    dr = dtCloseFlag.Rows(0)
                    sClose = dr("CloseFlag")
                    dtCloseDate = Format(dr("qValDate"), "dd-MMM-yyyy")
                    If sClose = "T" Then
                        sMsg = sMsg + sFundCode + _
                          " already closed at Pricing Date " + dtCloseDate + "( Input Date - " + dtValDate + _
                          " ). Data failed to upload." + vbCrLf + vbCrLf
                    Else

                        ' In VB, And binds tighter than Or, so each amount/units pair is tested as
                        ' a unit; the check runs when at least one kind has both a nonzero amount
                        ' and nonzero units.
                        If decDollarCreated <> 0 And decUnitsCreated <> 0 Or
                            decDollarRedeem <> 0 And decUnitsRedeem <> 0 Or
                            decDollarReinvest <> 0 And decUnitsReinvest <> 0 Or
                            decDollarBonus <> 0 And decUnitsBonus <> 0 Then
                            'tab 1 cr price from input
                            If dtCloseFlag.Rows.Count > 0 Then
                                dr = dtCloseFlag.NewRow
                                dr = dtCloseFlag.Rows(0)
                                Dim r As DataRow

                                'm1cr mth A condition
                                If m1CrDtCloseFlag.Rows.Count <> 0 Then
                                    r = m1CrDtCloseFlag.NewRow
                                    r = m1CrDtCloseFlag.Rows(0)
                                Else
                                    r = dtCloseFlag.NewRow
                                    r = dtCloseFlag.Rows(0)
                                End If


                                ' The buy price is rounded to the PubPriceRnding digits so that it
                                ' compares at the same precision as the computed ratio. Math.Round
                                ' on Decimal uses banker's rounding.
                                iRnd = r("PubPriceRnding")
                                decdBuyPrice = Math.Round(CDec(r("BuyPrice")), iRnd)

                            End If

                            ' For example, an amount of 1000 and 800 units gives 1.25. With iRnd =
                            ' 4, a BuyPrice of 1.25004 rounds to 1.2500, so no message is added.
                            ' Pairs with a zero side are skipped, which also avoids dividing by
                            ' zero.
                            If decDollarCreated <> 0 And decUnitsCreated <> 0 Then
                                If Math.Round(decDollarCreated / decUnitsCreated, iRnd) <> decdBuyPrice Then
                                    sMsg = sMsg + " Amount / Unit = NAV Price <> BuyPrice(" + CStr(decdBuyPrice) + ") for Creation (" + sFundCode + ") at " + dtValDate + vbCrLf + vbCrLf
                                End If
                            End If

                            ' Redeem, reinvest and bonus are each compared against the same buy
                            ' price used for creation.
                            If decDollarRedeem <> 0 And decUnitsRedeem <> 0 Then
                                If Math.Round(decDollarRedeem / decUnitsRedeem, iRnd) <> decdBuyPrice Then
                                    sMsg = sMsg + " Amount / Unit = NAV Price <> BuyPrice(" + CStr(decdBuyPrice) + ") for Redeem (" + sFundCode + ") at " + dtValDate + vbCrLf + vbCrLf
                                End If
                            End If

                            If decDollarReinvest <> 0 And decUnitsReinvest <> 0 Then
                                If Math.Round(decDollarReinvest / decUnitsReinvest, iRnd) <> decdBuyPrice Then
                                    sMsg = sMsg + " Amount / Unit = NAV Price <> BuyPrice(" + CStr(decdBuyPrice) + ") for Reinvest (" + sFundCode + ") at " + dtValDate + vbCrLf + vbCrLf
                                End If
                            End If

                            If decDollarBonus <> 0 And decUnitsBonus <> 0 Then
                                If Math.Round(decDollarBonus / decUnitsBonus, iRnd) <> decdBuyPrice Then
                                    sMsg = sMsg + " Amount / Unit = NAV Price <> BuyPrice(" + CStr(decdBuyPrice) + ") for Bonus (" + sFundCode + ") at " + dtValDate + vbCrLf + vbCrLf
                                End If
                            End If

                        End If
                    End If
                End If

            Next
            ' The memo is replaced rather than appended to. It ends up empty when sExtraMsg is
            ' empty and every row passes.
            MemoEdit1.Text = sExtraMsg + sMsg
        Catch ex As Exception
            ' Errors here are shown directly in a message box rather than passed to the exception
            ' policy. Because the memo assignment above is skipped, the memo keeps its previous
            ' text.
            MessageBox.Show(ex.Message, MYLanguage.Hdr_Error, _
                                   MessageBoxButtons.OK, _
                                   MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub LoadRecSW()
        Try
            Dim sFundFrom As String
            Dim sFundTo As String
            Dim sSWID As String
            Dim dtValDate As DateTime

            ' The focused switch row supplies the from and to funds, and its RefFundCode is passed
            ' to the dialog as the switch identifier.
            sFundFrom = gvFundSwitch.GetFocusedRowCellValue("FundFrom")
            sFundTo = gvFundSwitch.GetFocusedRowCellValue("FundTo")
            sSWID = gvFundSwitch.GetFocusedRowCellValue("RefFundCode")
            If gvFundSwitch.RowCount = 0 Then
                dtValDate = CDate(dtpSWValDate.EditValue)
            Else
                ' Unlike LoadRec, the row's date is converted with CDate directly, so any time
                ' part is kept.
                dtValDate = CDate(gvFundSwitch.GetFocusedRowCellValue("qValDate"))
            End If
            Dim frmGE As New FormUnitPricingClassFundSwitch
            frmGE.Init(True, dtValDate, sFundFrom, sFundTo, sSWID)
            frmGE.ShowDialog()
            ' After the modal switch dialog closes, the switch grid is reloaded using the date
            ' editor on the switch tab.
            FillGridSW(CDate(dtpSWValDate.EditValue))
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The focused row handle is saved before rebinding and restored afterwards, so the user keeps
    ''' roughly the same position after a reload or a dialog edit.
    ''' </summary>
    Public Sub FillGrid(ByVal v_dtValDate As DateTime)
        Try
            Dim iRow As Integer
            Dim rsFund As New RS_UnitPricing.DsProGenUp.BoAAAUPricingInputTrnDataTable
            rsFund = FendarenServices.UnitPricingService.GetUnitPricingInputTrnByDate(v_dtValDate)
            iRow = BandedGridViewUPInput.FocusedRowHandle
            Me.GridUPInput.DataSource = rsFund
            ' BestFitColumns resizes the columns to the newly bound data.
            CType(Me.GridUPInput.DefaultView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            If iRow >= 0 Then
                ' Any error while restoring the focus, for example when the new data has fewer
                ' rows, is ignored so the reload itself still counts as successful.
                Try
                    BandedGridViewUPInput.FocusedRowHandle = iRow
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Same reload-and-refocus sequence as FillGrid, applied to the switch transactions of the
    ''' given date.
    ''' </summary>
    Public Sub FillGridSW(ByVal v_dtValDate As DateTime)
        Try
            Dim iRow As Integer
            Dim rsFund As New RS_UnitPricing.DsProGenUp.BoAAAUPricingSwitchTrnDataTable
            rsFund = FendarenServices.UnitPricingService.GetUPSwitchTrn(v_dtValDate)
            iRow = gvFundSwitch.FocusedRowHandle
            Me.gcFundSwitch.DataSource = rsFund
            CType(Me.gcFundSwitch.DefaultView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            If iRow >= 0 Then
                Try
                    gvFundSwitch.FocusedRowHandle = iRow
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Releases the runtime-callable wrapper of a COM object and then forces a garbage collection,
    ''' which runs in Finally on every call. Assigning Nothing affects only this ByVal copy, not the
    ''' caller's variable. A failed release, such as for a non-COM object, is swallowed.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub
    Function GetLastRow(ByVal v_ObjSheet As Object, ByVal v_sCol As String) As Integer
        Dim iRows As Integer
        Dim i As Integer

        ' Late-bound Excel call: COUNTA over the whole column, for example "A:A", returns how many
        ' cells in it are non-empty.
        iRows = v_ObjSheet.Application.workSheetFunction.countA(v_ObjSheet.range(v_sCol + ":" + v_sCol))

        i = 0
        ' Rows are walked from 1 downwards, counting off each non-empty cell until the COUNTA
        ' total is used up. The loop stops on the last counted cell and returns its row. For
        ' example, with A1, A2 and A4 filled, the count is 3, it reaches 0 at i = 4, and 4 is
        ' returned. An empty column returns 0.
        Do While iRows > 0
            i = i + 1
            ' Cells that are empty do not count toward the total, as with COUNTA.
            If v_ObjSheet.Range(v_sCol + CStr(i)).value IsNot Nothing Then
                ' A cell counts only when it has a value and its Formula text is not empty.
                Dim sRow As String = v_ObjSheet.Range(v_sCol + CStr(i)).Formula.ToString
                If Len(sRow) > 0 Then
                    iRows -= 1
                End If
            End If
        Loop
        GetLastRow = i
    End Function
End Class
