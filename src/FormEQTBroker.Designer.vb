<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormEQTBroker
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEQTBroker))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpEQTBroker = New DevExpress.XtraEditors.GroupControl()
        Me.lblAccNo = New DevExpress.XtraEditors.LabelControl()
        Me.TxtAccNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblBrokerageCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbExchange = New FendarenControls.FendarenLookUpEdit()
        Me.ChkAllFund = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkAllBroker = New DevExpress.XtraEditors.CheckEdit()
        Me.lblExchange = New DevExpress.XtraEditors.LabelControl()
        Me.CmbBrokerageCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblBroker = New DevExpress.XtraEditors.LabelControl()
        Me.CmbBroker = New FendarenControls.FendarenLookUpEdit()
        Me.dvpEQTBroker = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.lblFundCompanyID = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCompanyID = New FendarenControls.FendarenLookUpEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GrpEQTBroker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpEQTBroker.SuspendLayout()
        CType(Me.TxtAccNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbExchange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkAllFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkAllBroker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBrokerageCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBroker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpEQTBroker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCompanyID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 309)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(479, 50)
        Me.PanelControl1.TabIndex = 48
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(374, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 7
        Me.BtnSave.Text = "BtnSave"
        '
        'GrpEQTBroker
        '
        Me.GrpEQTBroker.Controls.Add(Me.lblFundCompanyID)
        Me.GrpEQTBroker.Controls.Add(Me.cmbFundCompanyID)
        Me.GrpEQTBroker.Controls.Add(Me.lblAccNo)
        Me.GrpEQTBroker.Controls.Add(Me.TxtAccNo)
        Me.GrpEQTBroker.Controls.Add(Me.lblBrokerageCode)
        Me.GrpEQTBroker.Controls.Add(Me.CmbExchange)
        Me.GrpEQTBroker.Controls.Add(Me.ChkAllFund)
        Me.GrpEQTBroker.Controls.Add(Me.ChkAllBroker)
        Me.GrpEQTBroker.Controls.Add(Me.lblExchange)
        Me.GrpEQTBroker.Controls.Add(Me.CmbBrokerageCode)
        Me.GrpEQTBroker.Controls.Add(Me.lblFundCode)
        Me.GrpEQTBroker.Controls.Add(Me.CmbFundCode)
        Me.GrpEQTBroker.Controls.Add(Me.lblBroker)
        Me.GrpEQTBroker.Controls.Add(Me.CmbBroker)
        Me.GrpEQTBroker.Location = New System.Drawing.Point(0, 51)
        Me.GrpEQTBroker.Name = "GrpEQTBroker"
        Me.GrpEQTBroker.Size = New System.Drawing.Size(479, 260)
        Me.GrpEQTBroker.TabIndex = 49
        Me.GrpEQTBroker.Text = "GrpEQTBroker"
        '
        'lblAccNo
        '
        Me.lblAccNo.Location = New System.Drawing.Point(60, 196)
        Me.lblAccNo.Name = "lblAccNo"
        Me.lblAccNo.Size = New System.Drawing.Size(40, 13)
        Me.lblAccNo.TabIndex = 101
        Me.lblAccNo.Text = "lblAccNo"
        '
        'TxtAccNo
        '
        Me.TxtAccNo.Location = New System.Drawing.Point(203, 193)
        Me.TxtAccNo.Name = "TxtAccNo"
        Me.TxtAccNo.Size = New System.Drawing.Size(175, 20)
        Me.TxtAccNo.TabIndex = 6
        '
        'lblBrokerageCode
        '
        Me.lblBrokerageCode.Location = New System.Drawing.Point(60, 170)
        Me.lblBrokerageCode.Name = "lblBrokerageCode"
        Me.lblBrokerageCode.Size = New System.Drawing.Size(82, 13)
        Me.lblBrokerageCode.TabIndex = 99
        Me.lblBrokerageCode.Text = "lblBrokerageRate"
        '
        'CmbExchange
        '
        Me.CmbExchange.Location = New System.Drawing.Point(203, 141)
        Me.CmbExchange.Name = "CmbExchange"
        Me.CmbExchange.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbExchange.Properties.Appearance.Options.UseBackColor = True
        Me.CmbExchange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbExchange.Properties.DropDownRows = 8
        Me.CmbExchange.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbExchange.Properties.HotTrackItems = False
        Me.CmbExchange.Properties.NullText = ""
        Me.CmbExchange.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbExchange.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbExchange.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbExchange.Size = New System.Drawing.Size(175, 20)
        Me.CmbExchange.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpEQTBroker.SetValidationRule(Me.CmbExchange, ConditionValidationRule1)
        '
        'ChkAllFund
        '
        Me.ChkAllFund.Location = New System.Drawing.Point(203, 66)
        Me.ChkAllFund.Name = "ChkAllFund"
        Me.ChkAllFund.Properties.Caption = "ChkAllFunds"
        Me.ChkAllFund.Size = New System.Drawing.Size(151, 18)
        Me.ChkAllFund.TabIndex = 1
        '
        'ChkAllBroker
        '
        Me.ChkAllBroker.Location = New System.Drawing.Point(203, 116)
        Me.ChkAllBroker.Name = "ChkAllBroker"
        Me.ChkAllBroker.Properties.Caption = "ChkAllBroker"
        Me.ChkAllBroker.Size = New System.Drawing.Size(151, 18)
        Me.ChkAllBroker.TabIndex = 3
        '
        'lblExchange
        '
        Me.lblExchange.Location = New System.Drawing.Point(60, 144)
        Me.lblExchange.Name = "lblExchange"
        Me.lblExchange.Size = New System.Drawing.Size(57, 13)
        Me.lblExchange.TabIndex = 99
        Me.lblExchange.Text = "lblExchange"
        '
        'CmbBrokerageCode
        '
        Me.CmbBrokerageCode.Location = New System.Drawing.Point(203, 167)
        Me.CmbBrokerageCode.Name = "CmbBrokerageCode"
        Me.CmbBrokerageCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBrokerageCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBrokerageCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbBrokerageCode.Properties.DropDownRows = 8
        Me.CmbBrokerageCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbBrokerageCode.Properties.HotTrackItems = False
        Me.CmbBrokerageCode.Properties.NullText = ""
        Me.CmbBrokerageCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBrokerageCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBrokerageCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBrokerageCode.Size = New System.Drawing.Size(175, 20)
        Me.CmbBrokerageCode.TabIndex = 5
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpEQTBroker.SetValidationRule(Me.CmbBrokerageCode, ConditionValidationRule2)
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(60, 44)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 99
        Me.lblFundCode.Text = "lblFundCode"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(203, 41)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(175, 20)
        Me.CmbFundCode.TabIndex = 0
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpEQTBroker.SetValidationRule(Me.CmbFundCode, ConditionValidationRule3)
        '
        'lblBroker
        '
        Me.lblBroker.Location = New System.Drawing.Point(60, 93)
        Me.lblBroker.Name = "lblBroker"
        Me.lblBroker.Size = New System.Drawing.Size(41, 13)
        Me.lblBroker.TabIndex = 99
        Me.lblBroker.Text = "lblBroker"
        '
        'CmbBroker
        '
        Me.CmbBroker.Location = New System.Drawing.Point(203, 90)
        Me.CmbBroker.Name = "CmbBroker"
        Me.CmbBroker.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBroker.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBroker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbBroker.Properties.DropDownRows = 8
        Me.CmbBroker.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbBroker.Properties.HotTrackItems = False
        Me.CmbBroker.Properties.NullText = ""
        Me.CmbBroker.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBroker.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBroker.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBroker.Size = New System.Drawing.Size(175, 20)
        Me.CmbBroker.TabIndex = 2
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpEQTBroker.SetValidationRule(Me.CmbBroker, ConditionValidationRule4)
        Me.dvpEQTBroker.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(479, 50)
        Me.PnHeader.TabIndex = 63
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
        Me.PicHeader.EditValue = My.Resources.Resources.Broker2
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'lblFundCompanyID
        '
        Me.lblFundCompanyID.Location = New System.Drawing.Point(60, 222)
        Me.lblFundCompanyID.Name = "lblFundCompanyID"
        Me.lblFundCompanyID.Size = New System.Drawing.Size(90, 13)
        Me.lblFundCompanyID.TabIndex = 103
        Me.lblFundCompanyID.Text = "lblFundCompanyID"
        '
        'cmbFundCompanyID
        '
        Me.cmbFundCompanyID.Location = New System.Drawing.Point(203, 219)
        Me.cmbFundCompanyID.Name = "cmbFundCompanyID"
        Me.cmbFundCompanyID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCompanyID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCompanyID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCompanyID.Properties.DropDownRows = 8
        Me.cmbFundCompanyID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCompanyID.Properties.HotTrackItems = False
        Me.cmbFundCompanyID.Properties.NullText = ""
        Me.cmbFundCompanyID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCompanyID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCompanyID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCompanyID.Size = New System.Drawing.Size(175, 20)
        Me.cmbFundCompanyID.TabIndex = 102
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpEQTBroker.SetValidationRule(Me.cmbFundCompanyID, ConditionValidationRule5)
        '
        'FormEQTBroker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(479, 359)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.GrpEQTBroker)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormEQTBroker.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormEQTBroker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormEQTBroker"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GrpEQTBroker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpEQTBroker.ResumeLayout(False)
        Me.GrpEQTBroker.PerformLayout()
        CType(Me.TxtAccNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbExchange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkAllFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkAllBroker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBrokerageCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBroker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpEQTBroker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCompanyID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrpEQTBroker As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblBroker As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbBroker As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblExchange As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbBrokerageCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpEQTBroker As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents ChkAllBroker As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkAllFund As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblBrokerageCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbExchange As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblAccNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAccNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lblFundCompanyID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCompanyID As FendarenControls.FendarenLookUpEdit
End Class
