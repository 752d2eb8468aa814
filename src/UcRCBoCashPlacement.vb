' Designer half of a DevExpress user control: it owns the designer component container and
' releases it on disposal, and declares the control's buttons, panels, lookup, text editors, grid
' columns and repository editors as WithEvents fields. It also holds an Excel interop application
' reference, a private rate value, and a user32 import that maps a window handle to its process
' id.
Imports FendarenServiceRef.RS_RadarAdmin
Imports FendarenServiceRef.RS_RadarOneport
Imports FendarenServiceRef.RS_RadarCash
Imports FendarenServiceRef.RS_LimitEngine
Imports FendarenCommonLib
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenMultilingual

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRCBoCashPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit dispose (disposing True) releases the container; the check guards
        ' against a container that was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the control's own handle is released even when
        ' there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any Handles clause in this class bind to these controls, and assigning a new
    ''' object to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents txtBank As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnBreachDetail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvProposeDeal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnPrintToExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBatchUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents RepositoryItemTxtBankAcc As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GvRemark As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvLimitTenor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvLimitThreshold As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvLimitRuleMax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTempTranID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnRefreshLimit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GvAccruedValuation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents btnEmailPlacementSlip As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBufferSetting As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvBuffer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvBufferPercentage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvBufferAbsolute As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' At class level Dim makes this field private; it stays Nothing until something assigns an
    ''' Excel Application to it.
    ''' </summary>
    Dim xlApp As Microsoft.Office.Interop.Excel.Application
    ''' <summary>
    ''' Private Double that starts at 0 until assigned.
    ''' </summary>
    Dim rate As Double

    ''' <summary>
    ''' The Win32 call writes the process id that owns hWnd into lpdwProcessId, passed ByRef, and
    ''' returns the id of the thread that created the window.
    ''' </summary>
    Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Int32) As Int32

End Class
