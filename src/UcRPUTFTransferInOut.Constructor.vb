' Builds the transfer in/out user control: field initializers fetch business dates and the company
' Islamic flag before the constructor body runs. The constructor then creates the designer
' controls, applies UI text, and wires the four lookup combos to shared button and new-value
' handlers and the transfer-type radio group to its change handler. Any exception goes to the
' presentation policy, which decides whether it is rethrown.
Option Explicit On
Option Strict On

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports ObreRo.ClassOnePortfolio
Imports ObreRo.ClassDefinition
Imports FendarenMultilingual.FendarenResourceManager
Imports FendarenServiceRef

Partial Public Class UcRPUTFTransferInOut
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim dtAccountDate As DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim dtPurDate As DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim dtTodayBizDate As DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Uses dtPurDate, which is already set because field initializers run in declaration order.
    ''' </summary>
    Dim dtNextBizDate As DateTime = FendarenServices.UtilityService.GetWeekDay(dtPurDate, 1)
    Public dtTransferData As New DataTable
    Public g_dtDefaultDate As DateTime = FendarenCommonLib.ClassCommonLib.ConvertStrToDate("01-Jan-3000 00:00:00")
    Dim bIslamicGlobalFlag As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag"))

    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Must follow InitializeComponent, since the controls it labels are created there.
            ApplyUIText()
            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            ' The cast exposes ProcessNewValue, which fires when typed text matches no list entry.
            AddHandler CType(cmbFundCode, DevExpress.XtraEditors.LookUpEditBase).ProcessNewValue, AddressOf cmbControl_ProcessNewValue
            AddHandler cmbFundTran.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler CType(cmbFundTran, DevExpress.XtraEditors.LookUpEditBase).ProcessNewValue, AddressOf cmbControl_ProcessNewValue
            AddHandler cmbStockCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler CType(cmbStockCode, DevExpress.XtraEditors.LookUpEditBase).ProcessNewValue, AddressOf cmbControl_ProcessNewValue
            AddHandler cmbMasterID.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler CType(cmbMasterID, DevExpress.XtraEditors.LookUpEditBase).ProcessNewValue, AddressOf cmbControl_ProcessNewValue
            AddHandler rgTransferType.EditValueChanged, AddressOf rgTransferType_SelectedIndexChanged
            ' Add any initialization after the InitializeComponent() call.
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                ' Rethrows only when the policy asks, keeping the original stack trace.
                Throw
            End If
        End Try
    End Sub

End Class
