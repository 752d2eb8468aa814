<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFundGroupWizard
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFundGroupWizard))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1081 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1081 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1081 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1082 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1082 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1082 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.Wizard = New DevExpress.XtraWizard.WizardControl()
        Me.PageMode = New DevExpress.XtraWizard.WizardPage()
        Me.grpMode = New DevExpress.XtraEditors.GroupControl()
        Me.CmbFundGroup = New FendarenControls.FendarenLookUpEdit()
        Me.CmbFund = New FendarenControls.FendarenLookUpEdit()
        Me.lblStep2 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblSecurityType = New DevExpress.XtraEditors.LabelControl()
        Me.PageComplete = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.PageFund = New DevExpress.XtraWizard.WizardPage()
        Me.grpFund = New DevExpress.XtraEditors.GroupControl()
        Me.gcFundGrpListSelected = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFundGrpSelected = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.btnFundRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFundAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.gcFundGrpList = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFundGrp = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColFundGrpCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvcolFundGrpName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.PageFundGroup = New DevExpress.XtraWizard.WizardPage()
        Me.grpFundGroup = New DevExpress.XtraEditors.GroupControl()
        Me.gcFundListSelected = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFundSelected = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnFundGrpRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFundGrpAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.gcFundList = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFund = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dvpPageModeFund = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpPageModeFundGrp = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.Wizard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wizard.SuspendLayout()
        Me.PageMode.SuspendLayout()
        CType(Me.grpMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMode.SuspendLayout()
        CType(Me.CmbFundGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageFund.SuspendLayout()
        CType(Me.grpFund, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFund.SuspendLayout()
        CType(Me.gcFundGrpListSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFundGrpSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.gcFundGrpList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFundGrp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.PageFundGroup.SuspendLayout()
        CType(Me.grpFundGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFundGroup.SuspendLayout()
        CType(Me.gcFundListSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFundSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.gcFundList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpPageModeFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpPageModeFundGrp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Wizard
        '
        Me.Wizard.Appearance.PageTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wizard.Appearance.PageTitle.Options.UseFont = True
        Me.Wizard.Controls.Add(Me.PageMode)
        Me.Wizard.Controls.Add(Me.PageComplete)
        Me.Wizard.Controls.Add(Me.PageFund)
        Me.Wizard.Controls.Add(Me.PageFundGroup)
        Me.Wizard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard.HeaderImage = My.Resources.Resources.Fendaren_Icon_Wizard_B
        Me.Wizard.ImageWidth = 278
        Me.Wizard.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Wizard.MinimumSize = New System.Drawing.Size(150, 146)
        Me.Wizard.Name = "Wizard"
        Me.Wizard.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.PageMode, Me.PageFund, Me.PageFundGroup, Me.PageComplete})
        Me.Wizard.Size = New System.Drawing.Size(1101, 856)
        '
        'PageMode
        '
        Me.PageMode.Controls.Add(Me.grpMode)
        Me.PageMode.DescriptionText = ""
        Me.PageMode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PageMode.Name = "PageMode"
        Me.PageMode.Size = New System.Drawing.Size(1053, 643)
        Me.PageMode.Text = "Portfolio Fund Group Wizard"
        '
        'grpMode
        '
        Me.grpMode.Controls.Add(Me.CmbFundGroup)
        Me.grpMode.Controls.Add(Me.CmbFund)
        Me.grpMode.Controls.Add(Me.lblStep2)
        Me.grpMode.Controls.Add(Me.CmbMode)
        Me.grpMode.Controls.Add(Me.lblSecurityType)
        Me.grpMode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpMode.Location = New System.Drawing.Point(0, 0)
        Me.grpMode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpMode.Name = "grpMode"
        Me.grpMode.Size = New System.Drawing.Size(1053, 643)
        Me.grpMode.TabIndex = 0
        Me.grpMode.Text = "Select Mode"
        '
        'CmbFundGroup
        '
        Me.CmbFundGroup.Location = New System.Drawing.Point(127, 157)
        Me.CmbFundGroup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbFundGroup.Name = "CmbFundGroup"
        Me.CmbFundGroup.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundGroup.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbFundGroup.Properties.DropDownRows = 8
        Me.CmbFundGroup.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbFundGroup.Properties.HotTrackItems = False
        Me.CmbFundGroup.Properties.NullText = ""
        Me.CmbFundGroup.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundGroup.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFundGroup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundGroup.Size = New System.Drawing.Size(300, 26)
        ToolTipTitleItem1.Text = "Portfolio Fund Group"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Option-1. Key in Portfolio Fund Group Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Portfolio Fund Group List."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbFundGroup.SuperTip = SuperToolTip1
        Me.CmbFundGroup.TabIndex = 7
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpPageModeFundGrp.SetValidationRule(Me.CmbFundGroup, ConditionValidationRule2)
        '
        'CmbFund
        '
        Me.CmbFund.Location = New System.Drawing.Point(127, 157)
        Me.CmbFund.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbFund.Name = "CmbFund"
        Me.CmbFund.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFund.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFund.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbFund.Properties.DropDownRows = 8
        Me.CmbFund.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbFund.Properties.HotTrackItems = False
        Me.CmbFund.Properties.NullText = ""
        Me.CmbFund.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFund.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFund.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFund.Size = New System.Drawing.Size(300, 26)
        ToolTipTitleItem4.Text = "Fund"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Option-1. Key in Fund Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Fund List."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CmbFund.SuperTip = SuperToolTip4
        Me.CmbFund.TabIndex = 1
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpPageModeFund.SetValidationRule(Me.CmbFund, ConditionValidationRule6)
        '
        'lblStep2
        '
        Me.lblStep2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblStep2.Location = New System.Drawing.Point(55, 128)
        Me.lblStep2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblStep2.Name = "lblStep2"
        Me.lblStep2.Size = New System.Drawing.Size(51, 19)
        Me.lblStep2.TabIndex = 6
        Me.lblStep2.Text = "Step 2:"
        '
        'CmbMode
        '
        Me.CmbMode.Location = New System.Drawing.Point(127, 77)
        Me.CmbMode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbMode.Name = "CmbMode"
        Me.CmbMode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbMode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbMode.Properties.Items.AddRange(New Object() {"Edit By Portfolio Fund", "Edit By Portfolio Fund Group"})
        Me.CmbMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbMode.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem6.Text = "Mode"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Select mode" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Create New or Edit Existing)"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.CmbMode.SuperTip = SuperToolTip6
        Me.CmbMode.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpPageModeFundGrp.SetValidationRule(Me.CmbMode, ConditionValidationRule1)
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpPageModeFund.SetValidationRule(Me.CmbMode, ConditionValidationRule3)
        '
        'lblSecurityType
        '
        Me.lblSecurityType.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblSecurityType.Location = New System.Drawing.Point(55, 50)
        Me.lblSecurityType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblSecurityType.Name = "lblSecurityType"
        Me.lblSecurityType.Size = New System.Drawing.Size(241, 19)
        Me.lblSecurityType.TabIndex = 5
        Me.lblSecurityType.Text = "Step 1:     Please Select Edit Mode"
        '
        'PageComplete
        '
        Me.PageComplete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PageComplete.Name = "PageComplete"
        Me.PageComplete.ProceedText = "To Save the Changes, Click Finish"
        Me.PageComplete.Size = New System.Drawing.Size(775, 659)
        '
        'PageFund
        '
        Me.PageFund.Controls.Add(Me.grpFund)
        Me.PageFund.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PageFund.Name = "PageFund"
        Me.PageFund.Size = New System.Drawing.Size(1053, 643)
        Me.PageFund.Text = "Portfolio Fund Group Edit By Portfolio Fund"
        '
        'grpFund
        '
        Me.grpFund.Controls.Add(Me.gcFundGrpListSelected)
        Me.grpFund.Controls.Add(Me.PanelControl5)
        Me.grpFund.Controls.Add(Me.gcFundGrpList)
        Me.grpFund.Controls.Add(Me.PanelControl2)
        Me.grpFund.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFund.Location = New System.Drawing.Point(0, 0)
        Me.grpFund.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpFund.Name = "grpFund"
        Me.grpFund.Size = New System.Drawing.Size(1053, 643)
        Me.grpFund.TabIndex = 0
        Me.grpFund.Text = "-"
        '
        'gcFundGrpListSelected
        '
        Me.gcFundGrpListSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFundGrpListSelected.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gcFundGrpListSelected.Location = New System.Drawing.Point(563, 66)
        Me.gcFundGrpListSelected.MainView = Me.GridViewFundGrpSelected
        Me.gcFundGrpListSelected.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gcFundGrpListSelected.Name = "gcFundGrpListSelected"
        Me.gcFundGrpListSelected.Size = New System.Drawing.Size(488, 575)
        Me.gcFundGrpListSelected.TabIndex = 3
        Me.gcFundGrpListSelected.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFundGrpSelected, Me.GridView3})
        '
        'GridViewFundGrpSelected
        '
        Me.GridViewFundGrpSelected.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.GridViewFundGrpSelected.DetailHeight = 512
        Me.GridViewFundGrpSelected.GridControl = Me.gcFundGrpListSelected
        Me.GridViewFundGrpSelected.Name = "GridViewFundGrpSelected"
        Me.GridViewFundGrpSelected.OptionsBehavior.Editable = False
        Me.GridViewFundGrpSelected.OptionsCustomization.AllowGroup = False
        Me.GridViewFundGrpSelected.OptionsFind.AlwaysVisible = True
        Me.GridViewFundGrpSelected.OptionsView.ShowGroupPanel = False
        Me.GridViewFundGrpSelected.OptionsView.ShowIndicator = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Portfolio Fund Group Code"
        Me.GridColumn1.FieldName = "qFundGrpCode"
        Me.GridColumn1.MinWidth = 30
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 112
        '
        'GridView3
        '
        Me.GridView3.DetailHeight = 512
        Me.GridView3.GridControl = Me.gcFundGrpListSelected
        Me.GridView3.Name = "GridView3"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.btnFundRemove)
        Me.PanelControl5.Controls.Add(Me.btnFundAdd)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl5.Location = New System.Drawing.Point(488, 66)
        Me.PanelControl5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(75, 575)
        Me.PanelControl5.TabIndex = 22
        '
        'btnFundRemove
        '
        Me.btnFundRemove.ImageOptions.Image = CType(resources.GetObject("btnFundRemove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFundRemove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFundRemove.Location = New System.Drawing.Point(8, 246)
        Me.btnFundRemove.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnFundRemove.Name = "btnFundRemove"
        Me.btnFundRemove.Size = New System.Drawing.Size(60, 58)
        ToolTipTitleItem3.Text = "Remove"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Remove Portfolio Fund Group from List"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnFundRemove.SuperTip = SuperToolTip3
        Me.btnFundRemove.TabIndex = 1
        Me.btnFundRemove.Text = "ight"
        '
        'btnFundAdd
        '
        Me.btnFundAdd.ImageOptions.Image = CType(resources.GetObject("btnFundAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFundAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFundAdd.Location = New System.Drawing.Point(8, 178)
        Me.btnFundAdd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnFundAdd.Name = "btnFundAdd"
        Me.btnFundAdd.Size = New System.Drawing.Size(60, 58)
        ToolTipTitleItem8.Text = "Add"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Add Portfolio Fund Group to List"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.btnFundAdd.SuperTip = SuperToolTip8
        Me.btnFundAdd.TabIndex = 0
        Me.btnFundAdd.Text = "ight"
        '
        'gcFundGrpList
        '
        Me.gcFundGrpList.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcFundGrpList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gcFundGrpList.Location = New System.Drawing.Point(2, 66)
        Me.gcFundGrpList.MainView = Me.GridViewFundGrp
        Me.gcFundGrpList.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gcFundGrpList.Name = "gcFundGrpList"
        Me.gcFundGrpList.Size = New System.Drawing.Size(486, 575)
        Me.gcFundGrpList.TabIndex = 2
        Me.gcFundGrpList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFundGrp, Me.GridView2})
        '
        'GridViewFundGrp
        '
        Me.GridViewFundGrp.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColFundGrpCode, Me.gvcolFundGrpName})
        Me.GridViewFundGrp.DetailHeight = 512
        Me.GridViewFundGrp.GridControl = Me.gcFundGrpList
        Me.GridViewFundGrp.Name = "GridViewFundGrp"
        Me.GridViewFundGrp.OptionsBehavior.Editable = False
        Me.GridViewFundGrp.OptionsCustomization.AllowGroup = False
        Me.GridViewFundGrp.OptionsFind.AlwaysVisible = True
        Me.GridViewFundGrp.OptionsView.ColumnAutoWidth = False
        Me.GridViewFundGrp.OptionsView.ShowGroupPanel = False
        Me.GridViewFundGrp.OptionsView.ShowIndicator = False
        '
        'gvColFundGrpCode
        '
        Me.gvColFundGrpCode.Caption = "Portfolio Fund Group Code"
        Me.gvColFundGrpCode.FieldName = "qFundGrpCode"
        Me.gvColFundGrpCode.MinWidth = 30
        Me.gvColFundGrpCode.Name = "gvColFundGrpCode"
        Me.gvColFundGrpCode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvColFundGrpCode.Visible = True
        Me.gvColFundGrpCode.VisibleIndex = 0
        Me.gvColFundGrpCode.Width = 147
        '
        'gvcolFundGrpName
        '
        Me.gvcolFundGrpName.Caption = "Portfolio Group Name"
        Me.gvcolFundGrpName.FieldName = "FundGrpName"
        Me.gvcolFundGrpName.MinWidth = 30
        Me.gvcolFundGrpName.Name = "gvcolFundGrpName"
        Me.gvcolFundGrpName.OptionsColumn.AllowFocus = False
        Me.gvcolFundGrpName.Visible = True
        Me.gvcolFundGrpName.VisibleIndex = 1
        Me.gvcolFundGrpName.Width = 112
        '
        'GridView2
        '
        Me.GridView2.DetailHeight = 512
        Me.GridView2.GridControl = Me.gcFundGrpList
        Me.GridView2.Name = "GridView2"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl8)
        Me.PanelControl2.Controls.Add(Me.LabelControl7)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 34)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1049, 32)
        Me.PanelControl2.TabIndex = 20
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(8, 7)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(289, 21)
        Me.LabelControl8.TabIndex = 2
        Me.LabelControl8.Text = "Available Portfolio Fund Group(s)"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(561, 7)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(353, 21)
        Me.LabelControl7.TabIndex = 1
        Me.LabelControl7.Text = "Current Selected Portfolio Fund Group(s)"
        '
        'PageFundGroup
        '
        Me.PageFundGroup.Controls.Add(Me.grpFundGroup)
        Me.PageFundGroup.DescriptionText = "-"
        Me.PageFundGroup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PageFundGroup.Name = "PageFundGroup"
        Me.PageFundGroup.Size = New System.Drawing.Size(1053, 643)
        Me.PageFundGroup.Text = "Portfolio Fund Group Edit By Portfolio Fund Group"
        '
        'grpFundGroup
        '
        Me.grpFundGroup.Controls.Add(Me.gcFundListSelected)
        Me.grpFundGroup.Controls.Add(Me.PanelControl3)
        Me.grpFundGroup.Controls.Add(Me.gcFundList)
        Me.grpFundGroup.Controls.Add(Me.PanelControl1)
        Me.grpFundGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFundGroup.Location = New System.Drawing.Point(0, 0)
        Me.grpFundGroup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpFundGroup.Name = "grpFundGroup"
        Me.grpFundGroup.Size = New System.Drawing.Size(1053, 643)
        Me.grpFundGroup.TabIndex = 0
        Me.grpFundGroup.Text = "-"
        '
        'gcFundListSelected
        '
        Me.gcFundListSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFundListSelected.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gcFundListSelected.Location = New System.Drawing.Point(563, 66)
        Me.gcFundListSelected.MainView = Me.GridViewFundSelected
        Me.gcFundListSelected.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gcFundListSelected.Name = "gcFundListSelected"
        Me.gcFundListSelected.Size = New System.Drawing.Size(488, 575)
        Me.gcFundListSelected.TabIndex = 24
        Me.gcFundListSelected.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFundSelected, Me.GridView4})
        '
        'GridViewFundSelected
        '
        Me.GridViewFundSelected.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2})
        Me.GridViewFundSelected.DetailHeight = 512
        Me.GridViewFundSelected.GridControl = Me.gcFundListSelected
        Me.GridViewFundSelected.Name = "GridViewFundSelected"
        Me.GridViewFundSelected.OptionsBehavior.Editable = False
        Me.GridViewFundSelected.OptionsCustomization.AllowGroup = False
        Me.GridViewFundSelected.OptionsFind.AlwaysVisible = True
        Me.GridViewFundSelected.OptionsView.ShowGroupPanel = False
        Me.GridViewFundSelected.OptionsView.ShowIndicator = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Portfolio Fund Code"
        Me.GridColumn2.FieldName = "qFundCode"
        Me.GridColumn2.MinWidth = 30
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 112
        '
        'GridView4
        '
        Me.GridView4.DetailHeight = 512
        Me.GridView4.GridControl = Me.gcFundListSelected
        Me.GridView4.Name = "GridView4"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.btnFundGrpRemove)
        Me.PanelControl3.Controls.Add(Me.btnFundGrpAdd)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl3.Location = New System.Drawing.Point(488, 66)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(75, 575)
        Me.PanelControl3.TabIndex = 25
        '
        'btnFundGrpRemove
        '
        Me.btnFundGrpRemove.ImageOptions.Image = CType(resources.GetObject("btnFundGrpRemove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFundGrpRemove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFundGrpRemove.Location = New System.Drawing.Point(8, 246)
        Me.btnFundGrpRemove.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnFundGrpRemove.Name = "btnFundGrpRemove"
        Me.btnFundGrpRemove.Size = New System.Drawing.Size(60, 58)
        ToolTipTitleItem1081.Text = "Remove"
        ToolTipItem1081.LeftIndent = 6
        ToolTipItem1081.Text = "Remove Portfolio Fund from List"
        SuperToolTip1081.Items.Add(ToolTipTitleItem1081)
        SuperToolTip1081.Items.Add(ToolTipItem1081)
        Me.btnFundGrpRemove.SuperTip = SuperToolTip1081
        Me.btnFundGrpRemove.TabIndex = 1
        Me.btnFundGrpRemove.Text = "ight"
        '
        'btnFundGrpAdd
        '
        Me.btnFundGrpAdd.ImageOptions.Image = CType(resources.GetObject("btnFundGrpAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFundGrpAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFundGrpAdd.Location = New System.Drawing.Point(8, 178)
        Me.btnFundGrpAdd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnFundGrpAdd.Name = "btnFundGrpAdd"
        Me.btnFundGrpAdd.Size = New System.Drawing.Size(60, 58)
        ToolTipTitleItem1082.Text = "Add"
        ToolTipItem1082.LeftIndent = 6
        ToolTipItem1082.Text = "Add Portfolio Fund to List"
        SuperToolTip1082.Items.Add(ToolTipTitleItem1082)
        SuperToolTip1082.Items.Add(ToolTipItem1082)
        Me.btnFundGrpAdd.SuperTip = SuperToolTip1082
        Me.btnFundGrpAdd.TabIndex = 0
        Me.btnFundGrpAdd.Text = "ight"
        '
        'gcFundList
        '
        Me.gcFundList.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcFundList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gcFundList.Location = New System.Drawing.Point(2, 66)
        Me.gcFundList.MainView = Me.GridViewFund
        Me.gcFundList.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gcFundList.Name = "gcFundList"
        Me.gcFundList.Size = New System.Drawing.Size(486, 575)
        Me.gcFundList.TabIndex = 23
        Me.gcFundList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFund, Me.GridView6})
        '
        'GridViewFund
        '
        Me.GridViewFund.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4})
        Me.GridViewFund.DetailHeight = 512
        Me.GridViewFund.GridControl = Me.gcFundList
        Me.GridViewFund.Name = "GridViewFund"
        Me.GridViewFund.OptionsBehavior.Editable = False
        Me.GridViewFund.OptionsCustomization.AllowGroup = False
        Me.GridViewFund.OptionsFind.AlwaysVisible = True
        Me.GridViewFund.OptionsView.ColumnAutoWidth = False
        Me.GridViewFund.OptionsView.ShowGroupPanel = False
        Me.GridViewFund.OptionsView.ShowIndicator = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Portfolio Fund Code"
        Me.GridColumn3.FieldName = "qFundCode"
        Me.GridColumn3.MinWidth = 30
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 143
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Portfolio Fund Name"
        Me.GridColumn4.FieldName = "FundName"
        Me.GridColumn4.MinWidth = 30
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowFocus = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 112
        '
        'GridView6
        '
        Me.GridView6.DetailHeight = 512
        Me.GridView6.GridControl = Me.gcFundList
        Me.GridView6.Name = "GridView6"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 34)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1049, 32)
        Me.PanelControl1.TabIndex = 21
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(8, 7)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(231, 21)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Available Portfolio Fund(s)"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(561, 7)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(295, 21)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Current Selected Portfolio Fund(s)"
        '
        'dvpPageModeFund
        '
        Me.dvpPageModeFund.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'dvpPageModeFundGrp
        '
        Me.dvpPageModeFundGrp.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'FormFundGroupWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1101, 856)
        Me.Controls.Add(Me.Wizard)
        Me.IconOptions.Icon = CType(resources.GetObject("FormFundGroupWizard.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "FormFundGroupWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Portfolio Fund Group Wizard"
        CType(Me.Wizard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wizard.ResumeLayout(False)
        Me.PageMode.ResumeLayout(False)
        CType(Me.grpMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMode.ResumeLayout(False)
        Me.grpMode.PerformLayout()
        CType(Me.CmbFundGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageFund.ResumeLayout(False)
        CType(Me.grpFund, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFund.ResumeLayout(False)
        CType(Me.gcFundGrpListSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFundGrpSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.gcFundGrpList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFundGrp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.PageFundGroup.ResumeLayout(False)
        CType(Me.grpFundGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFundGroup.ResumeLayout(False)
        CType(Me.gcFundListSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFundSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.gcFundList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.dvpPageModeFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpPageModeFundGrp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Wizard As DevExpress.XtraWizard.WizardControl
    Friend WithEvents PageMode As DevExpress.XtraWizard.WizardPage
    Friend WithEvents PageComplete As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents grpMode As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblSecurityType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStep2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbFundGroup As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbFund As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dvpPageModeFund As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpPageModeFundGrp As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PageFund As DevExpress.XtraWizard.WizardPage
    Friend WithEvents PageFundGroup As DevExpress.XtraWizard.WizardPage
    Friend WithEvents grpFund As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpFundGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcFundGrpList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFundGrp As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColFundGrpCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvcolFundGrpName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnFundRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFundAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcFundGrpListSelected As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFundGrpSelected As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcFundListSelected As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFundSelected As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnFundGrpRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFundGrpAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcFundList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFund As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
