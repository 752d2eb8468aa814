<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRRMailList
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRRMailList))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.CmbType = New System.Windows.Forms.ComboBox()
        Me.LblType = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.LblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.grd = New DevExpress.XtraGrid.GridControl()
        Me.grdV = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepParamType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepSubSearch = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.txtMailGroup = New System.Windows.Forms.TextBox()
        Me.LblMailGroup = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepParamType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepSubSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.CmbType)
        Me.PanelControl2.Controls.Add(Me.LblType)
        Me.PanelControl2.Controls.Add(Me.txtDescription)
        Me.PanelControl2.Controls.Add(Me.LblDescription)
        Me.PanelControl2.Controls.Add(Me.grd)
        Me.PanelControl2.Controls.Add(Me.txtMailGroup)
        Me.PanelControl2.Controls.Add(Me.LblMailGroup)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(715, 258)
        Me.PanelControl2.TabIndex = 35
        '
        'CmbType
        '
        Me.CmbType.FormattingEnabled = True
        Me.CmbType.Items.AddRange(New Object() {"PDF", "EXCEL"})
        Me.CmbType.Location = New System.Drawing.Point(114, 79)
        Me.CmbType.Name = "CmbType"
        Me.CmbType.Size = New System.Drawing.Size(121, 21)
        Me.CmbType.TabIndex = 39
        '
        'LblType
        '
        Me.LblType.Location = New System.Drawing.Point(12, 87)
        Me.LblType.Name = "LblType"
        Me.LblType.Size = New System.Drawing.Size(37, 13)
        Me.LblType.TabIndex = 38
        Me.LblType.Text = "LblType"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(114, 42)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(334, 20)
        Me.txtDescription.TabIndex = 37
        '
        'LblDescription
        '
        Me.LblDescription.Location = New System.Drawing.Point(12, 49)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(66, 13)
        Me.LblDescription.TabIndex = 36
        Me.LblDescription.Text = "LblDescription"
        '
        'grd
        '
        Me.grd.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grd.Location = New System.Drawing.Point(2, 122)
        Me.grd.MainView = Me.grdV
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepParamType, Me.RepSubSearch})
        Me.grd.Size = New System.Drawing.Size(711, 134)
        Me.grd.TabIndex = 34
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdV})
        '
        'grdV
        '
        Me.grdV.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1})
        Me.grdV.GridControl = Me.grd
        Me.grdV.Name = "grdV"
        Me.grdV.OptionsCustomization.AllowGroup = False
        Me.grdV.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "Email"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'RepParamType
        '
        Me.RepParamType.AutoHeight = False
        Me.RepParamType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepParamType.Name = "RepParamType"
        Me.RepParamType.NullText = ""
        '
        'RepSubSearch
        '
        Me.RepSubSearch.AutoHeight = False
        Me.RepSubSearch.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepSubSearch.Name = "RepSubSearch"
        Me.RepSubSearch.NullText = ""
        '
        'txtMailGroup
        '
        Me.txtMailGroup.Location = New System.Drawing.Point(114, 8)
        Me.txtMailGroup.Name = "txtMailGroup"
        Me.txtMailGroup.Size = New System.Drawing.Size(334, 20)
        Me.txtMailGroup.TabIndex = 15
        '
        'LblMailGroup
        '
        Me.LblMailGroup.Location = New System.Drawing.Point(12, 15)
        Me.LblMailGroup.Name = "LblMailGroup"
        Me.LblMailGroup.Size = New System.Drawing.Size(60, 13)
        Me.LblMailGroup.TabIndex = 16
        Me.LblMailGroup.Text = "LblMailGroup"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnDelete)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.SimpleButton2)
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 264)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(715, 64)
        Me.PanelControl1.TabIndex = 36
        '
        'btnDelete
        '
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDelete.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Delete
        Me.btnDelete.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnDelete.Location = New System.Drawing.Point(513, 2)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 60)
        Me.btnDelete.TabIndex = 21
        Me.btnDelete.Text = "btnDelete"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Add
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(980, 387)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(100, 56)
        Me.SimpleButton1.TabIndex = 20
        Me.SimpleButton1.Text = "Save Task"
        Me.SimpleButton1.Visible = False
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Save
        Me.SimpleButton2.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(980, 387)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(100, 56)
        Me.SimpleButton2.TabIndex = 14
        Me.SimpleButton2.Text = "Save Task"
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(613, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 60)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "btnSave"
        '
        'FormRRMailList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(715, 328)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormRRMailList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRRMailList"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepParamType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepSubSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdV As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepParamType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepSubSearch As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents txtMailGroup As TextBox
    Friend WithEvents LblMailGroup As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtDescription As TextBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbType As ComboBox
End Class
