' Declares the controls and state of a DevExpress user control. It holds banded grid columns and a
' grid band, text, date, check and lookup editors with their labels, a repository check editor and
' a behavior manager. It also keeps three string fields for the control's own code.
Imports DevExpress.XtraGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UcRPCorpEvtDeclaration
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets other code in the assembly reach these controls. Any Handles clause
    ''' on a field is moved to the new instance whenever that field is reassigned.
    ''' </summary>
    Friend WithEvents gcAfCorpIncomePur As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents txtReinvestPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblReinvestPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblReinvestmentDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtReinvestmentDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblSettleDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCurr As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblSettCurr As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkAllow0Tax As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkAllowReinvestDt1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkByGrossProceed As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gbAfCorpEvt As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gcAfCorpFreezeChecker As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' A repository item only defines editor settings. It takes effect as an in-place grid editor
    ''' once a column is set to use it.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gcAfCorpCustFeeFC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gcAfCorpCustFeeCC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gcAfCorpVAT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gcAfCorpVATF As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gcAfCorpCustCurrency As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents TxtRegistrationMoney As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRegistrationMoney As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BandedGridColumn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' Behaviors from this manager apply only to controls it is attached to.
    ''' </summary>
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager

    ''' <summary>
    ''' Dim at class level makes these fields Private. They read as Nothing until assigned.
    ''' </summary>
    Dim sTmpEvtID As String
    Dim sStockCode As String
    Dim sEvtID As String

End Class
