' Declares part of a DevExpress user control: designer-managed disposal, several grid columns, an
' export button with a save-file dialog, an approval button, and class-level mode flags and
' validation arrays. Dispose releases the designer's component container before handing off to the
' base class.
#Region "   PROJECT IMPORTS"
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports FendarenControls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Net.Mail
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports FendarenServiceRef.RS_RadarPortFolio
Imports System.ServiceModel
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.pvBoAAADailyTrialBalanceMstGetGSTDataTable
Imports ObreRo.ReportMain
Imports System.IO.Compression
Imports System.Windows.Forms.ComponentModel.Com2Interop
Imports FendarenCommonLib.BusinessObjects
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPFundExpensesPayment
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container exists only once the designer adds components, so the Nothing check
        ' prevents a null dereference; disposing is False during finalization, when managed
        ' objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the control's own resources are released even when
        ' there is no container.
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, reassigning one detaches Handles-bound handlers from
    ''' the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents GcPayeeEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcToCancel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcUploadStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcExMJFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveFile As SaveFileDialog
    Friend WithEvents GcAccruCurr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnFEPTranApproval As DevExpress.XtraEditors.SimpleButton

#Region "   DECLARATION"
    ' ***************************************************************
    ' **                       DECLARATION SECTION                 **
    ' **   Put all Component, Function & Sub Declarations here    **
    ' ***************************************************************

    Dim bNew As Boolean
    ''' <summary>
    ''' All three flags start as False.
    ''' </summary>
    Dim bEdit As Boolean
    Dim bSearch As Boolean

    ''' <summary>
    ''' Declared without bounds, both arrays stay Nothing until assigned, so indexing them earlier
    ''' throws.
    ''' </summary>
    Dim objValidateSave() As Object
    Dim objValidateMainList() As Object

#End Region

End Class
