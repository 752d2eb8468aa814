' Code-behind constructor and shared fields for a DevExpress form with stock and underlying
' combos, price and percentage fields, fix-price checkboxes and an event grid. The form's settings
' are read once, as it is built: a global ID and, from it, a country ID are looked up through
' UtilityService.GetDesc, and the business date comes from GetBoBizDate. The constructor builds
' the controls, reads the period threshold, applies UI text and attaches the edit handlers. Only
' after that does it center the form and call Initialise.
Imports FendarenServiceRef
Imports FendarenCommonLib
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraTab
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Partial Public Class FormDevEvtNUnderlyingSdf
    Inherits DevExpress.XtraEditors.XtraForm

    Private m_sStockCode As String = ""
    Dim sEvtID As String = "", sDerType As String = ""
    ''' <summary>
    ''' Field initializers run in the order they are written, before the constructor body, so this
    ''' must stay above sCountryID, which uses it as its lookup key.
    ''' </summary>
    Private ReadOnly sGlobalID As String = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "GlobalID", "").ToString.Trim
    Private ReadOnly sCountryID As String = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", sGlobalID, "").ToString.Trim

    Private ReadOnly dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    ''' <summary>
    ''' Maps a form control to the event data table that goes with it, so handlers can find the
    ''' table from the sender.
    ''' </summary>
    Private ctrlDTEvtMap As New Dictionary(Of System.Windows.Forms.Control, FendarenServiceRef.RS_SDFDer.dsSDFDer.aaDerEventMngtSdfDataTable)

    Private dtDefaultDate As Date = "01-JAN-3000"

    Private bLoad As Boolean = False

    Private iResetObsPeriod As Integer = 0

    Private _devEvtPeriodThreshold As Integer = 90

    ''' <summary>
    ''' Only stores the code; it does not refresh any control on its own.
    ''' </summary>
    Public Sub SetStockCode(ByVal v_sStockCode As String)
        m_sStockCode = v_sStockCode
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Replaces the default of 90 before any handler is attached.
        Me._devEvtPeriodThreshold = Me.GetDevEvtPeriodThreshold()
        ApplyUIText()

        ' Handle Button click event for each combo boxes.
        AddHandler cmbStockCode1.ButtonPressed, AddressOf comboControl_ButtonPressed
        ' The same handler serves all five combos, so it must tell them apart by sender.
        AddHandler cmbULCode1.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbULCurrency1.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbKOObservation1.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbKIObservation1.ButtonPressed, AddressOf comboControl_ButtonPressed

        AddHandler cmbStockCode1.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbULCode1.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbULCurrency1.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbKOObservation1.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbKIObservation1.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbULCode1.EditValueChanged, AddressOf cmbULCode_EditValueChanged
        AddHandler Me.chkFixStrikePrice1.CheckedChanged, AddressOf chkFixStrikePrice_CheckedChanged
        AddHandler Me.chkFixKOPrice1.CheckedChanged, AddressOf chkFixKOPrice_CheckedChanged
        AddHandler Me.chkFixCallStrikePrice1.CheckedChanged, AddressOf chkFixCallStrikePrice_CheckedChanged
        AddHandler Me.chkFixKIPrice1.CheckedChanged, AddressOf chkFixKIPrice_CheckedChanged
        AddHandler Me.chkFixCouponRate1.CheckedChanged, AddressOf chkFixCouponRate_CheckedChanged
        AddHandler Me.gvDevEvtMngt1.CellValueChanged, AddressOf gvDevEvtMngt_CellValueChanged
        AddHandler Me.txtCallStrikePricePerc1.EditValueChanged, AddressOf txtCallStrikePricePerc_EditValueChanged
        AddHandler Me.txtCallStrikePrice1.EditValueChanged, AddressOf txtCallStrikePrice_EditValueChanged
        AddHandler Me.txtStrikePerc1.EditValueChanged, AddressOf txtStrikePerc_EditValueChanged
        AddHandler Me.txtStrikePrice1.EditValueChanged, AddressOf txtStrikePrice_EditValueChanged
        AddHandler Me.txtKIPerc1.EditValueChanged, AddressOf txtKIPerc_EditValueChanged
        AddHandler Me.txtKIPrice1.EditValueChanged, AddressOf txtKIPrice_EditValueChanged
        AddHandler Me.txtKOPerc1.EditValueChanged, AddressOf txtKOPerc_EditValueChanged
        AddHandler Me.txtKOPrice1.EditValueChanged, AddressOf txtKOPrice_EditValueChanged
        ' The step-down percentage reuses the KO price handler, so editing either field runs the
        ' same code.
        AddHandler Me.txtKOStepDownPerc1.EditValueChanged, AddressOf txtKOPrice_EditValueChanged
        AddHandler Me.txtULSpotPrice1.EditValueChanged, AddressOf txtULSpotPrice_EditValueChanged
        CenterToParent()
        ' Runs after every handler is attached, so values set while initialising can fire those
        ' handlers.
        Initialise()
    End Sub
End Class
