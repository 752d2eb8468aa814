' Designer-generated part of a DevExpress user control that owns its component container and
' disposes it, and declares the control's editors, labels, panel and two grid columns. It also
' keeps a field for an Excel interop Application object.
Imports ObreRo.OnePortFolioGeneral
Imports ObreRo.FendarenServiceOP
Imports FendarenMultilingual
Imports FendarenMultilingual.CorpExeMultiLingual
Imports FendarenMultilingual.FunctionButtonMultilingual
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports System.Math
Imports FendarenMultilingual.MenuItemMultiLingual
Imports System.ComponentModel
Imports DevExpress.Utils
Imports FendarenControls
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports DevExpress.XtraEditors.Repository
Imports OnePortFolioValidationRule
Imports DevExpress.Office.PInvoke
Imports DevExpress.XtraBars.ToolbarForm
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraPrinting.BrickExporters
Imports DevExpress.XtraExport
Imports ObreRo.MultiPurposeExeCorp.MultiPurposeExportExcel
Imports DevExpress.Spreadsheet

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UCRPMultiPurposeCorpExe
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is True only for an explicit Dispose call; on the finalizer path
        ' managed objects such as the container must not be touched. The null check covers a
        ' control whose designer never created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, after the container is released, so the
        ' XtraUserControl can free its child controls and window handle.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Holds an Excel interop Application COM object; nothing in this file assigns or releases it.
    ''' </summary>
    Private xlApp As Microsoft.Office.Interop.Excel.Application
    ''' <summary>
    ''' WithEvents lets event handlers bind to each control through Handles clauses, and Friend
    ''' makes the controls visible within the assembly.
    ''' </summary>
    Friend WithEvents lblCalcBasis As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExpenses As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtExpenses As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCostRatio As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rgCalcBasis As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TxtGain As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblGain As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTaxFree As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtCostRatio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTaxFree As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkTransferCost As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' These are grid column objects, not controls, and they still take WithEvents so their events
    ''' can be handled.
    ''' </summary>
    Friend WithEvents gvMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qBankAccNo As DevExpress.XtraGrid.Columns.GridColumn

    ' -----------------------------------
    ' Static Functions 
    ' -----------------------------------

    Public Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer

End Class
