<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRAClientStatus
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
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FormRAClientStatus))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        GrpAML = New DevExpress.XtraEditors.GroupControl()
        LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        btnSave = New DevExpress.XtraEditors.SimpleButton()
        LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        CMBFundCode = New FendarenControls.FendarenLookUpEdit()
        LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        dvpCDSBroker = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(components)
        PnHeader = New DevExpress.XtraEditors.PanelControl()
        LblTitle = New DevExpress.XtraEditors.LabelControl()
        PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CMBStatus = New DevExpress.XtraEditors.ComboBoxEdit()
        CMBSource = New DevExpress.XtraEditors.ComboBoxEdit()
        txtReason = New DevExpress.XtraEditors.MemoEdit()
        CType(GrpAML, ComponentModel.ISupportInitialize).BeginInit()
        GrpAML.SuspendLayout()
        CType(CMBFundCode.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl1, ComponentModel.ISupportInitialize).BeginInit()
        CType(dvpCDSBroker, ComponentModel.ISupportInitialize).BeginInit()
        CType(PnHeader, ComponentModel.ISupportInitialize).BeginInit()
        PnHeader.SuspendLayout()
        CType(PicHeader.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(CMBStatus.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(CMBSource.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtReason.Properties, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' GrpAML
        ' 
        GrpAML.Controls.Add(LabelControl4)
        GrpAML.Controls.Add(btnSave)
        GrpAML.Controls.Add(LabelControl3)
        GrpAML.Controls.Add(CMBFundCode)
        GrpAML.Controls.Add(LabelControl2)
        GrpAML.Controls.Add(LabelControl1)
        GrpAML.Controls.Add(CMBStatus)
        GrpAML.Controls.Add(CMBSource)
        GrpAML.Controls.Add(txtReason)
        GrpAML.Location = New Point(0, 63)
        GrpAML.Margin = New Padding(4)
        GrpAML.Name = "GrpAML"
        GrpAML.Size = New Size(536, 284)
        GrpAML.TabIndex = 63
        GrpAML.Text = "GrpAML"
        ' 
        ' LabelControl4
        ' 
        LabelControl4.Location = New Point(104, 145)
        LabelControl4.Margin = New Padding(4)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New Size(78, 16)
        LabelControl4.TabIndex = 67
        LabelControl4.Text = "LabelControl4"
        ' 
        ' btnSave
        ' 
        btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), Image)
        btnSave.Location = New Point(413, 229)
        btnSave.Margin = New Padding(4)
        btnSave.Name = "btnSave"
        btnSave.Size = New Size(117, 49)
        btnSave.TabIndex = 66
        btnSave.Text = "btnSave"
        ' 
        ' LabelControl3
        ' 
        LabelControl3.Location = New Point(104, 82)
        LabelControl3.Margin = New Padding(4)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New Size(78, 16)
        LabelControl3.TabIndex = 20
        LabelControl3.Text = "LabelControl3"
        ' 
        ' CMBFundCode
        ' 
        CMBFundCode.Location = New Point(236, 47)
        CMBFundCode.Margin = New Padding(4)
        CMBFundCode.Name = "CMBFundCode"
        CMBFundCode.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        CMBFundCode.Properties.Appearance.Options.UseBackColor = True
        CMBFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        CMBFundCode.Properties.DropDownRows = 8
        CMBFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        CMBFundCode.Properties.HotTrackItems = False
        CMBFundCode.Properties.NullText = ""
        CMBFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        CMBFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CMBFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CMBFundCode.Size = New Size(204, 22)
        CMBFundCode.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        dvpCDSBroker.SetValidationRule(CMBFundCode, ConditionValidationRule1)
        ' 
        ' LabelControl2
        ' 
        LabelControl2.Location = New Point(104, 114)
        LabelControl2.Margin = New Padding(4)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New Size(78, 16)
        LabelControl2.TabIndex = 17
        LabelControl2.Text = "LabelControl2"
        ' 
        ' LabelControl1
        ' 
        LabelControl1.Location = New Point(104, 50)
        LabelControl1.Margin = New Padding(4)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New Size(78, 16)
        LabelControl1.TabIndex = 16
        LabelControl1.Text = "LabelControl1"
        ' 
        ' PanelControl1
        ' 
        PanelControl1.Dock = DockStyle.Bottom
        PanelControl1.Location = New Point(0, 285)
        PanelControl1.Margin = New Padding(4)
        PanelControl1.Name = "PanelControl1"
        PanelControl1.Size = New Size(536, 62)
        PanelControl1.TabIndex = 64
        ' 
        ' dvpCDSBroker
        ' 
        dvpCDSBroker.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.None
        ' 
        ' PnHeader
        ' 
        PnHeader.Controls.Add(LblTitle)
        PnHeader.Controls.Add(PicHeader)
        PnHeader.Dock = DockStyle.Top
        PnHeader.Location = New Point(0, 0)
        PnHeader.Margin = New Padding(4)
        PnHeader.Name = "PnHeader"
        PnHeader.Size = New Size(536, 62)
        PnHeader.TabIndex = 65
        ' 
        ' LblTitle
        ' 
        LblTitle.Location = New Point(88, 18)
        LblTitle.Margin = New Padding(4)
        LblTitle.Name = "LblTitle"
        LblTitle.Size = New Size(41, 16)
        LblTitle.TabIndex = 3
        LblTitle.Text = "LblTitle"
        ' 
        ' PicHeader
        ' 
        PicHeader.Cursor = Cursors.Default
        PicHeader.EditValue = My.Resources.Resources.Broker
        PicHeader.Location = New Point(29, 6)
        PicHeader.Margin = New Padding(4)
        PicHeader.Name = "PicHeader"
        PicHeader.Properties.Appearance.BackColor = Color.Transparent
        PicHeader.Properties.Appearance.Options.UseBackColor = True
        PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        PicHeader.Size = New Size(47, 49)
        PicHeader.TabIndex = 0
        ' 
        ' CMBStatus
        ' 
        CMBStatus.Location = New Point(236, 79)
        CMBStatus.Margin = New Padding(4)
        CMBStatus.Name = "CMBStatus"
        CMBStatus.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        CMBStatus.Properties.Appearance.Options.UseBackColor = True
        CMBStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        CMBStatus.Properties.PopupSizeable = True
        CMBStatus.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CMBStatus.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CMBStatus.Size = New Size(204, 22)
        CMBStatus.TabIndex = 2
        ' 
        ' CMBSource
        ' 
        CMBSource.Location = New Point(236, 111)
        CMBSource.Margin = New Padding(4)
        CMBSource.Name = "CMBSource"
        CMBSource.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        CMBSource.Properties.Appearance.Options.UseBackColor = True
        CMBSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        CMBSource.Properties.PopupSizeable = True
        CMBSource.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CMBSource.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CMBSource.Size = New Size(204, 22)
        CMBSource.TabIndex = 3
        ' 
        ' txtReason
        ' 
        txtReason.Location = New Point(236, 144)
        txtReason.Name = "txtReason"
        txtReason.Properties.Appearance.BackColor = Color.White
        txtReason.Properties.Appearance.Options.UseBackColor = True
        txtReason.Properties.MaxLength = 500
        txtReason.Size = New Size(204, 71)
        txtReason.TabIndex = 68
        ' 
        ' FormRAClientStatus
        ' 
        AutoScaleDimensions = New SizeF(7F, 16F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(536, 347)
        Controls.Add(GrpAML)
        Controls.Add(PanelControl1)
        Controls.Add(PnHeader)
        Name = "FormRAClientStatus"
        StartPosition = FormStartPosition.CenterScreen
        Text = "FormRAClientStatus"
        CType(GrpAML, ComponentModel.ISupportInitialize).EndInit()
        GrpAML.ResumeLayout(False)
        GrpAML.PerformLayout()
        CType(CMBFundCode.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl1, ComponentModel.ISupportInitialize).EndInit()
        CType(dvpCDSBroker, ComponentModel.ISupportInitialize).EndInit()
        CType(PnHeader, ComponentModel.ISupportInitialize).EndInit()
        PnHeader.ResumeLayout(False)
        PnHeader.PerformLayout()
        CType(PicHeader.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CMBStatus.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CMBSource.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtReason.Properties, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents GrpAML As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dvpCDSBroker As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CMBFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CMBStatus As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CMBSource As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtReason As DevExpress.XtraEditors.MemoEdit
End Class
