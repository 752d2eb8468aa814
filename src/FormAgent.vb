' Declares the designer-held controls of FormAgent, a DevExpress XtraForm. These include text and
' label pairs for a secondary contact, tax numbers and employer business address lines, lookups
' for access agent, agent group, address parts and payment flag, a withholding-tax check box, and
' grid in-place editors for rates. Every control field is WithEvents, so handlers elsewhere in the
' partial class can attach with Handles clauses. Four private fields are each typed to one row of
' a table in the DsProAgyBo typed dataset.
Imports DevExpress.Data.Helpers
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports FendarenServiceRef.RS_SDFCP
Imports System.ServiceModel
Imports FendarenCommonLib
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports FendarenMultilingual.MultiLingualHelper
Imports ObreRo.FormReport
Imports System.Drawing.Printing
Imports System.Data.Common
Imports System.Linq.Expressions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormAgent
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The Sec-prefixed text boxes and labels are matched only by name, for example TxtSecMobile
    ''' with LblSecMobile. Nothing here ties a label to its box, so renaming one does not update the
    ''' other.
    ''' </summary>
    Friend WithEvents TxtSecEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSecEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSecMobile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtSecTel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtSecIC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtSecDesignation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtSecConPerson As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSecMobile As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSecTel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSecICNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSecDesignation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSecContactPerson As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblLeader As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A plain ComboBoxEdit, not a FendarenLookUpEdit, so its EditValue is the chosen item itself,
    ''' with no separate key and display member. The same holds for CmbSalutation, cmbFXSource,
    ''' cmbSex and cmbRace.
    ''' </summary>
    Friend WithEvents cmbLeader As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblIndTINNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCompTINNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIndTINNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCompTINNo As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Despite its Cmb prefix, CmbRecruiter is declared as a TextEdit, so code reading it gets
    ''' typed text rather than an item chosen from a list.
    ''' </summary>
    Friend WithEvents CmbRecruiter As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtEmpBusAdd4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtEmpBusAdd3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtEmpBusAdd2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblEmployerBusAddress4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblEmployerBusAddress3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblEmployerBusAddress2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbAccessAgent As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblAccessAgent As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Repository items are editor settings that grid columns use for in-place editing, not
    ''' controls placed on the form. txtRate and txtSpecialRate share the txt prefix of the text
    ''' boxes but are of this kind.
    ''' </summary>
    Friend WithEvents txtRate As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents txtSpecialRate As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents LblAgentGroup As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbAgentGroup As FendarenControls.FendarenLookUpEdit
    ''' <summary>
    ''' These are FendarenLookUpEdit, not plain ComboBoxEdit, so the contrast drawn for cmbLeader
    ''' above applies to their EditValue.
    ''' </summary>
    Friend WithEvents CmbMailAddress5 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbMailAddress4 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbMailAddress3 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbAddress5 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbAddress4 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbAddress3 As FendarenControls.FendarenLookUpEdit
    ''' <summary>
    ''' A CheckEdit holds a checked state rather than text. LblWithholdingTaxFlag is its caption by
    ''' name.
    ''' </summary>
    Friend WithEvents ChkWithholdingTax As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblWithholdingTaxFlag As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSuspendPaymentFlag As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPaymentFlag As FendarenControls.FendarenLookUpEdit

    ''' <summary>
    ''' Dim at class level makes these Private to FormAgent, so all its partial parts can use them
    ''' but other classes cannot. Each is typed to a single row of its DsProAgyBo table and is
    ''' Nothing until assigned.
    ''' </summary>
    Dim DRRemoveLicense As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentLicenseInfoSdfRow
    Dim DRRemoveLending As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentLendingTaggingSdfRow
    Dim DRRemoveOthCode As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentOthCodeMapSdfRow
    Dim DRRemoveSpecialRate As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentBaseRateChartSdfRow

End Class
