' Holds the placement batch upload control's per-instance state and its constructor, which builds
' the controls, applies their text and sends the button and new-value events of three lookup
' combos to one shared pair of handlers.
Imports FendarenCommonLib.CommonRoutines
Imports FendarenControls.CommonFunction
Imports FendarenServiceRef

Partial Public Class UCRPPlacementBatchUpload
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Starts at 1, which matches FPM.
    ''' </summary>
    Private CasePlacement As Integer = 1
    ' The four values of CasePlacement (set in rgOffice/rgOmnibus_EditValueChanged): back office
    ' (auto settle) omnibus and non omnibus, then front office (limit check) omnibus and non omnibus.
    Private Enum CasePlacementCategory
        FPM = 1
        FPE = 2
        UPS = 3
        UPE = 4
    End Enum
    ''' <summary>
    ''' Both dates are fetched once, when the control instance is created, and are not refreshed
    ''' afterwards.
    ''' </summary>
    Private sysBizDatecyc1 As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private sysBizDatecyc2 As Date = FendarenServices.UtilityService.GetBoBizDate(1, 0)
    Private m_SectionID As String = ""

    Private DTCashMstHst As New DataTable
    Private DTCashRev As New DataTable

    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent, because the text is applied to controls that call
        ' creates.
        ApplyUIText()
        ' The same two handlers serve all three combos below.
        AddHandler cmbFundGrpCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundGrpCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbRevFundGrpCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbRevFundGrpCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbCustodianCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbCustodianCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

End Class
