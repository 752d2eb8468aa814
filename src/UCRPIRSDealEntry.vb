' Declares the controls and private state fields of a DevExpress XtraUserControl that shows
' labels, date editors, calculator editors, grid columns and buttons. Fields marked WithEvents let
' the class's methods attach event handlers through Handles clauses, and the plain private fields
' hold strings and dates that the class's methods share.
#Region "Import Reference"
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports FendarenCommonLib.FendarenCommonGeneral
Imports FendarenCommonLib.DBQry
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports ObreRo.My.Resources
Imports DevExpress.XtraPrinting
Imports DevExpress.Drawing.Printing
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UCRPIRSDealEntry
#Region "Declarations"
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents fields can be reached from anywhere in the assembly; if one is reassigned,
    ''' Visual Basic moves any Handles-bound event handlers to the new instance automatically.
    ''' </summary>
    Friend WithEvents lblCID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCStockApproval As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCNNCD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpCNNCD As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblNNCD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpNNCD As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnCashFlow As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A repository item is an editor template that grid columns use for in-place cell editing, not
    ''' a control placed on the surface itself, unlike the CalcEdit fields below.
    ''' </summary>
    Friend WithEvents CalcExchg As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents calcLCDFloatRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblLCDFloatRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcCLCDRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcCLCDSwapRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblCLCDRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpCSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblCSettleDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSettleDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpSettleDate As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' Each GridColumn belongs to a grid view and shows the data source field named by its
    ''' FieldName.
    ''' </summary>
    Friend WithEvents gccVetoErr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCVeto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCVetoErr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' These strings start as Nothing, so calling a String method on one before it is assigned
    ''' raises NullReferenceException.
    ''' </summary>
    Private sVTrnMode As String
    Private sCTrnMode As String
    Private sCP As String
    Private sCshCP As String
    Private sSettCurr As String
    ''' <summary>
    ''' dtPurchaseDate and dtCPurchaseDate start as Date.MinValue like dtBizDate. Using either in
    ''' date arithmetic before it is set gives results anchored at year 1.
    ''' </summary>
    Private dtPurchaseDate As Date
    Private dtCPurchaseDate As Date
    ''' <summary>
    ''' Like the strings above, these start as Nothing until assigned.
    ''' </summary>
    Private sCFirstCur As String
    Private sCSecCur As String


#End Region
End Class
