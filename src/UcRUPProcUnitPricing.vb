' Sets up the unit-pricing control when it is created by wiring the fund group combo's handlers,
' loading fund cycles and deriving the pricing date from the service's business date before
' filling the grid. A stored setting then decides whether price changes show as percentages or as
' amounts, both in the editors and in the grid columns.
Imports ObreRo.ModClientUtility
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Text.Encoding
Imports DevExpress.Utils

Partial Public Class UcRUPProcUnitPricing
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private DTF As New DataTable
    Private DFC As New DataTable
    Private DTUPricing As New DataTable
    Private DTPrice As New DataTable
    Private bChange As Boolean = True
    Private sMCType As String = "(0)"
    Private bSelect As Boolean = True
    Private ColqFundCode As String = "qFundCode"
    Private ColFundName As String = "FundName"
    Private ColFundCycleCode As String = "qValidGroup"
    Private ColFundCycleName As String = "Description"

    Private View As New DevExpress.XtraGrid.Views.Grid.GridView
    Private arInvIndex() As String = {"4", "5"}

    ''' <summary>
    ''' Only a default, since the constructor replaces it with the stored setting.
    ''' </summary>
    Private sPriceChgInPerc As String = "FALSE"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()

        AddHandler CmbFundGrp.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundGrp.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        InvIndex = New MyInvisibleIndexes(cboPricingMode)

        ' Each entry is parsed with Integer.Parse, so a non-numeric entry throws here.
        For i As Integer = 0 To arInvIndex.Length - 1
            InvIndex.Add(Integer.Parse(arInvIndex(i)))
        Next
        View = BandedGridView1

        QuickCMBLoad("FUNDCYCLE", CmbFundCycle, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 1)
        CmbFundCycle.ItemIndex = 0
        cboPricingMode.SelectedIndex = 0

        DateEditPricingDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(CmbFundCycle.ItemIndex, 0)
        RadioGrpCloseFlag.SelectedIndex = 0
        ' FillGrid runs only after the date is set, so it loads the chosen date.
        FillGrid(DateEditPricingDate.DateTime)

        sPriceChgInPerc = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "UPViewPriceChangOption", "")
        ' A value of "false" in any case, or "0", shows amount columns, while "True" or "1" shows
        ' percentage columns.
        If sPriceChgInPerc.ToUpper = "FALSE" Or sPriceChgInPerc = "0" Then
            PriceChangeInPerc.Visible = False
            PriceChange.Visible = True

            gccMCPriceChangeInPerc.Visible = False
            gccMCPriceChange.Visible = True
        Else
            PriceChangeInPerc.Visible = True
            PriceChange.Visible = False

            gccMCPriceChangeInPerc.Visible = True
            gccMCPriceChange.Visible = False
        End If
        btnFundIncDist.Visible = True
    End Sub
End Class
