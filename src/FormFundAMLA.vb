' Declares the controls and form-level state of a DevExpress XtraForm: a tax-declaration combo
' box, search and delete buttons and a grid, repeated with CP-suffixed counterparts and a wizard
' page, plus validation providers and lookup editors for reason and country cells. Private fields
' hold typed tables from the FendarenServiceRef dataset, untyped DataTable and DataRow references,
' flags and codes for the rest of the class. Only declarations appear here, and each field starts
' at its type's default or as a new instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormFundAMLA
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets other parts of this partial class attach handlers to these controls
    ''' with Handles clauses.
    ''' </summary>
    Friend WithEvents CmbTaxDeclare As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The gc-prefixed columns and the gcp-prefixed columns further down declare the same six
    ''' fields.
    ''' </summary>
    Friend WithEvents gcClientCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcControlPersonCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCountry As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTIN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcReason As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcReasonDetails As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbcountryid As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BtnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PgCP2 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbTaxDeclareCP As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents BtnSearchCP As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcpClientCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcpControlPersonCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcpCountry As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcpTIN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcpReason As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcpReasonDetails As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnDeleteCP As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' These are two separate validation provider instances, so rules registered with one are
    ''' checked apart from the other.
    ''' </summary>
    Friend WithEvents dvpPgInd2 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpCP2 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents cmbReasonCP As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents cmbReasonCPLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents cmbReasonCPR As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents cmbReasonInd As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

#Region "Variable"
    Private m_Code As String
    Private m_ClientCode As String
    Private m_CPCode As String
    Private sigImage As Image

    Private bAmla As Boolean
    ''' <summary>
    ''' Unlike the three tables below, DT has no New, so it stays Nothing until something assigns
    ''' it.
    ''' </summary>
    Private DT As FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAAAMLAsdfDataTable
    ''' <summary>
    ''' The three tax payer tables share one typed table type but are separate instances created
    ''' with the form, so rows added to one never appear in another.
    ''' </summary>
    Private DTTaxIndividual As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAATaxPayerSdfDataTable
    Private DTTaxCPR As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAATaxPayerSdfDataTable
    Private DTTaxCP As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAATaxPayerSdfDataTable

    ''' <summary>
    ''' These untyped tables have no New and start as Nothing.
    ''' </summary>
    Private dtTaxPayer As DataTable
    Private dtTaxPayerCPR As DataTable
    Private dtTaxPayerCP As DataTable

    ''' <summary>
    ''' One As clause types all three names, so row, rowCPR and DR are each a DataRow and start as
    ''' Nothing.
    ''' </summary>
    Private row, rowCPR, DR As DataRow
    Private i As Integer
    ''' <summary>
    ''' These Boolean flags start False, and the String fields above start as Nothing until
    ''' assigned.
    ''' </summary>
    Private bIndividual As Boolean
    Private bCorporate As Boolean
    Private bControlPerson As Boolean
    Private sFundCode As String

    ''' <summary>
    ''' Three more lookup editors are created here in code, each a distinct instance apart from the
    ''' designer-declared cmbcountryid.
    ''' </summary>
    Private cmbCountryIDIndividual As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private cmbCountryIDCPR As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private cmbCountryIDCP As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Holds the Date default value until assigned.
    ''' </summary>
    Private dtBoBizDate As Date
#End Region

End Class
