' Designer-generated half of a DevExpress user control: it releases the designer's component
' container on disposal and declares four grid bands plus form-level fields for a spot date, base
' and settlement currencies, transaction mode and code, counterparties and a stock code.
Imports FendarenCommonLib
Imports FendarenControls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports System.ServiceModel
Imports DevExpress.Export
Imports Newtonsoft.Json
Imports DevExpress.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPFXSwap
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the managed pass frees the container; it stays Nothing when the designer added no
        ' components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gbGeneral As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbProceed As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbUnit As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand

    Dim dtSpotDate As Date
    Dim sBaseCur As String
    Dim sSettCur As String

    ''' <summary>
    ''' Declared without bounds, so it is Nothing until an array is assigned.
    ''' </summary>
    Dim objALL() As Object
    ''' <summary>
    ''' Both names share the trailing As String.
    ''' </summary>
    Dim sTrnMode, sTrnCode As String
    Dim sCP As String
    Dim sCshCP As String
    Dim sStockCode As String
End Class
