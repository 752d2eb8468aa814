' Holds the designer-declared members of a DevExpress user control: the columns and header bands
' of a banded grid view, two FendarenLookUpEdit selectors, several action buttons, and the
' handling-fee inputs. Three private string fields carry status flags between the class's
' procedures. The Dispose override releases the designer's component container before passing
' control to the base class. Because the fields are declared WithEvents, any procedure in the
' class can bind to their events through Handles clauses.
Imports FendarenCommonLib.PublicClass
Imports FendarenCommonLib.Common
Imports FendarenCommonLib.PublicFunc
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraSpreadsheet

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UcRPDEVEventMngt
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend scope lets other code in the same assembly reach these columns directly. With
    ''' WithEvents, assigning a new object to one of these fields moves any Handles-bound event
    ''' handlers over to that new object.
    ''' </summary>
    Friend WithEvents gccAgentCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccKOObservation As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccFundName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccTenor As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccPercAwayKO As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccMaturityDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccULPriceDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccULPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccKIPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccSpotPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccKIObservation As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccKIStatus As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccParcelID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' The fee is typed into a TextEdit, so code reading it receives text or an object edit value
    ''' that must be converted before any arithmetic; the radio group declared below offers the
    ''' split method choice.
    ''' </summary>
    Friend WithEvents lblHanldlingFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHandlingFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnEmail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rgHFSplitMethod As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblHFSplitMethod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccPercAwayKI As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccKIResidualCash As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccKIFractionalUnit As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccKIFractionalPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccPeriodNo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEarliestKOPeriodNo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEarliestPeriodKOPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccDaysToNCD As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccPercPerf As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccExRateSCUC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccStockCurrency As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccCostSC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccPercToStrike As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFixing As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' meDesc is a repository item, a shared editor definition that grid columns can reference, not
    ''' a control placed directly on the surface.
    ''' </summary>
    Friend WithEvents meDesc As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents exportBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbFundCoID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblFundCoID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblAgentCode As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The GridBand fields group the banded columns under header bands; gridBand1 through gridBand4
    ''' keep their default designer names.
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

    ' declare status flags scope to pass between procedures
    Private sCouponStatusFlag As String
    ''' <summary>
    ''' These flags start as Nothing and hold whatever value was last assigned, so results depend on
    ''' the order in which procedures set and read them.
    ''' </summary>
    Private sFixingStatusFlag As String
    Private sCloseStatusFlag As String

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, so managed objects are left alone
        ' on the finalizer path. components stays Nothing when no container was created, and the
        ' check avoids a null reference.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, releasing the control's window handle and its child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
