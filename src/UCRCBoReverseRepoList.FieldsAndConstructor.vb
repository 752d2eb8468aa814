' Defines the state and construction of a user control listing reverse repo records: public totals
' and message strings, private edit-tracking fields, and a back-office business date fetched once
' per instance. The constructor builds the designer controls, applies UI text, enables the fund,
' financial institution, currency and source bank account combos, and routes their button clicks
' and new-value entries to two shared handlers.
#Region " Imports "
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid

Imports FendarenCommonLib.object
Imports FendarenCommonLib.ui.UIHelper
Imports FendarenCommonLib.reporting.ReportHelper
Imports FendarenCommonLib.util.CommonHelper
Imports FendarenCommonLib.xml.XMLHelper
Imports FendarenCommonLib.exceptionhandling.ExceptionManager
Imports FendarenServiceRef.FendarenServices.UtilityService

#End Region

Partial Public Class UCRCBoReverseRepoList
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Verriables"
    Public TotalMarketValue As Double = 0
    Public TotalUnits As Double = 0
    ''' <summary>
    ''' Field initializers run during construction before the constructor body, so each new instance
    ''' calls the utility service here, and an exception from this call is not caught by the Try
    ''' block in New.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Public strMsgSecurityCodeNotFound As String = ""
    Public strMsgHdrSecurityCodeNotFound As String = ""
    Public strMsgDataValidationFail As String = ""
    Public strMsgHdrDataValidationFail As String = ""
    Public strProcessing As String = ""
    Public strReady As String = ""
    Public strRecordNotFound As String = ""
#End Region

#Region "Control"
    Private EditTrnID As String = ""
    Private EditFreezeID As String = ""
    Private firstEdit As Boolean = False
#End Region

    Dim FillGridDate As Boolean = False

    Public Sub New()

        ' This call is required by the designer.

        Try
            InitializeComponent()
            ApplyUIText()
            cmbCurrency.Enabled = True
            cmbFI.Enabled = True
            cmbFundCode.Enabled = True
            cmbSourceBankAcc.Enabled = True

            ' All four combos share these two handlers, so any per-control behaviour there has to
            ' come from the sender argument.
            AddHandler cmbFundCode.ButtonClick, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler cmbFI.ButtonClick, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFI.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

            AddHandler cmbCurrency.ButtonClick, AddressOf cmbControl_ButtonPressed
            AddHandler cmbCurrency.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

            AddHandler cmbSourceBankAcc.ButtonClick, AddressOf cmbControl_ButtonPressed
            AddHandler cmbSourceBankAcc.ProcessNewValue, AddressOf CmbControl_ProcessNewValue


        Catch ex As Exception
            ' HandleException returns True when the policy asks for a rethrow; otherwise the
            ' exception is absorbed and the control is left with whatever setup finished before
            ' the failure.
            If (ExceptionPolicy.HandleException(
                ex, _
                "PresentationPolicy")) Then Throw
        End Try

        ' Add any initialization after the InitializeComponent() call.

    End Sub


End Class
