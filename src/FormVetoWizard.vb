' Declares the designer-generated half of a DevExpress XtraForm: label, validation, grid-column,
' repository-editor and layout fields, plus the disposal override. Disposal releases the
' designer's components container before handing off to the base form. The six LayoutControls each
' pair with a root LayoutControlGroup and a set of LayoutControlItems that position hosted
' controls. The three private strings at the end hold form state and start as Nothing.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Repository

Imports FendarenMultilingual.Language
Imports FendarenServiceRef
Imports FendarenControls
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormVetoWizard
	Inherits DevExpress.XtraEditors.XtraForm

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' Only objects registered in the components container are disposed, and only when
		' disposing is True. On the finalizer path, disposing is False, and managed objects are
		' skipped because they may already be finalized.
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		' The base call runs even when components is Nothing, so the form's window handle and
		' child controls are still released.
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' WithEvents lets methods declared with a Handles clause attach to these controls' events.
	''' Assigning a new instance to the field moves those handlers to it automatically.
	''' </summary>
	Friend WithEvents LblAvailableVeto As DevExpress.XtraEditors.LabelControl
	Friend WithEvents LblCurrentSelectedVeto As DevExpress.XtraEditors.LabelControl
	''' <summary>
	''' Each DXValidationProvider keeps its own set of editors and rules. Calling Validate on one
	''' checks only the controls registered with that provider, so the four sets can be validated
	''' independently.
	''' </summary>
	Friend WithEvents dvpCreateNew As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
	Friend WithEvents dvpVetoEditbyFund As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
	Friend WithEvents dvpVetoEditbyStock As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
	Friend WithEvents dvpVetoEditbyVeto As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
	''' <summary>
	''' GridColumns show nothing until they are added to a view's Columns collection and given a
	''' FieldName that matches a property or column in the data source.
	''' </summary>
	Friend WithEvents gcVetoCol As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents gcVetoValue As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents gcKeyCol As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents gcVetoValueCol As DevExpress.XtraGrid.Columns.GridColumn
	''' <summary>
	''' A GridView only displays data once it is assigned to a GridControl's MainView or LevelTree.
	''' </summary>
	Friend WithEvents GVVetoForStock As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
	''' <summary>
	''' Repository items are editor templates rather than live controls. A grid column uses one for
	''' in-place editing when it is assigned to the column's ColumnEdit, and a single item can serve
	''' several columns.
	''' </summary>
	Friend WithEvents RepositoryItemCalcEdit8 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
	Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
	''' <summary>
	''' A checked combo box edit stores its checked items as a single delimited value, so code
	''' reading the cell must split it.
	''' </summary>
	Friend WithEvents RPChkCboFundVetoValue As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
	Friend WithEvents RepositoryItemCalcEdit9 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
	Friend WithEvents RepositoryItemCheckedComboBoxEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
	Friend WithEvents RepositoryItemCheckedComboBoxEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
	Friend WithEvents gvColVetoAdded As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents gvColVetoStock As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents gvColVetoType As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
	''' <summary>
	''' Each LayoutControl sizes and arranges the controls hosted by its LayoutControlItems inside
	''' its root LayoutControlGroup.
	''' </summary>
	Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
	Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
	Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControl3 As DevExpress.XtraLayout.LayoutControl
	Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControl4 As DevExpress.XtraLayout.LayoutControl
	Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControl5 As DevExpress.XtraLayout.LayoutControl
	Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControl6 As DevExpress.XtraLayout.LayoutControl
	Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem

	''' <summary>
	''' These strings start as Nothing, so any code that compares or concatenates them before
	''' assignment must allow for that.
	''' </summary>
	Private sVetoAction As String
	Private sVetoChose As String
	Private sVetoTypeChose As String

End Class
