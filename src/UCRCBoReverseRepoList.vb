' Declares the designer-side fields of a DevExpress user control and its Dispose override. The
' fields are a grid, date, numeric, check and lookup editors, labels, panels and buttons. They
' hold references that the designer-generated setup in the rest of this partial class fills.
' Dispose first frees the component container, then hands off to the base control, and runs only
' once the control is being torn down.
Imports FendarenWSClass.FendarenService
Imports FendarenCommonLib
Imports FendarenControls
Imports FendarenDataDictionary.Tables
Imports FendarenDataDictionary.Fields
Imports FendarenSharedModules
Imports FendarenEnum
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports FendarenStrings
Imports FendarenWSClass
Imports FendarenMultilingual

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UCRCBoReverseRepoList
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is Friend WithEvents, so handlers elsewhere in the partial class can
    ''' attach through Handles clauses, and code in the same assembly can reach the controls
    ''' directly.
    ''' </summary>
    Friend WithEvents gcReverseRepo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcRR As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' In DevExpress, row, cell and column events come from this view rather than from the
    ''' GridControl that hosts it.
    ''' </summary>
    Friend WithEvents gvRR As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ceMaturityDate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cePlacementDate As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' CalcEdit fields hold numeric values with a pop-up calculator, unlike the TextEdit total
    ''' further down.
    ''' </summary>
    Friend WithEvents ceRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' FendarenLookUpEdit is a project control, so its behaviour is set outside this part of the
    ''' class.
    ''' </summary>
    Friend WithEvents cmbSourceBankAcc As FendarenControls.FendarenLookUpEdit
    Friend WithEvents peLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents deMaturityDate As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' The RadioGroup returns the value of whichever item is checked.
    ''' </summary>
    Friend WithEvents rgRROD As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents dePlacementDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFI As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFI As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPlacementDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSourceBankAcc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMaturityDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRate As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The panels only group and lay out the grid, total and button areas.
    ''' </summary>
    Friend WithEvents pcGridControl As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pcDown As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtTotal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pcButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ceAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents btnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblEditMode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ceHairCut As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblHairCut As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ceBackDate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents deAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ceAutoSettle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnFreezeControl As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ceThreshold As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblThreshold As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnThreshold As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents deValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblValueDate As DevExpress.XtraEditors.LabelControl


    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is Nothing when the designer created no non-visual components.
        ' When disposing is False the call comes from the finalizer, where managed objects must
        ' not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case so the control's handle and child controls are still
        ' released.
        MyBase.Dispose(disposing)
    End Sub

End Class
