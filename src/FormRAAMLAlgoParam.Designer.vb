<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAAMLAlgoParam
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAAMLAlgoParam))
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.grpAMLAlgoParam = New DevExpress.XtraEditors.GroupControl()
        Me.chkIsActive = New DevExpress.XtraEditors.CheckEdit()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dtEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtEffectiveDate = New DevExpress.XtraEditors.DateEdit()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.calScoreCap = New DevExpress.XtraEditors.CalcEdit()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.spinLookbackMonths = New DevExpress.XtraEditors.SpinEdit()
        Me.calCountLimit = New DevExpress.XtraEditors.CalcEdit()
        Me.calScore = New DevExpress.XtraEditors.CalcEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.calValueLimit = New DevExpress.XtraEditors.CalcEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtBreachCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtProductGroup = New DevExpress.XtraEditors.TextEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dvpAMLAlgoParam = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAMLAlgoParam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAMLAlgoParam.SuspendLayout()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calScoreCap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spinLookbackMonths.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calCountLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calScore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.calValueLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBreachCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProductGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpAMLAlgoParam, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PnHeader.Size = New System.Drawing.Size(641, 54)
        Me.PnHeader.TabIndex = 79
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
        Me.PicHeader.EditValue = My.Resources.Resources.Derivative_Benchmark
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
        'grpAMLAlgoParam
        '
        Me.grpAMLAlgoParam.Controls.Add(Me.chkIsActive)
        Me.grpAMLAlgoParam.Controls.Add(Me.Label10)
        Me.grpAMLAlgoParam.Controls.Add(Me.dtEndDate)
        Me.grpAMLAlgoParam.Controls.Add(Me.dtEffectiveDate)
        Me.grpAMLAlgoParam.Controls.Add(Me.Label9)
        Me.grpAMLAlgoParam.Controls.Add(Me.Label8)
        Me.grpAMLAlgoParam.Controls.Add(Me.calScoreCap)
        Me.grpAMLAlgoParam.Controls.Add(Me.Label7)
        Me.grpAMLAlgoParam.Controls.Add(Me.spinLookbackMonths)
        Me.grpAMLAlgoParam.Controls.Add(Me.calCountLimit)
        Me.grpAMLAlgoParam.Controls.Add(Me.calScore)
        Me.grpAMLAlgoParam.Controls.Add(Me.PanelControl1)
        Me.grpAMLAlgoParam.Controls.Add(Me.Label6)
        Me.grpAMLAlgoParam.Controls.Add(Me.calValueLimit)
        Me.grpAMLAlgoParam.Controls.Add(Me.Label5)
        Me.grpAMLAlgoParam.Controls.Add(Me.txtBreachCode)
        Me.grpAMLAlgoParam.Controls.Add(Me.txtProductGroup)
        Me.grpAMLAlgoParam.Controls.Add(Me.Label4)
        Me.grpAMLAlgoParam.Controls.Add(Me.Label3)
        Me.grpAMLAlgoParam.Controls.Add(Me.Label2)
        Me.grpAMLAlgoParam.Controls.Add(Me.Label1)
        Me.grpAMLAlgoParam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAMLAlgoParam.Location = New System.Drawing.Point(0, 54)
        Me.grpAMLAlgoParam.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpAMLAlgoParam.Name = "grpAMLAlgoParam"
        Me.grpAMLAlgoParam.Size = New System.Drawing.Size(641, 395)
        Me.grpAMLAlgoParam.TabIndex = 80
        Me.grpAMLAlgoParam.Text = "AML Breach Parameter"
        '
        'chkIsActive
        '
        Me.chkIsActive.Location = New System.Drawing.Point(295, 301)
        Me.chkIsActive.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Properties.Caption = "Active"
        Me.chkIsActive.Size = New System.Drawing.Size(87, 21)
        Me.chkIsActive.TabIndex = 20
        Me.chkIsActive.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(48, 304)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 16)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "IsActive :"
        Me.Label10.Visible = False
        '
        'dtEndDate
        '
        Me.dtEndDate.EditValue = Nothing
        Me.dtEndDate.Location = New System.Drawing.Point(295, 272)
        Me.dtEndDate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEndDate.Size = New System.Drawing.Size(234, 22)
        ToolTipTitleItem1.Text = "End Date"
        ToolTipItem1.Text = "Please KeyIn End Date"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.dtEndDate.SuperTip = SuperToolTip1
        Me.dtEndDate.TabIndex = 17
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpAMLAlgoParam.SetValidationRule(Me.dtEndDate, ConditionValidationRule2)
        '
        'dtEffectiveDate
        '
        Me.dtEffectiveDate.EditValue = Nothing
        Me.dtEffectiveDate.Location = New System.Drawing.Point(295, 243)
        Me.dtEffectiveDate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dtEffectiveDate.Name = "dtEffectiveDate"
        Me.dtEffectiveDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtEffectiveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtEffectiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEffectiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEffectiveDate.Size = New System.Drawing.Size(234, 22)
        ToolTipTitleItem2.Text = "Effective Date"
        ToolTipItem2.Text = "Please KeyIn Effective Date"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtEffectiveDate.SuperTip = SuperToolTip2
        Me.dtEffectiveDate.TabIndex = 16
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpAMLAlgoParam.SetValidationRule(Me.dtEffectiveDate, ConditionValidationRule1)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(48, 275)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 16)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "End Date :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(48, 245)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Effective Date :"
        '
        'calScoreCap
        '
        Me.calScoreCap.Location = New System.Drawing.Point(295, 212)
        Me.calScoreCap.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calScoreCap.Name = "calScoreCap"
        Me.calScoreCap.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calScoreCap.Properties.Appearance.Options.UseBackColor = True
        Me.calScoreCap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calScoreCap.Size = New System.Drawing.Size(234, 22)
        ToolTipTitleItem3.Text = "Breach Score Cap"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Keyin Breach Score Cap"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.calScoreCap.SuperTip = SuperToolTip3
        Me.calScoreCap.TabIndex = 13
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpAMLAlgoParam.SetValidationRule(Me.calScoreCap, ConditionValidationRule3)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(48, 215)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Score Cap :"
        '
        'spinLookbackMonths
        '
        Me.spinLookbackMonths.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spinLookbackMonths.Location = New System.Drawing.Point(295, 124)
        Me.spinLookbackMonths.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.spinLookbackMonths.Name = "spinLookbackMonths"
        Me.spinLookbackMonths.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.spinLookbackMonths.Properties.Appearance.Options.UseBackColor = True
        Me.spinLookbackMonths.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spinLookbackMonths.Properties.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.spinLookbackMonths.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spinLookbackMonths.Size = New System.Drawing.Size(234, 24)
        ToolTipTitleItem4.Text = "Lookback Months"
        ToolTipItem4.Text = "Please KeyIn Lookback Months"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.spinLookbackMonths.SuperTip = SuperToolTip4
        Me.spinLookbackMonths.TabIndex = 11
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpAMLAlgoParam.SetValidationRule(Me.spinLookbackMonths, ConditionValidationRule4)
        '
        'calCountLimit
        '
        Me.calCountLimit.Location = New System.Drawing.Point(295, 154)
        Me.calCountLimit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calCountLimit.Name = "calCountLimit"
        Me.calCountLimit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calCountLimit.Properties.Appearance.Options.UseBackColor = True
        Me.calCountLimit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calCountLimit.Size = New System.Drawing.Size(234, 22)
        ToolTipTitleItem5.Text = "Count Limit"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Keyin Count Limit"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.calCountLimit.SuperTip = SuperToolTip5
        Me.calCountLimit.TabIndex = 10
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpAMLAlgoParam.SetValidationRule(Me.calCountLimit, ConditionValidationRule5)
        '
        'calScore
        '
        Me.calScore.Location = New System.Drawing.Point(295, 95)
        Me.calScore.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calScore.Name = "calScore"
        Me.calScore.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calScore.Properties.Appearance.Options.UseBackColor = True
        Me.calScore.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calScore.Size = New System.Drawing.Size(234, 22)
        ToolTipTitleItem6.Text = "Breach Score"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Please Keyin Breach Score"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.calScore.SuperTip = SuperToolTip6
        Me.calScore.TabIndex = 8
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpAMLAlgoParam.SetValidationRule(Me.calScore, ConditionValidationRule6)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnOK)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 334)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(637, 59)
        Me.PanelControl1.TabIndex = 7
        '
        'BtnOK
        '
        Me.BtnOK.ImageOptions.Image = CType(resources.GetObject("BtnOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOK.Location = New System.Drawing.Point(513, 8)
        Me.BtnOK.LookAndFeel.SkinName = "Money Twins"
        Me.BtnOK.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.BtnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(117, 49)
        ToolTipTitleItem7.Text = "Save"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Click To Save Issuer."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.BtnOK.SuperTip = SuperToolTip7
        Me.BtnOK.TabIndex = 6
        Me.BtnOK.Text = "&Save"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(48, 188)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Value Limit :"
        '
        'calValueLimit
        '
        Me.calValueLimit.Location = New System.Drawing.Point(295, 184)
        Me.calValueLimit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calValueLimit.Name = "calValueLimit"
        Me.calValueLimit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calValueLimit.Properties.Appearance.Options.UseBackColor = True
        Me.calValueLimit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calValueLimit.Properties.EditFormat.FormatString = "n2"
        Me.calValueLimit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calValueLimit.Properties.MaskSettings.Set("mask", "n2")
        Me.calValueLimit.Properties.UseMaskAsDisplayFormat = True
        Me.calValueLimit.Size = New System.Drawing.Size(234, 22)
        ToolTipTitleItem8.Text = "Value Limit"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Please Keyin Value Limit"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.calValueLimit.SuperTip = SuperToolTip8
        Me.calValueLimit.TabIndex = 5
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpAMLAlgoParam.SetValidationRule(Me.calValueLimit, ConditionValidationRule7)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(48, 157)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Count Limit :"
        '
        'txtBreachCode
        '
        Me.txtBreachCode.Location = New System.Drawing.Point(295, 66)
        Me.txtBreachCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBreachCode.Name = "txtBreachCode"
        Me.txtBreachCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBreachCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtBreachCode.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBreachCode.Size = New System.Drawing.Size(234, 22)
        ToolTipTitleItem9.Text = "Breach Code"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Please Key In Breach Code"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.txtBreachCode.SuperTip = SuperToolTip9
        Me.txtBreachCode.TabIndex = 1
        '
        'txtProductGroup
        '
        Me.txtProductGroup.Location = New System.Drawing.Point(295, 37)
        Me.txtProductGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtProductGroup.Name = "txtProductGroup"
        Me.txtProductGroup.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtProductGroup.Properties.Appearance.Options.UseBackColor = True
        Me.txtProductGroup.Properties.MaxLength = 20
        Me.txtProductGroup.Size = New System.Drawing.Size(234, 22)
        ToolTipTitleItem10.Text = "Product Group"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Please Key In Product Group"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.txtProductGroup.SuperTip = SuperToolTip10
        Me.txtProductGroup.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(48, 127)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Lookback Months :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(48, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Score :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(48, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Breach Code :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(48, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Product Group :"
        '
        'FormRAAMLAlgoParam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(641, 449)
        Me.Controls.Add(Me.grpAMLAlgoParam)
        Me.Controls.Add(Me.PnHeader)
        Me.IconOptions.Image = My.Resources.Resources.Fendaren_Company_Diamond
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "FormRAAMLAlgoParam"
        Me.Text = "AML Breach Parameter"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAMLAlgoParam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAMLAlgoParam.ResumeLayout(False)
        Me.grpAMLAlgoParam.PerformLayout()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calScoreCap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinLookbackMonths.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calCountLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calScore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.calValueLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBreachCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProductGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpAMLAlgoParam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents grpAMLAlgoParam As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents calValueLimit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBreachCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtProductGroup As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents calCountLimit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calScore As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calScoreCap As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents spinLookbackMonths As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dtEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtEffectiveDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chkIsActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dvpAMLAlgoParam As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
