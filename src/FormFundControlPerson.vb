' Designer half of a DevExpress form that declares the editors, labels, address groups, grid
' columns and validation providers for entering a control person's details. It holds no logic
' beyond disposal. The fields are declared WithEvents so that handlers in the form's other partial
' code can attach to them with Handles clauses.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.Wizards3
Imports FendarenCommonLib.Cryptography.Crypto.HKDF
Imports FendarenCommonLib.SQLSchema
Imports FendarenControls
Imports RS_SDF = FendarenServiceRef.RS_SDFTran
Imports CheckState = System.Windows.Forms.CheckState
Imports ComboBox = DevExpress.XtraEditors.ComboBoxEdit
Imports DateEdit = DevExpress.XtraEditors.DateEdit
Imports GridColumn = DevExpress.XtraGrid.Columns.GridColumn
Imports GridView = DevExpress.XtraGrid.Views.Grid.GridView
Imports LabelControl = DevExpress.XtraEditors.LabelControl
Imports LookUpEdit = DevExpress.XtraEditors.LookUpEdit
Imports Msg = FendarenMultilingual.RM_Msg
Imports Msg_Result = FendarenMultilingual.RM_Msg_Result
Imports ProgressBar = DevExpress.XtraEditors.MarqueeProgressBarControl
Imports RepositoryItemComboBox = DevExpress.XtraEditors.Repository.RepositoryItemComboBox
Imports RepositoryItemLookUpEdit = DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
Imports TextEdit = DevExpress.XtraEditors.TextEdit
Imports Text_Translate = FendarenMultilingual.RM_Text_Translate
Imports WizardPage = DevExpress.XtraWizard.WizardPage


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormFundControlPerson
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are released only on an explicit Dispose, where disposing is True,
        ' and not during finalization. The Nothing check covers forms that never created the
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last, so the form's own handle and child controls are torn down
        ' after the contained components have been released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The relationship combo and name text box together describe the related person, with a label
    ''' declared for each.
    ''' </summary>
    Friend WithEvents CmbRelatedRelationship As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TxtRelatedName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblRelatedRelationship As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblRelatedName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    ''' <summary>
    ''' Department and designation are plain free-text editors, each with its own label.
    ''' </summary>
    Friend WithEvents TxtDepartment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDepartment As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDesignation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDesignation As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The fund code uses the project's FendarenLookUpEdit, unlike the plain TextEdit used for the
    ''' principal.
    ''' </summary>
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtPrincipal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblPrincipal As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Two separate validation providers let each set of editors be checked on its own, so
    ''' validating one set does not flag errors in the other.
    ''' </summary>
    Friend WithEvents dvpPage1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpPage2 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    ''' <summary>
    ''' These three grid columns and the repository lookup are declared here, but the grid view that
    ''' holds them is not among these fields.
    ''' </summary>
    Friend WithEvents gcFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPrincipal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcControlPerson As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmbReasonCPLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' The mailing-address group mirrors the residential group declared after it: address,
    ''' postcode, and country, state and city lookups, each with a label.
    ''' </summary>
    Friend WithEvents GroupControlMailingAdd As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbMailCity As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbMailState As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CMBMailCountry As FendarenControls.FendarenLookUpEdit
    Friend WithEvents TxtMailingPostcode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtMailingAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblMailingCity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblMailingState As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblMailingCountry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblMailingPostcode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblMailingAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControlAdd As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbCity As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbState As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbCountry As FendarenControls.FendarenLookUpEdit
    Friend WithEvents TxtPostcode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblState As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCountry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblPostcode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox2 As TextBox
    ''' <summary>
    ''' The same-address check box sits beside the two address groups. Any copying between them
    ''' would be done by handlers that are not part of this designer code.
    ''' </summary>
    Friend WithEvents CheckEditSameAdd As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' This error provider is a separate instance from the two validation providers above.
    ''' </summary>
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    ''' <summary>
    ''' The birth-country lookup and the other-relation text box have no labels declared among these
    ''' fields.
    ''' </summary>
    Friend WithEvents CmbBirthCountry As FendarenControls.FendarenLookUpEdit
    Friend WithEvents TxtOtherRelation As DevExpress.XtraEditors.TextEdit

End Class
