' Builds the transfer in/out user control by creating the designer controls, applying UI text,
' then routing the six lookup combos to the same two shared handlers and hooking the transfer type
' radio group. Business dates and the company Islamic setting are read from the utility service
' during field initialization, which runs before the constructor body.
Imports DevExpress.XtraEditors
Imports System.ServiceModel
Partial Public Class UcRPTransferInOut
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The three date fields each start from the same GetBoBizDate(0, 0) call, made once per
    ''' control instance.
    ''' </summary>
    Private dtAccDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private dtPurDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private dtTodayBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' VB runs field initializers in declaration order, so dtPurDate is already set here; moving
    ''' this above it would pass the default Date.
    ''' </summary>
    Private dtNextBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetWeekDay(dtPurDate, 1)
    Private dtTransferData As New DataTable
    Private proTypeMM As Boolean = False
    ''' <summary>
    ''' A setting that CBool cannot convert throws here, outside the constructor's Try.
    ''' </summary>
    Private bIslamicGlobalFlag As Boolean = CBool(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag"))
    Private bndRemark As Boolean = True

    Public Sub New()
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Runs after InitializeComponent because the controls must exist first.
            ApplyUIText()
            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf cmbControl_ProcessNewValue

            AddHandler cmbFundTran.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundTran.ProcessNewValue, AddressOf cmbControl_ProcessNewValue

            AddHandler cmbStockCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbStockCode.ProcessNewValue, AddressOf cmbControl_ProcessNewValue

            AddHandler cmbInvType.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbInvType.ProcessNewValue, AddressOf cmbControl_ProcessNewValue

            AddHandler cmbMasterID.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbMasterID.ProcessNewValue, AddressOf cmbControl_ProcessNewValue

            ' This handler also runs on EditValueChanged, so it fires when the value is set from
            ' code as well, not only on user selection.
            AddHandler rgTransferType.EditValueChanged, AddressOf rgTransferType_SelectedIndexChanged
            AddHandler cmbBankAccMM.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbBankAccMM.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                ' A bare Throw keeps the original stack trace.
                Throw
            End If
        End Try
    End Sub

End Class
