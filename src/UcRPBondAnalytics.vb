' Declares the fields of a designer-generated DevExpress user control: labels, calculator editors,
' two flyout panels, a grid with its view, columns and a shared text editor, banded-grid columns
' and bands, and arrays of grids, views, dock panels and charts. No methods are declared, so
' nothing here sets or links these fields.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraBars.Docking2010.Views.Tabbed
Imports DevExpress.XtraEditors.DXErrorProvider
Imports Microsoft.Office.Interop
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPBondAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses bind event handlers to these fields, and assigning a new
    ''' control to one moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents lblDurTolerance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDMStockCodeDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDMStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcTop As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblTop As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcDurTolerance As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents fpOptimise As DevExpress.Utils.FlyoutPanel
    Friend WithEvents grpOpType As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcOpType As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvOpType As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccRating As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' A GridBand arranges columns only inside a BandedGridView, so these bands are not part of
    ''' gvOpType, which is a plain GridView.
    ''' </summary>
    Friend WithEvents gbBASec As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbBAHol As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbBASimRes As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbBAMeasure As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbBADetails As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gccOpType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOpCurPerc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOpTargetPerc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtEditPerc As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents grpOpParam As DevExpress.XtraEditors.GroupControl
    Friend WithEvents fpRankDesc As DevExpress.Utils.FlyoutPanel
    Friend WithEvents lblRankDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRating As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' At class level, Dim makes these fields Private.
    ''' </summary>
    Dim sCol, sColBHR As String
    ''' <summary>
    ''' These arrays are declared without a size, so they are Nothing until assigned or ReDim'd, and
    ''' indexing them before that throws.
    ''' </summary>
    Dim arGC() As DevExpress.XtraGrid.GridControl
    Dim arGV() As DevExpress.XtraGrid.Views.Grid.GridView
    Dim arDP() As DevExpress.XtraBars.Docking.DockPanel
    Dim arDPC() As DevExpress.XtraBars.Docking.DockPanel
    Dim arFACC() As DevExpress.XtraCharts.ChartControl
    ''' <summary>
    ''' Typed as Object, so it can hold any value, and member calls on it are bound only at run
    ''' time.
    ''' </summary>
    Dim _arF As Object

End Class
