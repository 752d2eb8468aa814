' Declares the controls of a DevExpress form that shows unit pricing data in a banded grid and
' labels, along with form-level variables for fund codes, valuation dates, country IDs, rates and
' the pricing method; Dispose releases the designer's component container.
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports FendarenServiceRef
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormUnitPricingRec
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, and the Nothing check covers a form
        ' whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs on both paths, so the form's own resources are still freed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gccUnitsRedeem As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccUnitsReInvest As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccUnitsBonus As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents LblMCR As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelMCR As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelC6CheckVal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblC6CheckVal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSellPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelSellPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcMCCurDetails As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFeeRemarks As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Dim at class level makes these Private fields; until assigned, strings are Nothing, numbers
    ''' are zero and dates are Date.MinValue.
    ''' </summary>
    Dim VarFundCode As String
    Dim VarValDate As Date
    Dim VarLstValDate As Date
    Dim VarFundCountryID As String
    Dim VarCoCountryID As String
    Dim VarUPMultiClassType As Short
    Dim VarRefFundCode As String
    Dim VarMCR As Double
    Dim VarExchgRate As Double
    Dim VarMCFCurrency As String
    Dim VarParmGrpID As String
    Dim VarCheckCZGrpID As String
    Dim VarUPMethod As Integer
    ''' <summary>
    ''' Decimal holds the percentage change exactly, unlike the Double fields above.
    ''' </summary>
    Dim VarPriceChgInPerc As Decimal
End Class
