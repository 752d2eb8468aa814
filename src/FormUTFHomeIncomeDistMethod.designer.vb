<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUTFHomeIncomeDistMethod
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUTFHomeIncomeDistMethod))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.ChkAllFund = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbDistributionMethod = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblDistributionMethod = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.dvpIncDist = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.ChkAllFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDistributionMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpIncDist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PnFooter)
        Me.GroupControl1.Controls.Add(Me.ChkAllFund)
        Me.GroupControl1.Controls.Add(Me.cmbDistributionMethod)
        Me.GroupControl1.Controls.Add(Me.lblDistributionMethod)
        Me.GroupControl1.Controls.Add(Me.lblStockCode)
        Me.GroupControl1.Controls.Add(Me.lblFundCode)
        Me.GroupControl1.Controls.Add(Me.cmbFundCode)
        Me.GroupControl1.Controls.Add(Me.cmbStockCode)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 95)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(568, 386)
        Me.GroupControl1.TabIndex = 21
        Me.GroupControl1.Text = "Income Distribution Method Details"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(2, 296)
        Me.PnFooter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(564, 88)
        Me.PnFooter.TabIndex = 103
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSave.Location = New System.Drawing.Point(412, 2)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(150, 84)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "Save"
        '
        'ChkAllFund
        '
        Me.ChkAllFund.Location = New System.Drawing.Point(243, 88)
        Me.ChkAllFund.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ChkAllFund.Name = "ChkAllFund"
        Me.ChkAllFund.Properties.Caption = "Apply To All Port. Funds"
        Me.ChkAllFund.Size = New System.Drawing.Size(218, 25)
        Me.ChkAllFund.TabIndex = 1
        '
        'cmbDistributionMethod
        '
        Me.cmbDistributionMethod.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbDistributionMethod.Location = New System.Drawing.Point(243, 170)
        Me.cmbDistributionMethod.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbDistributionMethod.Name = "cmbDistributionMethod"
        Me.cmbDistributionMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbDistributionMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDistributionMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDistributionMethod.Properties.Items.AddRange(New Object() {"C - Distribution by Cash", "R - Reinvestment"})
        Me.cmbDistributionMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDistributionMethod.Size = New System.Drawing.Size(232, 26)
        ToolTipTitleItem5.Text = "Distribution Method"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Enter Distribution Method"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem5)
        Me.cmbDistributionMethod.SuperTip = SuperToolTip3
        Me.cmbDistributionMethod.TabIndex = 3
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpIncDist.SetValidationRule(Me.cmbDistributionMethod, ConditionValidationRule3)
        '
        'lblDistributionMethod
        '
        Me.lblDistributionMethod.Location = New System.Drawing.Point(64, 175)
        Me.lblDistributionMethod.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblDistributionMethod.Name = "lblDistributionMethod"
        Me.lblDistributionMethod.Size = New System.Drawing.Size(139, 19)
        Me.lblDistributionMethod.TabIndex = 16
        Me.lblDistributionMethod.Text = "Distribution Method"
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(64, 132)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(79, 19)
        Me.lblStockCode.TabIndex = 14
        Me.lblStockCode.Text = "Stock Code"
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(64, 63)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(115, 19)
        Me.lblFundCode.TabIndex = 15
        Me.lblFundCode.Text = "Port. Fund Code"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(243, 53)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 525
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(232, 26)
        ToolTipTitleItem6.Text = "Fund Code"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Please Enter Fund Code"
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        SuperToolTip4.Items.Add(ToolTipItem6)
        Me.cmbFundCode.SuperTip = SuperToolTip4
        Me.cmbFundCode.TabIndex = 0
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpIncDist.SetValidationRule(Me.cmbFundCode, ConditionValidationRule4)
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(243, 121)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.PopupWidth = 525
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(232, 26)
        ToolTipTitleItem7.Text = "Stock Code"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Please Enter Stock Code"
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        SuperToolTip5.Items.Add(ToolTipItem7)
        Me.cmbStockCode.SuperTip = SuperToolTip5
        Me.cmbStockCode.TabIndex = 2
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpIncDist.SetValidationRule(Me.cmbStockCode, ConditionValidationRule5)
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(568, 95)
        Me.PcHeader.TabIndex = 20
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(44, 7)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(84, 80)
        Me.PicHeader.TabIndex = 7
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(156, 15)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(322, 32)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Income Distribution Method SDF"
        '
        'FormUTFHomeIncomeDistMethod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(568, 481)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PcHeader)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FormUTFHomeIncomeDistMethod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Income Distribution Method SDF"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.ChkAllFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDistributionMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpIncDist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ChkAllFund As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbDistributionMethod As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dvpIncDist As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblDistributionMethod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PcHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
End Class
