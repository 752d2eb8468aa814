<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFundCustodianTaggingSDF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFundCustodianTaggingSDF))
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GrpCustodian = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbForCustNum = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.CmbProductType = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbLocCustNum = New FendarenControls.FendarenLookUpEdit()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpCustodian = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.chkLocWaiverFlag = New DevExpress.XtraEditors.CheckEdit()
        Me.LblWaiveLocCust = New DevExpress.XtraEditors.LabelControl()
        Me.LblWaiveForCust = New DevExpress.XtraEditors.LabelControl()
        Me.chkForWaiverFlag = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.GrpCustodian, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCustodian.SuspendLayout()
        CType(Me.CmbForCustNum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbLocCustNum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.dvpCustodian, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLocWaiverFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkForWaiverFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpCustodian
        '
        Me.GrpCustodian.Controls.Add(Me.chkForWaiverFlag)
        Me.GrpCustodian.Controls.Add(Me.LblWaiveForCust)
        Me.GrpCustodian.Controls.Add(Me.LblWaiveLocCust)
        Me.GrpCustodian.Controls.Add(Me.chkLocWaiverFlag)
        Me.GrpCustodian.Controls.Add(Me.LabelControl3)
        Me.GrpCustodian.Controls.Add(Me.CmbForCustNum)
        Me.GrpCustodian.Controls.Add(Me.LabelControl2)
        Me.GrpCustodian.Controls.Add(Me.CmbFundCode)
        Me.GrpCustodian.Controls.Add(Me.CmbProductType)
        Me.GrpCustodian.Controls.Add(Me.LabelControl4)
        Me.GrpCustodian.Controls.Add(Me.LabelControl1)
        Me.GrpCustodian.Controls.Add(Me.CmbLocCustNum)
        Me.GrpCustodian.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpCustodian.Location = New System.Drawing.Point(0, 74)
        Me.GrpCustodian.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GrpCustodian.Name = "GrpCustodian"
        Me.GrpCustodian.Size = New System.Drawing.Size(603, 311)
        Me.GrpCustodian.TabIndex = 47
        Me.GrpCustodian.Text = "Fund Custodian Tagging Information"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(30, 166)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(196, 19)
        Me.LabelControl3.TabIndex = 21
        Me.LabelControl3.Text = "Foreign Custodian Number:"
        '
        'CmbForCustNum
        '
        Me.CmbForCustNum.Location = New System.Drawing.Point(272, 163)
        Me.CmbForCustNum.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbForCustNum.Name = "CmbForCustNum"
        Me.CmbForCustNum.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbForCustNum.Properties.Appearance.Options.UseBackColor = True
        Me.CmbForCustNum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.CmbForCustNum.Properties.DropDownRows = 8
        Me.CmbForCustNum.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbForCustNum.Properties.HotTrackItems = False
        Me.CmbForCustNum.Properties.NullText = ""
        Me.CmbForCustNum.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbForCustNum.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbForCustNum.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbForCustNum.Size = New System.Drawing.Size(262, 26)
        ToolTipTitleItem1.Text = "Foreign Custodian Number"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Option-1. Key in Foreign Custodian Number and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Custodian Numb" & _
    "er List."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbForCustNum.SuperTip = SuperToolTip1
        Me.CmbForCustNum.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpCustodian.SetValidationRule(Me.CmbForCustNum, ConditionValidationRule1)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(30, 52)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(121, 19)
        Me.LabelControl2.TabIndex = 19
        Me.LabelControl2.Text = "Port. Fund Code:"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(272, 49)
        Me.CmbFundCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(262, 26)
        ToolTipTitleItem2.Text = "Fund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Option-1. Key in Fund Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Fund List."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CmbFundCode.SuperTip = SuperToolTip2
        Me.CmbFundCode.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpCustodian.SetValidationRule(Me.CmbFundCode, ConditionValidationRule2)
        '
        'CmbProductType
        '
        Me.CmbProductType.Location = New System.Drawing.Point(272, 87)
        Me.CmbProductType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbProductType.Name = "CmbProductType"
        Me.CmbProductType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbProductType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbProductType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbProductType.Properties.DropDownRows = 8
        Me.CmbProductType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbProductType.Properties.HotTrackItems = False
        Me.CmbProductType.Properties.NullText = ""
        Me.CmbProductType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbProductType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbProductType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbProductType.Size = New System.Drawing.Size(262, 26)
        ToolTipTitleItem3.Text = "Settlement Currency"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Option-1. Key in Currency Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Cu" & _
    "rrency List."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CmbProductType.SuperTip = SuperToolTip3
        Me.CmbProductType.TabIndex = 2
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpCustodian.SetValidationRule(Me.CmbProductType, ConditionValidationRule3)
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(30, 90)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(100, 19)
        Me.LabelControl4.TabIndex = 22
        Me.LabelControl4.Text = "Product Type:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(30, 128)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(179, 19)
        Me.LabelControl1.TabIndex = 17
        Me.LabelControl1.Text = "Local Custodian Number:"
        '
        'CmbLocCustNum
        '
        Me.CmbLocCustNum.Location = New System.Drawing.Point(272, 125)
        Me.CmbLocCustNum.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbLocCustNum.Name = "CmbLocCustNum"
        Me.CmbLocCustNum.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbLocCustNum.Properties.Appearance.Options.UseBackColor = True
        Me.CmbLocCustNum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.CmbLocCustNum.Properties.DropDownRows = 8
        Me.CmbLocCustNum.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbLocCustNum.Properties.HotTrackItems = False
        Me.CmbLocCustNum.Properties.NullText = ""
        Me.CmbLocCustNum.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbLocCustNum.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbLocCustNum.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbLocCustNum.Size = New System.Drawing.Size(262, 26)
        ToolTipTitleItem4.Text = "Local Custodian Number"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Option-1. Key in Local Custodian Number and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... fo" & _
    "r Custodian Number List."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CmbLocCustNum.SuperTip = SuperToolTip4
        Me.CmbLocCustNum.TabIndex = 3
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpCustodian.SetValidationRule(Me.CmbLocCustNum, ConditionValidationRule4)
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.btnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 385)
        Me.pFooter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(603, 74)
        Me.pFooter.TabIndex = 48
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(410, 7)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(150, 58)
        ToolTipTitleItem5.Text = "Save"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click To Save Current Custodian."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.btnSave.SuperTip = SuperToolTip5
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Save"
        '
        'dvpCustodian
        '
        Me.dvpCustodian.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.[Auto]
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(603, 74)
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
        'chkLocWaiverFlag
        '
        Me.chkLocWaiverFlag.Location = New System.Drawing.Point(272, 201)
        Me.chkLocWaiverFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.chkLocWaiverFlag.Name = "chkLocWaiverFlag"
        Me.chkLocWaiverFlag.Properties.AutoWidth = True
        Me.chkLocWaiverFlag.Properties.Caption = "Waive Local Custodian"
        Me.chkLocWaiverFlag.Size = New System.Drawing.Size(187, 25)
        Me.chkLocWaiverFlag.TabIndex = 23
        '
        'LblWaiveLocCust
        '
        Me.LblWaiveLocCust.Location = New System.Drawing.Point(30, 204)
        Me.LblWaiveLocCust.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblWaiveLocCust.Name = "LblWaiveLocCust"
        Me.LblWaiveLocCust.Size = New System.Drawing.Size(198, 19)
        Me.LblWaiveLocCust.TabIndex = 24
        Me.LblWaiveLocCust.Text = "Waive Local Custodian Flag:"
        '
        'LblWaiveForCust
        '
        Me.LblWaiveForCust.Location = New System.Drawing.Point(30, 242)
        Me.LblWaiveForCust.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblWaiveForCust.Name = "LblWaiveForCust"
        Me.LblWaiveForCust.Size = New System.Drawing.Size(215, 19)
        Me.LblWaiveForCust.TabIndex = 25
        Me.LblWaiveForCust.Text = "Waive Foreign Custodian Flag:"
        '
        'chkForWaiverFlag
        '
        Me.chkForWaiverFlag.Location = New System.Drawing.Point(272, 239)
        Me.chkForWaiverFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.chkForWaiverFlag.Name = "chkForWaiverFlag"
        Me.chkForWaiverFlag.Properties.AutoWidth = True
        Me.chkForWaiverFlag.Properties.Caption = "Waive Foreign Custodian"
        Me.chkForWaiverFlag.Size = New System.Drawing.Size(204, 25)
        Me.chkForWaiverFlag.TabIndex = 26
        '
        'FormFundCustodianTaggingSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(603, 459)
        Me.Controls.Add(Me.GrpCustodian)
        Me.Controls.Add(Me.pFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormFundCustodianTaggingSDF.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "FormFundCustodianTaggingSDF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fund Custodian Tagging CALSAVO Screen"
        CType(Me.GrpCustodian, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCustodian.ResumeLayout(False)
        Me.GrpCustodian.PerformLayout()
        CType(Me.CmbForCustNum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbLocCustNum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.dvpCustodian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLocWaiverFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkForWaiverFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpCustodian As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CmbLocCustNum As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbForCustNum As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbProductType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpCustodian As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents chkLocWaiverFlag As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkForWaiverFlag As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblWaiveForCust As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblWaiveLocCust As DevExpress.XtraEditors.LabelControl
End Class
