' Declares the designer-managed half of the UcRSReAllocation user control: the grid columns,
' buttons, lookup editor, label and chart it hosts, the component container, and the Dispose
' override that releases them. Because the controls are Friend WithEvents fields, any Handles
' clause in the class can bind to their events.
#Region "Imports"
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenCommonLib.CommonClass
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.SqlClient
Imports System.ServiceModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports FendarenCommonLib.Constants
Imports FendarenCommonLib.FundAllocationClass
Imports FendarenCommonLib
Imports FendarenCommonLib.FundManagerClass
Imports FendarenCommonLib.CounterPartyClass
Imports FendarenCommonLib.ComboBoxClass
Imports DevExpress.XtraCharts
Imports FendarenCommonLib.BrokerClass
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRSReAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose call (disposing True), never from
        ' a finalizer, and the Nothing check covers the case where it was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases so the control still releases its own handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GvColVATF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSalesTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTranLevy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnProrate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnFX As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvColFXCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFXRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFXNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmbBroker As FendarenControls.FendarenLookUpEdit
    Friend WithEvents GvColNetProceedFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblSecName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChartPrice As DevExpress.XtraCharts.ChartControl

    Private m_sBuySell As String

End Class
