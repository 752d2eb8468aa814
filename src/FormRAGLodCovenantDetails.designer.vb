<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGLodCovenantDetails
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
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGLodCovenantDetails))
        Me.dvpData = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.cmbContractId = New FendarenControls.FendarenLookUpEdit()
        Me.txtBranch = New DevExpress.XtraEditors.TextEdit()
        Me.txtCovenantCode = New DevExpress.XtraEditors.TextEdit()
        Me.dtpSignedDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbBusinessCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpEffectiveDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbAgentAgent = New FendarenControls.FendarenLookUpEdit()
        Me.cmbRecipientAgent = New FendarenControls.FendarenLookUpEdit()
        Me.txtBreakdownLevel = New DevExpress.XtraEditors.TextEdit()
        Me.txtRecipientCommission = New DevExpress.XtraEditors.TextEdit()
        Me.dtpReceipientEffectiveDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCampaignCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblCommAdjRate = New DevExpress.XtraEditors.LabelControl()
        Me.LblUpfrontAdjRate = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.chkDeleted = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridRecipient = New DevExpress.XtraGrid.GridControl()
        Me.GridViewRecipient = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColLevel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAgentName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCommission = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColEffectiveDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColKeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColKeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRecipientRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRecipientEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnRecipientDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRecipientExcel = New System.Windows.Forms.ToolStripButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblTotalCommCheck = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnAddRecipient = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSaveRecipient = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControlAgent = New DevExpress.XtraGrid.GridControl()
        Me.GridViewAgent = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnAgentRefresh = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAgentMapRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAgentDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAgentExcel = New System.Windows.Forms.ToolStripButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnAddNewAgent = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbContractId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBranch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCovenantCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSignedDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSignedDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBusinessCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAgentAgent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRecipientAgent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBreakdownLevel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecipientCommission.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpReceipientEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpReceipientEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.chkDeleted.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridRecipient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewRecipient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GridControlAgent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAgent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.btnAgentRefresh.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbContractId
        '
        Me.cmbContractId.Location = New System.Drawing.Point(189, 90)
        Me.cmbContractId.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbContractId.Name = "cmbContractId"
        Me.cmbContractId.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbContractId.Properties.Appearance.Options.UseBackColor = True
        Me.cmbContractId.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbContractId.Properties.DropDownRows = 8
        Me.cmbContractId.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbContractId.Properties.HotTrackItems = False
        Me.cmbContractId.Properties.NullText = ""
        Me.cmbContractId.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbContractId.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbContractId.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbContractId.Size = New System.Drawing.Size(175, 22)
        Me.cmbContractId.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbContractId, ConditionValidationRule1)
        '
        'txtBranch
        '
        Me.txtBranch.Location = New System.Drawing.Point(189, 173)
        Me.txtBranch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBranch.Name = "txtBranch"
        Me.txtBranch.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtBranch.Properties.Appearance.Options.UseBackColor = True
        Me.txtBranch.Properties.MaxLength = 100
        Me.txtBranch.Size = New System.Drawing.Size(175, 22)
        Me.txtBranch.TabIndex = 6
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.txtBranch, ConditionValidationRule2)
        '
        'txtCovenantCode
        '
        Me.txtCovenantCode.Location = New System.Drawing.Point(189, 33)
        Me.txtCovenantCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCovenantCode.Name = "txtCovenantCode"
        Me.txtCovenantCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCovenantCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtCovenantCode.Properties.MaxLength = 50
        Me.txtCovenantCode.Size = New System.Drawing.Size(128, 22)
        Me.txtCovenantCode.TabIndex = 1
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.txtCovenantCode, ConditionValidationRule3)
        '
        'dtpSignedDate
        '
        Me.dtpSignedDate.EditValue = Nothing
        Me.dtpSignedDate.Location = New System.Drawing.Point(189, 117)
        Me.dtpSignedDate.Name = "dtpSignedDate"
        Me.dtpSignedDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSignedDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSignedDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpSignedDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpSignedDate.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.dtpSignedDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpSignedDate.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.dtpSignedDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpSignedDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpSignedDate.TabIndex = 4
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.dtpSignedDate, ConditionValidationRule4)
        '
        'cmbBusinessCode
        '
        Me.cmbBusinessCode.Location = New System.Drawing.Point(189, 62)
        Me.cmbBusinessCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbBusinessCode.Name = "cmbBusinessCode"
        Me.cmbBusinessCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBusinessCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBusinessCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbBusinessCode.Properties.DropDownRows = 8
        Me.cmbBusinessCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBusinessCode.Properties.HotTrackItems = False
        Me.cmbBusinessCode.Properties.NullText = ""
        Me.cmbBusinessCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBusinessCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBusinessCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBusinessCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbBusinessCode.TabIndex = 2
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbBusinessCode, ConditionValidationRule5)
        '
        'dtpEffectiveDate
        '
        Me.dtpEffectiveDate.EditValue = Nothing
        Me.dtpEffectiveDate.Location = New System.Drawing.Point(189, 145)
        Me.dtpEffectiveDate.Name = "dtpEffectiveDate"
        Me.dtpEffectiveDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEffectiveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEffectiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpEffectiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpEffectiveDate.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.dtpEffectiveDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpEffectiveDate.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.dtpEffectiveDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpEffectiveDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpEffectiveDate.TabIndex = 5
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.dtpEffectiveDate, ConditionValidationRule6)
        '
        'cmbAgentAgent
        '
        Me.cmbAgentAgent.Location = New System.Drawing.Point(133, 6)
        Me.cmbAgentAgent.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbAgentAgent.Name = "cmbAgentAgent"
        Me.cmbAgentAgent.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAgentAgent.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAgentAgent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbAgentAgent.Properties.DropDownRows = 8
        Me.cmbAgentAgent.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbAgentAgent.Properties.HotTrackItems = False
        Me.cmbAgentAgent.Properties.NullText = ""
        Me.cmbAgentAgent.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAgentAgent.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAgentAgent.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAgentAgent.Size = New System.Drawing.Size(175, 22)
        Me.cmbAgentAgent.TabIndex = 9
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbAgentAgent, ConditionValidationRule7)
        '
        'cmbRecipientAgent
        '
        Me.cmbRecipientAgent.Location = New System.Drawing.Point(121, 46)
        Me.cmbRecipientAgent.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbRecipientAgent.Name = "cmbRecipientAgent"
        Me.cmbRecipientAgent.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbRecipientAgent.Properties.Appearance.Options.UseBackColor = True
        Me.cmbRecipientAgent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbRecipientAgent.Properties.DropDownRows = 8
        Me.cmbRecipientAgent.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbRecipientAgent.Properties.HotTrackItems = False
        Me.cmbRecipientAgent.Properties.NullText = ""
        Me.cmbRecipientAgent.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbRecipientAgent.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbRecipientAgent.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRecipientAgent.Size = New System.Drawing.Size(175, 22)
        Me.cmbRecipientAgent.TabIndex = 12
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbRecipientAgent, ConditionValidationRule8)
        '
        'txtBreakdownLevel
        '
        Me.txtBreakdownLevel.Location = New System.Drawing.Point(121, 18)
        Me.txtBreakdownLevel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBreakdownLevel.Name = "txtBreakdownLevel"
        Me.txtBreakdownLevel.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBreakdownLevel.Properties.Appearance.Options.UseBackColor = True
        Me.txtBreakdownLevel.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtBreakdownLevel.Properties.MaskSettings.Set("mask", "d")
        Me.txtBreakdownLevel.Properties.MaxLength = 50
        Me.txtBreakdownLevel.Size = New System.Drawing.Size(175, 22)
        Me.txtBreakdownLevel.TabIndex = 11
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.txtBreakdownLevel, ConditionValidationRule9)
        '
        'txtRecipientCommission
        '
        Me.txtRecipientCommission.Location = New System.Drawing.Point(121, 74)
        Me.txtRecipientCommission.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRecipientCommission.Name = "txtRecipientCommission"
        Me.txtRecipientCommission.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtRecipientCommission.Properties.Appearance.Options.UseBackColor = True
        Me.txtRecipientCommission.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtRecipientCommission.Properties.MaskSettings.Set("mask", "###.####")
        Me.txtRecipientCommission.Properties.MaxLength = 50
        Me.txtRecipientCommission.Size = New System.Drawing.Size(175, 22)
        Me.txtRecipientCommission.TabIndex = 13
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.txtRecipientCommission, ConditionValidationRule10)
        '
        'dtpReceipientEffectiveDate
        '
        Me.dtpReceipientEffectiveDate.EditValue = Nothing
        Me.dtpReceipientEffectiveDate.Location = New System.Drawing.Point(121, 101)
        Me.dtpReceipientEffectiveDate.Name = "dtpReceipientEffectiveDate"
        Me.dtpReceipientEffectiveDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpReceipientEffectiveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpReceipientEffectiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpReceipientEffectiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpReceipientEffectiveDate.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.dtpReceipientEffectiveDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpReceipientEffectiveDate.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.dtpReceipientEffectiveDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpReceipientEffectiveDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpReceipientEffectiveDate.TabIndex = 14
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.dtpReceipientEffectiveDate, ConditionValidationRule11)
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(254, 239)
        Me.btnSave.LookAndFeel.SkinName = "Money Twins"
        Me.btnSave.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(110, 73)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "&Save Details"
        '
        'lblCampaignCode
        '
        Me.lblCampaignCode.Location = New System.Drawing.Point(13, 35)
        Me.lblCampaignCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCampaignCode.Name = "lblCampaignCode"
        Me.lblCampaignCode.Size = New System.Drawing.Size(91, 16)
        Me.lblCampaignCode.TabIndex = 51
        Me.lblCampaignCode.Text = "Covenant Code:"
        '
        'LblEndDate
        '
        Me.LblEndDate.Location = New System.Drawing.Point(13, 120)
        Me.LblEndDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblEndDate.Name = "LblEndDate"
        Me.LblEndDate.Size = New System.Drawing.Size(74, 16)
        Me.LblEndDate.TabIndex = 25
        Me.LblEndDate.Text = "Signed Date:"
        '
        'LblStartDate
        '
        Me.LblStartDate.Location = New System.Drawing.Point(13, 93)
        Me.LblStartDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblStartDate.Name = "LblStartDate"
        Me.LblStartDate.Size = New System.Drawing.Size(69, 16)
        Me.LblStartDate.TabIndex = 21
        Me.LblStartDate.Text = "Contract ID:"
        '
        'LblCommAdjRate
        '
        Me.LblCommAdjRate.Location = New System.Drawing.Point(13, 179)
        Me.LblCommAdjRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblCommAdjRate.Name = "LblCommAdjRate"
        Me.LblCommAdjRate.Size = New System.Drawing.Size(44, 16)
        Me.LblCommAdjRate.TabIndex = 19
        Me.LblCommAdjRate.Text = "Branch:"
        '
        'LblUpfrontAdjRate
        '
        Me.LblUpfrontAdjRate.Location = New System.Drawing.Point(12, 151)
        Me.LblUpfrontAdjRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblUpfrontAdjRate.Name = "LblUpfrontAdjRate"
        Me.LblUpfrontAdjRate.Size = New System.Drawing.Size(87, 16)
        Me.LblUpfrontAdjRate.TabIndex = 17
        Me.LblUpfrontAdjRate.Text = "Effective From:"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.chkDeleted)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.dtpEffectiveDate)
        Me.GroupControl1.Controls.Add(Me.cmbBusinessCode)
        Me.GroupControl1.Controls.Add(Me.cmbContractId)
        Me.GroupControl1.Controls.Add(Me.txtBranch)
        Me.GroupControl1.Controls.Add(Me.txtCovenantCode)
        Me.GroupControl1.Controls.Add(Me.dtpSignedDate)
        Me.GroupControl1.Controls.Add(Me.btnSave)
        Me.GroupControl1.Controls.Add(Me.lblCampaignCode)
        Me.GroupControl1.Controls.Add(Me.LblEndDate)
        Me.GroupControl1.Controls.Add(Me.LblStartDate)
        Me.GroupControl1.Controls.Add(Me.LblCommAdjRate)
        Me.GroupControl1.Controls.Add(Me.LblUpfrontAdjRate)
        Me.GroupControl1.Controls.Add(Me.LblDescription)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 76)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(916, 629)
        Me.GroupControl1.TabIndex = 17
        Me.GroupControl1.Text = "Covenant Code Details"
        '
        'chkDeleted
        '
        Me.chkDeleted.Location = New System.Drawing.Point(189, 199)
        Me.chkDeleted.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkDeleted.Name = "chkDeleted"
        Me.chkDeleted.Properties.Caption = ""
        Me.chkDeleted.Size = New System.Drawing.Size(175, 21)
        Me.chkDeleted.TabIndex = 7
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 201)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(52, 16)
        Me.LabelControl6.TabIndex = 55
        Me.LabelControl6.Text = "Deleted :"
        '
        'LblDescription
        '
        Me.LblDescription.Location = New System.Drawing.Point(13, 65)
        Me.LblDescription.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(87, 16)
        Me.LblDescription.TabIndex = 7
        Me.LblDescription.Text = "Business Code:"
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(916, 76)
        Me.PcHeader.TabIndex = 16
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(32, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 68)
        Me.PicHeader.TabIndex = 3
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(121, 12)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(186, 28)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Covenant Code Details"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.GridRecipient)
        Me.GroupControl2.Controls.Add(Me.ToolStrip1)
        Me.GroupControl2.Controls.Add(Me.PanelControl3)
        Me.GroupControl2.Controls.Add(Me.PanelControl1)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl2.Location = New System.Drawing.Point(0, 411)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(916, 294)
        Me.GroupControl2.TabIndex = 55
        Me.GroupControl2.Text = "Covenant Recipient Breakdown"
        '
        'GridRecipient
        '
        Me.GridRecipient.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridRecipient.Location = New System.Drawing.Point(2, 55)
        Me.GridRecipient.MainView = Me.GridViewRecipient
        Me.GridRecipient.Name = "GridRecipient"
        Me.GridRecipient.Size = New System.Drawing.Size(570, 206)
        Me.GridRecipient.TabIndex = 46
        Me.GridRecipient.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewRecipient})
        '
        'GridViewRecipient
        '
        Me.GridViewRecipient.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColLevel, Me.gvColAgentCode, Me.gvColAgentName, Me.gvColCommission, Me.gvColEffectiveDate, Me.gvColKeyInDate, Me.gvColKeyInBy})
        Me.GridViewRecipient.GridControl = Me.GridRecipient
        Me.GridViewRecipient.Name = "GridViewRecipient"
        Me.GridViewRecipient.OptionsBehavior.Editable = False
        Me.GridViewRecipient.OptionsMenu.EnableFooterMenu = False
        Me.GridViewRecipient.OptionsMenu.ShowAddNewSummaryItem = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewRecipient.OptionsView.ColumnAutoWidth = False
        Me.GridViewRecipient.OptionsView.ShowFooter = True
        Me.GridViewRecipient.OptionsView.ShowGroupPanel = False
        '
        'gvColLevel
        '
        Me.gvColLevel.Caption = "Level"
        Me.gvColLevel.FieldName = "Level"
        Me.gvColLevel.Name = "gvColLevel"
        Me.gvColLevel.OptionsColumn.AllowEdit = False
        Me.gvColLevel.Visible = True
        Me.gvColLevel.VisibleIndex = 0
        '
        'gvColAgentCode
        '
        Me.gvColAgentCode.Caption = "Agent Code"
        Me.gvColAgentCode.FieldName = "AgentCode"
        Me.gvColAgentCode.Name = "gvColAgentCode"
        Me.gvColAgentCode.OptionsColumn.AllowEdit = False
        Me.gvColAgentCode.Visible = True
        Me.gvColAgentCode.VisibleIndex = 1
        '
        'gvColAgentName
        '
        Me.gvColAgentName.Caption = "AgentName"
        Me.gvColAgentName.FieldName = "AgentName"
        Me.gvColAgentName.MinWidth = 25
        Me.gvColAgentName.Name = "gvColAgentName"
        Me.gvColAgentName.UnboundDataType = GetType(String)
        Me.gvColAgentName.Visible = True
        Me.gvColAgentName.VisibleIndex = 2
        Me.gvColAgentName.Width = 94
        '
        'gvColCommission
        '
        Me.gvColCommission.Caption = "Commission"
        Me.gvColCommission.FieldName = "Commission"
        Me.gvColCommission.Name = "gvColCommission"
        Me.gvColCommission.OptionsColumn.AllowEdit = False
        Me.gvColCommission.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "Commission", "Sum = {0}")})
        Me.gvColCommission.Visible = True
        Me.gvColCommission.VisibleIndex = 3
        '
        'gvColEffectiveDate
        '
        Me.gvColEffectiveDate.Caption = "Effective Date"
        Me.gvColEffectiveDate.FieldName = "EffectiveDate"
        Me.gvColEffectiveDate.MinWidth = 25
        Me.gvColEffectiveDate.Name = "gvColEffectiveDate"
        Me.gvColEffectiveDate.Visible = True
        Me.gvColEffectiveDate.VisibleIndex = 4
        Me.gvColEffectiveDate.Width = 94
        '
        'gvColKeyInDate
        '
        Me.gvColKeyInDate.Caption = "Last Updated"
        Me.gvColKeyInDate.FieldName = "KeyInDate"
        Me.gvColKeyInDate.MinWidth = 25
        Me.gvColKeyInDate.Name = "gvColKeyInDate"
        Me.gvColKeyInDate.Visible = True
        Me.gvColKeyInDate.VisibleIndex = 5
        Me.gvColKeyInDate.Width = 94
        '
        'gvColKeyInBy
        '
        Me.gvColKeyInBy.Caption = "Updated By"
        Me.gvColKeyInBy.FieldName = "KeyInBy"
        Me.gvColKeyInBy.MinWidth = 25
        Me.gvColKeyInBy.Name = "gvColKeyInBy"
        Me.gvColKeyInBy.Visible = True
        Me.gvColKeyInBy.VisibleIndex = 6
        Me.gvColKeyInBy.Width = 94
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.BtnRecipientRefresh, Me.ToolStripSeparator2, Me.BtnRecipientEdit, Me.BtnRecipientDelete, Me.ToolStripSeparator3, Me.BtnRecipientExcel})
        Me.ToolStrip1.Location = New System.Drawing.Point(2, 28)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(570, 27)
        Me.ToolStrip1.TabIndex = 45
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'BtnRecipientRefresh
        '
        Me.BtnRecipientRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnRecipientRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnRecipientRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnRecipientRefresh.Name = "BtnRecipientRefresh"
        Me.BtnRecipientRefresh.Size = New System.Drawing.Size(29, 24)
        Me.BtnRecipientRefresh.Text = "Refresh"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'BtnRecipientEdit
        '
        Me.BtnRecipientEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnRecipientEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.BtnRecipientEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnRecipientEdit.Name = "BtnRecipientEdit"
        Me.BtnRecipientEdit.Size = New System.Drawing.Size(29, 24)
        Me.BtnRecipientEdit.Text = "Edit"
        '
        'BtnRecipientDelete
        '
        Me.BtnRecipientDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnRecipientDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.BtnRecipientDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnRecipientDelete.Name = "BtnRecipientDelete"
        Me.BtnRecipientDelete.Size = New System.Drawing.Size(29, 24)
        Me.BtnRecipientDelete.Text = "Delete"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'BtnRecipientExcel
        '
        Me.BtnRecipientExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnRecipientExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.BtnRecipientExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnRecipientExcel.Name = "BtnRecipientExcel"
        Me.BtnRecipientExcel.Size = New System.Drawing.Size(29, 24)
        Me.BtnRecipientExcel.Text = "Export to Excel"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.lblTotalCommCheck)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(2, 261)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(570, 31)
        Me.PanelControl3.TabIndex = 57
        '
        'lblTotalCommCheck
        '
        Me.lblTotalCommCheck.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblTotalCommCheck.Appearance.Options.UseForeColor = True
        Me.lblTotalCommCheck.Location = New System.Drawing.Point(11, 11)
        Me.lblTotalCommCheck.Name = "lblTotalCommCheck"
        Me.lblTotalCommCheck.Size = New System.Drawing.Size(114, 16)
        Me.lblTotalCommCheck.TabIndex = 0
        Me.lblTotalCommCheck.Text = "lblTotalCommCheck"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.btnAddRecipient)
        Me.PanelControl1.Controls.Add(Me.dtpReceipientEffectiveDate)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.txtRecipientCommission)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.txtBreakdownLevel)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.cmbRecipientAgent)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.btnSaveRecipient)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(572, 28)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(342, 264)
        Me.PanelControl1.TabIndex = 56
        '
        'btnAddRecipient
        '
        Me.btnAddRecipient.ImageOptions.Image = CType(resources.GetObject("btnAddRecipient.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddRecipient.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAddRecipient.Location = New System.Drawing.Point(53, 173)
        Me.btnAddRecipient.LookAndFeel.SkinName = "Money Twins"
        Me.btnAddRecipient.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.btnAddRecipient.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAddRecipient.Name = "btnAddRecipient"
        Me.btnAddRecipient.Size = New System.Drawing.Size(123, 83)
        Me.btnAddRecipient.TabIndex = 64
        Me.btnAddRecipient.Text = "&Update to Grid"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(19, 104)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(83, 16)
        Me.LabelControl5.TabIndex = 63
        Me.LabelControl5.Text = "Effective Date:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(19, 77)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(74, 16)
        Me.LabelControl4.TabIndex = 62
        Me.LabelControl4.Text = "Commission:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(19, 21)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(46, 16)
        Me.LabelControl3.TabIndex = 60
        Me.LabelControl3.Text = "Level *:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(19, 49)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(71, 16)
        Me.LabelControl2.TabIndex = 57
        Me.LabelControl2.Text = "Agent Code:"
        '
        'btnSaveRecipient
        '
        Me.btnSaveRecipient.Appearance.Options.UseTextOptions = True
        Me.btnSaveRecipient.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnSaveRecipient.ImageOptions.Image = CType(resources.GetObject("btnSaveRecipient.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSaveRecipient.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSaveRecipient.Location = New System.Drawing.Point(182, 173)
        Me.btnSaveRecipient.LookAndFeel.SkinName = "Money Twins"
        Me.btnSaveRecipient.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.btnSaveRecipient.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSaveRecipient.Name = "btnSaveRecipient"
        Me.btnSaveRecipient.Size = New System.Drawing.Size(123, 83)
        Me.btnSaveRecipient.TabIndex = 15
        Me.btnSaveRecipient.Text = "&Save Covenant Breakdown"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.GridControlAgent)
        Me.GroupControl3.Controls.Add(Me.btnAgentRefresh)
        Me.GroupControl3.Controls.Add(Me.PanelControl2)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl3.Location = New System.Drawing.Point(427, 76)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(489, 335)
        Me.GroupControl3.TabIndex = 56
        Me.GroupControl3.Text = "Agent's Covenant Mapping"
        '
        'GridControlAgent
        '
        Me.GridControlAgent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlAgent.Location = New System.Drawing.Point(2, 139)
        Me.GridControlAgent.MainView = Me.GridViewAgent
        Me.GridControlAgent.Name = "GridControlAgent"
        Me.GridControlAgent.Size = New System.Drawing.Size(485, 194)
        Me.GridControlAgent.TabIndex = 47
        Me.GridControlAgent.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewAgent})
        '
        'GridViewAgent
        '
        Me.GridViewAgent.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2})
        Me.GridViewAgent.GridControl = Me.GridControlAgent
        Me.GridViewAgent.Name = "GridViewAgent"
        Me.GridViewAgent.OptionsBehavior.Editable = False
        Me.GridViewAgent.OptionsView.ColumnAutoWidth = False
        Me.GridViewAgent.OptionsView.ShowGroupPanel = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Agent Code"
        Me.GridColumn2.FieldName = "AgentCode"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'btnAgentRefresh
        '
        Me.btnAgentRefresh.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.btnAgentRefresh.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.btnAgentRefresh.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.btnAgentMapRefresh, Me.ToolStripSeparator5, Me.btnAgentDelete, Me.ToolStripSeparator6, Me.btnAgentExcel})
        Me.btnAgentRefresh.Location = New System.Drawing.Point(2, 112)
        Me.btnAgentRefresh.Name = "btnAgentRefresh"
        Me.btnAgentRefresh.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.btnAgentRefresh.Size = New System.Drawing.Size(485, 27)
        Me.btnAgentRefresh.TabIndex = 46
        Me.btnAgentRefresh.Text = "ToolStrip2"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'btnAgentMapRefresh
        '
        Me.btnAgentMapRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAgentMapRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.btnAgentMapRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAgentMapRefresh.Name = "btnAgentMapRefresh"
        Me.btnAgentMapRefresh.Size = New System.Drawing.Size(29, 24)
        Me.btnAgentMapRefresh.Text = "Refresh"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
        '
        'btnAgentDelete
        '
        Me.btnAgentDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAgentDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.btnAgentDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAgentDelete.Name = "btnAgentDelete"
        Me.btnAgentDelete.Size = New System.Drawing.Size(29, 24)
        Me.btnAgentDelete.Text = "Delete"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 27)
        '
        'btnAgentExcel
        '
        Me.btnAgentExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAgentExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.btnAgentExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAgentExcel.Name = "btnAgentExcel"
        Me.btnAgentExcel.Size = New System.Drawing.Size(29, 24)
        Me.btnAgentExcel.Text = "Export to Excel"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnAddNewAgent)
        Me.PanelControl2.Controls.Add(Me.cmbAgentAgent)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 28)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(485, 84)
        Me.PanelControl2.TabIndex = 57
        '
        'btnAddNewAgent
        '
        Me.btnAddNewAgent.ImageOptions.Image = CType(resources.GetObject("btnAddNewAgent.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddNewAgent.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAddNewAgent.Location = New System.Drawing.Point(348, 0)
        Me.btnAddNewAgent.LookAndFeel.SkinName = "Money Twins"
        Me.btnAddNewAgent.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.btnAddNewAgent.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAddNewAgent.Name = "btnAddNewAgent"
        Me.btnAddNewAgent.Size = New System.Drawing.Size(110, 70)
        Me.btnAddNewAgent.TabIndex = 10
        Me.btnAddNewAgent.Text = "&Add Agent"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(30, 7)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(71, 16)
        Me.LabelControl1.TabIndex = 55
        Me.LabelControl1.Text = "Agent Code:"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.Location = New System.Drawing.Point(121, 129)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(201, 16)
        Me.LabelControl7.TabIndex = 65
        Me.LabelControl7.Text = "* Level 1 = Sales Agent / Producer"
        '
        'FormRAGLodCovenantDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(916, 705)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PcHeader)
        Me.Name = "FormRAGLodCovenantDetails"
        Me.Text = "FormRAGLodCovenantDetails"
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbContractId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBranch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCovenantCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSignedDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSignedDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBusinessCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAgentAgent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRecipientAgent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBreakdownLevel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecipientCommission.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpReceipientEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpReceipientEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.chkDeleted.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.GridRecipient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewRecipient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.GridControlAgent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAgent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.btnAgentRefresh.ResumeLayout(False)
        Me.btnAgentRefresh.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dvpData As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents cmbContractId As FendarenControls.FendarenLookUpEdit
    Friend WithEvents txtBranch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCovenantCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtpSignedDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblCampaignCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCommAdjRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblUpfrontAdjRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PcHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBusinessCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtpEffectiveDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnRecipientRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnRecipientEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnRecipientDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnRecipientExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents GridRecipient As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewRecipient As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColLevel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCommission As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControlAgent As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewAgent As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnAgentRefresh As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAgentMapRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAgentDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAgentExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbAgentAgent As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAddNewAgent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtRecipientCommission As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBreakdownLevel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbRecipientAgent As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSaveRecipient As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpReceipientEffectiveDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColEffectiveDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColKeyInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColKeyInBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAgentName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkDeleted As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnAddRecipient As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTotalCommCheck As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
End Class
