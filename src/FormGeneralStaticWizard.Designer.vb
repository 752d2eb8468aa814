<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGeneralStaticWizard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGeneralStaticWizard))
        Me.gcGeneralStatic = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvqTable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvqColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvActive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblRemind = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.cbColumn = New System.Windows.Forms.ComboBox()
        Me.lblColumn = New DevExpress.XtraEditors.LabelControl()
        Me.lblTable = New DevExpress.XtraEditors.LabelControl()
        Me.cmbTable = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.gcGeneralStatic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.cmbTable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'gcGeneralStatic
        '
        Me.gcGeneralStatic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcGeneralStatic.Location = New System.Drawing.Point(2, 2)
        Me.gcGeneralStatic.MainView = Me.GridView1
        Me.gcGeneralStatic.Name = "gcGeneralStatic"
        Me.gcGeneralStatic.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.gcGeneralStatic.Size = New System.Drawing.Size(646, 343)
        Me.gcGeneralStatic.TabIndex = 0
        Me.gcGeneralStatic.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvqTable, Me.gvqColumn, Me.gvActive})
        Me.GridView1.GridControl = Me.gcGeneralStatic
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsFind.AlwaysVisible = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'gvqTable
        '
        Me.gvqTable.Caption = "gvqTable"
        Me.gvqTable.FieldName = "qTable"
        Me.gvqTable.Name = "gvqTable"
        Me.gvqTable.Visible = True
        Me.gvqTable.VisibleIndex = 0
        '
        'gvqColumn
        '
        Me.gvqColumn.Caption = "gvqColumn"
        Me.gvqColumn.FieldName = "qColumn"
        Me.gvqColumn.Name = "gvqColumn"
        Me.gvqColumn.Visible = True
        Me.gvqColumn.VisibleIndex = 1
        '
        'gvActive
        '
        Me.gvActive.AppearanceHeader.Options.UseTextOptions = True
        Me.gvActive.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvActive.Caption = "gvActive"
        Me.gvActive.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gvActive.FieldName = "Active"
        Me.gvActive.Name = "gvActive"
        Me.gvActive.Visible = True
        Me.gvActive.VisibleIndex = 2
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblRemind)
        Me.PanelControl1.Controls.Add(Me.PictureEdit1)
        Me.PanelControl1.Controls.Add(Me.lblTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(650, 105)
        Me.PanelControl1.TabIndex = 1
        '
        'lblRemind
        '
        Me.lblRemind.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblRemind.Appearance.Options.UseFont = True
        Me.lblRemind.Location = New System.Drawing.Point(439, 87)
        Me.lblRemind.Name = "lblRemind"
        Me.lblRemind.Size = New System.Drawing.Size(206, 13)
        Me.lblRemind.TabIndex = 2
        Me.lblRemind.Text = "*** Double click to view the related history"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = Global.ObreRo.My.Resources.Resources.Fendaren_Icon_Wizard_B
        Me.PictureEdit1.Location = New System.Drawing.Point(532, 0)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Size = New System.Drawing.Size(90, 74)
        Me.PictureEdit1.TabIndex = 1
        '
        'lblTitle
        '
        Me.lblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.lblTitle.Appearance.Options.UseFont = True
        Me.lblTitle.Location = New System.Drawing.Point(38, 31)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(62, 25)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "lblTitle"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.cbColumn)
        Me.PanelControl2.Controls.Add(Me.lblColumn)
        Me.PanelControl2.Controls.Add(Me.lblTable)
        Me.PanelControl2.Controls.Add(Me.cmbTable)
        Me.PanelControl2.Controls.Add(Me.PanelControl4)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 452)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(650, 124)
        Me.PanelControl2.TabIndex = 0
        '
        'cbColumn
        '
        Me.cbColumn.FormattingEnabled = True
        Me.cbColumn.Location = New System.Drawing.Point(156, 52)
        Me.cbColumn.Name = "cbColumn"
        Me.cbColumn.Size = New System.Drawing.Size(150, 21)
        Me.cbColumn.TabIndex = 12
        '
        'lblColumn
        '
        Me.lblColumn.Location = New System.Drawing.Point(41, 55)
        Me.lblColumn.Name = "lblColumn"
        Me.lblColumn.Size = New System.Drawing.Size(45, 13)
        Me.lblColumn.TabIndex = 10
        Me.lblColumn.Text = "lblColumn"
        '
        'lblTable
        '
        Me.lblTable.Location = New System.Drawing.Point(41, 29)
        Me.lblTable.Name = "lblTable"
        Me.lblTable.Size = New System.Drawing.Size(36, 13)
        Me.lblTable.TabIndex = 8
        Me.lblTable.Text = "lblTable"
        '
        'cmbTable
        '
        Me.cmbTable.Location = New System.Drawing.Point(156, 26)
        Me.cmbTable.Name = "cmbTable"
        Me.cmbTable.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbTable.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbTable.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbTable.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbTable.Properties.DropDownRows = 8
        Me.cmbTable.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbTable.Properties.HotTrackItems = False
        Me.cmbTable.Properties.NullText = ""
        Me.cmbTable.Properties.PopupWidth = 350
        Me.cmbTable.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbTable.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbTable.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbTable.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem2.Text = "Fund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Key in Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbTable.SuperTip = SuperToolTip2
        Me.cmbTable.TabIndex = 9
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.btnEdit)
        Me.PanelControl4.Controls.Add(Me.btnNew)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl4.Location = New System.Drawing.Point(401, 2)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(247, 120)
        Me.PanelControl4.TabIndex = 7
        '
        'btnEdit
        '
        Me.btnEdit.ImageOptions.Image = CType(resources.GetObject("btnEdit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEdit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnEdit.Location = New System.Drawing.Point(131, 27)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(90, 67)
        Me.btnEdit.TabIndex = 5
        Me.btnEdit.Text = "btnEdit"
        '
        'btnNew
        '
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnNew.Location = New System.Drawing.Point(25, 27)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(90, 67)
        Me.btnNew.TabIndex = 4
        Me.btnNew.Text = "btnNew"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.gcGeneralStatic)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 105)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(650, 347)
        Me.PanelControl3.TabIndex = 2
        '
        'FormGeneralStaticWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(650, 576)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGeneralStaticWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormGeneralStaticWizard"
        CType(Me.gcGeneralStatic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.cmbTable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gcGeneralStatic As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvqTable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvqColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lblColumn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTable As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbTable As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cbColumn As System.Windows.Forms.ComboBox
    Friend WithEvents lblRemind As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvActive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents btnEdit As DevExpress.XtraEditors.SimpleButton
End Class
