<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRRReportType
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Control Designer
    'It can be modified using the Control Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.grdRptType = New DevExpress.XtraGrid.GridControl()
        Me.grdVRptType = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Tag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepTag = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.Col_Name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Type_Desc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRptTypeDesc = New DevExpress.XtraEditors.TextEdit()
        Me.cmbRptType = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.grdRptType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVRptType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepTag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtRptTypeDesc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRptType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.5!)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.grdRptType)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.PanelControl5)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(519, 400)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Report Type"
        '
        'grdRptType
        '
        Me.grdRptType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdRptType.Location = New System.Drawing.Point(2, 100)
        Me.grdRptType.MainView = Me.grdVRptType
        Me.grdRptType.Name = "grdRptType"
        Me.grdRptType.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepTag})
        Me.grdRptType.Size = New System.Drawing.Size(515, 242)
        Me.grdRptType.TabIndex = 33
        Me.grdRptType.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdVRptType})
        '
        'grdVRptType
        '
        Me.grdVRptType.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Tag, Me.Col_Name, Me.Type_Desc})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.SkyBlue
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Tag = True
        Me.grdVRptType.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.grdVRptType.GridControl = Me.grdRptType
        Me.grdVRptType.GroupCount = 1
        Me.grdVRptType.Name = "grdVRptType"
        Me.grdVRptType.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdVRptType.OptionsCustomization.AllowGroup = False
        Me.grdVRptType.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Type_Desc, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Tag
        '
        Me.Tag.Caption = "Tag"
        Me.Tag.ColumnEdit = Me.RepTag
        Me.Tag.FieldName = "Tag"
        Me.Tag.Name = "Tag"
        Me.Tag.Visible = True
        Me.Tag.VisibleIndex = 0
        Me.Tag.Width = 128
        '
        'RepTag
        '
        Me.RepTag.AllowGrayed = True
        Me.RepTag.AutoHeight = False
        Me.RepTag.Name = "RepTag"
        Me.RepTag.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'Col_Name
        '
        Me.Col_Name.Caption = "Col_Name"
        Me.Col_Name.FieldName = "qProcName"
        Me.Col_Name.Name = "Col_Name"
        Me.Col_Name.Visible = True
        Me.Col_Name.VisibleIndex = 1
        Me.Col_Name.Width = 366
        '
        'Type_Desc
        '
        Me.Type_Desc.Caption = "Type_Desc"
        Me.Type_Desc.FieldName = "Type"
        Me.Type_Desc.Name = "Type_Desc"
        Me.Type_Desc.Visible = True
        Me.Type_Desc.VisibleIndex = 2
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.txtRptTypeDesc)
        Me.PanelControl1.Controls.Add(Me.cmbRptType)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 29)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(515, 71)
        Me.PanelControl1.TabIndex = 32
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(8, 40)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(66, 13)
        ToolTipTitleItem1.Text = "Description"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Report Type Description"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.LabelControl6.SuperTip = SuperToolTip1
        Me.LabelControl6.TabIndex = 24
        Me.LabelControl6.Text = "LabelControl6"
        '
        'txtRptTypeDesc
        '
        Me.txtRptTypeDesc.Location = New System.Drawing.Point(123, 37)
        Me.txtRptTypeDesc.Name = "txtRptTypeDesc"
        Me.txtRptTypeDesc.Size = New System.Drawing.Size(374, 20)
        Me.txtRptTypeDesc.TabIndex = 23
        '
        'cmbRptType
        '
        Me.cmbRptType.Location = New System.Drawing.Point(123, 11)
        Me.cmbRptType.Name = "cmbRptType"
        Me.cmbRptType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, False)})
        Me.cmbRptType.Properties.DropDownRows = 8
        Me.cmbRptType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbRptType.Properties.HotTrackItems = False
        Me.cmbRptType.Properties.NullText = ""
        Me.cmbRptType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbRptType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbRptType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRptType.Size = New System.Drawing.Size(169, 20)
        Me.cmbRptType.TabIndex = 22
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(8, 14)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl2.TabIndex = 21
        Me.LabelControl2.Text = "LabelControl2"
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.btnCancel)
        Me.PanelControl5.Controls.Add(Me.btnDelete)
        Me.PanelControl5.Controls.Add(Me.btnSave)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl5.Location = New System.Drawing.Point(2, 342)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(515, 56)
        Me.PanelControl5.TabIndex = 30
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Appearance.Options.UseForeColor = True
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnCancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(186, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(93, 56)
        Me.btnCancel.TabIndex = 31
        Me.btnCancel.Text = "btnCancel"
        '
        'btnDelete
        '
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDelete.Image = My.Resources.Resources.Fendaren_Delete
        Me.btnDelete.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnDelete.Location = New System.Drawing.Point(93, 0)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(93, 56)
        Me.btnDelete.TabIndex = 30
        Me.btnDelete.Tag = "CF"
        Me.btnDelete.Text = "btnDelete"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Appearance.Options.UseForeColor = True
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(0, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(93, 56)
        Me.btnSave.TabIndex = 29
        Me.btnSave.Text = "btnSave"
        '
        'UCRRReportType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "UCRRReportType"
        Me.Size = New System.Drawing.Size(519, 400)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.grdRptType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVRptType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepTag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtRptTypeDesc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRptType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdRptType As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdVRptType As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepTag As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRptTypeDesc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbRptType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Tag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Type_Desc As DevExpress.XtraGrid.Columns.GridColumn
End Class
