Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Win
Imports DevExpress.Data
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGLodgement_AgentLodge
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGLodgement_AgentLodge))
        Me.dvpData = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.txtAccPolicyNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtNewAccPolicyNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtNewFundCode = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControlAddNewLod = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbNewSubProduct = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbNewRenewal = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpNewEffectiveDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbNewPremiumMode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbNewClientCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbNewStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbNewAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSingleEntry = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpLodgeDateTo = New DevExpress.XtraEditors.DateEdit()
        Me.CmbAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpLodgeDateFr = New DevExpress.XtraEditors.DateEdit()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.BtnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCovenantCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccPolicyNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcProductCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcClientCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPremiumMode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEffectiveDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcRenewalCase = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSubProduct = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcKeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcKeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.BtnExcel = New System.Windows.Forms.ToolStripButton()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccPolicyNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewAccPolicyNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControlAddNewLod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlAddNewLod.SuspendLayout()
        CType(Me.cmbNewSubProduct.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNewRenewal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNewEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNewEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNewPremiumMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbNewClientCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNewStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNewAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLodgeDateTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLodgeDateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLodgeDateFr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLodgeDateFr.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'dvpData
        '
        '
        'txtAccPolicyNo
        '
        Me.txtAccPolicyNo.Location = New System.Drawing.Point(115, 106)
        Me.txtAccPolicyNo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAccPolicyNo.Name = "txtAccPolicyNo"
        Me.txtAccPolicyNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtAccPolicyNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtAccPolicyNo.Properties.MaxLength = 500
        Me.txtAccPolicyNo.Size = New System.Drawing.Size(129, 20)
        Me.txtAccPolicyNo.TabIndex = 64
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.txtAccPolicyNo, ConditionValidationRule1)
        '
        'txtNewAccPolicyNo
        '
        Me.txtNewAccPolicyNo.Location = New System.Drawing.Point(104, 55)
        Me.txtNewAccPolicyNo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtNewAccPolicyNo.Name = "txtNewAccPolicyNo"
        Me.txtNewAccPolicyNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtNewAccPolicyNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtNewAccPolicyNo.Properties.MaxLength = 500
        Me.txtNewAccPolicyNo.Size = New System.Drawing.Size(129, 20)
        Me.txtNewAccPolicyNo.TabIndex = 77
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.txtNewAccPolicyNo, ConditionValidationRule2)
        '
        'txtNewFundCode
        '
        Me.txtNewFundCode.Enabled = False
        Me.txtNewFundCode.Location = New System.Drawing.Point(103, 125)
        Me.txtNewFundCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtNewFundCode.Name = "txtNewFundCode"
        Me.txtNewFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtNewFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtNewFundCode.Properties.MaxLength = 500
        Me.txtNewFundCode.Size = New System.Drawing.Size(129, 20)
        Me.txtNewFundCode.TabIndex = 89
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.txtNewFundCode, ConditionValidationRule3)
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.ToolStrip)
        Me.GroupControl2.Controls.Add(Me.GroupControlAddNewLod)
        Me.GroupControl2.Controls.Add(Me.GroupControl5)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(2, 23)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.ShowCaption = False
        Me.GroupControl2.Size = New System.Drawing.Size(735, 212)
        Me.GroupControl2.TabIndex = 68
        '
        'GroupControlAddNewLod
        '
        Me.GroupControlAddNewLod.Controls.Add(Me.LabelControl14)
        Me.GroupControlAddNewLod.Controls.Add(Me.txtNewFundCode)
        Me.GroupControlAddNewLod.Controls.Add(Me.cmbNewSubProduct)
        Me.GroupControlAddNewLod.Controls.Add(Me.LabelControl13)
        Me.GroupControlAddNewLod.Controls.Add(Me.cmbNewRenewal)
        Me.GroupControlAddNewLod.Controls.Add(Me.LabelControl12)
        Me.GroupControlAddNewLod.Controls.Add(Me.LabelControl11)
        Me.GroupControlAddNewLod.Controls.Add(Me.dtpNewEffectiveDate)
        Me.GroupControlAddNewLod.Controls.Add(Me.cmbNewPremiumMode)
        Me.GroupControlAddNewLod.Controls.Add(Me.LabelControl10)
        Me.GroupControlAddNewLod.Controls.Add(Me.CmbNewClientCode)
        Me.GroupControlAddNewLod.Controls.Add(Me.LabelControl9)
        Me.GroupControlAddNewLod.Controls.Add(Me.LabelControl2)
        Me.GroupControlAddNewLod.Controls.Add(Me.cmbNewStockCode)
        Me.GroupControlAddNewLod.Controls.Add(Me.cmbNewAgentCode)
        Me.GroupControlAddNewLod.Controls.Add(Me.txtNewAccPolicyNo)
        Me.GroupControlAddNewLod.Controls.Add(Me.LabelControl7)
        Me.GroupControlAddNewLod.Controls.Add(Me.LabelControl8)
        Me.GroupControlAddNewLod.Controls.Add(Me.btnSingleEntry)
        Me.GroupControlAddNewLod.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControlAddNewLod.Location = New System.Drawing.Point(261, 2)
        Me.GroupControlAddNewLod.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControlAddNewLod.Name = "GroupControlAddNewLod"
        Me.GroupControlAddNewLod.Size = New System.Drawing.Size(472, 208)
        Me.GroupControlAddNewLod.TabIndex = 74
        Me.GroupControlAddNewLod.Text = "Add New Agent Lodgement"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(6, 129)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl14.TabIndex = 90
        Me.LabelControl14.Text = "Fund Code :"
        '
        'cmbNewSubProduct
        '
        Me.cmbNewSubProduct.Location = New System.Drawing.Point(341, 99)
        Me.cmbNewSubProduct.Name = "cmbNewSubProduct"
        Me.cmbNewSubProduct.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbNewSubProduct.Properties.Appearance.Options.UseBackColor = True
        Me.cmbNewSubProduct.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbNewSubProduct.Properties.DropDownRows = 8
        Me.cmbNewSubProduct.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbNewSubProduct.Properties.HotTrackItems = False
        Me.cmbNewSubProduct.Properties.NullText = ""
        Me.cmbNewSubProduct.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbNewSubProduct.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbNewSubProduct.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbNewSubProduct.Size = New System.Drawing.Size(124, 20)
        Me.cmbNewSubProduct.TabIndex = 88
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(251, 101)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl13.TabIndex = 87
        Me.LabelControl13.Text = "Sub Product:"
        '
        'cmbNewRenewal
        '
        Me.cmbNewRenewal.Location = New System.Drawing.Point(341, 77)
        Me.cmbNewRenewal.Name = "cmbNewRenewal"
        Me.cmbNewRenewal.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbNewRenewal.Properties.Appearance.Options.UseBackColor = True
        Me.cmbNewRenewal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbNewRenewal.Properties.DropDownRows = 8
        Me.cmbNewRenewal.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbNewRenewal.Properties.HotTrackItems = False
        Me.cmbNewRenewal.Properties.NullText = ""
        Me.cmbNewRenewal.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbNewRenewal.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbNewRenewal.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbNewRenewal.Size = New System.Drawing.Size(124, 20)
        Me.cmbNewRenewal.TabIndex = 86
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(251, 79)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl12.TabIndex = 85
        Me.LabelControl12.Text = "Renewal Case:"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(251, 33)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl11.TabIndex = 84
        Me.LabelControl11.Text = "Effective Date:"
        '
        'dtpNewEffectiveDate
        '
        Me.dtpNewEffectiveDate.EditValue = Nothing
        Me.dtpNewEffectiveDate.EnterMoveNextControl = True
        Me.dtpNewEffectiveDate.Location = New System.Drawing.Point(342, 31)
        Me.dtpNewEffectiveDate.Name = "dtpNewEffectiveDate"
        Me.dtpNewEffectiveDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpNewEffectiveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpNewEffectiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpNewEffectiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpNewEffectiveDate.Size = New System.Drawing.Size(123, 20)
        ToolTipTitleItem1.Text = "Payment Date"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Select Payment Date"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.dtpNewEffectiveDate.SuperTip = SuperToolTip1
        Me.dtpNewEffectiveDate.TabIndex = 83
        '
        'cmbNewPremiumMode
        '
        Me.cmbNewPremiumMode.Location = New System.Drawing.Point(341, 55)
        Me.cmbNewPremiumMode.Name = "cmbNewPremiumMode"
        Me.cmbNewPremiumMode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbNewPremiumMode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbNewPremiumMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbNewPremiumMode.Properties.DropDownRows = 8
        Me.cmbNewPremiumMode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbNewPremiumMode.Properties.HotTrackItems = False
        Me.cmbNewPremiumMode.Properties.NullText = ""
        Me.cmbNewPremiumMode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbNewPremiumMode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbNewPremiumMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbNewPremiumMode.Size = New System.Drawing.Size(124, 20)
        Me.cmbNewPremiumMode.TabIndex = 82
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(251, 57)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl10.TabIndex = 81
        Me.LabelControl10.Text = "Premium Mode:"
        '
        'CmbNewClientCode
        '
        Me.CmbNewClientCode.Location = New System.Drawing.Point(103, 101)
        Me.CmbNewClientCode.Name = "CmbNewClientCode"
        Me.CmbNewClientCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbNewClientCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbNewClientCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbNewClientCode.Properties.DropDownRows = 8
        Me.CmbNewClientCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbNewClientCode.Properties.HotTrackItems = False
        Me.CmbNewClientCode.Properties.NullText = ""
        Me.CmbNewClientCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbNewClientCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbNewClientCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbNewClientCode.Size = New System.Drawing.Size(129, 20)
        Me.CmbNewClientCode.TabIndex = 80
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(6, 103)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl9.TabIndex = 79
        Me.LabelControl9.Text = "Client Code :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(4, 77)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl2.TabIndex = 75
        Me.LabelControl2.Text = "Product Code :"
        '
        'cmbNewStockCode
        '
        Me.cmbNewStockCode.Location = New System.Drawing.Point(104, 77)
        Me.cmbNewStockCode.Name = "cmbNewStockCode"
        Me.cmbNewStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbNewStockCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions1.EnableTransparency = False
        Me.cmbNewStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbNewStockCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.cmbNewStockCode.Properties.DropDownRows = 8
        Me.cmbNewStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbNewStockCode.Properties.HotTrackItems = False
        Me.cmbNewStockCode.Properties.NullText = ""
        Me.cmbNewStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbNewStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbNewStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbNewStockCode.Size = New System.Drawing.Size(129, 20)
        ToolTipTitleItem2.Text = "Stock Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please select the stock code"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbNewStockCode.SuperTip = SuperToolTip2
        Me.cmbNewStockCode.TabIndex = 76
        '
        'cmbNewAgentCode
        '
        Me.cmbNewAgentCode.Location = New System.Drawing.Point(104, 32)
        Me.cmbNewAgentCode.Name = "cmbNewAgentCode"
        Me.cmbNewAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbNewAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbNewAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Left, "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject11, SerializableAppearanceObject12, SerializableAppearanceObject13, SerializableAppearanceObject14, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbNewAgentCode.Properties.DropDownRows = 8
        Me.cmbNewAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbNewAgentCode.Properties.HotTrackItems = False
        Me.cmbNewAgentCode.Properties.NullText = ""
        Me.cmbNewAgentCode.Properties.PopupWidth = 350
        Me.cmbNewAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbNewAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbNewAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbNewAgentCode.Size = New System.Drawing.Size(129, 20)
        ToolTipTitleItem3.Text = "Agent Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Select Agent Code"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbNewAgentCode.SuperTip = SuperToolTip3
        Me.cmbNewAgentCode.TabIndex = 73
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(4, 33)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl7.TabIndex = 74
        Me.LabelControl7.Text = "Agent Code:"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(4, 55)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(90, 13)
        Me.LabelControl8.TabIndex = 78
        Me.LabelControl8.Text = "Account/Policy No:"
        '
        'btnSingleEntry
        '
        Me.btnSingleEntry.ImageOptions.Image = CType(resources.GetObject("btnSingleEntry.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSingleEntry.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSingleEntry.Location = New System.Drawing.Point(373, 149)
        Me.btnSingleEntry.Name = "btnSingleEntry"
        Me.btnSingleEntry.Size = New System.Drawing.Size(93, 56)
        Me.btnSingleEntry.TabIndex = 72
        Me.btnSingleEntry.Text = "Add Single Entry"
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.LabelControl3)
        Me.GroupControl5.Controls.Add(Me.LabelControl4)
        Me.GroupControl5.Controls.Add(Me.LabelControl6)
        Me.GroupControl5.Controls.Add(Me.CmbStockCode)
        Me.GroupControl5.Controls.Add(Me.dtpLodgeDateTo)
        Me.GroupControl5.Controls.Add(Me.CmbAgentCode)
        Me.GroupControl5.Controls.Add(Me.dtpLodgeDateFr)
        Me.GroupControl5.Controls.Add(Me.txtAccPolicyNo)
        Me.GroupControl5.Controls.Add(Me.BtnSearch)
        Me.GroupControl5.Controls.Add(Me.LabelControl1)
        Me.GroupControl5.Controls.Add(Me.LabelControl5)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl5.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(261, 208)
        Me.GroupControl5.TabIndex = 73
        Me.GroupControl5.Text = "Searching Criteria"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(15, 33)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl3.TabIndex = 60
        Me.LabelControl3.Text = "Lodgement Date:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(15, 128)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl4.TabIndex = 61
        Me.LabelControl4.Text = "Product Code :"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(90, 61)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl6.TabIndex = 71
        Me.LabelControl6.Text = " To "
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(115, 128)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions3.EnableTransparency = False
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbStockCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(129, 20)
        ToolTipTitleItem4.Text = "Stock Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please select the stock code"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CmbStockCode.SuperTip = SuperToolTip4
        Me.CmbStockCode.TabIndex = 63
        '
        'dtpLodgeDateTo
        '
        Me.dtpLodgeDateTo.EditValue = Nothing
        Me.dtpLodgeDateTo.EnterMoveNextControl = True
        Me.dtpLodgeDateTo.Location = New System.Drawing.Point(115, 55)
        Me.dtpLodgeDateTo.Name = "dtpLodgeDateTo"
        Me.dtpLodgeDateTo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpLodgeDateTo.Properties.Appearance.Options.UseBackColor = True
        Me.dtpLodgeDateTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpLodgeDateTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpLodgeDateTo.Size = New System.Drawing.Size(129, 20)
        ToolTipTitleItem5.Text = "Payment Date"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Select Payment Date"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.dtpLodgeDateTo.SuperTip = SuperToolTip5
        Me.dtpLodgeDateTo.TabIndex = 70
        '
        'CmbAgentCode
        '
        Me.CmbAgentCode.Location = New System.Drawing.Point(115, 83)
        Me.CmbAgentCode.Name = "CmbAgentCode"
        Me.CmbAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Left, "", -1, True, False, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject27, SerializableAppearanceObject28, SerializableAppearanceObject29, SerializableAppearanceObject30, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbAgentCode.Properties.DropDownRows = 8
        Me.CmbAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbAgentCode.Properties.HotTrackItems = False
        Me.CmbAgentCode.Properties.NullText = ""
        Me.CmbAgentCode.Properties.PopupWidth = 350
        Me.CmbAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgentCode.Size = New System.Drawing.Size(129, 20)
        ToolTipTitleItem6.Text = "Agent Code"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Please Select Agent Code"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.CmbAgentCode.SuperTip = SuperToolTip6
        Me.CmbAgentCode.TabIndex = 56
        '
        'dtpLodgeDateFr
        '
        Me.dtpLodgeDateFr.EditValue = Nothing
        Me.dtpLodgeDateFr.EnterMoveNextControl = True
        Me.dtpLodgeDateFr.Location = New System.Drawing.Point(115, 31)
        Me.dtpLodgeDateFr.Name = "dtpLodgeDateFr"
        Me.dtpLodgeDateFr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpLodgeDateFr.Properties.Appearance.Options.UseBackColor = True
        Me.dtpLodgeDateFr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpLodgeDateFr.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpLodgeDateFr.Size = New System.Drawing.Size(129, 20)
        ToolTipTitleItem7.Text = "Payment Date"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Please Select Payment Date"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.dtpLodgeDateFr.SuperTip = SuperToolTip7
        Me.dtpLodgeDateFr.TabIndex = 69
        '
        'BtnSearch
        '
        Me.BtnSearch.Appearance.BackColor = System.Drawing.Color.White
        Me.BtnSearch.Appearance.BorderColor = System.Drawing.Color.White
        Me.BtnSearch.Appearance.Options.UseBackColor = True
        Me.BtnSearch.Appearance.Options.UseBorderColor = True
        Me.BtnSearch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BtnSearch.ImageOptions.Image = My.Resources.Resources.Search
        Me.BtnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnSearch.Location = New System.Drawing.Point(165, 150)
        Me.BtnSearch.LookAndFeel.SkinName = "Metropolis"
        Me.BtnSearch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(79, 55)
        Me.BtnSearch.TabIndex = 68
        Me.BtnSearch.Text = "Search"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(15, 84)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl1.TabIndex = 58
        Me.LabelControl1.Text = "Agent Code:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(15, 106)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(90, 13)
        Me.LabelControl5.TabIndex = 65
        Me.LabelControl5.Text = "Account/Policy No:"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.BtnDelete)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl3.Location = New System.Drawing.Point(2, 462)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.ShowCaption = False
        Me.GroupControl3.Size = New System.Drawing.Size(735, 59)
        Me.GroupControl3.TabIndex = 69
        '
        'BtnDelete
        '
        Me.BtnDelete.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnDelete.ImageOptions.Image = CType(resources.GetObject("BtnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnDelete.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnDelete.Location = New System.Drawing.Point(2, 2)
        Me.BtnDelete.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(94, 55)
        ToolTipTitleItem8.Text = "Save"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Action will Delete the selected (checkbox) Commisssion"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.BtnDelete.SuperTip = SuperToolTip8
        Me.BtnDelete.TabIndex = 11
        Me.BtnDelete.Text = "Delete"
        '
        'GroupControl4
        '
        Me.GroupControl4.AutoSize = True
        Me.GroupControl4.Controls.Add(Me.GridControl1)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl4.Location = New System.Drawing.Point(2, 235)
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(735, 227)
        Me.GroupControl4.TabIndex = 70
        Me.GroupControl4.Text = "Lodgement From Agent"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControl1.Location = New System.Drawing.Point(2, 23)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(731, 202)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcAgentCode, Me.gcCovenantCode, Me.gcAccPolicyNo, Me.gcProductCode, Me.gcClientCode, Me.gcPremiumMode, Me.gcEffectiveDate, Me.gcRenewalCase, Me.gcStatus, Me.gcFundCode, Me.gcSubProduct, Me.gcKeyInBy, Me.gcKeyInDate})
        Me.GridView1.DetailHeight = 284
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 686
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        '
        'gcAgentCode
        '
        Me.gcAgentCode.Caption = "Agent Code"
        Me.gcAgentCode.FieldName = "AgentCode"
        Me.gcAgentCode.MinWidth = 21
        Me.gcAgentCode.Name = "gcAgentCode"
        Me.gcAgentCode.OptionsColumn.AllowEdit = False
        Me.gcAgentCode.Visible = True
        Me.gcAgentCode.VisibleIndex = 1
        Me.gcAgentCode.Width = 81
        '
        'gcCovenantCode
        '
        Me.gcCovenantCode.Caption = "Covenant Code"
        Me.gcCovenantCode.FieldName = "CovenantCode"
        Me.gcCovenantCode.MinWidth = 21
        Me.gcCovenantCode.Name = "gcCovenantCode"
        Me.gcCovenantCode.OptionsColumn.AllowEdit = False
        Me.gcCovenantCode.Visible = True
        Me.gcCovenantCode.VisibleIndex = 2
        Me.gcCovenantCode.Width = 81
        '
        'gcAccPolicyNo
        '
        Me.gcAccPolicyNo.Caption = "Acc/Policy No"
        Me.gcAccPolicyNo.FieldName = "AccPolicyNo"
        Me.gcAccPolicyNo.MinWidth = 21
        Me.gcAccPolicyNo.Name = "gcAccPolicyNo"
        Me.gcAccPolicyNo.OptionsColumn.AllowEdit = False
        Me.gcAccPolicyNo.Visible = True
        Me.gcAccPolicyNo.VisibleIndex = 3
        Me.gcAccPolicyNo.Width = 81
        '
        'gcProductCode
        '
        Me.gcProductCode.Caption = "Product Code"
        Me.gcProductCode.FieldName = "ProductCode"
        Me.gcProductCode.MinWidth = 21
        Me.gcProductCode.Name = "gcProductCode"
        Me.gcProductCode.OptionsColumn.AllowEdit = False
        Me.gcProductCode.Visible = True
        Me.gcProductCode.VisibleIndex = 4
        Me.gcProductCode.Width = 81
        '
        'gcClientCode
        '
        Me.gcClientCode.Caption = "Client Code"
        Me.gcClientCode.FieldName = "ClientCode"
        Me.gcClientCode.MinWidth = 21
        Me.gcClientCode.Name = "gcClientCode"
        Me.gcClientCode.OptionsColumn.AllowEdit = False
        Me.gcClientCode.Visible = True
        Me.gcClientCode.VisibleIndex = 5
        Me.gcClientCode.Width = 81
        '
        'gcPremiumMode
        '
        Me.gcPremiumMode.Caption = "Premium Mode"
        Me.gcPremiumMode.FieldName = "PremiumMode"
        Me.gcPremiumMode.MinWidth = 21
        Me.gcPremiumMode.Name = "gcPremiumMode"
        Me.gcPremiumMode.OptionsColumn.AllowEdit = False
        Me.gcPremiumMode.Visible = True
        Me.gcPremiumMode.VisibleIndex = 6
        Me.gcPremiumMode.Width = 81
        '
        'gcEffectiveDate
        '
        Me.gcEffectiveDate.Caption = "EffectiveDate"
        Me.gcEffectiveDate.FieldName = "EffectiveDate"
        Me.gcEffectiveDate.MinWidth = 21
        Me.gcEffectiveDate.Name = "gcEffectiveDate"
        Me.gcEffectiveDate.OptionsColumn.AllowEdit = False
        Me.gcEffectiveDate.Visible = True
        Me.gcEffectiveDate.VisibleIndex = 7
        Me.gcEffectiveDate.Width = 81
        '
        'gcRenewalCase
        '
        Me.gcRenewalCase.Caption = "Renewal"
        Me.gcRenewalCase.FieldName = "RenewalCase"
        Me.gcRenewalCase.MinWidth = 21
        Me.gcRenewalCase.Name = "gcRenewalCase"
        Me.gcRenewalCase.OptionsColumn.AllowEdit = False
        Me.gcRenewalCase.Visible = True
        Me.gcRenewalCase.VisibleIndex = 8
        Me.gcRenewalCase.Width = 81
        '
        'gcStatus
        '
        Me.gcStatus.Caption = "Status"
        Me.gcStatus.FieldName = "Status"
        Me.gcStatus.MinWidth = 21
        Me.gcStatus.Name = "gcStatus"
        Me.gcStatus.OptionsColumn.AllowEdit = False
        Me.gcStatus.Visible = True
        Me.gcStatus.VisibleIndex = 9
        Me.gcStatus.Width = 81
        '
        'gcFundCode
        '
        Me.gcFundCode.Caption = "Fund Code"
        Me.gcFundCode.FieldName = "qFundCode"
        Me.gcFundCode.MinWidth = 21
        Me.gcFundCode.Name = "gcFundCode"
        Me.gcFundCode.OptionsColumn.AllowEdit = False
        Me.gcFundCode.Visible = True
        Me.gcFundCode.VisibleIndex = 10
        Me.gcFundCode.Width = 81
        '
        'gcSubProduct
        '
        Me.gcSubProduct.Caption = "Sub Product"
        Me.gcSubProduct.FieldName = "SubProduct"
        Me.gcSubProduct.MinWidth = 21
        Me.gcSubProduct.Name = "gcSubProduct"
        Me.gcSubProduct.OptionsColumn.AllowEdit = False
        Me.gcSubProduct.Visible = True
        Me.gcSubProduct.VisibleIndex = 11
        Me.gcSubProduct.Width = 81
        '
        'gcKeyInBy
        '
        Me.gcKeyInBy.Caption = "Key In By"
        Me.gcKeyInBy.FieldName = "KeyInBy"
        Me.gcKeyInBy.MinWidth = 21
        Me.gcKeyInBy.Name = "gcKeyInBy"
        Me.gcKeyInBy.OptionsColumn.AllowEdit = False
        Me.gcKeyInBy.Visible = True
        Me.gcKeyInBy.VisibleIndex = 12
        Me.gcKeyInBy.Width = 81
        '
        'gcKeyInDate
        '
        Me.gcKeyInDate.Caption = "Key In Date"
        Me.gcKeyInDate.FieldName = "KeyInDate"
        Me.gcKeyInDate.MinWidth = 21
        Me.gcKeyInDate.Name = "gcKeyInDate"
        Me.gcKeyInDate.OptionsColumn.AllowEdit = False
        Me.gcKeyInDate.Visible = True
        Me.gcKeyInDate.VisibleIndex = 13
        Me.gcKeyInDate.Width = 81
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.GroupControl4)
        Me.GroupControl1.Controls.Add(Me.GroupControl3)
        Me.GroupControl1.Controls.Add(Me.GroupControl2)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(739, 523)
        Me.GroupControl1.TabIndex = 18
        Me.GroupControl1.Text = "Lodgement - Agent Lodgement Data"
        '
        'ToolStrip
        '
        Me.ToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnExcel})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 181)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip.Size = New System.Drawing.Size(58, 27)
        Me.ToolStrip.TabIndex = 72
        Me.ToolStrip.Text = "ToolStrip"
        '
        'BtnExcel
        '
        Me.BtnExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnExcel.Image = CType(resources.GetObject("BtnExcel.Image"), System.Drawing.Image)
        Me.BtnExcel.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(24, 24)
        Me.BtnExcel.ToolTipText = "Export Data To Excel"
        '
        'FormRAGLodgement_AgentLodge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(739, 523)
        Me.Controls.Add(Me.GroupControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "FormRAGLodgement_AgentLodge"
        Me.Text = "Lodgement - Agent Lodgement Data"
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccPolicyNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewAccPolicyNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.GroupControlAddNewLod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlAddNewLod.ResumeLayout(False)
        Me.GroupControlAddNewLod.PerformLayout()
        CType(Me.cmbNewSubProduct.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNewRenewal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNewEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNewEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNewPremiumMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbNewClientCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNewStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNewAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLodgeDateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLodgeDateTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLodgeDateFr.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLodgeDateFr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dvpData As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControlAddNewLod As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbNewStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbNewAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents txtNewAccPolicyNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSingleEntry As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtpLodgeDateTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CmbAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtpLodgeDateFr As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtAccPolicyNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbNewClientCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbNewPremiumMode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpNewEffectiveDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNewFundCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbNewSubProduct As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbNewRenewal As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAccPolicyNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcProductCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcClientCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPremiumMode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcEffectiveDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcRenewalCase As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSubProduct As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcKeyInBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcKeyInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcCovenantCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnExcel As System.Windows.Forms.ToolStripButton
End Class
