' Declares the controls of a DevExpress XtraForm, along with the counters and typed data tables
' that the form's event code shares. The controls include lookup editors, date and text editors,
' labels, check boxes and a reset button. A coupon tab page holds a rate box and a grid with
' period, date and rate columns. Dispose releases the designer's component container before the
' base form tears down its own resources.
Imports System.Collections.Generic
Imports DevExpress.XtraEditors
Imports FendarenServiceRef

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormDevEvtNUnderlyingSdf
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call (disposing is True), not from
        ' finalization. It can be Nothing when no designer component needed it, and the check
        ' avoids a NullReferenceException in that case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, even when disposing is False, so the form's handle and
        ' child controls are released after the container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses bind to these controls' events. Assigning a new
    ''' instance to one of these fields moves the declared handlers to that instance automatically.
    ''' </summary>
    Friend WithEvents cmbKOObservation1 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbKIObservation1 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbULCurrency1 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbULCode1 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The coupon tab page groups the coupon rate input with the observation period grid declared
    ''' below.
    ''' </summary>
    Friend WithEvents xtpCoupon As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lblCouponRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCouponRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gcCPNObservationPeriod As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' gcCpnEvtMngt is the grid control and gvCpnEvtMngt the grid view beneath it. The five
    ''' GridColumn fields after them are column objects for that grid: period number, start, end,
    ''' settle date and rate.
    ''' </summary>
    Friend WithEvents gcCpnEvtMngt As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCpnEvtMngt As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccCpnPeriodNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCpnStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCpnEndDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCpnSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCpnRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkSameObvPeriod As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblMaturityDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpMaturityDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpGuaranteedDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblGuaranteedDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDerSPFrequency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDerSPFrequency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbDerSPExcelBasis As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblDerSPExcelBasis As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelMultiplier As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelStockName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCPCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelDerType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDerType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCurrency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMultiplier As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNoObsPeriod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelNoOfObsPeriod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIssueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpIssueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents meStockName As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtKOStepDownPerc1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblKOStepdownPerc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCallStrikePricePerc1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCallStrikePrice1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkFixCallStrikePrice1 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A RepositoryItemTextEdit is an in-place editor definition that grid columns can share, so
    ''' one instance can format several columns the same way.
    ''' </summary>
    Friend WithEvents txtEditPerc As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents meDerDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelDerDescription As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Both counters are class-level Dim fields, so they are Private and start at 0 until code
    ''' assigns them.
    ''' </summary>
    Dim iNoUL As Integer ' the number of underlying
    Dim iTotalObsPeriod As Integer 'no of observation period


    ''' <summary>
    ''' These typed DataTable fields start as Nothing, so code that reads their rows needs them
    ''' assigned first or it raises a NullReferenceException.
    ''' </summary>
    Dim DTUL As RS_SDFDer.dsSDFDer.aaDerUnderlyingSdfDataTable
    Dim DTEvt As RS_SDFDer.dsSDFDer.aaDerEventMngtSdfDataTable
    Dim DTCpn As RS_SDFDer.dsSDFDer.aaDerCouponEventMngtSdfDataTable
    Dim DTDev As RS_SDFDer.dsSDFDer.aaDerSecurityPdfDataTable

End Class
