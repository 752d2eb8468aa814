<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUnitPricingMultiClassSdf
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUnitPricingMultiClassSdf))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.Wizard = New DevExpress.XtraWizard.WizardControl()
        Me.PageMode = New DevExpress.XtraWizard.WizardPage()
        Me.grpMode = New DevExpress.XtraEditors.GroupControl()
        Me.cmbType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblStep1 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFund = New FendarenControls.FendarenLookUpEdit()
        Me.lblStep3 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblStep2 = New DevExpress.XtraEditors.LabelControl()
        Me.PageBaseFund = New DevExpress.XtraWizard.WizardPage()
        Me.grpFund = New DevExpress.XtraEditors.GroupControl()
        Me.gcMultiClassFundListSelected = New DevExpress.XtraGrid.GridControl()
        Me.gvMultiClassFundListSelected = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccMCFundCodeSel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.btnMCFundRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMCFundAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.gcMultiClassFundList = New DevExpress.XtraGrid.GridControl()
        Me.gvMultiClassFundList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccMCFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMCFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblAvailMCFund = New DevExpress.XtraEditors.LabelControl()
        Me.lblSelMCFund = New DevExpress.XtraEditors.LabelControl()
        Me.PageMultiClasaFund = New DevExpress.XtraWizard.WizardPage()
        Me.grpFundGroup = New DevExpress.XtraEditors.GroupControl()
        Me.gcBaseFundListSelected = New DevExpress.XtraGrid.GridControl()
        Me.gvBaseFundListSelected = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccBaseFundCodeSel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnBaseFundRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBaseFundAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.gcBaseFundList = New DevExpress.XtraGrid.GridControl()
        Me.gvBaseFundList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccBaseFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBaseFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblAvailBaseFund = New DevExpress.XtraEditors.LabelControl()
        Me.lblSelBaseFund = New DevExpress.XtraEditors.LabelControl()
        Me.PageComplete = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.WelcomeWizardPage = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.dvpPageMode = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.Wizard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wizard.SuspendLayout()
        Me.PageMode.SuspendLayout()
        CType(Me.grpMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMode.SuspendLayout()
        CType(Me.cmbType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageBaseFund.SuspendLayout()
        CType(Me.grpFund, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFund.SuspendLayout()
        CType(Me.gcMultiClassFundListSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMultiClassFundListSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.gcMultiClassFundList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMultiClassFundList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.PageMultiClasaFund.SuspendLayout()
        CType(Me.grpFundGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFundGroup.SuspendLayout()
        CType(Me.gcBaseFundListSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvBaseFundListSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.gcBaseFundList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvBaseFundList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpPageMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Wizard
        '
        Me.Wizard.Controls.Add(Me.PageMode)
        Me.Wizard.Controls.Add(Me.PageBaseFund)
        Me.Wizard.Controls.Add(Me.PageMultiClasaFund)
        Me.Wizard.Controls.Add(Me.PageComplete)
        Me.Wizard.Controls.Add(Me.WelcomeWizardPage)
        Me.Wizard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard.Name = "Wizard"
        Me.Wizard.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage, Me.PageMode, Me.PageBaseFund, Me.PageMultiClasaFund, Me.PageComplete})
        Me.Wizard.Size = New System.Drawing.Size(602, 465)
        '
        'PageMode
        '
        Me.PageMode.Controls.Add(Me.grpMode)
        Me.PageMode.DescriptionText = "PageModeDescText"
        Me.PageMode.Name = "PageMode"
        Me.PageMode.Size = New System.Drawing.Size(570, 322)
        Me.PageMode.Text = "PageModeText"
        '
        'grpMode
        '
        Me.grpMode.Controls.Add(Me.cmbType)
        Me.grpMode.Controls.Add(Me.lblStep1)
        Me.grpMode.Controls.Add(Me.CmbFund)
        Me.grpMode.Controls.Add(Me.lblStep3)
        Me.grpMode.Controls.Add(Me.CmbMode)
        Me.grpMode.Controls.Add(Me.lblStep2)
        Me.grpMode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpMode.Location = New System.Drawing.Point(0, 0)
        Me.grpMode.Name = "grpMode"
        Me.grpMode.Size = New System.Drawing.Size(570, 322)
        Me.grpMode.TabIndex = 0
        Me.grpMode.Text = "grpMode"
        '
        'cmbType
        '
        Me.cmbType.Location = New System.Drawing.Point(82, 63)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbType.Properties.Items.AddRange(New Object() {"Multi Class", "Multi Class (MCR)", "Multi Class (Unit Ratio)"})
        Me.cmbType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbType.Size = New System.Drawing.Size(150, 20)
        Me.cmbType.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpPageMode.SetValidationRule(Me.cmbType, ConditionValidationRule1)
        '
        'lblStep1
        '
        Me.lblStep1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblStep1.Location = New System.Drawing.Point(34, 44)
        Me.lblStep1.Name = "lblStep1"
        Me.lblStep1.Size = New System.Drawing.Size(38, 13)
        Me.lblStep1.TabIndex = 8
        Me.lblStep1.Text = "lblStep1"
        '
        'CmbFund
        '
        Me.CmbFund.Location = New System.Drawing.Point(82, 170)
        Me.CmbFund.Name = "CmbFund"
        Me.CmbFund.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFund.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFund.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFund.Properties.DropDownRows = 8
        Me.CmbFund.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFund.Properties.HotTrackItems = False
        Me.CmbFund.Properties.NullText = ""
        Me.CmbFund.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFund.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFund.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFund.Size = New System.Drawing.Size(150, 20)
        Me.CmbFund.TabIndex = 2
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpPageMode.SetValidationRule(Me.CmbFund, ConditionValidationRule2)
        '
        'lblStep3
        '
        Me.lblStep3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblStep3.Location = New System.Drawing.Point(34, 151)
        Me.lblStep3.Name = "lblStep3"
        Me.lblStep3.Size = New System.Drawing.Size(38, 13)
        Me.lblStep3.TabIndex = 6
        Me.lblStep3.Text = "lblStep3"
        '
        'CmbMode
        '
        Me.CmbMode.Location = New System.Drawing.Point(82, 116)
        Me.CmbMode.Name = "CmbMode"
        Me.CmbMode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbMode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbMode.Properties.Items.AddRange(New Object() {"Edit By Base Fund", "Edit By Multi Class Fund"})
        Me.CmbMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbMode.Size = New System.Drawing.Size(150, 20)
        Me.CmbMode.TabIndex = 1
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpPageMode.SetValidationRule(Me.CmbMode, ConditionValidationRule3)
        '
        'lblStep2
        '
        Me.lblStep2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblStep2.Location = New System.Drawing.Point(34, 97)
        Me.lblStep2.Name = "lblStep2"
        Me.lblStep2.Size = New System.Drawing.Size(38, 13)
        Me.lblStep2.TabIndex = 5
        Me.lblStep2.Text = "lblStep2"
        '
        'PageBaseFund
        '
        Me.PageBaseFund.Controls.Add(Me.grpFund)
        Me.PageBaseFund.DescriptionText = ""
        Me.PageBaseFund.Name = "PageBaseFund"
        Me.PageBaseFund.Size = New System.Drawing.Size(570, 322)
        Me.PageBaseFund.Text = "PageBaseFundText"
        '
        'grpFund
        '
        Me.grpFund.Controls.Add(Me.gcMultiClassFundListSelected)
        Me.grpFund.Controls.Add(Me.PanelControl5)
        Me.grpFund.Controls.Add(Me.gcMultiClassFundList)
        Me.grpFund.Controls.Add(Me.PanelControl2)
        Me.grpFund.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFund.Location = New System.Drawing.Point(0, 0)
        Me.grpFund.Name = "grpFund"
        Me.grpFund.Size = New System.Drawing.Size(570, 322)
        Me.grpFund.TabIndex = 0
        Me.grpFund.Text = "-"
        '
        'gcMultiClassFundListSelected
        '
        Me.gcMultiClassFundListSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcMultiClassFundListSelected.Location = New System.Drawing.Point(325, 45)
        Me.gcMultiClassFundListSelected.MainView = Me.gvMultiClassFundListSelected
        Me.gcMultiClassFundListSelected.Name = "gcMultiClassFundListSelected"
        Me.gcMultiClassFundListSelected.Size = New System.Drawing.Size(243, 275)
        Me.gcMultiClassFundListSelected.TabIndex = 3
        Me.gcMultiClassFundListSelected.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMultiClassFundListSelected, Me.GridView3})
        '
        'gvMultiClassFundListSelected
        '
        Me.gvMultiClassFundListSelected.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccMCFundCodeSel})
        Me.gvMultiClassFundListSelected.GridControl = Me.gcMultiClassFundListSelected
        Me.gvMultiClassFundListSelected.Name = "gvMultiClassFundListSelected"
        Me.gvMultiClassFundListSelected.OptionsBehavior.Editable = False
        Me.gvMultiClassFundListSelected.OptionsCustomization.AllowGroup = False
        Me.gvMultiClassFundListSelected.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvMultiClassFundListSelected.OptionsView.ShowGroupPanel = False
        Me.gvMultiClassFundListSelected.OptionsView.ShowIndicator = False
        '
        'gccMCFundCodeSel
        '
        Me.gccMCFundCodeSel.Caption = "gccMCFundCodeSel"
        Me.gccMCFundCodeSel.FieldName = "qFundCode"
        Me.gccMCFundCodeSel.Name = "gccMCFundCodeSel"
        Me.gccMCFundCodeSel.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccMCFundCodeSel.Visible = True
        Me.gccMCFundCodeSel.VisibleIndex = 0
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.gcMultiClassFundListSelected
        Me.GridView3.Name = "GridView3"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.btnMCFundRemove)
        Me.PanelControl5.Controls.Add(Me.btnMCFundAdd)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl5.Location = New System.Drawing.Point(275, 45)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(50, 275)
        Me.PanelControl5.TabIndex = 22
        '
        'btnMCFundRemove
        '
        Me.btnMCFundRemove.ImageOptions.Image = CType(resources.GetObject("btnMCFundRemove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMCFundRemove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnMCFundRemove.Location = New System.Drawing.Point(5, 168)
        Me.btnMCFundRemove.Name = "btnMCFundRemove"
        Me.btnMCFundRemove.Size = New System.Drawing.Size(40, 40)
        ToolTipTitleItem1.Text = "Remove"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Remove Fund Group from List"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnMCFundRemove.SuperTip = SuperToolTip1
        Me.btnMCFundRemove.TabIndex = 1
        Me.btnMCFundRemove.Text = "ight"
        '
        'btnMCFundAdd
        '
        Me.btnMCFundAdd.ImageOptions.Image = CType(resources.GetObject("btnMCFundAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMCFundAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnMCFundAdd.Location = New System.Drawing.Point(5, 122)
        Me.btnMCFundAdd.Name = "btnMCFundAdd"
        Me.btnMCFundAdd.Size = New System.Drawing.Size(40, 40)
        ToolTipTitleItem2.Text = "Add"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Add Fund Group to List"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnMCFundAdd.SuperTip = SuperToolTip2
        Me.btnMCFundAdd.TabIndex = 0
        Me.btnMCFundAdd.Text = "ight"
        '
        'gcMultiClassFundList
        '
        Me.gcMultiClassFundList.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcMultiClassFundList.Location = New System.Drawing.Point(2, 45)
        Me.gcMultiClassFundList.MainView = Me.gvMultiClassFundList
        Me.gcMultiClassFundList.Name = "gcMultiClassFundList"
        Me.gcMultiClassFundList.Size = New System.Drawing.Size(273, 275)
        Me.gcMultiClassFundList.TabIndex = 2
        Me.gcMultiClassFundList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMultiClassFundList, Me.GridView2})
        '
        'gvMultiClassFundList
        '
        Me.gvMultiClassFundList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccMCFundCode, Me.gccMCFundName})
        Me.gvMultiClassFundList.GridControl = Me.gcMultiClassFundList
        Me.gvMultiClassFundList.Name = "gvMultiClassFundList"
        Me.gvMultiClassFundList.OptionsBehavior.Editable = False
        Me.gvMultiClassFundList.OptionsCustomization.AllowGroup = False
        Me.gvMultiClassFundList.OptionsView.ColumnAutoWidth = False
        Me.gvMultiClassFundList.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvMultiClassFundList.OptionsView.ShowGroupPanel = False
        Me.gvMultiClassFundList.OptionsView.ShowIndicator = False
        '
        'gccMCFundCode
        '
        Me.gccMCFundCode.Caption = "gccMCFundCode"
        Me.gccMCFundCode.FieldName = "qFundCode"
        Me.gccMCFundCode.Name = "gccMCFundCode"
        Me.gccMCFundCode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccMCFundCode.Visible = True
        Me.gccMCFundCode.VisibleIndex = 0
        Me.gccMCFundCode.Width = 98
        '
        'gccMCFundName
        '
        Me.gccMCFundName.Caption = "gccMCFundName"
        Me.gccMCFundName.FieldName = "FundName"
        Me.gccMCFundName.Name = "gccMCFundName"
        Me.gccMCFundName.OptionsColumn.AllowFocus = False
        Me.gccMCFundName.Visible = True
        Me.gccMCFundName.VisibleIndex = 1
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.gcMultiClassFundList
        Me.GridView2.Name = "GridView2"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.lblAvailMCFund)
        Me.PanelControl2.Controls.Add(Me.lblSelMCFund)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 23)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(566, 22)
        Me.PanelControl2.TabIndex = 20
        '
        'lblAvailMCFund
        '
        Me.lblAvailMCFund.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAvailMCFund.Appearance.Options.UseFont = True
        Me.lblAvailMCFund.Location = New System.Drawing.Point(5, 5)
        Me.lblAvailMCFund.Name = "lblAvailMCFund"
        Me.lblAvailMCFund.Size = New System.Drawing.Size(85, 13)
        Me.lblAvailMCFund.TabIndex = 2
        Me.lblAvailMCFund.Text = "lblAvailMCFund"
        '
        'lblSelMCFund
        '
        Me.lblSelMCFund.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSelMCFund.Appearance.Options.UseFont = True
        Me.lblSelMCFund.Location = New System.Drawing.Point(323, 3)
        Me.lblSelMCFund.Name = "lblSelMCFund"
        Me.lblSelMCFund.Size = New System.Drawing.Size(74, 13)
        Me.lblSelMCFund.TabIndex = 1
        Me.lblSelMCFund.Text = "lblSelMCFund"
        '
        'PageMultiClasaFund
        '
        Me.PageMultiClasaFund.Controls.Add(Me.grpFundGroup)
        Me.PageMultiClasaFund.DescriptionText = "-"
        Me.PageMultiClasaFund.Name = "PageMultiClasaFund"
        Me.PageMultiClasaFund.Size = New System.Drawing.Size(570, 322)
        Me.PageMultiClasaFund.Text = "PageMultiClasaFundText"
        '
        'grpFundGroup
        '
        Me.grpFundGroup.Controls.Add(Me.gcBaseFundListSelected)
        Me.grpFundGroup.Controls.Add(Me.PanelControl3)
        Me.grpFundGroup.Controls.Add(Me.gcBaseFundList)
        Me.grpFundGroup.Controls.Add(Me.PanelControl1)
        Me.grpFundGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFundGroup.Location = New System.Drawing.Point(0, 0)
        Me.grpFundGroup.Name = "grpFundGroup"
        Me.grpFundGroup.Size = New System.Drawing.Size(570, 322)
        Me.grpFundGroup.TabIndex = 0
        Me.grpFundGroup.Text = "-"
        '
        'gcBaseFundListSelected
        '
        Me.gcBaseFundListSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBaseFundListSelected.Location = New System.Drawing.Point(325, 45)
        Me.gcBaseFundListSelected.MainView = Me.gvBaseFundListSelected
        Me.gcBaseFundListSelected.Name = "gcBaseFundListSelected"
        Me.gcBaseFundListSelected.Size = New System.Drawing.Size(243, 275)
        Me.gcBaseFundListSelected.TabIndex = 24
        Me.gcBaseFundListSelected.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvBaseFundListSelected, Me.GridView4})
        '
        'gvBaseFundListSelected
        '
        Me.gvBaseFundListSelected.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccBaseFundCodeSel})
        Me.gvBaseFundListSelected.GridControl = Me.gcBaseFundListSelected
        Me.gvBaseFundListSelected.Name = "gvBaseFundListSelected"
        Me.gvBaseFundListSelected.OptionsBehavior.Editable = False
        Me.gvBaseFundListSelected.OptionsCustomization.AllowGroup = False
        Me.gvBaseFundListSelected.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvBaseFundListSelected.OptionsView.ShowGroupPanel = False
        Me.gvBaseFundListSelected.OptionsView.ShowIndicator = False
        '
        'gccBaseFundCodeSel
        '
        Me.gccBaseFundCodeSel.Caption = "gccBaseFundCodeSel"
        Me.gccBaseFundCodeSel.FieldName = "BaseFundCode"
        Me.gccBaseFundCodeSel.Name = "gccBaseFundCodeSel"
        Me.gccBaseFundCodeSel.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccBaseFundCodeSel.Visible = True
        Me.gccBaseFundCodeSel.VisibleIndex = 0
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.gcBaseFundListSelected
        Me.GridView4.Name = "GridView4"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.btnBaseFundRemove)
        Me.PanelControl3.Controls.Add(Me.btnBaseFundAdd)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl3.Location = New System.Drawing.Point(275, 45)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(50, 275)
        Me.PanelControl3.TabIndex = 25
        '
        'btnBaseFundRemove
        '
        Me.btnBaseFundRemove.ImageOptions.Image = CType(resources.GetObject("btnBaseFundRemove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBaseFundRemove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnBaseFundRemove.Location = New System.Drawing.Point(5, 168)
        Me.btnBaseFundRemove.Name = "btnBaseFundRemove"
        Me.btnBaseFundRemove.Size = New System.Drawing.Size(40, 40)
        ToolTipTitleItem3.Text = "Remove"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Remove Fund from List"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnBaseFundRemove.SuperTip = SuperToolTip3
        Me.btnBaseFundRemove.TabIndex = 1
        Me.btnBaseFundRemove.Text = "ight"
        '
        'btnBaseFundAdd
        '
        Me.btnBaseFundAdd.ImageOptions.Image = CType(resources.GetObject("btnBaseFundAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBaseFundAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnBaseFundAdd.Location = New System.Drawing.Point(5, 122)
        Me.btnBaseFundAdd.Name = "btnBaseFundAdd"
        Me.btnBaseFundAdd.Size = New System.Drawing.Size(40, 40)
        ToolTipTitleItem4.Text = "Add"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Add Fund to List"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnBaseFundAdd.SuperTip = SuperToolTip4
        Me.btnBaseFundAdd.TabIndex = 0
        Me.btnBaseFundAdd.Text = "ight"
        '
        'gcBaseFundList
        '
        Me.gcBaseFundList.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcBaseFundList.Location = New System.Drawing.Point(2, 45)
        Me.gcBaseFundList.MainView = Me.gvBaseFundList
        Me.gcBaseFundList.Name = "gcBaseFundList"
        Me.gcBaseFundList.Size = New System.Drawing.Size(273, 275)
        Me.gcBaseFundList.TabIndex = 23
        Me.gcBaseFundList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvBaseFundList, Me.GridView6})
        '
        'gvBaseFundList
        '
        Me.gvBaseFundList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccBaseFundCode, Me.gccBaseFundName})
        Me.gvBaseFundList.GridControl = Me.gcBaseFundList
        Me.gvBaseFundList.Name = "gvBaseFundList"
        Me.gvBaseFundList.OptionsBehavior.Editable = False
        Me.gvBaseFundList.OptionsCustomization.AllowGroup = False
        Me.gvBaseFundList.OptionsView.ColumnAutoWidth = False
        Me.gvBaseFundList.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvBaseFundList.OptionsView.ShowGroupPanel = False
        Me.gvBaseFundList.OptionsView.ShowIndicator = False
        '
        'gccBaseFundCode
        '
        Me.gccBaseFundCode.Caption = "gccBaseFundCode"
        Me.gccBaseFundCode.FieldName = "qFundCode"
        Me.gccBaseFundCode.Name = "gccBaseFundCode"
        Me.gccBaseFundCode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccBaseFundCode.Visible = True
        Me.gccBaseFundCode.VisibleIndex = 0
        Me.gccBaseFundCode.Width = 95
        '
        'gccBaseFundName
        '
        Me.gccBaseFundName.Caption = "gccBaseFundName"
        Me.gccBaseFundName.FieldName = "FundName"
        Me.gccBaseFundName.Name = "gccBaseFundName"
        Me.gccBaseFundName.OptionsColumn.AllowFocus = False
        Me.gccBaseFundName.Visible = True
        Me.gccBaseFundName.VisibleIndex = 1
        '
        'GridView6
        '
        Me.GridView6.GridControl = Me.gcBaseFundList
        Me.GridView6.Name = "GridView6"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblAvailBaseFund)
        Me.PanelControl1.Controls.Add(Me.lblSelBaseFund)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 23)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(566, 22)
        Me.PanelControl1.TabIndex = 21
        '
        'lblAvailBaseFund
        '
        Me.lblAvailBaseFund.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAvailBaseFund.Appearance.Options.UseFont = True
        Me.lblAvailBaseFund.Location = New System.Drawing.Point(5, 5)
        Me.lblAvailBaseFund.Name = "lblAvailBaseFund"
        Me.lblAvailBaseFund.Size = New System.Drawing.Size(95, 13)
        Me.lblAvailBaseFund.TabIndex = 2
        Me.lblAvailBaseFund.Text = "lblAvailBaseFund"
        '
        'lblSelBaseFund
        '
        Me.lblSelBaseFund.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSelBaseFund.Appearance.Options.UseFont = True
        Me.lblSelBaseFund.Location = New System.Drawing.Point(323, 3)
        Me.lblSelBaseFund.Name = "lblSelBaseFund"
        Me.lblSelBaseFund.Size = New System.Drawing.Size(84, 13)
        Me.lblSelBaseFund.TabIndex = 1
        Me.lblSelBaseFund.Text = "lblSelBaseFund"
        '
        'PageComplete
        '
        Me.PageComplete.FinishText = "PageCompleteFinishText"
        Me.PageComplete.Name = "PageComplete"
        Me.PageComplete.ProceedText = "PageCompleteProceedText"
        Me.PageComplete.Size = New System.Drawing.Size(385, 333)
        Me.PageComplete.Text = "PageCompleteText"
        '
        'WelcomeWizardPage
        '
        Me.WelcomeWizardPage.IntroductionText = "WelcomeWizardPageIntroText"
        Me.WelcomeWizardPage.Name = "WelcomeWizardPage"
        Me.WelcomeWizardPage.ProceedText = "WelcomeWizardPageProceedText"
        Me.WelcomeWizardPage.Size = New System.Drawing.Size(385, 333)
        Me.WelcomeWizardPage.Text = "WelcomeWizardPageText"
        '
        'FormUnitPricingMultiClassSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 465)
        Me.Controls.Add(Me.Wizard)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormUnitPricingMultiClassSdf.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormUnitPricingMultiClassSdf"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUnitPricingMultiClassSdf"
        CType(Me.Wizard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wizard.ResumeLayout(False)
        Me.PageMode.ResumeLayout(False)
        CType(Me.grpMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMode.ResumeLayout(False)
        Me.grpMode.PerformLayout()
        CType(Me.cmbType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageBaseFund.ResumeLayout(False)
        CType(Me.grpFund, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFund.ResumeLayout(False)
        CType(Me.gcMultiClassFundListSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMultiClassFundListSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.gcMultiClassFundList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMultiClassFundList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.PageMultiClasaFund.ResumeLayout(False)
        CType(Me.grpFundGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFundGroup.ResumeLayout(False)
        CType(Me.gcBaseFundListSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvBaseFundListSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.gcBaseFundList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvBaseFundList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.dvpPageMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Wizard As DevExpress.XtraWizard.WizardControl
    Friend WithEvents PageMode As DevExpress.XtraWizard.WizardPage
    Friend WithEvents grpMode As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbFund As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblStep3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblStep2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageBaseFund As DevExpress.XtraWizard.WizardPage
    Friend WithEvents grpFund As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcMultiClassFundListSelected As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMultiClassFundListSelected As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccMCFundCodeSel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnMCFundRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMCFundAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcMultiClassFundList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMultiClassFundList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccMCFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMCFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblAvailMCFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSelMCFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageMultiClasaFund As DevExpress.XtraWizard.WizardPage
    Friend WithEvents grpFundGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcBaseFundListSelected As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvBaseFundListSelected As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccBaseFundCodeSel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnBaseFundRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBaseFundAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcBaseFundList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvBaseFundList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccAvailBaseFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBaseFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblAvailBaseFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSelBaseFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageComplete As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents dvpPageMode As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents WelcomeWizardPage As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents gccBaseFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblStep1 As DevExpress.XtraEditors.LabelControl
End Class
