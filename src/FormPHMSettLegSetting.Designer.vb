<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPHMSettLegSetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPHMSettLegSetting))
        Me.CmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GridSettLeg = New DevExpress.XtraGrid.GridControl()
        Me.GridViewSettLeg = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GVColTranCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GVColTrnDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GVColSettLeg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtNo = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.lblCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.grpCust = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpCPCode = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GridSettLeg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSettLeg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCust, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCust.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.dvpCPCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmbCPCode
        '
        Me.CmbCPCode.Location = New System.Drawing.Point(135, 33)
        Me.CmbCPCode.Name = "CmbCPCode"
        Me.CmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCPCode.Properties.DropDownRows = 8
        Me.CmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCPCode.Properties.HotTrackItems = False
        Me.CmbCPCode.Properties.NullText = ""
        Me.CmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCPCode.Size = New System.Drawing.Size(140, 20)
        Me.CmbCPCode.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpCPCode.SetValidationRule(Me.CmbCPCode, ConditionValidationRule1)
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(538, 50)
        Me.PnHeader.TabIndex = 65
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
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.GridSettLeg)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 132)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(538, 261)
        Me.PanelControl2.TabIndex = 67
        '
        'GridSettLeg
        '
        Me.GridSettLeg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSettLeg.Location = New System.Drawing.Point(2, 2)
        Me.GridSettLeg.MainView = Me.GridViewSettLeg
        Me.GridSettLeg.Name = "GridSettLeg"
        Me.GridSettLeg.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtNo})
        Me.GridSettLeg.Size = New System.Drawing.Size(534, 257)
        Me.GridSettLeg.TabIndex = 2
        Me.GridSettLeg.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSettLeg})
        '
        'GridViewSettLeg
        '
        Me.GridViewSettLeg.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GVColTranCode, Me.GVColTrnDesc, Me.GVColSettLeg})
        Me.GridViewSettLeg.GridControl = Me.GridSettLeg
        Me.GridViewSettLeg.Name = "GridViewSettLeg"
        Me.GridViewSettLeg.OptionsCustomization.AllowGroup = False
        Me.GridViewSettLeg.OptionsView.ColumnAutoWidth = False
        Me.GridViewSettLeg.OptionsView.ShowGroupPanel = False
        '
        'GVColTranCode
        '
        Me.GVColTranCode.Caption = "GVColTranCode"
        Me.GVColTranCode.FieldName = "qTrnCode"
        Me.GVColTranCode.Name = "GVColTranCode"
        Me.GVColTranCode.OptionsColumn.AllowEdit = False
        Me.GVColTranCode.OptionsColumn.ReadOnly = True
        Me.GVColTranCode.Visible = True
        Me.GVColTranCode.VisibleIndex = 0
        '
        'GVColTrnDesc
        '
        Me.GVColTrnDesc.Caption = "GVColTrnDesc"
        Me.GVColTrnDesc.FieldName = "TrnDesc"
        Me.GVColTrnDesc.Name = "GVColTrnDesc"
        Me.GVColTrnDesc.Visible = True
        Me.GVColTrnDesc.VisibleIndex = 1
        '
        'GVColSettLeg
        '
        Me.GVColSettLeg.Caption = "GVColSettLeg"
        Me.GVColSettLeg.ColumnEdit = Me.txtNo
        Me.GVColSettLeg.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GVColSettLeg.FieldName = "SettLeg"
        Me.GVColSettLeg.Name = "GVColSettLeg"
        Me.GVColSettLeg.Visible = True
        Me.GVColSettLeg.VisibleIndex = 2
        '
        'txtNo
        '
        Me.txtNo.AutoHeight = False
        Me.txtNo.Mask.EditMask = "n0"
        Me.txtNo.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtNo.Name = "txtNo"
        '
        'lblCPCode
        '
        Me.lblCPCode.Location = New System.Drawing.Point(25, 36)
        Me.lblCPCode.Name = "lblCPCode"
        Me.lblCPCode.Size = New System.Drawing.Size(48, 13)
        Me.lblCPCode.TabIndex = 4
        Me.lblCPCode.Text = "lblCPCode"
        '
        'grpCust
        '
        Me.grpCust.Controls.Add(Me.lblCPCode)
        Me.grpCust.Controls.Add(Me.CmbCPCode)
        Me.grpCust.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpCust.Location = New System.Drawing.Point(0, 50)
        Me.grpCust.Name = "grpCust"
        Me.grpCust.Size = New System.Drawing.Size(538, 82)
        Me.grpCust.TabIndex = 69
        Me.grpCust.Text = "grpCust"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.lblRemarks)
        Me.PanelControl3.Controls.Add(Me.BtnSave)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(0, 393)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(538, 64)
        Me.PanelControl3.TabIndex = 68
        '
        'lblRemarks
        '
        Me.lblRemarks.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.lblRemarks.Appearance.Options.UseFont = True
        Me.lblRemarks.Location = New System.Drawing.Point(12, 6)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(52, 13)
        Me.lblRemarks.TabIndex = 57
        Me.lblRemarks.Text = "lblRemarks"
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(461, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(75, 60)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "BtnSave"
        '
        'FormPHMSettLegSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(538, 457)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.grpCust)
        Me.Controls.Add(Me.PnHeader)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormPHMSettLegSetting"
        Me.Text = "FormPHMSettLegSetting"
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GridSettLeg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSettLeg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCust, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCust.ResumeLayout(False)
        Me.grpCust.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.dvpCPCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CmbCPCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridSettLeg As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSettLeg As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpCust As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GVColTranCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GVColSettLeg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtNo As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GVColTrnDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dvpCPCode As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
End Class
