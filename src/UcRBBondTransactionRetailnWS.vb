' Declares the controls of a designer-generated partial user control as WithEvents fields, plus
' private state: Boolean flags, a mode string, date bounds and strongly typed data tables taken
' from service reference datasets.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports System.ServiceModel
Imports FendarenCommonLib
Imports FendarenServiceRef
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRBBondTransactionRetailnWS
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Repository items such as this lookup are in-place editors that grid columns use for their
    ''' cells, not standalone controls, and WithEvents lets the class handle their events with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents cmbInvType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents CalcMargin As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblMargin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblMarginYield As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcMarginYield As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents TextWSProfit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelWSProfit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtWSCapitalValue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gccAutoIncWithdrawal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbAutoIncWithdrawal As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents gcEditAutoIncWithdrawal As DevExpress.XtraGrid.Columns.GridColumn

#Region "Variables"
    ''' <summary>
    ''' Class-level fields declared with Dim are Private by default, so these have the same access
    ''' as the fields marked Private below.
    ''' </summary>
    Dim bFrontBack As Boolean
    Dim sTrnMode As String
    Dim dtLCDMin As Date 'set min date in LCD
    Dim dtLCDMax As Date 'set Max date in LCD
    Dim dtNCDMin As Date 'set min date in NCD
    Dim dtNCDMax As Date 'set max date in NCD
    Dim dtIssueDate As Date
    ''' <summary>
    ''' Each data table field uses a generated typed DataTable class, so its columns and rows are
    ''' accessed through typed members.
    ''' </summary>
    Dim DTBndStock As RS_SDFBond.dsSDFBond.pvaaBndSecurityWithBndTypePdfDataTable
    Private bWSFlag As Boolean
    Private DTHolding As RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable
    Private DTSIFlag As RS_RadarPortFolio.DsProGenFo.SELDALIX_MstClient_GetSIDataTable
    Private DTDupCheck As RS_RadarBond.dsProBndFo.FoBndPositionTrnDataTable
#End Region

End Class
