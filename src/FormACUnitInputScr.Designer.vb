<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormACUnitInputScr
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormACUnitInputScr))
        Me.gcACInput = New DevExpress.XtraGrid.GridControl()
        Me.gvACInput = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccuFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBuyPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNewUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNewCapital = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dtpValDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblPoolID = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPoolID = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnBrowse = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.gcProcessUpdate = New DevExpress.XtraEditors.GroupControl()
        Me.MemoEditRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.gcACInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvACInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.cmbPoolID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.gcProcessUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcProcessUpdate.SuspendLayout()
        CType(Me.MemoEditRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcACInput
        '
        Me.gcACInput.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcACInput.Location = New System.Drawing.Point(2, 2)
        Me.gcACInput.MainView = Me.gvACInput
        Me.gcACInput.Name = "gcACInput"
        Me.gcACInput.Size = New System.Drawing.Size(822, 328)
        Me.gcACInput.TabIndex = 4
        Me.gcACInput.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvACInput})
        '
        'gvACInput
        '
        Me.gvACInput.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccuFundCode, Me.gccValueDate, Me.gccBuyPrice, Me.gccNewUnits, Me.gccNewCapital})
        Me.gvACInput.GridControl = Me.gcACInput
        Me.gvACInput.Name = "gvACInput"
        Me.gvACInput.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvACInput.OptionsView.ShowGroupPanel = False
        '
        'gccuFundCode
        '
        Me.gccuFundCode.Caption = "gccuFundCode"
        Me.gccuFundCode.FieldName = "uFundCode"
        Me.gccuFundCode.Name = "gccuFundCode"
        Me.gccuFundCode.OptionsColumn.AllowEdit = False
        Me.gccuFundCode.OptionsColumn.ReadOnly = True
        Me.gccuFundCode.Visible = True
        Me.gccuFundCode.VisibleIndex = 0
        Me.gccuFundCode.Width = 134
        '
        'gccValueDate
        '
        Me.gccValueDate.Caption = "gccValueDate"
        Me.gccValueDate.FieldName = "ValueDate"
        Me.gccValueDate.Name = "gccValueDate"
        Me.gccValueDate.OptionsColumn.AllowEdit = False
        Me.gccValueDate.OptionsColumn.ReadOnly = True
        Me.gccValueDate.Visible = True
        Me.gccValueDate.VisibleIndex = 1
        Me.gccValueDate.Width = 145
        '
        'gccBuyPrice
        '
        Me.gccBuyPrice.Caption = "gccBuyPrice"
        Me.gccBuyPrice.DisplayFormat.FormatString = "n4"
        Me.gccBuyPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBuyPrice.FieldName = "BuyPrice"
        Me.gccBuyPrice.Name = "gccBuyPrice"
        Me.gccBuyPrice.OptionsColumn.AllowEdit = False
        Me.gccBuyPrice.OptionsColumn.ReadOnly = True
        Me.gccBuyPrice.Visible = True
        Me.gccBuyPrice.VisibleIndex = 2
        Me.gccBuyPrice.Width = 145
        '
        'gccNewUnits
        '
        Me.gccNewUnits.Caption = "gccNewUnits"
        Me.gccNewUnits.DisplayFormat.FormatString = "n2"
        Me.gccNewUnits.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNewUnits.FieldName = "NewUnits"
        Me.gccNewUnits.Name = "gccNewUnits"
        Me.gccNewUnits.Visible = True
        Me.gccNewUnits.VisibleIndex = 3
        Me.gccNewUnits.Width = 145
        '
        'gccNewCapital
        '
        Me.gccNewCapital.Caption = "gccNewCapital"
        Me.gccNewCapital.DisplayFormat.FormatString = "n2"
        Me.gccNewCapital.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNewCapital.FieldName = "NewCapital"
        Me.gccNewCapital.Name = "gccNewCapital"
        Me.gccNewCapital.Visible = True
        Me.gccNewCapital.VisibleIndex = 4
        Me.gccNewCapital.Width = 146
        '
        'dtpValDate
        '
        Me.dtpValDate.EditValue = Nothing
        Me.dtpValDate.Location = New System.Drawing.Point(120, 100)
        Me.dtpValDate.Name = "dtpValDate"
        Me.dtpValDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValDate.Size = New System.Drawing.Size(133, 20)
        Me.dtpValDate.TabIndex = 1
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(12, 103)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(59, 13)
        Me.lblValueDate.TabIndex = 50
        Me.lblValueDate.Text = "lblValueDate"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PnHeader)
        Me.PanelControl1.Controls.Add(Me.lblPoolID)
        Me.PanelControl1.Controls.Add(Me.cmbPoolID)
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Controls.Add(Me.dtpValDate)
        Me.PanelControl1.Controls.Add(Me.lblValueDate)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1002, 144)
        Me.PanelControl1.TabIndex = 51
        '
        'lblPoolID
        '
        Me.lblPoolID.Location = New System.Drawing.Point(12, 74)
        Me.lblPoolID.Name = "lblPoolID"
        Me.lblPoolID.Size = New System.Drawing.Size(41, 13)
        Me.lblPoolID.TabIndex = 58
        Me.lblPoolID.Text = "lblPoolID"
        '
        'cmbPoolID
        '
        Me.cmbPoolID.Location = New System.Drawing.Point(120, 71)
        Me.cmbPoolID.Name = "cmbPoolID"
        Me.cmbPoolID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbPoolID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPoolID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPoolID.Properties.DropDownRows = 8
        Me.cmbPoolID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbPoolID.Properties.HotTrackItems = False
        Me.cmbPoolID.Properties.NullText = ""
        Me.cmbPoolID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPoolID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbPoolID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPoolID.Size = New System.Drawing.Size(133, 20)
        Me.cmbPoolID.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.btnBrowse)
        Me.PanelControl3.Controls.Add(Me.btnCancel)
        Me.PanelControl3.Controls.Add(Me.btnSave)
        Me.PanelControl3.Location = New System.Drawing.Point(486, 77)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(516, 66)
        Me.PanelControl3.TabIndex = 56
        '
        'btnBrowse
        '
        Me.btnBrowse.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBrowse.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnBrowse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBrowse.Location = New System.Drawing.Point(246, 0)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(90, 66)
        Me.btnBrowse.TabIndex = 2
        Me.btnBrowse.Text = "btnBrowse"
        '
        'btnCancel
        '
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.ImageOptions.Image = My.Resources.Resources.Fendaren_Cancel
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(336, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 66)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "btnCancel"
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(426, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 66)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "btnSave"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.gcProcessUpdate)
        Me.PanelControl2.Controls.Add(Me.gcACInput)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 144)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1002, 332)
        Me.PanelControl2.TabIndex = 52
        '
        'gcProcessUpdate
        '
        Me.gcProcessUpdate.Controls.Add(Me.MemoEditRemarks)
        Me.gcProcessUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcProcessUpdate.Location = New System.Drawing.Point(824, 2)
        Me.gcProcessUpdate.Name = "gcProcessUpdate"
        Me.gcProcessUpdate.Size = New System.Drawing.Size(176, 328)
        Me.gcProcessUpdate.TabIndex = 2
        Me.gcProcessUpdate.Text = "gcProcessUpdate"
        '
        'MemoEditRemarks
        '
        Me.MemoEditRemarks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoEditRemarks.Location = New System.Drawing.Point(2, 20)
        Me.MemoEditRemarks.Name = "MemoEditRemarks"
        Me.MemoEditRemarks.Properties.AllowFocused = False
        Me.MemoEditRemarks.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.MemoEditRemarks.Properties.Appearance.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.MemoEditRemarks.Properties.Appearance.Options.UseBackColor = True
        Me.MemoEditRemarks.Properties.Appearance.Options.UseForeColor = True
        Me.MemoEditRemarks.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.MemoEditRemarks.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.MemoEditRemarks.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.MemoEditRemarks.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.MemoEditRemarks.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.MemoEditRemarks.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.MemoEditRemarks.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.MemoEditRemarks.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.MemoEditRemarks.Properties.ReadOnly = True
        Me.MemoEditRemarks.Size = New System.Drawing.Size(172, 306)
        Me.MemoEditRemarks.TabIndex = 1
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1002, 50)
        Me.PnHeader.TabIndex = 64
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
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormACUnitInputScr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1002, 476)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormACUnitInputScr"
        Me.Text = "FormACUnitInputScr"
        CType(Me.gcACInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvACInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.cmbPoolID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.gcProcessUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcProcessUpdate.ResumeLayout(False)
        CType(Me.MemoEditRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gcACInput As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvACInput As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dtpValDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gccuFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNewUnits As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNewCapital As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccBuyPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MemoEditRemarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents gcProcessUpdate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbPoolID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPoolID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
