' Designer-side half of a DevExpress user control: it disposes the designer component container
' and declares fields shared with the other partial class, including a public grid table, a
' batch-upload table and an Excel application reference.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports RS = FendarenServiceRef
Imports FendarenCommonLib
Imports FendarenCommonLib.FendarenException
Imports System.Data.OleDb
Imports FendarenCommonLib.CommonConstant
Imports System.Windows.Forms
Imports Newtonsoft.Json

Imports DevExpress.XtraBars
Imports DevExpress.Utils.Menu
Imports FendarenControls
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRCCashProposedDeal
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base class dispose even if releasing the components throws.
        Try
            ' components can be Nothing when no designer components were added, and disposing is
            ' False on finalizer calls, when managed objects must be left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public DTGrid As DataTable

    Private rate As Double

    Private sMasterID As String


    Private DTBatchUpload As DataTable

    Private xlApp As Excel.Application


    'Message setting

End Class
