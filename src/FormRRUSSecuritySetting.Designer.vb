<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRRUSSecuritySetting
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.Edit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepChk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.View = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DX = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.cmbRptName = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.grdMain = New DevExpress.XtraGrid.GridControl()
        Me.grdVMain = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.User = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RepChk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRptName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Edit
        '
        Me.Edit.Caption = "Edit"
        Me.Edit.ColumnEdit = Me.RepChk
        Me.Edit.FieldName = "Edit"
        Me.Edit.Name = "Edit"
        Me.Edit.Visible = True
        Me.Edit.VisibleIndex = 1
        Me.Edit.Width = 96
        '
        'RepChk
        '
        Me.RepChk.AutoHeight = False
        Me.RepChk.Name = "RepChk"
        Me.RepChk.ValueGrayed = False
        '
        'View
        '
        Me.View.Caption = "View"
        Me.View.ColumnEdit = Me.RepChk
        Me.View.FieldName = "View"
        Me.View.Name = "View"
        Me.View.Visible = True
        Me.View.VisibleIndex = 2
        Me.View.Width = 102
        '
        'cmbRptName
        '
        Me.cmbRptName.Location = New System.Drawing.Point(109, 16)
        Me.cmbRptName.Name = "cmbRptName"
        Me.cmbRptName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, False)})
        Me.cmbRptName.Properties.DropDownRows = 8
        Me.cmbRptName.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbRptName.Properties.HotTrackItems = False
        Me.cmbRptName.Properties.NullText = ""
        Me.cmbRptName.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbRptName.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbRptName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRptName.Size = New System.Drawing.Size(237, 20)
        Me.cmbRptName.TabIndex = 11
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DX.SetValidationRule(Me.cmbRptName, ConditionValidationRule1)
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.cmbRptName)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(473, 55)
        Me.PanelControl2.TabIndex = 33
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(17, 19)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl1.TabIndex = 10
        Me.LabelControl1.Text = "LabelControl1"
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.btnCancel)
        Me.PanelControl5.Controls.Add(Me.btnSave)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl5.Location = New System.Drawing.Point(2, 325)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(473, 63)
        Me.PanelControl5.TabIndex = 32
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Appearance.Options.UseForeColor = True
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Image = My.Resources.Fendaren_Clear
        Me.btnCancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(93, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(93, 63)
        Me.btnCancel.TabIndex = 31
        Me.btnCancel.Text = "btnCancel"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Appearance.Options.UseForeColor = True
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSave.Image = My.Resources.Fendaren_Save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(0, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(93, 63)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "btnSave"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.PanelControl5)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(477, 390)
        Me.PanelControl1.TabIndex = 1
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.grdMain)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(2, 57)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(473, 268)
        Me.PanelControl3.TabIndex = 36
        '
        'grdMain
        '
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.Location = New System.Drawing.Point(2, 2)
        Me.grdMain.MainView = Me.grdVMain
        Me.grdMain.Name = "grdMain"
        Me.grdMain.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepChk})
        Me.grdMain.Size = New System.Drawing.Size(469, 264)
        Me.grdMain.TabIndex = 0
        Me.grdMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdVMain})
        '
        'grdVMain
        '
        Me.grdVMain.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.User, Me.Edit, Me.View})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.PaleTurquoise
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Column = Me.Edit
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Tag = True
        StyleFormatCondition1.Value1 = True
        StyleFormatCondition1.Value2 = True
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.Column = Me.View
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Tag = True
        StyleFormatCondition2.Value1 = True
        StyleFormatCondition2.Value2 = True
        Me.grdVMain.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.grdVMain.GridControl = Me.grdMain
        Me.grdVMain.Name = "grdVMain"
        Me.grdVMain.OptionsCustomization.AllowGroup = False
        Me.grdVMain.OptionsView.ShowGroupPanel = False
        '
        'User
        '
        Me.User.Caption = "User"
        Me.User.FieldName = "ID"
        Me.User.Name = "User"
        Me.User.OptionsColumn.ReadOnly = True
        Me.User.Visible = True
        Me.User.VisibleIndex = 0
        '
        'FormRRUSSecuritySetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(477, 390)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormRRUSSecuritySetting"
        Me.Text = "FormRRUSSecuritySetting"
        CType(Me.RepChk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRptName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DX As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents cmbRptName As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents View As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepChk As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents Edit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdVMain As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents User As DevExpress.XtraGrid.Columns.GridColumn
End Class
