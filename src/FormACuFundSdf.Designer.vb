<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormACuFundSdf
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormACuFundSdf))
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.gcuFundInfo = New DevExpress.XtraEditors.GroupControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblPoolID = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPoolID = New FendarenControls.FendarenLookUpEdit()
        Me.txtuFundName = New DevExpress.XtraEditors.TextEdit()
        Me.chkActive = New DevExpress.XtraEditors.CheckEdit()
        Me.lbluFundName = New DevExpress.XtraEditors.LabelControl()
        Me.lbluFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.DvpUFund = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.txtuFundCurr = New DevExpress.XtraEditors.TextEdit()
        Me.lbluFundCurr = New DevExpress.XtraEditors.LabelControl()
        CType(Me.gcuFundInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcuFundInfo.SuspendLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPoolID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtuFundName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.DvpUFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtuFundCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcuFundInfo
        '
        Me.gcuFundInfo.Controls.Add(Me.lbluFundCurr)
        Me.gcuFundInfo.Controls.Add(Me.txtuFundCurr)
        Me.gcuFundInfo.Controls.Add(Me.cmbFundCode)
        Me.gcuFundInfo.Controls.Add(Me.lblPoolID)
        Me.gcuFundInfo.Controls.Add(Me.cmbPoolID)
        Me.gcuFundInfo.Controls.Add(Me.txtuFundName)
        Me.gcuFundInfo.Controls.Add(Me.chkActive)
        Me.gcuFundInfo.Controls.Add(Me.lbluFundName)
        Me.gcuFundInfo.Controls.Add(Me.lbluFundCode)
        Me.gcuFundInfo.Controls.Add(Me.PanelControl1)
        Me.gcuFundInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gcuFundInfo.Location = New System.Drawing.Point(0, 81)
        Me.gcuFundInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.gcuFundInfo.Name = "gcuFundInfo"
        Me.gcuFundInfo.Size = New System.Drawing.Size(720, 409)
        Me.gcuFundInfo.TabIndex = 12
        Me.gcuFundInfo.Text = "gcuFundInfo"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(270, 60)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(225, 26)
        Me.cmbFundCode.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Please Enter Fund Code"
        Me.DvpUFund.SetValidationRule(Me.cmbFundCode, ConditionValidationRule1)
        '
        'lblPoolID
        '
        Me.lblPoolID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPoolID.Location = New System.Drawing.Point(40, 183)
        Me.lblPoolID.Margin = New System.Windows.Forms.Padding(4)
        Me.lblPoolID.Name = "lblPoolID"
        Me.lblPoolID.Size = New System.Drawing.Size(65, 19)
        Me.lblPoolID.TabIndex = 6
        Me.lblPoolID.Text = "lblPoolID"
        '
        'cmbPoolID
        '
        Me.cmbPoolID.Location = New System.Drawing.Point(270, 180)
        Me.cmbPoolID.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbPoolID.Name = "cmbPoolID"
        Me.cmbPoolID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbPoolID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPoolID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPoolID.Properties.DropDownRows = 8
        Me.cmbPoolID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbPoolID.Properties.HotTrackItems = False
        Me.cmbPoolID.Properties.NullText = ""
        Me.cmbPoolID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPoolID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbPoolID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPoolID.Size = New System.Drawing.Size(225, 26)
        Me.cmbPoolID.TabIndex = 4
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Please Enter Pool ID"
        Me.DvpUFund.SetValidationRule(Me.cmbPoolID, ConditionValidationRule2)
        '
        'txtuFundName
        '
        Me.txtuFundName.Location = New System.Drawing.Point(270, 100)
        Me.txtuFundName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtuFundName.Name = "txtuFundName"
        Me.txtuFundName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtuFundName.Properties.Appearance.Options.UseBackColor = True
        Me.txtuFundName.Size = New System.Drawing.Size(352, 26)
        Me.txtuFundName.TabIndex = 2
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "Please Enter a Value"
        Me.DvpUFund.SetValidationRule(Me.txtuFundName, ConditionValidationRule3)
        '
        'chkActive
        '
        Me.chkActive.Location = New System.Drawing.Point(270, 225)
        Me.chkActive.Margin = New System.Windows.Forms.Padding(4)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Properties.Caption = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(232, 25)
        Me.chkActive.TabIndex = 5
        '
        'lbluFundName
        '
        Me.lbluFundName.Location = New System.Drawing.Point(40, 103)
        Me.lbluFundName.Margin = New System.Windows.Forms.Padding(4)
        Me.lbluFundName.Name = "lbluFundName"
        Me.lbluFundName.Size = New System.Drawing.Size(102, 19)
        Me.lbluFundName.TabIndex = 2
        Me.lbluFundName.Text = "lbluFundName"
        '
        'lbluFundCode
        '
        Me.lbluFundCode.Location = New System.Drawing.Point(40, 63)
        Me.lbluFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lbluFundCode.Name = "lbluFundCode"
        Me.lbluFundCode.Size = New System.Drawing.Size(97, 19)
        Me.lbluFundCode.TabIndex = 1
        Me.lbluFundCode.Text = "lbluFundCode"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 310)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(716, 97)
        Me.PanelControl1.TabIndex = 11
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(564, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(150, 93)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "btnSave"
        '
        'DvpUFund
        '
        Me.DvpUFund.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(5)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(720, 81)
        Me.PnHeader.TabIndex = 65
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(113, 23)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(5)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(52, 19)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(37, 7)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(60, 58)
        Me.PicHeader.TabIndex = 0
        '
        'txtuFundCurr
        '
        Me.txtuFundCurr.Location = New System.Drawing.Point(270, 140)
        Me.txtuFundCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.txtuFundCurr.Name = "txtuFundCurr"
        Me.txtuFundCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtuFundCurr.Properties.Appearance.Options.UseBackColor = True
        Me.txtuFundCurr.Size = New System.Drawing.Size(225, 26)
        Me.txtuFundCurr.TabIndex = 3
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "Please Enter a Value"
        Me.DvpUFund.SetValidationRule(Me.txtuFundCurr, ConditionValidationRule4)
        '
        'lbluFundCurr
        '
        Me.lbluFundCurr.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbluFundCurr.Location = New System.Drawing.Point(40, 143)
        Me.lbluFundCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.lbluFundCurr.Name = "lbluFundCurr"
        Me.lbluFundCurr.Size = New System.Drawing.Size(92, 19)
        Me.lbluFundCurr.TabIndex = 13
        Me.lbluFundCurr.Text = "lbluFundCurr"
        '
        'FormACuFundSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 490)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.gcuFundInfo)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FormACuFundSdf"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormACuFundSdf"
        CType(Me.gcuFundInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcuFundInfo.ResumeLayout(False)
        Me.gcuFundInfo.PerformLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPoolID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtuFundName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.DvpUFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtuFundCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gcuFundInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lbluFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lbluFundName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DvpUFund As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents txtuFundName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbPoolID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPoolID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lbluFundCurr As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtuFundCurr As DevExpress.XtraEditors.TextEdit
End Class
