<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUTFRSPList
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
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.dvpRSPList = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblAccNo = New DevExpress.XtraEditors.LabelControl()
        Me.TxtAccNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblFrequency = New DevExpress.XtraEditors.LabelControl()
        Me.lblRSPNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.GrpRSPList = New DevExpress.XtraEditors.GroupControl()
        Me.TxtPayRefNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblPayRefNo = New DevExpress.XtraEditors.LabelControl()
        Me.dtInactiveDate = New DevExpress.XtraEditors.DateEdit()
        Me.ChkDeclareInactive = New DevExpress.XtraEditors.CheckEdit()
        Me.lblTerminationDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblInactive = New DevExpress.XtraEditors.LabelControl()
        Me.TxtFrequency = New DevExpress.XtraEditors.TextEdit()
        Me.TxtRSPNo = New DevExpress.XtraEditors.TextEdit()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.dvpRSPList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAccNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpRSPList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpRSPList.SuspendLayout()
        CType(Me.TxtPayRefNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInactiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInactiveDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDeclareInactive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFrequency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRSPNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.Broker2
        Me.PicHeader.Location = New System.Drawing.Point(38, 7)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(60, 58)
        Me.PicHeader.TabIndex = 0
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(737, 73)
        Me.PnHeader.TabIndex = 66
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(112, 22)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(52, 19)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'dvpRSPList
        '
        Me.dvpRSPList.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.OnControlValueChanged
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Enabled = False
        Me.CmbFundCode.Location = New System.Drawing.Point(304, 53)
        Me.CmbFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(262, 26)
        Me.CmbFundCode.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpRSPList.SetValidationRule(Me.CmbFundCode, ConditionValidationRule1)
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Enabled = False
        Me.CmbStockCode.Location = New System.Drawing.Point(304, 94)
        Me.CmbStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(262, 26)
        Me.CmbStockCode.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpRSPList.SetValidationRule(Me.CmbStockCode, ConditionValidationRule2)
        '
        'lblAccNo
        '
        Me.lblAccNo.Location = New System.Drawing.Point(90, 212)
        Me.lblAccNo.Margin = New System.Windows.Forms.Padding(4)
        Me.lblAccNo.Name = "lblAccNo"
        Me.lblAccNo.Size = New System.Drawing.Size(62, 19)
        Me.lblAccNo.TabIndex = 101
        Me.lblAccNo.Text = "lblAccNo"
        '
        'TxtAccNo
        '
        Me.TxtAccNo.Enabled = False
        Me.TxtAccNo.Location = New System.Drawing.Point(304, 209)
        Me.TxtAccNo.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAccNo.Name = "TxtAccNo"
        Me.TxtAccNo.Size = New System.Drawing.Size(262, 26)
        Me.TxtAccNo.TabIndex = 4
        '
        'lblFrequency
        '
        Me.lblFrequency.Location = New System.Drawing.Point(90, 251)
        Me.lblFrequency.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.Size = New System.Drawing.Size(89, 19)
        Me.lblFrequency.TabIndex = 99
        Me.lblFrequency.Text = "lblFrequency"
        '
        'lblRSPNo
        '
        Me.lblRSPNo.Location = New System.Drawing.Point(90, 135)
        Me.lblRSPNo.Margin = New System.Windows.Forms.Padding(4)
        Me.lblRSPNo.Name = "lblRSPNo"
        Me.lblRSPNo.Size = New System.Drawing.Size(65, 19)
        Me.lblRSPNo.TabIndex = 99
        Me.lblRSPNo.Text = "lblRSPNo"
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(90, 57)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(88, 19)
        Me.lblFundCode.TabIndex = 99
        Me.lblFundCode.Text = "lblFundCode"
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(90, 97)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(91, 19)
        Me.lblStockCode.TabIndex = 99
        Me.lblStockCode.Text = "lblStockCode"
        '
        'GrpRSPList
        '
        Me.GrpRSPList.Controls.Add(Me.TxtPayRefNo)
        Me.GrpRSPList.Controls.Add(Me.lblPayRefNo)
        Me.GrpRSPList.Controls.Add(Me.dtInactiveDate)
        Me.GrpRSPList.Controls.Add(Me.ChkDeclareInactive)
        Me.GrpRSPList.Controls.Add(Me.lblTerminationDate)
        Me.GrpRSPList.Controls.Add(Me.lblInactive)
        Me.GrpRSPList.Controls.Add(Me.TxtFrequency)
        Me.GrpRSPList.Controls.Add(Me.TxtRSPNo)
        Me.GrpRSPList.Controls.Add(Me.lblAccNo)
        Me.GrpRSPList.Controls.Add(Me.TxtAccNo)
        Me.GrpRSPList.Controls.Add(Me.lblFrequency)
        Me.GrpRSPList.Controls.Add(Me.lblRSPNo)
        Me.GrpRSPList.Controls.Add(Me.lblFundCode)
        Me.GrpRSPList.Controls.Add(Me.CmbFundCode)
        Me.GrpRSPList.Controls.Add(Me.lblStockCode)
        Me.GrpRSPList.Controls.Add(Me.CmbStockCode)
        Me.GrpRSPList.Location = New System.Drawing.Point(0, 75)
        Me.GrpRSPList.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpRSPList.Name = "GrpRSPList"
        Me.GrpRSPList.Size = New System.Drawing.Size(718, 381)
        Me.GrpRSPList.TabIndex = 65
        Me.GrpRSPList.Text = "GrpRSPList"
        '
        'TxtPayRefNo
        '
        Me.TxtPayRefNo.Enabled = False
        Me.TxtPayRefNo.Location = New System.Drawing.Point(304, 172)
        Me.TxtPayRefNo.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPayRefNo.Name = "TxtPayRefNo"
        Me.TxtPayRefNo.Size = New System.Drawing.Size(262, 26)
        Me.TxtPayRefNo.TabIndex = 3
        '
        'lblPayRefNo
        '
        Me.lblPayRefNo.Location = New System.Drawing.Point(90, 175)
        Me.lblPayRefNo.Margin = New System.Windows.Forms.Padding(4)
        Me.lblPayRefNo.Name = "lblPayRefNo"
        Me.lblPayRefNo.Size = New System.Drawing.Size(85, 19)
        Me.lblPayRefNo.TabIndex = 154
        Me.lblPayRefNo.Text = "lblPayRefNo"
        '
        'dtInactiveDate
        '
        Me.dtInactiveDate.EditValue = Nothing
        Me.dtInactiveDate.Location = New System.Drawing.Point(304, 288)
        Me.dtInactiveDate.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.dtInactiveDate.Name = "dtInactiveDate"
        Me.dtInactiveDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtInactiveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtInactiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtInactiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtInactiveDate.Size = New System.Drawing.Size(262, 26)
        Me.dtInactiveDate.TabIndex = 6
        '
        'ChkDeclareInactive
        '
        Me.ChkDeclareInactive.Location = New System.Drawing.Point(304, 327)
        Me.ChkDeclareInactive.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ChkDeclareInactive.Name = "ChkDeclareInactive"
        Me.ChkDeclareInactive.Properties.Caption = "ChkDeclareInactive"
        Me.ChkDeclareInactive.Size = New System.Drawing.Size(363, 25)
        Me.ChkDeclareInactive.TabIndex = 7
        '
        'lblTerminationDate
        '
        Me.lblTerminationDate.Location = New System.Drawing.Point(90, 291)
        Me.lblTerminationDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblTerminationDate.Name = "lblTerminationDate"
        Me.lblTerminationDate.Size = New System.Drawing.Size(135, 19)
        Me.lblTerminationDate.TabIndex = 105
        Me.lblTerminationDate.Text = "lblTerminationDate"
        '
        'lblInactive
        '
        Me.lblInactive.Location = New System.Drawing.Point(90, 330)
        Me.lblInactive.Margin = New System.Windows.Forms.Padding(4)
        Me.lblInactive.Name = "lblInactive"
        Me.lblInactive.Size = New System.Drawing.Size(72, 19)
        Me.lblInactive.TabIndex = 104
        Me.lblInactive.Text = "lblInactive"
        '
        'TxtFrequency
        '
        Me.TxtFrequency.Enabled = False
        Me.TxtFrequency.Location = New System.Drawing.Point(304, 248)
        Me.TxtFrequency.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFrequency.Name = "TxtFrequency"
        Me.TxtFrequency.Size = New System.Drawing.Size(262, 26)
        Me.TxtFrequency.TabIndex = 5
        '
        'TxtRSPNo
        '
        Me.TxtRSPNo.Enabled = False
        Me.TxtRSPNo.Location = New System.Drawing.Point(304, 132)
        Me.TxtRSPNo.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSPNo.Name = "TxtRSPNo"
        Me.TxtRSPNo.Size = New System.Drawing.Size(262, 26)
        Me.TxtRSPNo.TabIndex = 2
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(561, 7)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(150, 58)
        Me.BtnSave.TabIndex = 7
        Me.BtnSave.Text = "BtnSave"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 459)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(737, 73)
        Me.PanelControl1.TabIndex = 64
        '
        'FormUTFRSPList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(737, 532)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.GrpRSPList)
        Me.Controls.Add(Me.PanelControl1)
        Me.IconOptions.Image = My.Resources.Resources.Fendaren_Company_Diamond
        Me.Name = "FormUTFRSPList"
        Me.Text = "FormUTFRSPList"
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.dvpRSPList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAccNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpRSPList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpRSPList.ResumeLayout(False)
        Me.GrpRSPList.PerformLayout()
        CType(Me.TxtPayRefNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInactiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInactiveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDeclareInactive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFrequency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRSPNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpRSPList As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblAccNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAccNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFrequency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRSPNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GrpRSPList As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TxtRSPNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTerminationDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInactive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtFrequency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChkDeclareInactive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtInactiveDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TxtPayRefNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPayRefNo As DevExpress.XtraEditors.LabelControl
End Class
