<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCDSBroker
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCDSBroker))
        Me.GrpCDS = New DevExpress.XtraEditors.GroupControl()
        Me.CMBFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.CMBCounterPartyCode = New FendarenControls.FendarenLookUpEdit()
        Me.CMBCDSAcc = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpCDSBroker = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GrpCDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCDS.SuspendLayout()
        CType(Me.CMBFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBCounterPartyCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMBCDSAcc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpCDSBroker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpCDS
        '
        Me.GrpCDS.Controls.Add(Me.CMBFundCode)
        Me.GrpCDS.Controls.Add(Me.LabelControl3)
        Me.GrpCDS.Controls.Add(Me.CMBCounterPartyCode)
        Me.GrpCDS.Controls.Add(Me.CMBCDSAcc)
        Me.GrpCDS.Controls.Add(Me.LabelControl2)
        Me.GrpCDS.Controls.Add(Me.LabelControl1)
        Me.GrpCDS.Location = New System.Drawing.Point(0, 51)
        Me.GrpCDS.Name = "GrpCDS"
        Me.GrpCDS.Size = New System.Drawing.Size(459, 210)
        Me.GrpCDS.TabIndex = 46
        Me.GrpCDS.Text = "GrpCDS"
        '
        'CMBFundCode
        '
        Me.CMBFundCode.Location = New System.Drawing.Point(202, 64)
        Me.CMBFundCode.Name = "CMBFundCode"
        Me.CMBFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CMBFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CMBFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBFundCode.Properties.DropDownRows = 8
        Me.CMBFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CMBFundCode.Properties.HotTrackItems = False
        Me.CMBFundCode.Properties.NullText = ""
        Me.CMBFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CMBFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBFundCode.Size = New System.Drawing.Size(175, 20)
        Me.CMBFundCode.TabIndex = 2
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpCDSBroker.SetValidationRule(Me.CMBFundCode, ConditionValidationRule1)
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(89, 67)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl3.TabIndex = 20
        Me.LabelControl3.Text = "LabelControl3"
        '
        'CMBCounterPartyCode
        '
        Me.CMBCounterPartyCode.Location = New System.Drawing.Point(202, 90)
        Me.CMBCounterPartyCode.Name = "CMBCounterPartyCode"
        Me.CMBCounterPartyCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CMBCounterPartyCode.Properties.Appearance.Options.UseBackColor = True
        Me.CMBCounterPartyCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBCounterPartyCode.Properties.DropDownRows = 8
        Me.CMBCounterPartyCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CMBCounterPartyCode.Properties.HotTrackItems = False
        Me.CMBCounterPartyCode.Properties.NullText = ""
        Me.CMBCounterPartyCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CMBCounterPartyCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBCounterPartyCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBCounterPartyCode.Size = New System.Drawing.Size(175, 20)
        Me.CMBCounterPartyCode.TabIndex = 3
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpCDSBroker.SetValidationRule(Me.CMBCounterPartyCode, ConditionValidationRule2)
        '
        'CMBCDSAcc
        '
        Me.CMBCDSAcc.Location = New System.Drawing.Point(202, 38)
        Me.CMBCDSAcc.Name = "CMBCDSAcc"
        Me.CMBCDSAcc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CMBCDSAcc.Properties.Appearance.Options.UseBackColor = True
        Me.CMBCDSAcc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CMBCDSAcc.Properties.DropDownRows = 8
        Me.CMBCDSAcc.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CMBCDSAcc.Properties.HotTrackItems = False
        Me.CMBCDSAcc.Properties.NullText = ""
        Me.CMBCDSAcc.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CMBCDSAcc.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CMBCDSAcc.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBCDSAcc.Size = New System.Drawing.Size(175, 20)
        Me.CMBCDSAcc.TabIndex = 1
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpCDSBroker.SetValidationRule(Me.CMBCDSAcc, ConditionValidationRule3)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(89, 93)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl2.TabIndex = 17
        Me.LabelControl2.Text = "LabelControl2"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(89, 41)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl1.TabIndex = 16
        Me.LabelControl1.Text = "LabelControl1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 211)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(459, 50)
        Me.PanelControl1.TabIndex = 47
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(354, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 40)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "btnSave"
        '
        'dvpCDSBroker
        '
        Me.dvpCDSBroker.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(459, 50)
        Me.PnHeader.TabIndex = 62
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
        Me.PicHeader.EditValue = Global.ObreRo.My.Resources.Resources.Broker
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormCDSBroker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(459, 261)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GrpCDS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormCDSBroker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormCDSBroker"
        CType(Me.GrpCDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCDS.ResumeLayout(False)
        Me.GrpCDS.PerformLayout()
        CType(Me.CMBFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBCounterPartyCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMBCDSAcc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dvpCDSBroker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpCDS As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CMBFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CMBCounterPartyCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CMBCDSAcc As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpCDSBroker As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
