' Declares a DevExpress user control's disposal of its designer component container, the
' designer-managed label, calculator, check box and grid columns, and per-instance string and
' object-array fields.
Imports FendarenServiceRef.Service
Imports System.ComponentModel
Imports DevExpress.XtraVerticalGrid.Events
Imports DevExpress.XtraPivotGrid
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports System.Net.Http

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UCRDLNKDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call, not during finalization, and
        ' is skipped when no designer components were ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in every case, after the container has been released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents lblUnderlyingUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcUnderlyingUnit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents chkFXConv As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gccHandlingFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccHandlingRate As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Both arrays stay Nothing until assigned.
    ''' </summary>
    Dim objOth() As Object
    Dim objAll() As Object

    ''' <summary>
    ''' Dim at class level makes this field Private, like those below.
    ''' </summary>
    Dim sStockCode As String
    Private sTrnID As String
    Private sFundClientCode As String
    Private sFundClientName As String

    'Temporary use variable
    Private sPending As String
    Private sUploaded As String
    Private sFailed As String

    Private sDerType As String
    Private sCol As String

End Class
