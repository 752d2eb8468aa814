' Designer-side part of a DevExpress user control that shows events in a banded grid. It declares
' the grid's columns and header bands, a group panel, an agent-code lookup with its label, and a
' button. Dispose releases the designer's component container before handing off to the base
' control.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_Derivative
Imports System.ComponentModel
Imports DevExpress.XtraDataLayout.DataItems
Imports Newtonsoft.Json
Imports FendarenCommonLib
Imports FendarenCommonLib.Forms
Imports DevExpress.XtraPrinting
Imports ObreRo.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UcRPDEVEventView
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only when disposing is True (an explicit Dispose, not
        ' finalization) and only if it was ever created, because it stays Nothing when no designer
        ' component needed it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, even when disposing is False, so the XtraUserControl
        ' always gets its own cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these columns WithEvents lets Handles clauses in the class bind handlers to them,
    ''' and Friend makes them reachable from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents gccUnderlyingCurrency As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccSpotPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccStrikePrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccKIPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccKOPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccULPriceDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccULPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccKOObservation As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEarliestKODate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEarliersKOPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' This control hosts the banded view that owns the columns above and the bands below.
    ''' </summary>
    Friend WithEvents gcDEVEvtMngt As DevExpress.XtraGrid.GridControl
    Friend WithEvents grpEventList As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' This lookup edit is paired with LblAgentCode as its caption.
    ''' </summary>
    Friend WithEvents cmbAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblAgentCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSetUL As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The bands group the banded columns under shared header cells, and gridBand1 to gridBand4
    ''' keep their generated names.
    ''' </summary>
    Friend WithEvents gbTradeDetails As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gccAgentName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gbCouponEvent As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbEventPeriod As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbUnderlying As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbULAccrualEvent As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand

    'Create Merge Cells

End Class
