<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormIssuerGroupCode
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormIssuerGroupCode))
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grpIssuer = New DevExpress.XtraEditors.GroupControl()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.calShareholdersFund = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbRank = New FendarenControls.FendarenLookUpEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbRating = New FendarenControls.FendarenLookUpEdit()
        Me.cmbIssuerGroupCode = New FendarenControls.FendarenLookUpEdit()
        Me.txtIssuerName = New DevExpress.XtraEditors.TextEdit()
        Me.txtIssuerCode = New DevExpress.XtraEditors.TextEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpIssuer = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.grpIssuer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpIssuer.SuspendLayout()
        CType(Me.calShareholdersFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRating.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIssuerGroupCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIssuerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIssuerCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpIssuer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpIssuer
        '
        Me.grpIssuer.Controls.Add(Me.Label6)
        Me.grpIssuer.Controls.Add(Me.calShareholdersFund)
        Me.grpIssuer.Controls.Add(Me.cmbRank)
        Me.grpIssuer.Controls.Add(Me.Label5)
        Me.grpIssuer.Controls.Add(Me.cmbRating)
        Me.grpIssuer.Controls.Add(Me.cmbIssuerGroupCode)
        Me.grpIssuer.Controls.Add(Me.txtIssuerName)
        Me.grpIssuer.Controls.Add(Me.txtIssuerCode)
        Me.grpIssuer.Controls.Add(Me.Label4)
        Me.grpIssuer.Controls.Add(Me.Label3)
        Me.grpIssuer.Controls.Add(Me.Label2)
        Me.grpIssuer.Controls.Add(Me.Label1)
        Me.grpIssuer.Location = New System.Drawing.Point(0, 63)
        Me.grpIssuer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpIssuer.Name = "grpIssuer"
        Me.grpIssuer.Size = New System.Drawing.Size(538, 267)
        Me.grpIssuer.TabIndex = 77
        Me.grpIssuer.Text = "Issuer"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(48, 217)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(134, 17)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Shareholder's Fund :"
        '
        'calShareholdersFund
        '
        Me.calShareholdersFund.Location = New System.Drawing.Point(295, 213)
        Me.calShareholdersFund.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calShareholdersFund.Name = "calShareholdersFund"
        Me.calShareholdersFund.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calShareholdersFund.Properties.Appearance.Options.UseBackColor = True
        Me.calShareholdersFund.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calShareholdersFund.Size = New System.Drawing.Size(168, 22)
        ToolTipTitleItem1.Text = "Shareholder's Fund"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Keyin Shareholder's Fund Value"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.calShareholdersFund.SuperTip = SuperToolTip1
        Me.calShareholdersFund.TabIndex = 5
        '
        'cmbRank
        '
        Me.cmbRank.Location = New System.Drawing.Point(295, 181)
        Me.cmbRank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbRank.Name = "cmbRank"
        Me.cmbRank.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbRank.Properties.Appearance.Options.UseBackColor = True
        Me.cmbRank.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbRank.Properties.DropDownRows = 8
        Me.cmbRank.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbRank.Properties.HotTrackItems = False
        Me.cmbRank.Properties.NullText = ""
        Me.cmbRank.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbRank.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbRank.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRank.Size = New System.Drawing.Size(168, 22)
        ToolTipTitleItem2.Text = "Rank"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Key in Rank and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbRank.SuperTip = SuperToolTip2
        Me.cmbRank.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpIssuer.SetValidationRule(Me.cmbRank, ConditionValidationRule1)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(48, 185)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 17)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Rank :"
        '
        'cmbRating
        '
        Me.cmbRating.Location = New System.Drawing.Point(295, 148)
        Me.cmbRating.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbRating.Name = "cmbRating"
        Me.cmbRating.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbRating.Properties.Appearance.Options.UseBackColor = True
        Me.cmbRating.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbRating.Properties.DropDownRows = 8
        Me.cmbRating.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbRating.Properties.HotTrackItems = False
        Me.cmbRating.Properties.NullText = ""
        Me.cmbRating.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbRating.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbRating.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRating.Size = New System.Drawing.Size(168, 22)
        ToolTipTitleItem3.Text = "Rating"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Key in Rating and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbRating.SuperTip = SuperToolTip3
        Me.cmbRating.TabIndex = 3
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpIssuer.SetValidationRule(Me.cmbRating, ConditionValidationRule2)
        '
        'cmbIssuerGroupCode
        '
        Me.cmbIssuerGroupCode.Location = New System.Drawing.Point(295, 116)
        Me.cmbIssuerGroupCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbIssuerGroupCode.Name = "cmbIssuerGroupCode"
        Me.cmbIssuerGroupCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIssuerGroupCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIssuerGroupCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.cmbIssuerGroupCode.Properties.DropDownRows = 8
        Me.cmbIssuerGroupCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbIssuerGroupCode.Properties.HotTrackItems = False
        Me.cmbIssuerGroupCode.Properties.NullText = ""
        Me.cmbIssuerGroupCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbIssuerGroupCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbIssuerGroupCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIssuerGroupCode.Size = New System.Drawing.Size(168, 22)
        ToolTipTitleItem4.Text = "Issuer Group Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Option-1. Key in Issuer Group Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click" &
    " the ... for Issuer Group Code List."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbIssuerGroupCode.SuperTip = SuperToolTip4
        Me.cmbIssuerGroupCode.TabIndex = 2
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpIssuer.SetValidationRule(Me.cmbIssuerGroupCode, ConditionValidationRule3)
        '
        'txtIssuerName
        '
        Me.txtIssuerName.Location = New System.Drawing.Point(295, 84)
        Me.txtIssuerName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtIssuerName.Name = "txtIssuerName"
        Me.txtIssuerName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtIssuerName.Properties.Appearance.Options.UseBackColor = True
        Me.txtIssuerName.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIssuerName.Size = New System.Drawing.Size(168, 22)
        ToolTipTitleItem5.Text = "Issuer Name"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Key In Issuer Name"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.txtIssuerName.SuperTip = SuperToolTip5
        Me.txtIssuerName.TabIndex = 1
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpIssuer.SetValidationRule(Me.txtIssuerName, ConditionValidationRule4)
        '
        'txtIssuerCode
        '
        Me.txtIssuerCode.Location = New System.Drawing.Point(295, 52)
        Me.txtIssuerCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtIssuerCode.Name = "txtIssuerCode"
        Me.txtIssuerCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtIssuerCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtIssuerCode.Properties.MaxLength = 20
        Me.txtIssuerCode.Size = New System.Drawing.Size(168, 22)
        ToolTipTitleItem6.Text = "Issuer Code"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Please Key In Issuer Code"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.txtIssuerCode.SuperTip = SuperToolTip6
        Me.txtIssuerCode.TabIndex = 0
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpIssuer.SetValidationRule(Me.txtIssuerCode, ConditionValidationRule5)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(48, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 17)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Rating :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(48, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(131, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Issuer Group Code :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(48, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Issuer Name :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(48, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Issuer Code :"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnOK)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 321)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(535, 62)
        Me.PanelControl1.TabIndex = 6
        '
        'BtnOK
        '
        Me.BtnOK.ImageOptions.Image = CType(resources.GetObject("BtnOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOK.Location = New System.Drawing.Point(413, 6)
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
        'dvpIssuer
        '
        Me.dvpIssuer.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(535, 62)
        Me.PnHeader.TabIndex = 78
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
        Me.PicHeader.EditValue = Global.ObreRo.My.Resources.Resources.Derivative_Benchmark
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
        'FormIssuerGroupCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(535, 383)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.grpIssuer)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FormIssuerGroupCode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Issuer"
        CType(Me.grpIssuer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpIssuer.ResumeLayout(False)
        Me.grpIssuer.PerformLayout()
        CType(Me.calShareholdersFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRating.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIssuerGroupCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIssuerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIssuerCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dvpIssuer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpIssuer As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIssuerName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIssuerCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpIssuer As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents cmbRating As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbIssuerGroupCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents cmbRank As FendarenControls.FendarenLookUpEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents calShareholdersFund As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
