' Declares the controls of a DevExpress user control (editors, labels, panels, tab pages, a
' validation provider and grid columns), along with class-level working fields for dates, codes
' and numeric amounts. Every control field is WithEvents, so any procedure in the class can attach
' to its events with a Handles clause. The Dim fields are private to the class and keep their
' values between calls for as long as the control instance lives.
Imports FendarenServiceRef.FendarenSvc
Imports FendarenMultilingual.ML
Imports DevExpress.XtraReports.UI
Imports FendarenControls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UCRPUTFDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents calcGrossProceed As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblInvestMode As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A DXValidationProvider holds one validation rule per editor; calling Validate checks every
    ''' editor that has a rule and shows an error icon beside each one that fails.
    ''' </summary>
    Friend WithEvents DxValidateOrder As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpEEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbEAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtpEStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    ''' <summary>
    ''' A repository item is a shared editor template, so every grid column or in-place editor that
    ''' points to this instance renders the same check box settings.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl9 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListRemarks As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbETrnCode As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' A grid column shows data only when its FieldName matches a field of the grid's bound source.
    ''' </summary>
    Friend WithEvents gccServiceFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ceBackDated As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents deAccBackDated As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents gccEffectiveCancelPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblEAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ceActionType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ceReturnUpFrChar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblPRSContributeType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPRSContributeType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gccNetInvAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettCurrency As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Holds Nothing until a DataTable is assigned, so any member access before that raises a
    ''' NullReferenceException.
    ''' </summary>
    Dim DTOrder As DataTable
    Dim sFundCode, sAgentcode, sStockcode, sOriFundCode, sFundName As String
    Dim sFundCodeContra, sAgentCodeContra, sAccountCodeContra As String
    ''' <summary>
    ''' Arrays declared without bounds are Nothing until they are assigned or resized with ReDim.
    ''' </summary>
    Dim objValidate() As Object
    Dim objVisibleIndex() As Object
    ''' <summary>
    ''' Date fields start at Date.MinValue, not at the current date, until they are assigned.
    ''' </summary>
    Dim dtStartDate, dtEndDate As Date
    ''' <summary>
    ''' Double fields start at 0, so any amount that is read before it is assigned counts as zero
    ''' instead of raising an error.
    ''' </summary>
    Dim dGrossProceed, dUpFrontAmount, dCommAmount, dOrderUnit As Double
    Dim dUpfrontGST As Double
    Dim dUpfrontRebate, dCommAdj, dBankCharges, dOrderPrice As Double
    Dim dCpgUpFrontAmt, dCpgCommAmt As Double
    Dim dCheckTotalUnit As Double
    Dim dCheckTotalValue As Double


    ' For Lookup Edit Repository Item 

End Class
