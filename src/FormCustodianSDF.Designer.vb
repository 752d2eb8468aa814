<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCustodianSDF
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCustodianSDF))
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GrpCustodian = New DevExpress.XtraEditors.GroupControl()
        Me.ChkAllFund = New DevExpress.XtraEditors.CheckEdit()
        Me.GrpSettlement = New DevExpress.XtraEditors.GroupControl()
        Me.txtSellTranFee = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTranFee = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbSettleCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCountryID = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCounterPartyCode = New FendarenControls.FendarenLookUpEdit()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpCustodian = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GrpCustodian, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCustodian.SuspendLayout()
        CType(Me.ChkAllFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpSettlement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSettlement.SuspendLayout()
        CType(Me.txtSellTranFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTranFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSettleCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCountryID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCounterPartyCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.dvpCustodian, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpCustodian
        '
        Me.GrpCustodian.Controls.Add(Me.ChkAllFund)
        Me.GrpCustodian.Controls.Add(Me.GrpSettlement)
        Me.GrpCustodian.Controls.Add(Me.LabelControl3)
        Me.GrpCustodian.Controls.Add(Me.CmbCountryID)
        Me.GrpCustodian.Controls.Add(Me.LabelControl2)
        Me.GrpCustodian.Controls.Add(Me.CmbFundCode)
        Me.GrpCustodian.Controls.Add(Me.LabelControl1)
        Me.GrpCustodian.Controls.Add(Me.CmbCounterPartyCode)
        Me.GrpCustodian.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpCustodian.Location = New System.Drawing.Point(0, 74)
        Me.GrpCustodian.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GrpCustodian.Name = "GrpCustodian"
        Me.GrpCustodian.Size = New System.Drawing.Size(688, 379)
        Me.GrpCustodian.TabIndex = 47
        Me.GrpCustodian.Text = "Custodian Information"
        '
        'ChkAllFund
        '
        Me.ChkAllFund.Location = New System.Drawing.Point(492, 88)
        Me.ChkAllFund.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChkAllFund.Name = "ChkAllFund"
        Me.ChkAllFund.Properties.Caption = "ChkAllFund"
        Me.ChkAllFund.Size = New System.Drawing.Size(189, 25)
        Me.ChkAllFund.TabIndex = 23
        '
        'GrpSettlement
        '
        Me.GrpSettlement.Controls.Add(Me.txtSellTranFee)
        Me.GrpSettlement.Controls.Add(Me.LabelControl5)
        Me.GrpSettlement.Controls.Add(Me.txtTranFee)
        Me.GrpSettlement.Controls.Add(Me.LabelControl6)
        Me.GrpSettlement.Controls.Add(Me.LabelControl4)
        Me.GrpSettlement.Controls.Add(Me.CmbSettleCurrency)
        Me.GrpSettlement.Location = New System.Drawing.Point(18, 171)
        Me.GrpSettlement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GrpSettlement.Name = "GrpSettlement"
        Me.GrpSettlement.Size = New System.Drawing.Size(652, 172)
        Me.GrpSettlement.TabIndex = 22
        Me.GrpSettlement.Text = "Settlement Information"
        '
        'txtSellTranFee
        '
        Me.txtSellTranFee.Location = New System.Drawing.Point(217, 122)
        Me.txtSellTranFee.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSellTranFee.Name = "txtSellTranFee"
        Me.txtSellTranFee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSellTranFee.Properties.Appearance.Options.UseBackColor = True
        Me.txtSellTranFee.Size = New System.Drawing.Size(188, 26)
        ToolTipTitleItem1.Text = "Sell Transaction Fee"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Key In Sell Transaction Fee"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.txtSellTranFee.SuperTip = SuperToolTip1
        Me.txtSellTranFee.TabIndex = 5
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpCustodian.SetValidationRule(Me.txtSellTranFee, ConditionValidationRule1)
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(40, 127)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(98, 19)
        Me.LabelControl5.TabIndex = 25
        Me.LabelControl5.Text = "Sell Tran Fee:"
        '
        'txtTranFee
        '
        Me.txtTranFee.Location = New System.Drawing.Point(217, 84)
        Me.txtTranFee.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTranFee.Name = "txtTranFee"
        Me.txtTranFee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtTranFee.Properties.Appearance.Options.UseBackColor = True
        Me.txtTranFee.Size = New System.Drawing.Size(188, 26)
        ToolTipTitleItem2.Text = "Transaction Fee"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Key in Transaction Fee."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.txtTranFee.SuperTip = SuperToolTip2
        Me.txtTranFee.TabIndex = 4
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpCustodian.SetValidationRule(Me.txtTranFee, ConditionValidationRule2)
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(40, 89)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(117, 19)
        Me.LabelControl6.TabIndex = 24
        Me.LabelControl6.Text = "Transaction Fee:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(40, 51)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(149, 19)
        Me.LabelControl4.TabIndex = 22
        Me.LabelControl4.Text = "Settlement Currency:"
        '
        'CmbSettleCurrency
        '
        Me.CmbSettleCurrency.Location = New System.Drawing.Point(217, 46)
        Me.CmbSettleCurrency.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbSettleCurrency.Name = "CmbSettleCurrency"
        Me.CmbSettleCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbSettleCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSettleCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbSettleCurrency.Properties.DropDownRows = 8
        Me.CmbSettleCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbSettleCurrency.Properties.HotTrackItems = False
        Me.CmbSettleCurrency.Properties.NullText = ""
        Me.CmbSettleCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbSettleCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbSettleCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbSettleCurrency.Size = New System.Drawing.Size(262, 26)
        ToolTipTitleItem3.Text = "Settlement Currency"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Option-1. Key in Currency Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for " & _
    "Currency List."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CmbSettleCurrency.SuperTip = SuperToolTip3
        Me.CmbSettleCurrency.TabIndex = 3
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpCustodian.SetValidationRule(Me.CmbSettleCurrency, ConditionValidationRule3)
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(30, 128)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(84, 19)
        Me.LabelControl3.TabIndex = 21
        Me.LabelControl3.Text = "Country ID:"
        '
        'CmbCountryID
        '
        Me.CmbCountryID.Location = New System.Drawing.Point(211, 125)
        Me.CmbCountryID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbCountryID.Name = "CmbCountryID"
        Me.CmbCountryID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCountryID.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCountryID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCountryID.Properties.DropDownRows = 8
        Me.CmbCountryID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCountryID.Properties.HotTrackItems = False
        Me.CmbCountryID.Properties.NullText = ""
        Me.CmbCountryID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCountryID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCountryID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCountryID.Size = New System.Drawing.Size(262, 26)
        ToolTipTitleItem4.Text = "Country"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Option-1. Key in Country Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Coun" & _
    "try List."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CmbCountryID.SuperTip = SuperToolTip4
        Me.CmbCountryID.TabIndex = 2
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpCustodian.SetValidationRule(Me.CmbCountryID, ConditionValidationRule4)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(30, 90)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(121, 19)
        Me.LabelControl2.TabIndex = 19
        Me.LabelControl2.Text = "Port. Fund Code:"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(211, 87)
        Me.CmbFundCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(262, 26)
        ToolTipTitleItem5.Text = "Fund Code"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Option-1. Key in Fund Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Fund" & _
    " List."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.CmbFundCode.SuperTip = SuperToolTip5
        Me.CmbFundCode.TabIndex = 1
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpCustodian.SetValidationRule(Me.CmbFundCode, ConditionValidationRule5)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(30, 52)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(144, 19)
        Me.LabelControl1.TabIndex = 17
        Me.LabelControl1.Text = "Counter Party Code:"
        '
        'CmbCounterPartyCode
        '
        Me.CmbCounterPartyCode.Location = New System.Drawing.Point(211, 49)
        Me.CmbCounterPartyCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbCounterPartyCode.Name = "CmbCounterPartyCode"
        Me.CmbCounterPartyCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCounterPartyCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCounterPartyCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCounterPartyCode.Properties.DropDownRows = 8
        Me.CmbCounterPartyCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCounterPartyCode.Properties.HotTrackItems = False
        Me.CmbCounterPartyCode.Properties.NullText = ""
        Me.CmbCounterPartyCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCounterPartyCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCounterPartyCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCounterPartyCode.Size = New System.Drawing.Size(262, 26)
        ToolTipTitleItem6.Text = "Counter Party Code"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Option-1. Key in Counter Party Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ..." & _
    " for Counter Party List."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.CmbCounterPartyCode.SuperTip = SuperToolTip6
        Me.CmbCounterPartyCode.TabIndex = 0
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpCustodian.SetValidationRule(Me.CmbCounterPartyCode, ConditionValidationRule6)
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.btnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 453)
        Me.pFooter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(688, 74)
        Me.pFooter.TabIndex = 48
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(531, 7)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(150, 58)
        ToolTipTitleItem7.Text = "Save"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Click To Save Current Custodian."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.btnSave.SuperTip = SuperToolTip7
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Save"
        '
        'dvpCustodian
        '
        Me.dvpCustodian.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(688, 74)
        Me.PnHeader.TabIndex = 63
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(112, 21)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(52, 19)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.Custodian
        Me.PicHeader.Location = New System.Drawing.Point(37, 7)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(60, 58)
        Me.PicHeader.TabIndex = 0
        '
        'FormCustodianSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(688, 527)
        Me.Controls.Add(Me.GrpCustodian)
        Me.Controls.Add(Me.pFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormCustodianSDF.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "FormCustodianSDF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Custodian SDF Screen"
        CType(Me.GrpCustodian, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCustodian.ResumeLayout(False)
        Me.GrpCustodian.PerformLayout()
        CType(Me.ChkAllFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpSettlement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSettlement.ResumeLayout(False)
        Me.GrpSettlement.PerformLayout()
        CType(Me.txtSellTranFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTranFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSettleCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCountryID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCounterPartyCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.dvpCustodian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpCustodian As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CmbCounterPartyCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCountryID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GrpSettlement As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbSettleCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTranFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpCustodian As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents txtSellTranFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ChkAllFund As DevExpress.XtraEditors.CheckEdit
End Class
