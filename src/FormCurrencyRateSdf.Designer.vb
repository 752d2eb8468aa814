<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormCurrencyRateSdf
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCurrencyRateSdf))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.lblPriceCurrID = New DevExpress.XtraEditors.LabelControl()
        Me.lblComCurrID = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpCurrencyDate = New DevExpress.XtraEditors.DateEdit()
        Me.CMBPriceCurrID = New FendarenControls.FendarenLookUpEdit()
        Me.GrpCurInfo = New DevExpress.XtraEditors.GroupControl()
        Me.CMBFXSource = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblSource = New DevExpress.XtraEditors.LabelControl()
        Me.GrpRate = New DevExpress.XtraEditors.GroupControl()
        Me.cmbCalType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtBuyRate = New DevExpress.XtraEditors.TextEdit()
        Me.lblCalType = New DevExpress.XtraEditors.LabelControl()
        Me.txtSellRate = New DevExpress.XtraEditors.TextEdit()
        Me.lblSellRate = New DevExpress.XtraEditors.LabelControl()
        Me.lblBuyRate = New DevExpress.XtraEditors.LabelControl()
        Me.CMBCommodityID = New FendarenControls.FendarenLookUpEdit()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpCurrencySearch = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.dtpCurrencyDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCurrencyDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBPriceCurrID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpCurInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCurInfo.SuspendLayout()
        CType(Me.CMBFXSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpRate.SuspendLayout()
        CType(Me.cmbCalType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuyRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSellRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBCommodityID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.dvpCurrencySearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(287, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        ToolTipTitleItem1.Text = "Save"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Save The Currency Rate."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BtnSave.SuperTip = SuperToolTip1
        Me.BtnSave.TabIndex = 8
        Me.BtnSave.Text = "BtnSave"
        '
        'BtnSearch
        '
        Me.BtnSearch.ImageOptions.Image = CType(resources.GetObject("BtnSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSearch.Location = New System.Drawing.Point(356, 88)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(100, 40)
        Me.BtnSearch.TabIndex = 4
        Me.BtnSearch.Text = "BtnSearch"
        '
        'lblPriceCurrID
        '
        Me.lblPriceCurrID.Location = New System.Drawing.Point(44, 85)
        Me.lblPriceCurrID.Name = "lblPriceCurrID"
        Me.lblPriceCurrID.Size = New System.Drawing.Size(65, 13)
        Me.lblPriceCurrID.TabIndex = 19
        Me.lblPriceCurrID.Text = "lblPriceCurrID"
        '
        'lblComCurrID
        '
        Me.lblComCurrID.Location = New System.Drawing.Point(44, 59)
        Me.lblComCurrID.Name = "lblComCurrID"
        Me.lblComCurrID.Size = New System.Drawing.Size(63, 13)
        Me.lblComCurrID.TabIndex = 18
        Me.lblComCurrID.Text = "lblComCurrID"
        '
        'lblCurrDate
        '
        Me.lblCurrDate.Location = New System.Drawing.Point(44, 33)
        Me.lblCurrDate.Name = "lblCurrDate"
        Me.lblCurrDate.Size = New System.Drawing.Size(54, 13)
        Me.lblCurrDate.TabIndex = 17
        Me.lblCurrDate.Text = "lblCurrDate"
        '
        'dtpCurrencyDate
        '
        Me.dtpCurrencyDate.EditValue = Nothing
        Me.dtpCurrencyDate.Location = New System.Drawing.Point(194, 30)
        Me.dtpCurrencyDate.Name = "dtpCurrencyDate"
        Me.dtpCurrencyDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpCurrencyDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpCurrencyDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpCurrencyDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpCurrencyDate.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem2.Text = "lCurrency Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "lPlease Select Currency Date."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtpCurrencyDate.SuperTip = SuperToolTip2
        Me.dtpCurrencyDate.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.dtpCurrencyDate, ConditionValidationRule1)
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpCurrencySearch.SetValidationRule(Me.dtpCurrencyDate, ConditionValidationRule4)
        '
        'CMBPriceCurrID
        '
        Me.CMBPriceCurrID.Location = New System.Drawing.Point(194, 82)
        Me.CMBPriceCurrID.Name = "CMBPriceCurrID"
        Me.CMBPriceCurrID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CMBPriceCurrID.Properties.Appearance.Options.UseBackColor = True
        Me.CMBPriceCurrID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBPriceCurrID.Properties.DropDownRows = 8
        Me.CMBPriceCurrID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CMBPriceCurrID.Properties.HotTrackItems = False
        Me.CMBPriceCurrID.Properties.NullText = ""
        Me.CMBPriceCurrID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CMBPriceCurrID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CMBPriceCurrID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBPriceCurrID.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem3.Text = "lPrice Currency"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "lOption-1. Key in Currency and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Currenc" &
    "y List."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CMBPriceCurrID.SuperTip = SuperToolTip3
        Me.CMBPriceCurrID.TabIndex = 2
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CMBPriceCurrID, ConditionValidationRule2)
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpCurrencySearch.SetValidationRule(Me.CMBPriceCurrID, ConditionValidationRule5)
        '
        'GrpCurInfo
        '
        Me.GrpCurInfo.Controls.Add(Me.CMBFXSource)
        Me.GrpCurInfo.Controls.Add(Me.lblSource)
        Me.GrpCurInfo.Controls.Add(Me.GrpRate)
        Me.GrpCurInfo.Controls.Add(Me.BtnSearch)
        Me.GrpCurInfo.Controls.Add(Me.lblPriceCurrID)
        Me.GrpCurInfo.Controls.Add(Me.lblComCurrID)
        Me.GrpCurInfo.Controls.Add(Me.lblCurrDate)
        Me.GrpCurInfo.Controls.Add(Me.dtpCurrencyDate)
        Me.GrpCurInfo.Controls.Add(Me.CMBPriceCurrID)
        Me.GrpCurInfo.Controls.Add(Me.CMBCommodityID)
        Me.GrpCurInfo.Location = New System.Drawing.Point(0, 51)
        Me.GrpCurInfo.Name = "GrpCurInfo"
        Me.GrpCurInfo.Size = New System.Drawing.Size(495, 360)
        Me.GrpCurInfo.TabIndex = 73
        Me.GrpCurInfo.Text = "GrpCurInfo"
        '
        'CMBFXSource
        '
        Me.CMBFXSource.EditValue = "1"
        Me.CMBFXSource.Location = New System.Drawing.Point(194, 108)
        Me.CMBFXSource.Name = "CMBFXSource"
        Me.CMBFXSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CMBFXSource.Properties.Appearance.Options.UseBackColor = True
        Me.CMBFXSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CMBFXSource.Properties.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.CMBFXSource.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CMBFXSource.Size = New System.Drawing.Size(150, 20)
        Me.CMBFXSource.TabIndex = 65
        '
        'lblSource
        '
        Me.lblSource.Location = New System.Drawing.Point(44, 111)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(43, 13)
        Me.lblSource.TabIndex = 64
        Me.lblSource.Text = "lblSource"
        '
        'GrpRate
        '
        Me.GrpRate.Controls.Add(Me.cmbCalType)
        Me.GrpRate.Controls.Add(Me.txtBuyRate)
        Me.GrpRate.Controls.Add(Me.lblCalType)
        Me.GrpRate.Controls.Add(Me.txtSellRate)
        Me.GrpRate.Controls.Add(Me.lblSellRate)
        Me.GrpRate.Controls.Add(Me.lblBuyRate)
        Me.GrpRate.Location = New System.Drawing.Point(43, 142)
        Me.GrpRate.Name = "GrpRate"
        Me.GrpRate.Size = New System.Drawing.Size(413, 112)
        Me.GrpRate.TabIndex = 62
        Me.GrpRate.Text = "GrpRate"
        '
        'cmbCalType
        '
        Me.cmbCalType.Location = New System.Drawing.Point(194, 80)
        Me.cmbCalType.Name = "cmbCalType"
        Me.cmbCalType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCalType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCalType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCalType.Properties.Items.AddRange(New Object() {"0", "1"})
        Me.cmbCalType.Size = New System.Drawing.Size(100, 20)
        ToolTipTitleItem4.Text = "lCalculation Type"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "lPlease Select Calculation Type."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbCalType.SuperTip = SuperToolTip4
        Me.cmbCalType.TabIndex = 7
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbCalType, ConditionValidationRule8)
        '
        'txtBuyRate
        '
        Me.txtBuyRate.EditValue = "0"
        Me.txtBuyRate.Location = New System.Drawing.Point(194, 28)
        Me.txtBuyRate.Name = "txtBuyRate"
        Me.txtBuyRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBuyRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtBuyRate.Properties.Mask.EditMask = "\d*\.\d*"
        Me.txtBuyRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtBuyRate.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem6.Text = "iBuy Rate"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "iPlease Key in Buy Rate."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.txtBuyRate.SuperTip = SuperToolTip6
        Me.txtBuyRate.TabIndex = 5
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.txtBuyRate, ConditionValidationRule3)
        '
        'lblCalType
        '
        Me.lblCalType.Location = New System.Drawing.Point(69, 83)
        Me.lblCalType.Name = "lblCalType"
        Me.lblCalType.Size = New System.Drawing.Size(49, 13)
        Me.lblCalType.TabIndex = 22
        Me.lblCalType.Text = "lblCalType"
        '
        'txtSellRate
        '
        Me.txtSellRate.EditValue = "0"
        Me.txtSellRate.Location = New System.Drawing.Point(194, 54)
        Me.txtSellRate.Name = "txtSellRate"
        Me.txtSellRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSellRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtSellRate.Properties.Mask.EditMask = "\d*\.\d*"
        Me.txtSellRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtSellRate.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem5.Text = "Sell Rate"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Key in Sell Rate."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.txtSellRate.SuperTip = SuperToolTip5
        Me.txtSellRate.TabIndex = 6
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.txtSellRate, ConditionValidationRule6)
        '
        'lblSellRate
        '
        Me.lblSellRate.Location = New System.Drawing.Point(69, 57)
        Me.lblSellRate.Name = "lblSellRate"
        Me.lblSellRate.Size = New System.Drawing.Size(49, 13)
        Me.lblSellRate.TabIndex = 21
        Me.lblSellRate.Text = "lblSellRate"
        '
        'lblBuyRate
        '
        Me.lblBuyRate.Location = New System.Drawing.Point(69, 31)
        Me.lblBuyRate.Name = "lblBuyRate"
        Me.lblBuyRate.Size = New System.Drawing.Size(51, 13)
        Me.lblBuyRate.TabIndex = 20
        Me.lblBuyRate.Text = "lblBuyRate"
        '
        'CMBCommodityID
        '
        Me.CMBCommodityID.Location = New System.Drawing.Point(194, 56)
        Me.CMBCommodityID.Name = "CMBCommodityID"
        Me.CMBCommodityID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CMBCommodityID.Properties.Appearance.Options.UseBackColor = True
        Me.CMBCommodityID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBCommodityID.Properties.DropDownRows = 8
        Me.CMBCommodityID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CMBCommodityID.Properties.HotTrackItems = False
        Me.CMBCommodityID.Properties.NullText = ""
        Me.CMBCommodityID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CMBCommodityID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CMBCommodityID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBCommodityID.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem7.Text = "lCommodity Currency"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "lOption-1. Key in Currency and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Currenc" &
    "y List."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.CMBCommodityID.SuperTip = SuperToolTip7
        Me.CMBCommodityID.TabIndex = 1
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CMBCommodityID, ConditionValidationRule7)
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpCurrencySearch.SetValidationRule(Me.CMBCommodityID, ConditionValidationRule9)
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.btnClear)
        Me.pFooter.Controls.Add(Me.BtnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 336)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(495, 50)
        Me.pFooter.TabIndex = 74
        '
        'btnClear
        '
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.Location = New System.Drawing.Point(390, 5)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(100, 40)
        ToolTipTitleItem8.Text = "Save"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Click To Save The Currency Rate."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.btnClear.SuperTip = SuperToolTip8
        Me.btnClear.TabIndex = 9
        Me.btnClear.Text = "btnClear"
        '
        'dvpCurrencySearch
        '
        Me.dvpCurrencySearch.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpSave
        '
        Me.dvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(495, 50)
        Me.PnHeader.TabIndex = 75
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(33, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.CurrencyRate
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormCurrencyRateSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(495, 386)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.pFooter)
        Me.Controls.Add(Me.GrpCurInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormCurrencyRateSdf.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormCurrencyRateSdf"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormCurrencyRateSdf"
        CType(Me.dtpCurrencyDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCurrencyDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBPriceCurrID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpCurInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCurInfo.ResumeLayout(False)
        Me.GrpCurInfo.PerformLayout()
        CType(Me.CMBFXSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpRate.ResumeLayout(False)
        Me.GrpRate.PerformLayout()
        CType(Me.cmbCalType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuyRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSellRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBCommodityID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.dvpCurrencySearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblPriceCurrID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblComCurrID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpCurrencyDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CMBPriceCurrID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents GrpCurInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CMBCommodityID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCalType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSellRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBuyRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSellRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBuyRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrpRate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbCalType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dvpCurrencySearch As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblSource As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CMBFXSource As DevExpress.XtraEditors.ComboBoxEdit
End Class
