' Declares the control's shared date, capital and rate fields, which are filled when each instance
' is created, and wires three combo boxes to one shared pair of handlers.
Imports System.Net.Http
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSpreadsheet
Imports Newtonsoft.Json
Imports FendarenCommonLib
Imports FendarenCommonLib.FundUnit
Imports FendarenCommonLib.Portfolio

Partial Public Class UCRPIPAMWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Field initializers run on every instance creation before the constructor body, so these
    ''' utility-service calls happen each time the control is built, and the results stay fixed for
    ''' that instance.
    ''' </summary>
    Dim dtBoBizDateCycle1 As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim dtBoBizDateCycle2 As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(1, 0)
    Dim dtLastBizDateCycle2 As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(1, -1)
    Dim dtCapital As DataTable = New DataTable
    Dim LastNav As Double = 0
    Dim LastExchgRate As Double = 0
    Dim dtCompanyID As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("GlobalID")

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because it needs the designer-created controls to exist.
        ApplyUIText()
        ' All three combos share the same two handlers, so those handlers must tell the controls
        ' apart by sender.
        AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbSettCurr.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbSettCurr.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbPayCurr.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbPayCurr.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

End Class
