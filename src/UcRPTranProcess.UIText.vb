' Sets the display text of this user control's grid columns, grid bands, labels, group boxes and
' buttons from the MYLanguage strings, and attaches SuperTips to the cycle selector, the UT flag
' selector and three buttons. ApplyUIText changes only captions, text and tooltips, never data or
' layout.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Net.Http
Imports DevExpress.Spreadsheet
Imports Newtonsoft.Json.Linq
Imports DevExpress.XtraCharts.Model
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns

Partial Public Class UcRPTranProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Each assignment overwrites whatever caption was there before, so calling this again
    ''' re-applies the current MYLanguage values.
    ''' </summary>
    Private Sub ApplyUIText()
        GvColManager.Caption = MYLanguage.Col_ExternalManager
        GvColFileExist.Caption = MYLanguage.Col_FileExist

        ' Bands are the header groups above columns in the banded grid, so they get their own
        ' captions separately from the columns beneath them.
        GridBandProduct.Caption = MYLanguage.Col_Product
        GridBandStatistic.Caption = MYLanguage.Col_Statistic
        Col_Item.Caption = MYLanguage.Col_Item
        Col_Tick.Caption = MYLanguage.Col_Process
        Col_Status.Caption = MYLanguage.Col_Status
        Col_Total.Caption = MYLanguage.Col_Total
        Col_Done.Caption = MYLanguage.Col_Done
        Col_Pending.Caption = MYLanguage.Col_Pending
        Col_Failed.Caption = MYLanguage.Col_Failed

        ' Each asset group (bond, cash, equity) has a matching Total and Done column pair.
        GvColBndTotal.Caption = MYLanguage.Col_BondTotal
        GvColBndDone.Caption = MYLanguage.Col_BondDone
        GvColCshTotal.Caption = MYLanguage.Col_CashTotal
        GvColCshDone.Caption = MYLanguage.Col_CashDone
        GvColEqtTotal.Caption = MYLanguage.Col_EqtTotal
        GvColEqtDone.Caption = MYLanguage.Col_EqtDone
        GvColSelection.Caption = MYLanguage.Col_Select

        LblProcessType.Text = MYLanguage.Lbl_ProcessType
        LblCycle.Text = MYLanguage.Lbl_Cycle
        LblBizDate.Text = MYLanguage.Lbl_BusinessDate
        LblUTFlag.Text = MYLanguage.Lbl_UTFlag

        GrpProcessOption.Text = MYLanguage.Hdr_ProcessOption

        BtnProcess.Text = MYLanguage.Btn_Process
        BtnMapFundCode.Text = MYLanguage.Btn_MapFund
        BtnMapCashStockCode.Text = MYLanguage.Btn_MapCashCP

        GrpInfo.Text = MYLanguage.Hdr_ProcessInformation

        ' GetSuperTips receives two MYLanguage strings per control. Both mapping buttons share
        ' Stt_Mapping as the first argument and differ only in the second.
        CmbCycle.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Cycle, MYLanguage.Stc_Cycle)
        BtnProcess.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Process, MYLanguage.Stc_Process)
        BtnMapFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Mapping, MYLanguage.Stc_MappingFund)
        BtnMapCashStockCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Mapping, MYLanguage.Stc_MappingCashCP)
        cmbUTFlag.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_UTFlag, MYLanguage.Stc_UTFlag)
    End Sub


End Class
