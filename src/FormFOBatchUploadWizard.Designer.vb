<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormFOBatchUploadWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFOBatchUploadWizard))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.WizardControl = New DevExpress.XtraWizard.WizardControl()
        Me.SourceID = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.CmbSourceID = New FendarenControls.FendarenLookUpEdit()
        Me.lblStep1 = New DevExpress.XtraEditors.LabelControl()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.WizardPage1 = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvFieldName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvExcelColName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvMapTable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvExtKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvLocalKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnFieldRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFieldAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvFieldName1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.dvpSourceID = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl.SuspendLayout()
        Me.SourceID.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.CmbSourceID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpSourceID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl
        '
        Me.WizardControl.Controls.Add(Me.SourceID)
        Me.WizardControl.Controls.Add(Me.CompletionWizardPage1)
        Me.WizardControl.Controls.Add(Me.WizardPage1)
        Me.WizardControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl.HeaderImage = My.Resources.Resources.Fendaren_Icon_Wizard
        Me.WizardControl.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl.Name = "WizardControl"
        Me.WizardControl.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.SourceID, Me.WizardPage1, Me.CompletionWizardPage1})
        Me.WizardControl.Size = New System.Drawing.Size(889, 662)
        '
        'SourceID
        '
        Me.SourceID.Controls.Add(Me.GroupControl1)
        Me.SourceID.DescriptionText = ""
        Me.SourceID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SourceID.Name = "SourceID"
        Me.SourceID.Size = New System.Drawing.Size(857, 488)
        Me.SourceID.Text = "FO Upload Map Wizard"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.CmbSourceID)
        Me.GroupControl1.Controls.Add(Me.lblStep1)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(854, 482)
        Me.GroupControl1.TabIndex = 0
        '
        'CmbSourceID
        '
        Me.CmbSourceID.Location = New System.Drawing.Point(110, 107)
        Me.CmbSourceID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbSourceID.Name = "CmbSourceID"
        Me.CmbSourceID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbSourceID.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSourceID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CmbSourceID.Properties.DropDownRows = 8
        Me.CmbSourceID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbSourceID.Properties.HotTrackItems = False
        Me.CmbSourceID.Properties.NullText = ""
        Me.CmbSourceID.Properties.PopupWidth = 350
        Me.CmbSourceID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbSourceID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbSourceID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbSourceID.Size = New System.Drawing.Size(176, 22)
        ToolTipTitleItem1.Text = "Report Attribute"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Option-1. Key in Report Attribute and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for R" &
    "eport Attribute List."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbSourceID.SuperTip = SuperToolTip1
        Me.CmbSourceID.TabIndex = 101
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSourceID.SetValidationRule(Me.CmbSourceID, ConditionValidationRule1)
        '
        'lblStep1
        '
        Me.lblStep1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep1.Appearance.Options.UseFont = True
        Me.lblStep1.Location = New System.Drawing.Point(48, 70)
        Me.lblStep1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStep1.Name = "lblStep1"
        Me.lblStep1.Size = New System.Drawing.Size(211, 17)
        Me.lblStep1.TabIndex = 100
        Me.lblStep1.Text = "Step 1 :     Please Select Source ID"
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(672, 512)
        '
        'WizardPage1
        '
        Me.WizardPage1.Controls.Add(Me.GroupControl2)
        Me.WizardPage1.DescriptionText = ""
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.Size = New System.Drawing.Size(857, 488)
        Me.WizardPage1.Text = "FO Upload Map Wizard"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.GridControl2)
        Me.GroupControl2.Controls.Add(Me.PanelControl2)
        Me.GroupControl2.Controls.Add(Me.GridControl1)
        Me.GroupControl2.Controls.Add(Me.PanelControl1)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(857, 488)
        Me.GroupControl2.TabIndex = 0
        '
        'GridControl2
        '
        Me.GridControl2.Location = New System.Drawing.Point(333, 58)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(518, 419)
        Me.GridControl2.TabIndex = 3
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvFieldName, Me.gvExcelColName, Me.gvMapTable, Me.gvExtKey, Me.gvLocalKey})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        '
        'gvFieldName
        '
        Me.gvFieldName.Caption = "Field Name"
        Me.gvFieldName.FieldName = "qFieldName"
        Me.gvFieldName.Name = "gvFieldName"
        Me.gvFieldName.Visible = True
        Me.gvFieldName.VisibleIndex = 0
        '
        'gvExcelColName
        '
        Me.gvExcelColName.Caption = "Excel Column Name"
        Me.gvExcelColName.FieldName = "ExcelColName"
        Me.gvExcelColName.Name = "gvExcelColName"
        Me.gvExcelColName.Visible = True
        Me.gvExcelColName.VisibleIndex = 1
        '
        'gvMapTable
        '
        Me.gvMapTable.Caption = "Map Table"
        Me.gvMapTable.FieldName = "MapTable"
        Me.gvMapTable.Name = "gvMapTable"
        Me.gvMapTable.Visible = True
        Me.gvMapTable.VisibleIndex = 2
        '
        'gvExtKey
        '
        Me.gvExtKey.Caption = "External Key"
        Me.gvExtKey.FieldName = "ExtKey"
        Me.gvExtKey.Name = "gvExtKey"
        Me.gvExtKey.Visible = True
        Me.gvExtKey.VisibleIndex = 3
        '
        'gvLocalKey
        '
        Me.gvLocalKey.Caption = "Local Key"
        Me.gvLocalKey.FieldName = "LocalKey"
        Me.gvLocalKey.Name = "gvLocalKey"
        Me.gvLocalKey.Visible = True
        Me.gvLocalKey.VisibleIndex = 4
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnFieldRemove)
        Me.PanelControl2.Controls.Add(Me.btnFieldAdd)
        Me.PanelControl2.Location = New System.Drawing.Point(267, 58)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(60, 419)
        Me.PanelControl2.TabIndex = 2
        '
        'btnFieldRemove
        '
        Me.btnFieldRemove.ImageOptions.Image = CType(resources.GetObject("btnFieldRemove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFieldRemove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnFieldRemove.Location = New System.Drawing.Point(5, 190)
        Me.btnFieldRemove.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnFieldRemove.Name = "btnFieldRemove"
        Me.btnFieldRemove.Size = New System.Drawing.Size(47, 49)
        ToolTipTitleItem2.Text = "Remove"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Remove Field from List"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnFieldRemove.SuperTip = SuperToolTip2
        Me.btnFieldRemove.TabIndex = 2
        Me.btnFieldRemove.Text = "ight"
        '
        'btnFieldAdd
        '
        Me.btnFieldAdd.ImageOptions.Image = CType(resources.GetObject("btnFieldAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFieldAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnFieldAdd.Location = New System.Drawing.Point(5, 133)
        Me.btnFieldAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnFieldAdd.Name = "btnFieldAdd"
        Me.btnFieldAdd.Size = New System.Drawing.Size(47, 49)
        ToolTipTitleItem3.Text = "Add"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Add Field to List"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnFieldAdd.SuperTip = SuperToolTip3
        Me.btnFieldAdd.TabIndex = 1
        Me.btnFieldAdd.Text = "ight"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(0, 58)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(261, 419)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvFieldName1, Me.gvDescription})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'gvFieldName1
        '
        Me.gvFieldName1.Caption = "Field Name"
        Me.gvFieldName1.FieldName = "qFieldName"
        Me.gvFieldName1.Name = "gvFieldName1"
        Me.gvFieldName1.Visible = True
        Me.gvFieldName1.VisibleIndex = 0
        '
        'gvDescription
        '
        Me.gvDescription.Caption = "Description"
        Me.gvDescription.FieldName = "Description"
        Me.gvDescription.Name = "gvDescription"
        Me.gvDescription.Visible = True
        Me.gvDescription.VisibleIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 25)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(853, 32)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(352, 13)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(140, 13)
        Me.LabelControl7.TabIndex = 4
        Me.LabelControl7.Text = "Current Selected Field(s)"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(19, 13)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl8.TabIndex = 3
        Me.LabelControl8.Text = "Available Field(s)"
        '
        'dvpSourceID
        '
        Me.dvpSourceID.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'FormFOBatchUploadWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(889, 662)
        Me.Controls.Add(Me.WizardControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormFOBatchUploadWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FO Upload Map Wizard"
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl.ResumeLayout(False)
        Me.SourceID.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.CmbSourceID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.dvpSourceID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents WizardControl As DevExpress.XtraWizard.WizardControl
    Friend WithEvents SourceID As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblStep1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbSourceID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents WizardPage1 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnFieldAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnFieldRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvFieldName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvFieldName1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvExcelColName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvMapTable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvExtKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvLocalKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dvpSourceID As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
