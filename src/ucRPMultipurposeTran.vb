' Designer-generated partial declaration of a DevExpress user control that holds a grid's columns,
' filter and edit controls, several validation providers and a few private state fields, and
' disposes its component container. Every control field is declared WithEvents, so any Handles
' clause bound to it stays attached when the field is reassigned.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPMultipurposeTran
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Grid column fields are declared here but created and configured in InitializeComponent, so
    ''' each is Nothing until that routine runs.
    ''' </summary>
    Friend WithEvents gccAFMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFCostSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFPreAcqSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFPurchaseYTM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFAmortYTM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFValMethod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFCshMstAcrVal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtExchgRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelExchgRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkImpairment As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelEditType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rgEditType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents gccAFCostFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFPreAcqFC As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Each DXValidationProvider checks only the editors registered with it. Keeping dvpFilter,
    ''' dvpSave, dvpCshAcrVal and dvpValMethod separate lets each group of editors be validated on
    ''' its own.
    ''' </summary>
    Friend WithEvents dvpFilter As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents txtExFaceValue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelExFaceValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccExFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCostFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPreAcqFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFExFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an in-place editor for grid cells rather than a standalone control, so
    ''' this check box takes effect only when a grid column is assigned to use it.
    ''' </summary>
    Friend WithEvents chkSelect As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents xtpMPDateNOther As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' This is a lookup editor from the FendarenControls library, not a stock DevExpress editor, so
    ''' its binding and events follow that library.
    ''' </summary>
    Friend WithEvents cmbValMethod As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelCashAcrVal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelValMethod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelMaturityDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpMaturityDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkCashAcrVal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkValMethod As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMatDate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LabelRefPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRefPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gccRefPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAFRefPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dvpCshAcrVal As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpValMethod As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents cmbCshAcrVal As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dtpAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelVoucherID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVoucherID As DevExpress.XtraEditors.TextEdit

#Region "Public Variable"
    ''' <summary>
    ''' This string starts as Nothing until it is assigned, so any comparison on it must allow for
    ''' Nothing.
    ''' </summary>
    Private sProdType As String

    Private sGridColList As String

    ''' <summary>
    ''' This typed DataTable from the service reference starts as Nothing and must be filled before
    ''' its rows are read.
    ''' </summary>
    Private DTHolBef As FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable

    ''' <summary>
    ''' This declares an unsized array, so it is Nothing until it is created or assigned, and
    ''' indexing it before then throws.
    ''' </summary>
    Private objXImp() As Object

    ''' <summary>
    ''' A Date field defaults to Date.MinValue, and that value is what any check sees before the
    ''' field is set.
    ''' </summary>
    Private dtRollCheckDate As Date

#End Region

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is non-null only when the designer added container-owned components. Skipping
        ' it when disposing is False keeps finalizer-time disposal from touching other managed
        ' objects.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, so child controls and the window handle are released even
        ' when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub
End Class
