<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCHoliday
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCHoliday))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnClearCommon = New DevExpress.XtraEditors.CheckButton()
        Me.BtnClearPublic = New DevExpress.XtraEditors.CheckButton()
        Me.BtnCommon = New DevExpress.XtraEditors.CheckButton()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.BtnPublic = New DevExpress.XtraEditors.CheckButton()
        Me.BtnLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumYear = New System.Windows.Forms.NumericUpDown()
        Me.ToolTipMngr = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnDwnldTemplate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeleteHoli = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpdHoli = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbState = New FendarenControls.FendarenLookUpEdit()
        Me.CmbCountryID = New FendarenControls.FendarenLookUpEdit()
        Me.dvpHoliday = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnlCalendar = New System.Windows.Forms.Panel()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.PnlLeft = New System.Windows.Forms.Panel()
        Me.PnlDay = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.NumYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.CmbState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCountryID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpHoliday, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCalendar.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Panel3.Controls.Add(Me.PanelControl1)
        Me.Panel3.Controls.Add(Me.BtnCommon)
        Me.Panel3.Controls.Add(Me.BtnPublic)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(450, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1150, 77)
        Me.Panel3.TabIndex = 10
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.BtnClearCommon)
        Me.PanelControl1.Controls.Add(Me.BtnClearPublic)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(634, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(6)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(516, 77)
        Me.PanelControl1.TabIndex = 12
        '
        'BtnClearCommon
        '
        Me.BtnClearCommon.ImageOptions.ImageIndex = 0
        Me.BtnClearCommon.Location = New System.Drawing.Point(310, 10)
        Me.BtnClearCommon.Margin = New System.Windows.Forms.Padding(6)
        Me.BtnClearCommon.Name = "BtnClearCommon"
        Me.BtnClearCommon.Size = New System.Drawing.Size(200, 60)
        Me.BtnClearCommon.TabIndex = 13
        Me.BtnClearCommon.Text = "Clear Common"
        '
        'BtnClearPublic
        '
        Me.BtnClearPublic.ImageOptions.ImageIndex = 0
        Me.BtnClearPublic.Location = New System.Drawing.Point(98, 10)
        Me.BtnClearPublic.Margin = New System.Windows.Forms.Padding(6)
        Me.BtnClearPublic.Name = "BtnClearPublic"
        Me.BtnClearPublic.Size = New System.Drawing.Size(200, 60)
        Me.BtnClearPublic.TabIndex = 12
        Me.BtnClearPublic.Text = "Clear Public"
        '
        'BtnCommon
        '
        Me.BtnCommon.ImageOptions.ImageIndex = 2
        Me.BtnCommon.ImageOptions.ImageList = Me.ImageList
        Me.BtnCommon.Location = New System.Drawing.Point(254, 10)
        Me.BtnCommon.Margin = New System.Windows.Forms.Padding(6)
        Me.BtnCommon.Name = "BtnCommon"
        Me.BtnCommon.Size = New System.Drawing.Size(230, 60)
        Me.BtnCommon.TabIndex = 11
        Me.BtnCommon.Text = "Common Holiday"
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList.Images.SetKeyName(0, "ChkNormal.gif")
        Me.ImageList.Images.SetKeyName(1, "ChkChecked.gif")
        Me.ImageList.Images.SetKeyName(2, "ChkBlue.gif")
        Me.ImageList.Images.SetKeyName(3, "ChkDisable.png")
        Me.ImageList.Images.SetKeyName(4, "ChkBoth.png")
        '
        'BtnPublic
        '
        Me.BtnPublic.ImageOptions.ImageIndex = 1
        Me.BtnPublic.ImageOptions.ImageList = Me.ImageList
        Me.BtnPublic.Location = New System.Drawing.Point(12, 10)
        Me.BtnPublic.Margin = New System.Windows.Forms.Padding(6)
        Me.BtnPublic.Name = "BtnPublic"
        Me.BtnPublic.Size = New System.Drawing.Size(230, 60)
        Me.BtnPublic.TabIndex = 10
        Me.BtnPublic.Text = "Public Holiday"
        '
        'BtnLoad
        '
        Me.BtnLoad.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnLoad.ImageOptions.Image = CType(resources.GetObject("BtnLoad.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnLoad.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnLoad.Location = New System.Drawing.Point(147, 345)
        Me.BtnLoad.LookAndFeel.SkinName = "Money Twins"
        Me.BtnLoad.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.BtnLoad.Margin = New System.Windows.Forms.Padding(6)
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.Size = New System.Drawing.Size(200, 108)
        ToolTipTitleItem2.Text = "Load Holiday"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click To Load Holidays."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BtnLoad.SuperTip = SuperToolTip2
        Me.BtnLoad.TabIndex = 6
        Me.BtnLoad.Text = "Load"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(49, 254)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(55, 25)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "State:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(49, 185)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(80, 25)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "Country:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(49, 122)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Year:"
        '
        'NumYear
        '
        Me.NumYear.Location = New System.Drawing.Point(147, 118)
        Me.NumYear.Margin = New System.Windows.Forms.Padding(6)
        Me.NumYear.Maximum = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.NumYear.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NumYear.Name = "NumYear"
        Me.NumYear.Size = New System.Drawing.Size(148, 33)
        Me.NumYear.TabIndex = 3
        Me.NumYear.Value = New Decimal(New Integer() {2000, 0, 0, 0})
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnDwnldTemplate)
        Me.GroupControl1.Controls.Add(Me.btnDeleteHoli)
        Me.GroupControl1.Controls.Add(Me.btnUpdHoli)
        Me.GroupControl1.Controls.Add(Me.BtnLoad)
        Me.GroupControl1.Controls.Add(Me.CmbState)
        Me.GroupControl1.Controls.Add(Me.CmbCountryID)
        Me.GroupControl1.Controls.Add(Me.NumYear)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(6)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(450, 1154)
        Me.GroupControl1.TabIndex = 8
        Me.GroupControl1.Text = "Please Select Holiday Region"
        '
        'btnDwnldTemplate
        '
        Me.btnDwnldTemplate.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnDwnldTemplate.ImageOptions.Image = My.Resources.Resources.Download
        Me.btnDwnldTemplate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDwnldTemplate.Location = New System.Drawing.Point(147, 767)
        Me.btnDwnldTemplate.LookAndFeel.SkinName = "Money Twins"
        Me.btnDwnldTemplate.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.btnDwnldTemplate.Margin = New System.Windows.Forms.Padding(6)
        Me.btnDwnldTemplate.Name = "btnDwnldTemplate"
        Me.btnDwnldTemplate.Size = New System.Drawing.Size(200, 108)
        ToolTipTitleItem3.Text = "Download Template"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click To Download Holiday Template."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnDwnldTemplate.SuperTip = SuperToolTip3
        Me.btnDwnldTemplate.TabIndex = 9
        Me.btnDwnldTemplate.Text = "Download Template"
        '
        'btnDeleteHoli
        '
        Me.btnDeleteHoli.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnDeleteHoli.ImageOptions.Image = My.Resources.Resources.Fendaren_Delete
        Me.btnDeleteHoli.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDeleteHoli.Location = New System.Drawing.Point(147, 626)
        Me.btnDeleteHoli.LookAndFeel.SkinName = "Money Twins"
        Me.btnDeleteHoli.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.btnDeleteHoli.Margin = New System.Windows.Forms.Padding(6)
        Me.btnDeleteHoli.Name = "btnDeleteHoli"
        Me.btnDeleteHoli.Size = New System.Drawing.Size(200, 108)
        ToolTipTitleItem1.Text = "Delete Holiday"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Delete Holidays for selected Year, State and Country."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnDeleteHoli.SuperTip = SuperToolTip1
        Me.btnDeleteHoli.TabIndex = 8
        Me.btnDeleteHoli.Text = "Delete Holidays"
        '
        'btnUpdHoli
        '
        Me.btnUpdHoli.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnUpdHoli.ImageOptions.Image = My.Resources.Resources.Fendaren_Upload
        Me.btnUpdHoli.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUpdHoli.Location = New System.Drawing.Point(147, 487)
        Me.btnUpdHoli.LookAndFeel.SkinName = "Money Twins"
        Me.btnUpdHoli.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.btnUpdHoli.Margin = New System.Windows.Forms.Padding(6)
        Me.btnUpdHoli.Name = "btnUpdHoli"
        Me.btnUpdHoli.Size = New System.Drawing.Size(200, 108)
        ToolTipTitleItem4.Text = "Update Holiday"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click To Update Holidays."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnUpdHoli.SuperTip = SuperToolTip4
        Me.btnUpdHoli.TabIndex = 7
        Me.btnUpdHoli.Text = "Update Holiday"
        '
        'CmbState
        '
        Me.CmbState.Location = New System.Drawing.Point(147, 248)
        Me.CmbState.Margin = New System.Windows.Forms.Padding(6)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbState.Properties.Appearance.Options.UseBackColor = True
        Me.CmbState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbState.Properties.DropDownRows = 8
        Me.CmbState.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbState.Properties.HotTrackItems = False
        Me.CmbState.Properties.NullText = ""
        Me.CmbState.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbState.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbState.Size = New System.Drawing.Size(250, 40)
        ToolTipTitleItem5.Text = "State"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Option-1. Key in State and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for State List."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.CmbState.SuperTip = SuperToolTip5
        Me.CmbState.TabIndex = 5
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Please select the State"
        ConditionValidationRule1.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Default
        Me.dvpHoliday.SetValidationRule(Me.CmbState, ConditionValidationRule1)
        '
        'CmbCountryID
        '
        Me.CmbCountryID.Location = New System.Drawing.Point(147, 179)
        Me.CmbCountryID.Margin = New System.Windows.Forms.Padding(6)
        Me.CmbCountryID.Name = "CmbCountryID"
        Me.CmbCountryID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCountryID.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCountryID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCountryID.Properties.DropDownRows = 8
        Me.CmbCountryID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCountryID.Properties.HotTrackItems = False
        Me.CmbCountryID.Properties.NullText = ""
        Me.CmbCountryID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCountryID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCountryID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCountryID.Size = New System.Drawing.Size(250, 40)
        ToolTipTitleItem6.Text = "Country"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Option-1. Key in Country and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Country List."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.CmbCountryID.SuperTip = SuperToolTip6
        Me.CmbCountryID.TabIndex = 4
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Please select Country"
        ConditionValidationRule2.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Default
        Me.dvpHoliday.SetValidationRule(Me.CmbCountryID, ConditionValidationRule2)
        '
        'dvpHoliday
        '
        Me.dvpHoliday.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'PnlCalendar
        '
        Me.PnlCalendar.BackColor = System.Drawing.Color.Transparent
        Me.PnlCalendar.Controls.Add(Me.PnlTop)
        Me.PnlCalendar.Controls.Add(Me.PnlLeft)
        Me.PnlCalendar.Controls.Add(Me.PnlDay)
        Me.PnlCalendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCalendar.Location = New System.Drawing.Point(0, 0)
        Me.PnlCalendar.Margin = New System.Windows.Forms.Padding(6)
        Me.PnlCalendar.Name = "PnlCalendar"
        Me.PnlCalendar.Size = New System.Drawing.Size(1150, 1077)
        Me.PnlCalendar.TabIndex = 0
        Me.PnlCalendar.Visible = False
        '
        'PnlTop
        '
        Me.PnlTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.PnlTop.Location = New System.Drawing.Point(80, 0)
        Me.PnlTop.Margin = New System.Windows.Forms.Padding(6)
        Me.PnlTop.Name = "PnlTop"
        Me.PnlTop.Size = New System.Drawing.Size(1070, 48)
        Me.PnlTop.TabIndex = 4
        '
        'PnlLeft
        '
        Me.PnlLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PnlLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.PnlLeft.Location = New System.Drawing.Point(0, 46)
        Me.PnlLeft.Margin = New System.Windows.Forms.Padding(6)
        Me.PnlLeft.Name = "PnlLeft"
        Me.PnlLeft.Size = New System.Drawing.Size(80, 1031)
        Me.PnlLeft.TabIndex = 2
        '
        'PnlDay
        '
        Me.PnlDay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlDay.Location = New System.Drawing.Point(80, 48)
        Me.PnlDay.Margin = New System.Windows.Forms.Padding(6)
        Me.PnlDay.Name = "PnlDay"
        Me.PnlDay.Size = New System.Drawing.Size(1070, 1027)
        Me.PnlDay.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.PnlCalendar)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(450, 77)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1150, 1077)
        Me.Panel4.TabIndex = 0
        '
        'UCHoliday
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupControl1)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "UCHoliday"
        Me.Size = New System.Drawing.Size(1600, 1154)
        Me.Panel3.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.NumYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.CmbState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCountryID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpHoliday, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCalendar.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnClearCommon As DevExpress.XtraEditors.CheckButton
    Friend WithEvents BtnClearPublic As DevExpress.XtraEditors.CheckButton
    Friend WithEvents BtnCommon As DevExpress.XtraEditors.CheckButton
    Friend WithEvents BtnPublic As DevExpress.XtraEditors.CheckButton
    Friend WithEvents BtnLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents ToolTipMngr As System.Windows.Forms.ToolTip
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbCountryID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbState As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dvpHoliday As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PnlCalendar As System.Windows.Forms.Panel
    Friend WithEvents PnlDay As System.Windows.Forms.Panel
    Friend WithEvents PnlTop As System.Windows.Forms.Panel
    Friend WithEvents PnlLeft As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnUpdHoli As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDeleteHoli As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDwnldTemplate As DevExpress.XtraEditors.SimpleButton
End Class
