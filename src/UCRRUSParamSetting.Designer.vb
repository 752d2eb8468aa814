<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRRUSParamSetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRRUSParamSetting))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.grdMain = New DevExpress.XtraGrid.GridControl()
        Me.grdVMain = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Param = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Caption = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Control = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepControlType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.DefaultVal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LookUpTag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepLookUpTag = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.cmbRptName = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.btnReload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.DX = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepControlType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepLookUpTag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.cmbRptName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.DX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grdMain)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.PanelControl5)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(579, 405)
        Me.PanelControl1.TabIndex = 0
        '
        'grdMain
        '
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.Location = New System.Drawing.Point(2, 57)
        Me.grdMain.MainView = Me.grdVMain
        Me.grdMain.Name = "grdMain"
        Me.grdMain.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepControlType, Me.RepLookUpTag})
        Me.grdMain.Size = New System.Drawing.Size(575, 290)
        Me.grdMain.TabIndex = 33
        Me.grdMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdVMain})
        '
        'grdVMain
        '
        Me.grdVMain.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Param, Me.Caption, Me.Control, Me.DefaultVal, Me.LookUpTag})
        Me.grdVMain.GridControl = Me.grdMain
        Me.grdVMain.Name = "grdVMain"
        Me.grdVMain.OptionsCustomization.AllowGroup = False
        Me.grdVMain.OptionsView.ShowGroupPanel = False
        '
        'Param
        '
        Me.Param.Caption = "Param"
        Me.Param.FieldName = "Param"
        Me.Param.Name = "Param"
        Me.Param.Visible = True
        Me.Param.VisibleIndex = 0
        '
        'Caption
        '
        Me.Caption.Caption = "Caption"
        Me.Caption.FieldName = "Caption"
        Me.Caption.Name = "Caption"
        Me.Caption.Visible = True
        Me.Caption.VisibleIndex = 1
        '
        'Control
        '
        Me.Control.Caption = "Control"
        Me.Control.ColumnEdit = Me.RepControlType
        Me.Control.FieldName = "Control"
        Me.Control.Name = "Control"
        Me.Control.Visible = True
        Me.Control.VisibleIndex = 2
        '
        'RepControlType
        '
        Me.RepControlType.AutoHeight = False
        Me.RepControlType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepControlType.Name = "RepControlType"
        Me.RepControlType.NullText = ""
        '
        'DefaultVal
        '
        Me.DefaultVal.Caption = "DefaultVal"
        Me.DefaultVal.FieldName = "DefVal"
        Me.DefaultVal.Name = "DefaultVal"
        Me.DefaultVal.Visible = True
        Me.DefaultVal.VisibleIndex = 3
        '
        'LookUpTag
        '
        Me.LookUpTag.Caption = "LookUpTag"
        Me.LookUpTag.ColumnEdit = Me.RepLookUpTag
        Me.LookUpTag.FieldName = "LookUpTag"
        Me.LookUpTag.Name = "LookUpTag"
        Me.LookUpTag.Visible = True
        Me.LookUpTag.VisibleIndex = 4
        '
        'RepLookUpTag
        '
        Me.RepLookUpTag.AutoHeight = False
        Me.RepLookUpTag.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepLookUpTag.Name = "RepLookUpTag"
        Me.RepLookUpTag.NullText = ""
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.cmbRptName)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(575, 55)
        Me.PanelControl2.TabIndex = 32
        '
        'cmbRptName
        '
        Me.cmbRptName.Location = New System.Drawing.Point(109, 16)
        Me.cmbRptName.Name = "cmbRptName"
        Me.cmbRptName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.TopLeft, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, False)})
        Me.cmbRptName.Properties.DropDownRows = 8
        Me.cmbRptName.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbRptName.Properties.HotTrackItems = False
        Me.cmbRptName.Properties.NullText = ""
        Me.cmbRptName.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbRptName.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbRptName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRptName.Size = New System.Drawing.Size(237, 20)
        Me.cmbRptName.TabIndex = 11
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        ConditionValidationRule1.Value1 = " "
        Me.DX.SetValidationRule(Me.cmbRptName, ConditionValidationRule1)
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
        Me.PanelControl5.Controls.Add(Me.btnReload)
        Me.PanelControl5.Controls.Add(Me.btnCancel)
        Me.PanelControl5.Controls.Add(Me.btnSave)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl5.Location = New System.Drawing.Point(2, 347)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(575, 56)
        Me.PanelControl5.TabIndex = 31
        '
        'btnReload
        '
        Me.btnReload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReload.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnReload.Appearance.Options.UseForeColor = True
        Me.btnReload.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReload.Image = My.Resources.Resources.Refresh
        Me.btnReload.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReload.Location = New System.Drawing.Point(482, 0)
        Me.btnReload.Name = "btnReload"
        Me.btnReload.Size = New System.Drawing.Size(93, 56)
        Me.btnReload.TabIndex = 32
        Me.btnReload.Text = "btnReload"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Appearance.Options.UseForeColor = True
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(93, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(93, 56)
        Me.btnCancel.TabIndex = 31
        Me.btnCancel.Text = "btnCancel"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Appearance.Options.UseForeColor = True
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(0, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(93, 56)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "btnSave"
        '
        'UCRRUSParamSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "UCRRUSParamSetting"
        Me.Size = New System.Drawing.Size(579, 405)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepControlType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepLookUpTag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.cmbRptName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.DX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdVMain As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmbRptName As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Param As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Control As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DefaultVal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LookUpTag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepControlType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepLookUpTag As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents DX As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents Caption As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnReload As DevExpress.XtraEditors.SimpleButton
End Class
