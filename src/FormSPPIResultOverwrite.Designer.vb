<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSPPIResultOverwrite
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSPPIResultOverwrite))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.GrpHeader = New DevExpress.XtraEditors.GroupControl()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbStock = New FendarenControls.FendarenLookUpEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.DtDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblDate = New System.Windows.Forms.Label()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpContent = New DevExpress.XtraEditors.GroupControl()
        Me.RgResult = New DevExpress.XtraEditors.RadioGroup()
        Me.LblSPPITestResult = New DevExpress.XtraEditors.LabelControl()
        Me.DvpSearch = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHeader.SuspendLayout()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.GrpContent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpContent.SuspendLayout()
        CType(Me.RgResult.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpHeader
        '
        Me.GrpHeader.Controls.Add(Me.BtnSearch)
        Me.GrpHeader.Controls.Add(Me.CmbStock)
        Me.GrpHeader.Controls.Add(Me.LblStockCode)
        Me.GrpHeader.Controls.Add(Me.DtDate)
        Me.GrpHeader.Controls.Add(Me.LblDate)
        Me.GrpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpHeader.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GrpHeader.Location = New System.Drawing.Point(0, 0)
        Me.GrpHeader.Name = "GrpHeader"
        Me.GrpHeader.Size = New System.Drawing.Size(519, 110)
        Me.GrpHeader.TabIndex = 3
        Me.GrpHeader.Text = "GrpHeader"
        '
        'BtnSearch
        '
        Me.BtnSearch.ImageOptions.Image = CType(resources.GetObject("BtnSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSearch.Location = New System.Drawing.Point(378, 32)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem3.Text = "Search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click To Search and List Price Data By Selected Date Range."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.BtnSearch.SuperTip = SuperToolTip3
        Me.BtnSearch.TabIndex = 15
        Me.BtnSearch.Text = "BtnSearch"
        '
        'CmbStock
        '
        Me.CmbStock.Location = New System.Drawing.Point(161, 62)
        Me.CmbStock.Name = "CmbStock"
        Me.CmbStock.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStock.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem4.Text = "List All"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click To Retrive Full List Of Stock"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CmbStock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbStock.Properties.DropDownRows = 8
        Me.CmbStock.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStock.Properties.HotTrackItems = False
        Me.CmbStock.Properties.NullText = ""
        Me.CmbStock.Properties.PopupWidth = 350
        Me.CmbStock.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStock.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStock.Size = New System.Drawing.Size(150, 20)
        Me.CmbStock.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpSearch.SetValidationRule(Me.CmbStock, ConditionValidationRule1)
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(31, 65)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 14
        Me.LblStockCode.Text = "LblStockCode"
        '
        'DtDate
        '
        Me.DtDate.EditValue = Nothing
        Me.DtDate.Location = New System.Drawing.Point(161, 36)
        Me.DtDate.Name = "DtDate"
        Me.DtDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtDate.Size = New System.Drawing.Size(150, 20)
        Me.DtDate.TabIndex = 0
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpSearch.SetValidationRule(Me.DtDate, ConditionValidationRule2)
        '
        'LblDate
        '
        Me.LblDate.AutoSize = True
        Me.LblDate.Location = New System.Drawing.Point(28, 39)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(43, 13)
        Me.LblDate.TabIndex = 11
        Me.LblDate.Text = "LblDate"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 231)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(519, 52)
        Me.PnFooter.TabIndex = 4
        '
        'BtnSave
        '
        Me.BtnSave.Enabled = False
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(414, 6)
        Me.BtnSave.LookAndFeel.SkinName = "Money Twins"
        Me.BtnSave.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 1
        Me.BtnSave.Text = "BtnSave"
        '
        'GrpContent
        '
        Me.GrpContent.Controls.Add(Me.RgResult)
        Me.GrpContent.Controls.Add(Me.LblSPPITestResult)
        Me.GrpContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpContent.Enabled = False
        Me.GrpContent.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GrpContent.Location = New System.Drawing.Point(0, 110)
        Me.GrpContent.Name = "GrpContent"
        Me.GrpContent.Size = New System.Drawing.Size(519, 121)
        Me.GrpContent.TabIndex = 5
        Me.GrpContent.Text = "GrpContent"
        '
        'RgResult
        '
        Me.RgResult.Location = New System.Drawing.Point(161, 42)
        Me.RgResult.Name = "RgResult"
        Me.RgResult.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RgResult.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("PASS", "PASS"), New DevExpress.XtraEditors.Controls.RadioGroupItem("FAIL", "FAIL"), New DevExpress.XtraEditors.Controls.RadioGroupItem("NEEDS FURTHER REVIEW", "NEEDS FURTHER REVIEW"), New DevExpress.XtraEditors.Controls.RadioGroupItem("PENDING", "PENDING")})
        Me.RgResult.Size = New System.Drawing.Size(317, 57)
        Me.RgResult.TabIndex = 16
        '
        'LblSPPITestResult
        '
        Me.LblSPPITestResult.Location = New System.Drawing.Point(31, 60)
        Me.LblSPPITestResult.Name = "LblSPPITestResult"
        Me.LblSPPITestResult.Size = New System.Drawing.Size(86, 13)
        Me.LblSPPITestResult.TabIndex = 15
        Me.LblSPPITestResult.Text = "LblSPPITestResult"
        '
        'DvpSearch
        '
        Me.DvpSearch.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'FormSPPIResultOverwrite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(519, 283)
        Me.Controls.Add(Me.GrpContent)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.GrpHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSPPIResultOverwrite"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormSPPIResultOverwrite"
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHeader.ResumeLayout(False)
        Me.GrpHeader.PerformLayout()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.GrpContent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpContent.ResumeLayout(False)
        Me.GrpContent.PerformLayout()
        CType(Me.RgResult.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpHeader As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DtDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblDate As System.Windows.Forms.Label
    Friend WithEvents CmbStock As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrpContent As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblSPPITestResult As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RgResult As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DvpSearch As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
