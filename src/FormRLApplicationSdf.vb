' Declares the Windows Forms designer fields for a DevExpress form: a remarks group with two memo
' editors and their labels, five validation providers and a warning list box, all WithEvents so
' handlers can attach through Handles clauses.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports Newtonsoft

Imports FendarenCommonLib.JsonLib
Imports FendarenCommonLib.LogLib
Imports FendarenCommonLib.GeneralLib.FendarenUserSetting
Imports FendarenCommonLib.ModJournal
Imports FendarenMultilingual.Resources
Imports FendarenCommonLib.GeneralLib.FendarenDatabaseSetting
Imports FendarenCommonLib.CashSweepLib
Imports FendarenCommonLib.MaintenanceLib
Imports FendarenCommonLib.FieldEnquiry
Imports FendarenCommonLib.DealLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormRLApplicationSdf
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gcRemarks As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' MemoEdit takes multi-line text, unlike a single-line TextEdit.
    ''' </summary>
    Friend WithEvents mmRemarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents mmOtherTerms As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOtherTerms As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Each DXValidationProvider holds its own rules and validates only the editors registered with
    ''' it, so these five providers let separate sets of fields be checked one at a time.
    ''' </summary>
    Friend WithEvents dvpLoanInfo As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpBorrower As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpOther As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpAccCode As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpCollateral As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    ''' <summary>
    ''' ListBoxControl shows a list of items.
    ''' </summary>
    Friend WithEvents lbWarning As DevExpress.XtraEditors.ListBoxControl

End Class
