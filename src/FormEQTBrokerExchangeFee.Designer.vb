<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEQTBrokerExchangeFee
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEQTBrokerExchangeFee))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpEQTBrokerExchangeFee = New DevExpress.XtraEditors.GroupControl()
        Me.CmbSoftComm = New FendarenControls.FendarenLookUpEdit()
        Me.LblSoftComm = New DevExpress.XtraEditors.LabelControl()
        Me.LblTLAppliesTo = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTLAppliesTo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblTransactionLevy = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTransactionLevy = New FendarenControls.FendarenLookUpEdit()
        Me.LblSalesTax = New DevExpress.XtraEditors.LabelControl()
        Me.CmbSalesTax = New FendarenControls.FendarenLookUpEdit()
        Me.LblVATF = New DevExpress.XtraEditors.LabelControl()
        Me.CmbVATF = New FendarenControls.FendarenLookUpEdit()
        Me.LblClearingFee = New DevExpress.XtraEditors.LabelControl()
        Me.CmbClearingFee = New FendarenControls.FendarenLookUpEdit()
        Me.LblStampDuty = New DevExpress.XtraEditors.LabelControl()
        Me.CmbExchange = New FendarenControls.FendarenLookUpEdit()
        Me.ChkAllBroker = New DevExpress.XtraEditors.CheckEdit()
        Me.LblExchange = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStampDuty = New FendarenControls.FendarenLookUpEdit()
        Me.LblBroker = New DevExpress.XtraEditors.LabelControl()
        Me.CmbBroker = New FendarenControls.FendarenLookUpEdit()
        Me.DvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GrpEQTBrokerExchangeFee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpEQTBrokerExchangeFee.SuspendLayout()
        CType(Me.CmbSoftComm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTLAppliesTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTransactionLevy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSalesTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbVATF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbClearingFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbExchange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkAllBroker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStampDuty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBroker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(565, 62)
        Me.PnHeader.TabIndex = 64
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(87, 18)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(41, 16)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.Broker2
        Me.PicHeader.Location = New System.Drawing.Point(29, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(47, 49)
        Me.PicHeader.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 444)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(565, 62)
        Me.PanelControl1.TabIndex = 65
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(436, 6)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 49)
        Me.BtnSave.TabIndex = 11
        Me.BtnSave.Text = "BtnSave"
        '
        'GrpEQTBrokerExchangeFee
        '
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.CmbSoftComm)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.LblSoftComm)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.LblTLAppliesTo)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.CmbTLAppliesTo)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.LblTransactionLevy)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.CmbTransactionLevy)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.LblSalesTax)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.CmbSalesTax)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.LblVATF)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.CmbVATF)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.LblClearingFee)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.CmbClearingFee)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.LblStampDuty)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.CmbExchange)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.ChkAllBroker)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.LblExchange)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.CmbStampDuty)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.LblBroker)
        Me.GrpEQTBrokerExchangeFee.Controls.Add(Me.CmbBroker)
        Me.GrpEQTBrokerExchangeFee.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpEQTBrokerExchangeFee.Location = New System.Drawing.Point(0, 62)
        Me.GrpEQTBrokerExchangeFee.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpEQTBrokerExchangeFee.Name = "GrpEQTBrokerExchangeFee"
        Me.GrpEQTBrokerExchangeFee.Size = New System.Drawing.Size(565, 382)
        Me.GrpEQTBrokerExchangeFee.TabIndex = 66
        Me.GrpEQTBrokerExchangeFee.Text = "GrpEQTBrokerExchangeFee"
        '
        'CmbSoftComm
        '
        Me.CmbSoftComm.Location = New System.Drawing.Point(268, 204)
        Me.CmbSoftComm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbSoftComm.Name = "CmbSoftComm"
        Me.CmbSoftComm.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbSoftComm.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSoftComm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbSoftComm.Properties.DropDownRows = 8
        Me.CmbSoftComm.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbSoftComm.Properties.HotTrackItems = False
        Me.CmbSoftComm.Properties.NullText = ""
        Me.CmbSoftComm.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbSoftComm.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbSoftComm.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbSoftComm.Size = New System.Drawing.Size(204, 22)
        Me.CmbSoftComm.TabIndex = 10
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbSoftComm, ConditionValidationRule1)
        '
        'LblSoftComm
        '
        Me.LblSoftComm.Location = New System.Drawing.Point(76, 207)
        Me.LblSoftComm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSoftComm.Name = "LblSoftComm"
        Me.LblSoftComm.Size = New System.Drawing.Size(76, 16)
        Me.LblSoftComm.TabIndex = 110
        Me.LblSoftComm.Text = "LblSoftComm"
        '
        'LblTLAppliesTo
        '
        Me.LblTLAppliesTo.Location = New System.Drawing.Point(76, 335)
        Me.LblTLAppliesTo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTLAppliesTo.Name = "LblTLAppliesTo"
        Me.LblTLAppliesTo.Size = New System.Drawing.Size(86, 16)
        Me.LblTLAppliesTo.TabIndex = 109
        Me.LblTLAppliesTo.Text = "LblTLAppliesTo"
        '
        'CmbTLAppliesTo
        '
        Me.CmbTLAppliesTo.Location = New System.Drawing.Point(268, 332)
        Me.CmbTLAppliesTo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbTLAppliesTo.Name = "CmbTLAppliesTo"
        Me.CmbTLAppliesTo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTLAppliesTo.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTLAppliesTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTLAppliesTo.Properties.Items.AddRange(New Object() {"ALL", "B", "S", "N/A"})
        Me.CmbTLAppliesTo.Size = New System.Drawing.Size(117, 22)
        Me.CmbTLAppliesTo.TabIndex = 9
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbTLAppliesTo, ConditionValidationRule2)
        '
        'LblTransactionLevy
        '
        Me.LblTransactionLevy.Location = New System.Drawing.Point(76, 303)
        Me.LblTransactionLevy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTransactionLevy.Name = "LblTransactionLevy"
        Me.LblTransactionLevy.Size = New System.Drawing.Size(108, 16)
        Me.LblTransactionLevy.TabIndex = 107
        Me.LblTransactionLevy.Text = "LblTransactionLevy"
        '
        'CmbTransactionLevy
        '
        Me.CmbTransactionLevy.Location = New System.Drawing.Point(268, 300)
        Me.CmbTransactionLevy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbTransactionLevy.Name = "CmbTransactionLevy"
        Me.CmbTransactionLevy.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTransactionLevy.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTransactionLevy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbTransactionLevy.Properties.DropDownRows = 8
        Me.CmbTransactionLevy.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbTransactionLevy.Properties.HotTrackItems = False
        Me.CmbTransactionLevy.Properties.NullText = ""
        Me.CmbTransactionLevy.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbTransactionLevy.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbTransactionLevy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbTransactionLevy.Size = New System.Drawing.Size(204, 22)
        Me.CmbTransactionLevy.TabIndex = 8
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbTransactionLevy, ConditionValidationRule3)
        '
        'LblSalesTax
        '
        Me.LblSalesTax.Location = New System.Drawing.Point(76, 271)
        Me.LblSalesTax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSalesTax.Name = "LblSalesTax"
        Me.LblSalesTax.Size = New System.Drawing.Size(69, 16)
        Me.LblSalesTax.TabIndex = 105
        Me.LblSalesTax.Text = "LblSalesTax"
        '
        'CmbSalesTax
        '
        Me.CmbSalesTax.Location = New System.Drawing.Point(268, 268)
        Me.CmbSalesTax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbSalesTax.Name = "CmbSalesTax"
        Me.CmbSalesTax.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbSalesTax.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSalesTax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbSalesTax.Properties.DropDownRows = 8
        Me.CmbSalesTax.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbSalesTax.Properties.HotTrackItems = False
        Me.CmbSalesTax.Properties.NullText = ""
        Me.CmbSalesTax.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbSalesTax.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbSalesTax.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbSalesTax.Size = New System.Drawing.Size(204, 22)
        Me.CmbSalesTax.TabIndex = 7
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbSalesTax, ConditionValidationRule4)
        '
        'LblVATF
        '
        Me.LblVATF.Location = New System.Drawing.Point(76, 239)
        Me.LblVATF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblVATF.Name = "LblVATF"
        Me.LblVATF.Size = New System.Drawing.Size(47, 16)
        Me.LblVATF.TabIndex = 103
        Me.LblVATF.Text = "LblVATF"
        '
        'CmbVATF
        '
        Me.CmbVATF.Location = New System.Drawing.Point(268, 236)
        Me.CmbVATF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbVATF.Name = "CmbVATF"
        Me.CmbVATF.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbVATF.Properties.Appearance.Options.UseBackColor = True
        Me.CmbVATF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbVATF.Properties.DropDownRows = 8
        Me.CmbVATF.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbVATF.Properties.HotTrackItems = False
        Me.CmbVATF.Properties.NullText = ""
        Me.CmbVATF.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbVATF.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbVATF.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbVATF.Size = New System.Drawing.Size(204, 22)
        Me.CmbVATF.TabIndex = 6
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbVATF, ConditionValidationRule5)
        '
        'LblClearingFee
        '
        Me.LblClearingFee.Location = New System.Drawing.Point(76, 175)
        Me.LblClearingFee.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblClearingFee.Name = "LblClearingFee"
        Me.LblClearingFee.Size = New System.Drawing.Size(84, 16)
        Me.LblClearingFee.TabIndex = 101
        Me.LblClearingFee.Text = "LblClearingFee"
        '
        'CmbClearingFee
        '
        Me.CmbClearingFee.Location = New System.Drawing.Point(268, 172)
        Me.CmbClearingFee.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbClearingFee.Name = "CmbClearingFee"
        Me.CmbClearingFee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbClearingFee.Properties.Appearance.Options.UseBackColor = True
        Me.CmbClearingFee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbClearingFee.Properties.DropDownRows = 8
        Me.CmbClearingFee.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbClearingFee.Properties.HotTrackItems = False
        Me.CmbClearingFee.Properties.NullText = ""
        Me.CmbClearingFee.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbClearingFee.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbClearingFee.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbClearingFee.Size = New System.Drawing.Size(204, 22)
        Me.CmbClearingFee.TabIndex = 5
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbClearingFee, ConditionValidationRule6)
        '
        'LblStampDuty
        '
        Me.LblStampDuty.Location = New System.Drawing.Point(76, 143)
        Me.LblStampDuty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblStampDuty.Name = "LblStampDuty"
        Me.LblStampDuty.Size = New System.Drawing.Size(78, 16)
        Me.LblStampDuty.TabIndex = 99
        Me.LblStampDuty.Text = "LblStampDuty"
        '
        'CmbExchange
        '
        Me.CmbExchange.Location = New System.Drawing.Point(268, 46)
        Me.CmbExchange.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbExchange.Name = "CmbExchange"
        Me.CmbExchange.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbExchange.Properties.Appearance.Options.UseBackColor = True
        Me.CmbExchange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbExchange.Properties.DropDownRows = 8
        Me.CmbExchange.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbExchange.Properties.HotTrackItems = False
        Me.CmbExchange.Properties.NullText = ""
        Me.CmbExchange.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbExchange.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbExchange.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbExchange.Size = New System.Drawing.Size(204, 22)
        Me.CmbExchange.TabIndex = 1
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbExchange, ConditionValidationRule7)
        '
        'ChkAllBroker
        '
        Me.ChkAllBroker.Location = New System.Drawing.Point(268, 110)
        Me.ChkAllBroker.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ChkAllBroker.Name = "ChkAllBroker"
        Me.ChkAllBroker.Properties.Caption = "ChkAllBroker"
        Me.ChkAllBroker.Size = New System.Drawing.Size(176, 20)
        Me.ChkAllBroker.TabIndex = 3
        '
        'LblExchange
        '
        Me.LblExchange.Location = New System.Drawing.Point(76, 49)
        Me.LblExchange.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblExchange.Name = "LblExchange"
        Me.LblExchange.Size = New System.Drawing.Size(70, 16)
        Me.LblExchange.TabIndex = 99
        Me.LblExchange.Text = "LblExchange"
        '
        'CmbStampDuty
        '
        Me.CmbStampDuty.Location = New System.Drawing.Point(268, 140)
        Me.CmbStampDuty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbStampDuty.Name = "CmbStampDuty"
        Me.CmbStampDuty.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStampDuty.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStampDuty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStampDuty.Properties.DropDownRows = 8
        Me.CmbStampDuty.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStampDuty.Properties.HotTrackItems = False
        Me.CmbStampDuty.Properties.NullText = ""
        Me.CmbStampDuty.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStampDuty.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStampDuty.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStampDuty.Size = New System.Drawing.Size(204, 22)
        Me.CmbStampDuty.TabIndex = 4
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbStampDuty, ConditionValidationRule8)
        '
        'LblBroker
        '
        Me.LblBroker.Location = New System.Drawing.Point(76, 81)
        Me.LblBroker.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblBroker.Name = "LblBroker"
        Me.LblBroker.Size = New System.Drawing.Size(53, 16)
        Me.LblBroker.TabIndex = 99
        Me.LblBroker.Text = "LblBroker"
        '
        'CmbBroker
        '
        Me.CmbBroker.Location = New System.Drawing.Point(268, 78)
        Me.CmbBroker.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbBroker.Name = "CmbBroker"
        Me.CmbBroker.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBroker.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBroker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbBroker.Properties.DropDownRows = 8
        Me.CmbBroker.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbBroker.Properties.HotTrackItems = False
        Me.CmbBroker.Properties.NullText = ""
        Me.CmbBroker.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBroker.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBroker.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBroker.Size = New System.Drawing.Size(204, 22)
        Me.CmbBroker.TabIndex = 2
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbBroker, ConditionValidationRule9)
        '
        'DvpSave
        '
        Me.DvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'FormEQTBrokerExchangeFee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(565, 506)
        Me.Controls.Add(Me.GrpEQTBrokerExchangeFee)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FormEQTBrokerExchangeFee"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormEQTBrokerExchangeFee"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GrpEQTBrokerExchangeFee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpEQTBrokerExchangeFee.ResumeLayout(False)
        Me.GrpEQTBrokerExchangeFee.PerformLayout()
        CType(Me.CmbSoftComm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTLAppliesTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTransactionLevy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSalesTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbVATF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbClearingFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbExchange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkAllBroker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStampDuty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBroker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrpEQTBrokerExchangeFee As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblStampDuty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbExchange As FendarenControls.FendarenLookUpEdit
    Friend WithEvents ChkAllBroker As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblExchange As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStampDuty As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblBroker As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbBroker As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblTLAppliesTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbTLAppliesTo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblTransactionLevy As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbTransactionLevy As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblSalesTax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbSalesTax As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblVATF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbVATF As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblClearingFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbClearingFee As FendarenControls.FendarenLookUpEdit
    Friend WithEvents DvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CmbSoftComm As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblSoftComm As DevExpress.XtraEditors.LabelControl
End Class
