<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRRReportWiz
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.ListNew = New System.Windows.Forms.ListBox()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.ListOri = New System.Windows.Forms.ListBox()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.MemoQuery = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbRptTable = New FendarenControls.FendarenLookUpEdit()
        Me.cmbRptType = New FendarenControls.FendarenLookUpEdit()
        Me.txtDesc = New DevExpress.XtraEditors.TextEdit()
        Me.cmbRptName = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSetSecurity = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDesign = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGen = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.DX = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DockPanelPreview = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ControlContainer1 = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.MemoQuery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRptTable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRptType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDesc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRptName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.DX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl1.AppearanceCaption.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.PanelControl2)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.PanelControl5)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(649, 489)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "GroupControl1"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.GroupControl3)
        Me.PanelControl2.Controls.Add(Me.GroupControl2)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(2, 146)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(645, 285)
        Me.PanelControl2.TabIndex = 32
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.ListNew)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(214, 2)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(429, 281)
        Me.GroupControl3.TabIndex = 1
        Me.GroupControl3.Text = "GroupControl3"
        '
        'ListNew
        '
        Me.ListNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListNew.FormattingEnabled = True
        Me.ListNew.Location = New System.Drawing.Point(2, 26)
        Me.ListNew.Name = "ListNew"
        Me.ListNew.Size = New System.Drawing.Size(425, 253)
        Me.ListNew.TabIndex = 1
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.ListOri)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl2.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(212, 281)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "GroupControl2"
        '
        'ListOri
        '
        Me.ListOri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListOri.FormattingEnabled = True
        Me.ListOri.Location = New System.Drawing.Point(2, 26)
        Me.ListOri.Name = "ListOri"
        Me.ListOri.Size = New System.Drawing.Size(208, 253)
        Me.ListOri.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.MemoQuery)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.cmbRptTable)
        Me.PanelControl1.Controls.Add(Me.cmbRptType)
        Me.PanelControl1.Controls.Add(Me.txtDesc)
        Me.PanelControl1.Controls.Add(Me.cmbRptName)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 29)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(645, 117)
        Me.PanelControl1.TabIndex = 31
        '
        'MemoQuery
        '
        Me.MemoQuery.Location = New System.Drawing.Point(463, 8)
        Me.MemoQuery.Name = "MemoQuery"
        Me.MemoQuery.Size = New System.Drawing.Size(177, 96)
        Me.MemoQuery.TabIndex = 16
        Me.MemoQuery.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(18, 91)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl4.TabIndex = 15
        Me.LabelControl4.Text = "LabelControl4"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(18, 65)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl3.TabIndex = 14
        Me.LabelControl3.Text = "LabelControl3"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(18, 39)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl2.TabIndex = 13
        Me.LabelControl2.Text = "LabelControl2"
        '
        'cmbRptTable
        '
        Me.cmbRptTable.Location = New System.Drawing.Point(105, 88)
        Me.cmbRptTable.Name = "cmbRptTable"
        Me.cmbRptTable.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, False)})
        Me.cmbRptTable.Properties.DropDownRows = 8
        Me.cmbRptTable.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbRptTable.Properties.HotTrackItems = False
        Me.cmbRptTable.Properties.NullText = ""
        Me.cmbRptTable.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbRptTable.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbRptTable.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRptTable.Size = New System.Drawing.Size(237, 20)
        Me.cmbRptTable.TabIndex = 12
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DX.SetValidationRule(Me.cmbRptTable, ConditionValidationRule1)
        '
        'cmbRptType
        '
        Me.cmbRptType.Location = New System.Drawing.Point(105, 62)
        Me.cmbRptType.Name = "cmbRptType"
        Me.cmbRptType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, False), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbRptType.Properties.DropDownRows = 8
        Me.cmbRptType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbRptType.Properties.HotTrackItems = False
        Me.cmbRptType.Properties.NullText = ""
        Me.cmbRptType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbRptType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbRptType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRptType.Size = New System.Drawing.Size(237, 20)
        Me.cmbRptType.TabIndex = 11
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DX.SetValidationRule(Me.cmbRptType, ConditionValidationRule2)
        '
        'txtDesc
        '
        Me.txtDesc.Location = New System.Drawing.Point(105, 36)
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.Size = New System.Drawing.Size(352, 20)
        Me.txtDesc.TabIndex = 10
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DX.SetValidationRule(Me.txtDesc, ConditionValidationRule3)
        '
        'cmbRptName
        '
        Me.cmbRptName.Location = New System.Drawing.Point(105, 10)
        Me.cmbRptName.Name = "cmbRptName"
        Me.cmbRptName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, False)})
        Me.cmbRptName.Properties.DropDownRows = 8
        Me.cmbRptName.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbRptName.Properties.HotTrackItems = False
        Me.cmbRptName.Properties.NullText = ""
        Me.cmbRptName.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbRptName.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbRptName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRptName.Size = New System.Drawing.Size(237, 20)
        Me.cmbRptName.TabIndex = 9
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DX.SetValidationRule(Me.cmbRptName, ConditionValidationRule4)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(18, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl1.TabIndex = 8
        Me.LabelControl1.Text = "LabelControl1"
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.btnSetSecurity)
        Me.PanelControl5.Controls.Add(Me.btnCancel)
        Me.PanelControl5.Controls.Add(Me.btnDelete)
        Me.PanelControl5.Controls.Add(Me.btnDesign)
        Me.PanelControl5.Controls.Add(Me.btnGen)
        Me.PanelControl5.Controls.Add(Me.btnSave)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl5.Location = New System.Drawing.Point(2, 431)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(645, 56)
        Me.PanelControl5.TabIndex = 30
        '
        'btnSetSecurity
        '
        Me.btnSetSecurity.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSetSecurity.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnSetSecurity.Appearance.Options.UseForeColor = True
        Me.btnSetSecurity.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSetSecurity.Image = Global.ObreRo.My.Resources.Resources.Fendaren_User
        Me.btnSetSecurity.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnSetSecurity.Location = New System.Drawing.Point(366, 0)
        Me.btnSetSecurity.Name = "btnSetSecurity"
        Me.btnSetSecurity.Size = New System.Drawing.Size(93, 56)
        Me.btnSetSecurity.TabIndex = 32
        Me.btnSetSecurity.Text = "btnSetSecurity"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Appearance.Options.UseForeColor = True
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Clear
        Me.btnCancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnCancel.Location = New System.Drawing.Point(186, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(93, 56)
        Me.btnCancel.TabIndex = 31
        Me.btnCancel.Text = "btnCancel"
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnDelete.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Appearance.Options.UseForeColor = True
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDelete.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Delete
        Me.btnDelete.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnDelete.Location = New System.Drawing.Point(93, 0)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(93, 56)
        Me.btnDelete.TabIndex = 30
        Me.btnDelete.Text = "btnDelete"
        '
        'btnDesign
        '
        Me.btnDesign.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnDesign.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnDesign.Appearance.Options.UseForeColor = True
        Me.btnDesign.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDesign.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Wizard
        Me.btnDesign.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnDesign.Location = New System.Drawing.Point(459, 0)
        Me.btnDesign.Name = "btnDesign"
        Me.btnDesign.Size = New System.Drawing.Size(93, 56)
        Me.btnDesign.TabIndex = 29
        Me.btnDesign.Text = "btnDesign"
        '
        'btnGen
        '
        Me.btnGen.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnGen.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Browse
        Me.btnGen.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnGen.Location = New System.Drawing.Point(552, 0)
        Me.btnGen.Name = "btnGen"
        Me.btnGen.Size = New System.Drawing.Size(93, 56)
        Me.btnGen.TabIndex = 27
        Me.btnGen.Tag = "CF"
        Me.btnGen.Text = "btnGen"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Appearance.Options.UseForeColor = True
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSave.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnSave.Location = New System.Drawing.Point(0, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(93, 56)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "btnSave"
        '
        'DockPanelPreview
        '
        Me.DockPanelPreview.Dock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.DockPanelPreview.FloatVertical = True
        Me.DockPanelPreview.ID = New System.Guid("6f6bbe53-7d22-46a0-9ff4-438eacb8b68d")
        Me.DockPanelPreview.Location = New System.Drawing.Point(0, 289)
        Me.DockPanelPreview.Name = "DockPanelPreview"
        Me.DockPanelPreview.OriginalSize = New System.Drawing.Size(200, 200)
        Me.DockPanelPreview.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.DockPanelPreview.SavedIndex = 0
        Me.DockPanelPreview.Size = New System.Drawing.Size(649, 200)
        Me.DockPanelPreview.Text = "Preview"
        '
        'ControlContainer1
        '
        Me.ControlContainer1.Location = New System.Drawing.Point(3, 25)
        Me.ControlContainer1.Name = "ControlContainer1"
        Me.ControlContainer1.Size = New System.Drawing.Size(643, 172)
        Me.ControlContainer1.TabIndex = 0
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Location = New System.Drawing.Point(3, 25)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(643, 172)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'UCRRReportWiz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "UCRRReportWiz"
        Me.Size = New System.Drawing.Size(649, 489)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.MemoQuery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRptTable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRptType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDesc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRptName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.DX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DX As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnGen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDesign As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbRptTable As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbRptType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents txtDesc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbRptName As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSetSecurity As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MemoQuery As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents DockPanelPreview As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer1 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListNew As System.Windows.Forms.ListBox
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListOri As System.Windows.Forms.ListBox
End Class
