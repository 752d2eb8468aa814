' Declares the designer-managed part of a DevExpress user control: its disposal, the chart, label
' and grid-column controls it exposes, and two flag fields and two date fields kept alongside
' them.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports Newtonsoft.Json
Imports System.Net.Http
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.DocumentServices.ServiceModel.DataContracts

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UcRSOrderMultiFund
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call (disposing True) and only
        ' when it exists; on the finalizer path, managed components are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs on both paths, even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the partial class bind to these controls' events.
    ''' </summary>
    Friend WithEvents ChartPrice As DevExpress.XtraCharts.ChartControl
    Friend WithEvents LblSecName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblLastPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblManger As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTradingMode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvColFreezeHolding As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Both flags start as False until assigned.
    ''' </summary>
    Private m_bCycle2nd As Boolean
    Private m_bPrintDealingInstruction As Boolean

    ''' <summary>
    ''' Both dates hold Date.MinValue until assigned.
    ''' </summary>
    Private dtBoBizDate As Date
    Private dtBoBizDateCycle2 As Date

End Class
