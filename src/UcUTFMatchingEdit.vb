' Designer-side declarations for a DevExpress user control: WithEvents references to its summary
' calculators, grid columns, labels, panels, check boxes and two validation providers, plus
' private state fields and the Dispose override. WithEvents lets Handles clauses bind to these
' controls' events. Dispose frees the component container before the base control cleans up.
Imports System.Data.SqlClient
Imports Fendaren.Utility
Imports FendarenRadarV2.classDataAccess
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef.RS_RadarUTF.DsProUTFFo
Imports FendarenServiceRef
Imports ObreRo.MainController
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenMultilingual


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcUTFMatchingEdit
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new instance moves any Handles-bound event
    ''' handlers to that instance.
    ''' </summary>
    Friend WithEvents calcSumUpfrontRebate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calcSumUpfrontCharge As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calcSumGrossProceed As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calcSumUnits As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents gvColSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColPRSOriUTFID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSettleCurrency As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Each validation provider checks only the editors registered with it, so the two providers
    ''' can be validated independently.
    ''' </summary>
    Friend WithEvents dvpNonCash As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents gvColCpgUpFrAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents calcSumCpgUpFrAmt As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblOrderID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOrderID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dvpCP As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkDisableGridCalc As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOvrGridPrice As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblStockName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStockName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents calcSumGSTAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColGSTAmount As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Class-level Dim fields are Private and last as long as the control instance.
    ''' </summary>
    Dim sTrnCode As String
    ''' <summary>
    ''' With no size given, this array stays Nothing until assigned, so it must be checked before
    ''' indexing.
    ''' </summary>
    Dim gridviews() As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Both flags start at 0 until assigned.
    ''' </summary>
    Dim iPRSFlag, iEPFFlag As Integer
    Dim sStockCode, sStockName As String
    Dim sTrnGrp As String
    Dim sUTFOrderID As String
    Dim sSelCPCode As String
    Dim dtValueDate As Date

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, so managed components are released only on an
        ' explicit Dispose; components can be Nothing when no component needed a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on both paths.
        MyBase.Dispose(disposing)
    End Sub

End Class
