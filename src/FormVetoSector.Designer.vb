<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormVetoSector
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip30 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grpVetoSector = New DevExpress.XtraEditors.GroupControl()
        Me.gcSectorSelected = New DevExpress.XtraGrid.GridControl()
        Me.gvSectorSelected = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColCurrSector = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCurrSectorName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit10 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit11 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit12 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit9 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSectorRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSectorAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.gcSector = New DevExpress.XtraGrid.GridControl()
        Me.gvSector = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColSector = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSectorName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.lblSector = New DevExpress.XtraEditors.LabelControl()
        Me.LblCurrentSector = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnOKSector = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grpVetoSector, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpVetoSector.SuspendLayout()
        CType(Me.gcSectorSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvSectorSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.gcSector, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvSector, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpVetoSector
        '
        Me.grpVetoSector.Controls.Add(Me.gcSectorSelected)
        Me.grpVetoSector.Controls.Add(Me.PanelControl7)
        Me.grpVetoSector.Controls.Add(Me.gcSector)
        Me.grpVetoSector.Controls.Add(Me.PanelControl8)
        Me.grpVetoSector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpVetoSector.Location = New System.Drawing.Point(0, 0)
        Me.grpVetoSector.Name = "grpVetoSector"
        Me.grpVetoSector.Size = New System.Drawing.Size(376, 194)
        Me.grpVetoSector.TabIndex = 3
        Me.grpVetoSector.Text = "-"
        '
        'gcSectorSelected
        '
        Me.gcSectorSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcSectorSelected.Location = New System.Drawing.Point(209, 43)
        Me.gcSectorSelected.MainView = Me.gvSectorSelected
        Me.gcSectorSelected.Name = "gcSectorSelected"
        Me.gcSectorSelected.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit10, Me.RepositoryItemCalcEdit11, Me.RepositoryItemCalcEdit12, Me.RepositoryItemCalcEdit9})
        Me.gcSectorSelected.Size = New System.Drawing.Size(165, 149)
        Me.gcSectorSelected.TabIndex = 3
        Me.gcSectorSelected.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvSectorSelected, Me.GridView3})
        '
        'gvSectorSelected
        '
        Me.gvSectorSelected.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColCurrSector, Me.gvColCurrSectorName})
        Me.gvSectorSelected.GridControl = Me.gcSectorSelected
        Me.gvSectorSelected.Name = "gvSectorSelected"
        Me.gvSectorSelected.OptionsView.ColumnAutoWidth = False
        Me.gvSectorSelected.OptionsView.ShowGroupPanel = False
        '
        'gvColCurrSector
        '
        Me.gvColCurrSector.Caption = "gvColCurrSector"
        Me.gvColCurrSector.FieldName = "qKLSESector"
        Me.gvColCurrSector.Name = "gvColCurrSector"
        Me.gvColCurrSector.OptionsColumn.AllowEdit = False
        Me.gvColCurrSector.Visible = True
        Me.gvColCurrSector.VisibleIndex = 0
        '
        'gvColCurrSectorName
        '
        Me.gvColCurrSectorName.Caption = "gvColCurrSectorName"
        Me.gvColCurrSectorName.FieldName = "SectorName"
        Me.gvColCurrSectorName.Name = "gvColCurrSectorName"
        Me.gvColCurrSectorName.OptionsColumn.AllowEdit = False
        Me.gvColCurrSectorName.Visible = True
        Me.gvColCurrSectorName.VisibleIndex = 1
        Me.gvColCurrSectorName.Width = 130
        '
        'RepositoryItemCalcEdit10
        '
        Me.RepositoryItemCalcEdit10.AutoHeight = False
        Me.RepositoryItemCalcEdit10.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit10.Name = "RepositoryItemCalcEdit10"
        '
        'RepositoryItemCalcEdit11
        '
        Me.RepositoryItemCalcEdit11.AutoHeight = False
        Me.RepositoryItemCalcEdit11.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit11.Name = "RepositoryItemCalcEdit11"
        '
        'RepositoryItemCalcEdit12
        '
        Me.RepositoryItemCalcEdit12.AutoHeight = False
        Me.RepositoryItemCalcEdit12.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit12.Name = "RepositoryItemCalcEdit12"
        '
        'RepositoryItemCalcEdit9
        '
        Me.RepositoryItemCalcEdit9.AutoHeight = False
        Me.RepositoryItemCalcEdit9.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit9.Name = "RepositoryItemCalcEdit9"
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18})
        Me.GridView3.GridControl = Me.gcSectorSelected
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Stock Code"
        Me.GridColumn15.FieldName = "VS_StockCode"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 0
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Veto"
        Me.GridColumn16.FieldName = "VS_Veto"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 1
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Veto Type"
        Me.GridColumn17.FieldName = "VS_VetoType"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 2
        Me.GridColumn17.Width = 85
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Value"
        Me.GridColumn18.FieldName = "VS_Value"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 3
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.btnSectorRemove)
        Me.PanelControl7.Controls.Add(Me.btnSectorAdd)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl7.Location = New System.Drawing.Point(171, 43)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(38, 149)
        Me.PanelControl7.TabIndex = 2
        '
        'btnSectorRemove
        '
        Me.btnSectorRemove.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Arrow_Left
        Me.btnSectorRemove.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSectorRemove.Location = New System.Drawing.Point(5, 87)
        Me.btnSectorRemove.Name = "btnSectorRemove"
        Me.btnSectorRemove.Size = New System.Drawing.Size(28, 24)
        ToolTipTitleItem3.Text = "Remove"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Remove Sector from List"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem3)
        Me.btnSectorRemove.SuperTip = SuperToolTip2
        Me.btnSectorRemove.TabIndex = 1
        Me.btnSectorRemove.Text = "ight"
        '
        'btnSectorAdd
        '
        Me.btnSectorAdd.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Arrow_Right
        Me.btnSectorAdd.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSectorAdd.Location = New System.Drawing.Point(5, 56)
        Me.btnSectorAdd.Name = "btnSectorAdd"
        Me.btnSectorAdd.Size = New System.Drawing.Size(28, 24)
        ToolTipTitleItem2.Text = "Add"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Add Sector to List"
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.btnSectorAdd.SuperTip = SuperToolTip1
        Me.btnSectorAdd.TabIndex = 0
        Me.btnSectorAdd.Text = "ight"
        '
        'gcSector
        '
        Me.gcSector.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcSector.Location = New System.Drawing.Point(2, 43)
        Me.gcSector.MainView = Me.gvSector
        Me.gcSector.Name = "gcSector"
        Me.gcSector.Size = New System.Drawing.Size(169, 149)
        Me.gcSector.TabIndex = 1
        Me.gcSector.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvSector})
        '
        'gvSector
        '
        Me.gvSector.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColSector, Me.gvColSectorName})
        Me.gvSector.GridControl = Me.gcSector
        Me.gvSector.Name = "gvSector"
        Me.gvSector.OptionsView.ColumnAutoWidth = False
        Me.gvSector.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.gvSector.OptionsView.ShowGroupPanel = False
        Me.gvSector.OptionsView.ShowIndicator = False
        '
        'gvColSector
        '
        Me.gvColSector.Caption = "gvColSector"
        Me.gvColSector.FieldName = "qKLSESector"
        Me.gvColSector.Name = "gvColSector"
        Me.gvColSector.OptionsColumn.AllowEdit = False
        Me.gvColSector.Visible = True
        Me.gvColSector.VisibleIndex = 0
        Me.gvColSector.Width = 95
        '
        'gvColSectorName
        '
        Me.gvColSectorName.Caption = "gvColSectorName"
        Me.gvColSectorName.FieldName = "SectorName"
        Me.gvColSectorName.Name = "gvColSectorName"
        Me.gvColSectorName.OptionsColumn.AllowEdit = False
        Me.gvColSectorName.OptionsColumn.AllowFocus = False
        Me.gvColSectorName.Visible = True
        Me.gvColSectorName.VisibleIndex = 1
        Me.gvColSectorName.Width = 150
        '
        'PanelControl8
        '
        Me.PanelControl8.Controls.Add(Me.lblSector)
        Me.PanelControl8.Controls.Add(Me.LblCurrentSector)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl8.Location = New System.Drawing.Point(2, 21)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(372, 22)
        Me.PanelControl8.TabIndex = 0
        '
        'lblSector
        '
        Me.lblSector.Location = New System.Drawing.Point(5, 5)
        Me.lblSector.Name = "lblSector"
        Me.lblSector.Size = New System.Drawing.Size(41, 13)
        Me.lblSector.TabIndex = 1
        Me.lblSector.Text = "lblSector"
        '
        'LblCurrentSector
        '
        Me.LblCurrentSector.Location = New System.Drawing.Point(207, 4)
        Me.LblCurrentSector.Name = "LblCurrentSector"
        Me.LblCurrentSector.Size = New System.Drawing.Size(81, 13)
        Me.LblCurrentSector.TabIndex = 0
        Me.LblCurrentSector.Text = "LblCurrentSector"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnOKSector)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 194)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(376, 29)
        Me.PanelControl1.TabIndex = 4
        '
        'btnOKSector
        '
        Me.btnOKSector.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnOKSector.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Save
        Me.btnOKSector.Location = New System.Drawing.Point(274, 2)
        Me.btnOKSector.Name = "btnOKSector"
        Me.btnOKSector.Size = New System.Drawing.Size(100, 25)
        ToolTipTitleItem31.Text = "Save Freeze Transaction"
        ToolTipItem31.LeftIndent = 6
        ToolTipItem31.Text = "Click To Confirm Save Freeze Transaction"
        SuperToolTip30.Items.Add(ToolTipTitleItem31)
        SuperToolTip30.Items.Add(ToolTipItem31)
        Me.btnOKSector.SuperTip = SuperToolTip30
        Me.btnOKSector.TabIndex = 17
        Me.btnOKSector.Text = "btnOKSector"
        '
        'FormVetoSector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(376, 223)
        Me.Controls.Add(Me.grpVetoSector)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormVetoSector"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormVetoSector"
        CType(Me.grpVetoSector, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpVetoSector.ResumeLayout(False)
        CType(Me.gcSectorSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSectorSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.gcSector, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSector, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.PanelControl8.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpVetoSector As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcSectorSelected As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvSectorSelected As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit10 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit11 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit12 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCalcEdit9 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSectorRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSectorAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcSector As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvSector As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColSectorName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblSector As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCurrentSector As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnOKSector As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvColSector As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCurrSector As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCurrSectorName As DevExpress.XtraGrid.Columns.GridColumn
End Class
