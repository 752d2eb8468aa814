<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRadarStockBrokers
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRadarStockBrokers))
        Me.CmbBroker5 = New FendarenControls.FendarenLookUpEdit()
        Me.CmbBroker4 = New FendarenControls.FendarenLookUpEdit()
        Me.CmbBroker3 = New FendarenControls.FendarenLookUpEdit()
        Me.CmbBroker2 = New FendarenControls.FendarenLookUpEdit()
        Me.CmbBroker1 = New FendarenControls.FendarenLookUpEdit()
        Me.Lbl5thBroker = New DevExpress.XtraEditors.LabelControl()
        Me.Lbl4thBroker = New DevExpress.XtraEditors.LabelControl()
        Me.Lbl3rdBroker = New DevExpress.XtraEditors.LabelControl()
        Me.Lbl2ndBroker = New DevExpress.XtraEditors.LabelControl()
        Me.Lbl1stBroker = New DevExpress.XtraEditors.LabelControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.DvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider()
        CType(Me.CmbBroker5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBroker4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBroker3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBroker2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBroker1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmbBroker5
        '
        Me.CmbBroker5.Location = New System.Drawing.Point(202, 179)
        Me.CmbBroker5.Name = "CmbBroker5"
        Me.CmbBroker5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbBroker5.Properties.DropDownRows = 8
        Me.CmbBroker5.Properties.HotTrackItems = False
        Me.CmbBroker5.Properties.NullText = ""
        Me.CmbBroker5.Properties.PopupWidth = 350
        Me.CmbBroker5.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbBroker5.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBroker5.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBroker5.Size = New System.Drawing.Size(200, 20)
        Me.CmbBroker5.TabIndex = 5
        '
        'CmbBroker4
        '
        Me.CmbBroker4.Location = New System.Drawing.Point(202, 153)
        Me.CmbBroker4.Name = "CmbBroker4"
        Me.CmbBroker4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbBroker4.Properties.DropDownRows = 8
        Me.CmbBroker4.Properties.HotTrackItems = False
        Me.CmbBroker4.Properties.NullText = ""
        Me.CmbBroker4.Properties.PopupWidth = 350
        Me.CmbBroker4.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbBroker4.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBroker4.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBroker4.Size = New System.Drawing.Size(200, 20)
        Me.CmbBroker4.TabIndex = 4
        '
        'CmbBroker3
        '
        Me.CmbBroker3.Location = New System.Drawing.Point(202, 127)
        Me.CmbBroker3.Name = "CmbBroker3"
        Me.CmbBroker3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbBroker3.Properties.DropDownRows = 8
        Me.CmbBroker3.Properties.HotTrackItems = False
        Me.CmbBroker3.Properties.NullText = ""
        Me.CmbBroker3.Properties.PopupWidth = 350
        Me.CmbBroker3.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbBroker3.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBroker3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBroker3.Size = New System.Drawing.Size(200, 20)
        Me.CmbBroker3.TabIndex = 3
        '
        'CmbBroker2
        '
        Me.CmbBroker2.Location = New System.Drawing.Point(202, 101)
        Me.CmbBroker2.Name = "CmbBroker2"
        Me.CmbBroker2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbBroker2.Properties.DropDownRows = 8
        Me.CmbBroker2.Properties.HotTrackItems = False
        Me.CmbBroker2.Properties.NullText = ""
        Me.CmbBroker2.Properties.PopupWidth = 350
        Me.CmbBroker2.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbBroker2.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBroker2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBroker2.Size = New System.Drawing.Size(200, 20)
        Me.CmbBroker2.TabIndex = 2
        '
        'CmbBroker1
        '
        Me.CmbBroker1.Location = New System.Drawing.Point(202, 75)
        Me.CmbBroker1.Name = "CmbBroker1"
        Me.CmbBroker1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBroker1.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBroker1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbBroker1.Properties.DropDownRows = 8
        Me.CmbBroker1.Properties.HotTrackItems = False
        Me.CmbBroker1.Properties.NullText = ""
        Me.CmbBroker1.Properties.PopupWidth = 350
        Me.CmbBroker1.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbBroker1.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBroker1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBroker1.Size = New System.Drawing.Size(200, 20)
        Me.CmbBroker1.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbBroker1, ConditionValidationRule1)
        '
        'Lbl5thBroker
        '
        Me.Lbl5thBroker.Location = New System.Drawing.Point(73, 182)
        Me.Lbl5thBroker.Name = "Lbl5thBroker"
        Me.Lbl5thBroker.Size = New System.Drawing.Size(60, 13)
        Me.Lbl5thBroker.TabIndex = 10
        Me.Lbl5thBroker.Text = "Lbl5thBroker"
        '
        'Lbl4thBroker
        '
        Me.Lbl4thBroker.Location = New System.Drawing.Point(73, 156)
        Me.Lbl4thBroker.Name = "Lbl4thBroker"
        Me.Lbl4thBroker.Size = New System.Drawing.Size(60, 13)
        Me.Lbl4thBroker.TabIndex = 9
        Me.Lbl4thBroker.Text = "Lbl4thBroker"
        '
        'Lbl3rdBroker
        '
        Me.Lbl3rdBroker.Location = New System.Drawing.Point(73, 130)
        Me.Lbl3rdBroker.Name = "Lbl3rdBroker"
        Me.Lbl3rdBroker.Size = New System.Drawing.Size(60, 13)
        Me.Lbl3rdBroker.TabIndex = 8
        Me.Lbl3rdBroker.Text = "Lbl3rdBroker"
        '
        'Lbl2ndBroker
        '
        Me.Lbl2ndBroker.Location = New System.Drawing.Point(73, 104)
        Me.Lbl2ndBroker.Name = "Lbl2ndBroker"
        Me.Lbl2ndBroker.Size = New System.Drawing.Size(62, 13)
        Me.Lbl2ndBroker.TabIndex = 7
        Me.Lbl2ndBroker.Text = "Lbl2ndBroker"
        '
        'Lbl1stBroker
        '
        Me.Lbl1stBroker.Location = New System.Drawing.Point(73, 78)
        Me.Lbl1stBroker.Name = "Lbl1stBroker"
        Me.Lbl1stBroker.Size = New System.Drawing.Size(59, 13)
        Me.Lbl1stBroker.TabIndex = 0
        Me.Lbl1stBroker.Text = "Lbl1stBroker"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 236)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(484, 50)
        Me.PnFooter.TabIndex = 9
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(379, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 5
        Me.BtnSave.Text = "BtnSave"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(484, 50)
        Me.PnHeader.TabIndex = 61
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
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'DvpSave
        '
        Me.DvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'FormRadarStockBrokers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 286)
        Me.Controls.Add(Me.CmbBroker5)
        Me.Controls.Add(Me.CmbBroker4)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.CmbBroker3)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.CmbBroker2)
        Me.Controls.Add(Me.CmbBroker1)
        Me.Controls.Add(Me.Lbl1stBroker)
        Me.Controls.Add(Me.Lbl5thBroker)
        Me.Controls.Add(Me.Lbl2ndBroker)
        Me.Controls.Add(Me.Lbl4thBroker)
        Me.Controls.Add(Me.Lbl3rdBroker)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRadarStockBrokers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRadarStockBrokers"
        CType(Me.CmbBroker5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBroker4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBroker3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBroker2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBroker1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lbl1stBroker As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lbl3rdBroker As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lbl2ndBroker As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lbl5thBroker As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lbl4thBroker As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbBroker5 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbBroker4 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbBroker3 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbBroker2 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbBroker1 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
