<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormReportAttributeWizard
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormReportAttributeWizard))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.WizardControl = New DevExpress.XtraWizard.WizardControl()
        Me.RptAtt = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.CmbRptAttributeCategory = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbReportAttribute = New FendarenControls.FendarenLookUpEdit()
        Me.lblStep1 = New DevExpress.XtraEditors.LabelControl()
        Me.CompletionWizardPage = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.RptAttStock = New DevExpress.XtraWizard.WizardPage()
        Me.grpStockAtt = New DevExpress.XtraEditors.GroupControl()
        Me.gcStockListSelected = New DevExpress.XtraGrid.GridControl()
        Me.GridViewStockSelected = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColStockCodeAdded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAttValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RICheckActive = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.btnStockRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnStockAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.gcStockList = New DevExpress.XtraGrid.GridControl()
        Me.GridViewStock = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.RptAttFund = New DevExpress.XtraWizard.WizardPage()
        Me.grpFundAtt = New DevExpress.XtraEditors.GroupControl()
        Me.gcFundListSelected = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFundSelected = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundAttValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnFundRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFundAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.gcFundList = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFund = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.dvpRptAttribute = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl.SuspendLayout()
        Me.RptAtt.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.CmbRptAttributeCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbReportAttribute.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RptAttStock.SuspendLayout()
        CType(Me.grpStockAtt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStockAtt.SuspendLayout()
        CType(Me.gcStockListSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewStockSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RICheckActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.gcStockList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.RptAttFund.SuspendLayout()
        CType(Me.grpFundAtt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFundAtt.SuspendLayout()
        CType(Me.gcFundListSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFundSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.gcFundList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.dvpRptAttribute, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl
        '
        Me.WizardControl.Appearance.PageTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WizardControl.Appearance.PageTitle.Options.UseFont = True
        Me.WizardControl.Controls.Add(Me.RptAtt)
        Me.WizardControl.Controls.Add(Me.CompletionWizardPage)
        Me.WizardControl.Controls.Add(Me.RptAttStock)
        Me.WizardControl.Controls.Add(Me.RptAttFund)
        Me.WizardControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl.HeaderImage = My.Resources.Resources.Fendaren_Icon_Wizard_B
        Me.WizardControl.ImageWidth = 277
        Me.WizardControl.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WizardControl.MinimumSize = New System.Drawing.Size(150, 146)
        Me.WizardControl.Name = "WizardControl"
        Me.WizardControl.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.RptAtt, Me.RptAttStock, Me.RptAttFund, Me.CompletionWizardPage})
        Me.WizardControl.Size = New System.Drawing.Size(1101, 820)
        Me.WizardControl.UseAcceptButton = False
        '
        'RptAtt
        '
        Me.RptAtt.Controls.Add(Me.GroupControl1)
        Me.RptAtt.DescriptionText = ""
        Me.RptAtt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RptAtt.Name = "RptAtt"
        Me.RptAtt.Size = New System.Drawing.Size(1053, 607)
        Me.RptAtt.Text = "Report Attribute Wizard"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.CmbRptAttributeCategory)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.CmbReportAttribute)
        Me.GroupControl1.Controls.Add(Me.lblStep1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1053, 607)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Report Attribute"
        '
        'CmbRptAttributeCategory
        '
        Me.CmbRptAttributeCategory.Location = New System.Drawing.Point(129, 145)
        Me.CmbRptAttributeCategory.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbRptAttributeCategory.Name = "CmbRptAttributeCategory"
        Me.CmbRptAttributeCategory.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbRptAttributeCategory.Properties.Appearance.Options.UseBackColor = True
        Me.CmbRptAttributeCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbRptAttributeCategory.Properties.Items.AddRange(New Object() {"Fund", "Stock", "Account"})
        Me.CmbRptAttributeCategory.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbRptAttributeCategory.Size = New System.Drawing.Size(300, 26)
        ToolTipTitleItem1.Text = "Report Attribute Category"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Select a Report Attribute Category."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbRptAttributeCategory.SuperTip = SuperToolTip1
        Me.CmbRptAttributeCategory.TabIndex = 1
        Me.CmbRptAttributeCategory.TabStop = False
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpRptAttribute.SetValidationRule(Me.CmbRptAttributeCategory, ConditionValidationRule1)
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(52, 117)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(392, 21)
        Me.LabelControl1.TabIndex = 99
        Me.LabelControl1.Text = "Step 2 :     Please Select a Report Attribute Category"
        '
        'CmbReportAttribute
        '
        Me.CmbReportAttribute.Location = New System.Drawing.Point(129, 79)
        Me.CmbReportAttribute.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbReportAttribute.Name = "CmbReportAttribute"
        Me.CmbReportAttribute.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbReportAttribute.Properties.Appearance.Options.UseBackColor = True
        Me.CmbReportAttribute.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton, New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbReportAttribute.Properties.DropDownRows = 8
        Me.CmbReportAttribute.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbReportAttribute.Properties.HotTrackItems = False
        Me.CmbReportAttribute.Properties.NullText = ""
        Me.CmbReportAttribute.Properties.PopupWidth = 525
        Me.CmbReportAttribute.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbReportAttribute.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbReportAttribute.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbReportAttribute.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem2.Text = "Report Attribute"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Option-1. Key in Report Attribute and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Report Att" &
    "ribute List."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CmbReportAttribute.SuperTip = SuperToolTip2
        Me.CmbReportAttribute.TabIndex = 0
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpRptAttribute.SetValidationRule(Me.CmbReportAttribute, ConditionValidationRule2)
        '
        'lblStep1
        '
        Me.lblStep1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep1.Appearance.Options.UseFont = True
        Me.lblStep1.Location = New System.Drawing.Point(52, 51)
        Me.lblStep1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblStep1.Name = "lblStep1"
        Me.lblStep1.Size = New System.Drawing.Size(307, 21)
        Me.lblStep1.TabIndex = 99
        Me.lblStep1.Text = "Step 1 :     Please Select Report Attribute"
        '
        'CompletionWizardPage
        '
        Me.CompletionWizardPage.FinishText = "You have successfully completed the Report Attribute Wizard"
        Me.CompletionWizardPage.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CompletionWizardPage.Name = "CompletionWizardPage"
        Me.CompletionWizardPage.ProceedText = "To save the changes, click Finish"
        Me.CompletionWizardPage.Size = New System.Drawing.Size(776, 623)
        '
        'RptAttStock
        '
        Me.RptAttStock.Controls.Add(Me.grpStockAtt)
        Me.RptAttStock.DescriptionText = ""
        Me.RptAttStock.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RptAttStock.Name = "RptAttStock"
        Me.RptAttStock.Size = New System.Drawing.Size(1053, 607)
        Me.RptAttStock.Text = "Report Attribute - Stock"
        '
        'grpStockAtt
        '
        Me.grpStockAtt.Controls.Add(Me.gcStockListSelected)
        Me.grpStockAtt.Controls.Add(Me.PanelControl5)
        Me.grpStockAtt.Controls.Add(Me.gcStockList)
        Me.grpStockAtt.Controls.Add(Me.PanelControl2)
        Me.grpStockAtt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpStockAtt.Location = New System.Drawing.Point(0, 0)
        Me.grpStockAtt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpStockAtt.Name = "grpStockAtt"
        Me.grpStockAtt.Size = New System.Drawing.Size(1053, 607)
        Me.grpStockAtt.TabIndex = 0
        '
        'gcStockListSelected
        '
        Me.gcStockListSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcStockListSelected.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gcStockListSelected.Location = New System.Drawing.Point(563, 66)
        Me.gcStockListSelected.MainView = Me.GridViewStockSelected
        Me.gcStockListSelected.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gcStockListSelected.Name = "gcStockListSelected"
        Me.gcStockListSelected.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RICheckActive})
        Me.gcStockListSelected.Size = New System.Drawing.Size(488, 539)
        Me.gcStockListSelected.TabIndex = 25
        Me.gcStockListSelected.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewStockSelected})
        '
        'GridViewStockSelected
        '
        Me.GridViewStockSelected.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColStockCodeAdded, Me.gvColAttValue})
        Me.GridViewStockSelected.DetailHeight = 512
        Me.GridViewStockSelected.GridControl = Me.gcStockListSelected
        Me.GridViewStockSelected.Name = "GridViewStockSelected"
        Me.GridViewStockSelected.OptionsCustomization.AllowSort = False
        Me.GridViewStockSelected.OptionsFind.AlwaysVisible = True
        Me.GridViewStockSelected.OptionsView.ShowGroupPanel = False
        '
        'gvColStockCodeAdded
        '
        Me.gvColStockCodeAdded.Caption = "Stock Code"
        Me.gvColStockCodeAdded.FieldName = "qStockCode"
        Me.gvColStockCodeAdded.MinWidth = 30
        Me.gvColStockCodeAdded.Name = "gvColStockCodeAdded"
        Me.gvColStockCodeAdded.OptionsColumn.AllowEdit = False
        Me.gvColStockCodeAdded.Visible = True
        Me.gvColStockCodeAdded.VisibleIndex = 0
        Me.gvColStockCodeAdded.Width = 184
        '
        'gvColAttValue
        '
        Me.gvColAttValue.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColAttValue.AppearanceCell.Options.UseBackColor = True
        Me.gvColAttValue.Caption = "Attribute Value"
        Me.gvColAttValue.FieldName = "Value"
        Me.gvColAttValue.MinWidth = 30
        Me.gvColAttValue.Name = "gvColAttValue"
        Me.gvColAttValue.Visible = True
        Me.gvColAttValue.VisibleIndex = 1
        Me.gvColAttValue.Width = 172
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'RICheckActive
        '
        Me.RICheckActive.AutoHeight = False
        Me.RICheckActive.Caption = "Check"
        Me.RICheckActive.Name = "RICheckActive"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.btnStockRemove)
        Me.PanelControl5.Controls.Add(Me.btnStockAdd)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl5.Location = New System.Drawing.Point(488, 66)
        Me.PanelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(75, 539)
        Me.PanelControl5.TabIndex = 22
        '
        'btnStockRemove
        '
        Me.btnStockRemove.ImageOptions.Image = CType(resources.GetObject("btnStockRemove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnStockRemove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnStockRemove.Location = New System.Drawing.Point(8, 240)
        Me.btnStockRemove.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnStockRemove.Name = "btnStockRemove"
        Me.btnStockRemove.Size = New System.Drawing.Size(60, 58)
        ToolTipTitleItem3.Text = "Remove"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Remove Stock from List"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnStockRemove.SuperTip = SuperToolTip3
        Me.btnStockRemove.TabIndex = 1
        Me.btnStockRemove.Text = "ight"
        '
        'btnStockAdd
        '
        Me.btnStockAdd.ImageOptions.Image = CType(resources.GetObject("btnStockAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnStockAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnStockAdd.Location = New System.Drawing.Point(8, 172)
        Me.btnStockAdd.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnStockAdd.Name = "btnStockAdd"
        Me.btnStockAdd.Size = New System.Drawing.Size(60, 58)
        ToolTipTitleItem4.Text = "Add"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Add Stock to List"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnStockAdd.SuperTip = SuperToolTip4
        Me.btnStockAdd.TabIndex = 0
        Me.btnStockAdd.Text = "ight"
        '
        'gcStockList
        '
        Me.gcStockList.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcStockList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gcStockList.Location = New System.Drawing.Point(2, 66)
        Me.gcStockList.MainView = Me.GridViewStock
        Me.gcStockList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gcStockList.Name = "gcStockList"
        Me.gcStockList.Size = New System.Drawing.Size(486, 539)
        Me.gcStockList.TabIndex = 23
        Me.gcStockList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewStock, Me.GridView2})
        '
        'GridViewStock
        '
        Me.GridViewStock.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColStockCode, Me.gvColStockName})
        Me.GridViewStock.DetailHeight = 512
        Me.GridViewStock.GridControl = Me.gcStockList
        Me.GridViewStock.Name = "GridViewStock"
        Me.GridViewStock.OptionsBehavior.Editable = False
        Me.GridViewStock.OptionsCustomization.AllowGroup = False
        Me.GridViewStock.OptionsFind.AlwaysVisible = True
        Me.GridViewStock.OptionsView.ColumnAutoWidth = False
        Me.GridViewStock.OptionsView.ShowGroupPanel = False
        Me.GridViewStock.OptionsView.ShowIndicator = False
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "Stock Code"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.MinWidth = 30
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 0
        Me.gvColStockCode.Width = 112
        '
        'gvColStockName
        '
        Me.gvColStockName.Caption = "Stock Name"
        Me.gvColStockName.FieldName = "StockName"
        Me.gvColStockName.MinWidth = 30
        Me.gvColStockName.Name = "gvColStockName"
        Me.gvColStockName.OptionsColumn.AllowFocus = False
        Me.gvColStockName.Visible = True
        Me.gvColStockName.VisibleIndex = 1
        Me.gvColStockName.Width = 112
        '
        'GridView2
        '
        Me.GridView2.DetailHeight = 512
        Me.GridView2.GridControl = Me.gcStockList
        Me.GridView2.Name = "GridView2"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl8)
        Me.PanelControl2.Controls.Add(Me.LabelControl7)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 34)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1049, 32)
        Me.PanelControl2.TabIndex = 24
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(8, 9)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(122, 17)
        Me.LabelControl8.TabIndex = 2
        Me.LabelControl8.Text = "Available Stock(s)"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(561, 9)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(178, 17)
        Me.LabelControl7.TabIndex = 1
        Me.LabelControl7.Text = "Current Selected Stock(s)"
        '
        'RptAttFund
        '
        Me.RptAttFund.Controls.Add(Me.grpFundAtt)
        Me.RptAttFund.DescriptionText = ""
        Me.RptAttFund.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RptAttFund.Name = "RptAttFund"
        Me.RptAttFund.Size = New System.Drawing.Size(1053, 607)
        Me.RptAttFund.Text = "Report Attribute - Portfolio Fund"
        '
        'grpFundAtt
        '
        Me.grpFundAtt.Controls.Add(Me.gcFundListSelected)
        Me.grpFundAtt.Controls.Add(Me.PanelControl4)
        Me.grpFundAtt.Controls.Add(Me.gcFundList)
        Me.grpFundAtt.Controls.Add(Me.PanelControl3)
        Me.grpFundAtt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFundAtt.Location = New System.Drawing.Point(0, 0)
        Me.grpFundAtt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpFundAtt.Name = "grpFundAtt"
        Me.grpFundAtt.Size = New System.Drawing.Size(1053, 607)
        Me.grpFundAtt.TabIndex = 0
        '
        'gcFundListSelected
        '
        Me.gcFundListSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFundListSelected.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gcFundListSelected.Location = New System.Drawing.Point(563, 66)
        Me.gcFundListSelected.MainView = Me.GridViewFundSelected
        Me.gcFundListSelected.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gcFundListSelected.Name = "gcFundListSelected"
        Me.gcFundListSelected.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemCalcEdit3, Me.RepositoryItemCalcEdit4})
        Me.gcFundListSelected.Size = New System.Drawing.Size(488, 539)
        Me.gcFundListSelected.TabIndex = 5
        Me.gcFundListSelected.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFundSelected})
        '
        'GridViewFundSelected
        '
        Me.GridViewFundSelected.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColqFundCode, Me.gvColFundAttValue})
        Me.GridViewFundSelected.DetailHeight = 512
        Me.GridViewFundSelected.GridControl = Me.gcFundListSelected
        Me.GridViewFundSelected.Name = "GridViewFundSelected"
        Me.GridViewFundSelected.OptionsFind.AlwaysVisible = True
        Me.GridViewFundSelected.OptionsView.ShowGroupPanel = False
        '
        'gvColqFundCode
        '
        Me.gvColqFundCode.Caption = "Fund Code"
        Me.gvColqFundCode.FieldName = "qFundCode"
        Me.gvColqFundCode.MinWidth = 30
        Me.gvColqFundCode.Name = "gvColqFundCode"
        Me.gvColqFundCode.OptionsColumn.AllowEdit = False
        Me.gvColqFundCode.Visible = True
        Me.gvColqFundCode.VisibleIndex = 0
        Me.gvColqFundCode.Width = 112
        '
        'gvColFundAttValue
        '
        Me.gvColFundAttValue.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColFundAttValue.AppearanceCell.Options.UseBackColor = True
        Me.gvColFundAttValue.Caption = "Attribute Value"
        Me.gvColFundAttValue.FieldName = "Value"
        Me.gvColFundAttValue.MinWidth = 30
        Me.gvColFundAttValue.Name = "gvColFundAttValue"
        Me.gvColFundAttValue.Visible = True
        Me.gvColFundAttValue.VisibleIndex = 1
        Me.gvColFundAttValue.Width = 112
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'RepositoryItemCalcEdit3
        '
        Me.RepositoryItemCalcEdit3.AutoHeight = False
        Me.RepositoryItemCalcEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemCalcEdit3.Name = "RepositoryItemCalcEdit3"
        '
        'RepositoryItemCalcEdit4
        '
        Me.RepositoryItemCalcEdit4.AutoHeight = False
        Me.RepositoryItemCalcEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemCalcEdit4.Name = "RepositoryItemCalcEdit4"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.btnFundRemove)
        Me.PanelControl4.Controls.Add(Me.btnFundAdd)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl4.Location = New System.Drawing.Point(488, 66)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(75, 539)
        Me.PanelControl4.TabIndex = 4
        '
        'btnFundRemove
        '
        Me.btnFundRemove.ImageOptions.Image = CType(resources.GetObject("btnFundRemove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFundRemove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnFundRemove.Location = New System.Drawing.Point(8, 240)
        Me.btnFundRemove.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnFundRemove.Name = "btnFundRemove"
        Me.btnFundRemove.Size = New System.Drawing.Size(60, 58)
        ToolTipTitleItem5.Text = "Remove"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Remove Fund from List"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.btnFundRemove.SuperTip = SuperToolTip5
        Me.btnFundRemove.TabIndex = 1
        Me.btnFundRemove.Text = "ight"
        '
        'btnFundAdd
        '
        Me.btnFundAdd.ImageOptions.Image = CType(resources.GetObject("btnFundAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFundAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnFundAdd.Location = New System.Drawing.Point(8, 172)
        Me.btnFundAdd.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnFundAdd.Name = "btnFundAdd"
        Me.btnFundAdd.Size = New System.Drawing.Size(60, 58)
        ToolTipTitleItem6.Text = "Add"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Add Fund to List"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.btnFundAdd.SuperTip = SuperToolTip6
        Me.btnFundAdd.TabIndex = 0
        Me.btnFundAdd.Text = "ight"
        '
        'gcFundList
        '
        Me.gcFundList.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcFundList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gcFundList.Location = New System.Drawing.Point(2, 66)
        Me.gcFundList.MainView = Me.GridViewFund
        Me.gcFundList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gcFundList.Name = "gcFundList"
        Me.gcFundList.Size = New System.Drawing.Size(486, 539)
        Me.gcFundList.TabIndex = 2
        Me.gcFundList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFund})
        '
        'GridViewFund
        '
        Me.GridViewFund.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColFundCode, Me.gvColFundName})
        Me.GridViewFund.DetailHeight = 512
        Me.GridViewFund.GridControl = Me.gcFundList
        Me.GridViewFund.Name = "GridViewFund"
        Me.GridViewFund.OptionsFind.AlwaysVisible = True
        Me.GridViewFund.OptionsView.ColumnAutoWidth = False
        Me.GridViewFund.OptionsView.ShowGroupPanel = False
        Me.GridViewFund.OptionsView.ShowIndicator = False
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "Fund Code"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.MinWidth = 30
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 0
        Me.gvColFundCode.Width = 150
        '
        'gvColFundName
        '
        Me.gvColFundName.Caption = "Fund Name"
        Me.gvColFundName.FieldName = "FundName"
        Me.gvColFundName.MinWidth = 30
        Me.gvColFundName.Name = "gvColFundName"
        Me.gvColFundName.OptionsColumn.AllowEdit = False
        Me.gvColFundName.OptionsColumn.AllowFocus = False
        Me.gvColFundName.Visible = True
        Me.gvColFundName.VisibleIndex = 1
        Me.gvColFundName.Width = 225
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.LabelControl6)
        Me.PanelControl3.Controls.Add(Me.LabelControl5)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(2, 34)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1049, 32)
        Me.PanelControl3.TabIndex = 1
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(8, 9)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(156, 17)
        Me.LabelControl6.TabIndex = 1
        Me.LabelControl6.Text = "Available Port. Fund(s)"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(561, 9)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(212, 17)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Current Selected Port. Fund(s)"
        '
        'dvpRptAttribute
        '
        Me.dvpRptAttribute.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'FormReportAttributeWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1101, 820)
        Me.Controls.Add(Me.WizardControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormReportAttributeWizard.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "FormReportAttributeWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Report Attribute Wizard"
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl.ResumeLayout(False)
        Me.RptAtt.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.CmbRptAttributeCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbReportAttribute.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RptAttStock.ResumeLayout(False)
        CType(Me.grpStockAtt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStockAtt.ResumeLayout(False)
        CType(Me.gcStockListSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewStockSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RICheckActive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.gcStockList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.RptAttFund.ResumeLayout(False)
        CType(Me.grpFundAtt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFundAtt.ResumeLayout(False)
        CType(Me.gcFundListSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFundSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.gcFundList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.dvpRptAttribute, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents WizardControl As DevExpress.XtraWizard.WizardControl
    Friend WithEvents RptAtt As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CompletionWizardPage As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblStep1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbReportAttribute As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbRptAttributeCategory As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents RptAttStock As DevExpress.XtraWizard.WizardPage
    Friend WithEvents dvpRptAttribute As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents grpStockAtt As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RptAttFund As DevExpress.XtraWizard.WizardPage
    Friend WithEvents grpFundAtt As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnStockRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnStockAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcStockList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewStock As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcStockListSelected As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewStockSelected As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColStockCodeAdded As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAttValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RICheckActive As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcFundList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFund As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFundListSelected As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFundSelected As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnFundRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFundAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvColqFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFundAttValue As DevExpress.XtraGrid.Columns.GridColumn
End Class
