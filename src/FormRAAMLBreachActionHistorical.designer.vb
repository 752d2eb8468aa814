<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAAMLBreachActionHistorical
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAAMLBreachActionHistorical))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.gcAMLBreachActionHist = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcBreachSerialCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcClientName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCustomerID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBreachCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcResolutionNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcActionTaken = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcArchiveDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBreachTrn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnBreachTrn = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.gcRework = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnRework = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.gcCaseAction = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnViewCase = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.gcAMLBreachActionHist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBreachTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRework, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnViewCase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnPrint)
        Me.GroupControl1.Controls.Add(Me.btnExport)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1075, 96)
        Me.GroupControl1.TabIndex = 45
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPrint.Location = New System.Drawing.Point(839, 28)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(117, 66)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "btnPrint"
        '
        'btnExport
        '
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExport.ImageOptions.Image = CType(resources.GetObject("btnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnExport.Location = New System.Drawing.Point(956, 28)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(2)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(117, 66)
        Me.btnExport.TabIndex = 0
        Me.btnExport.Text = "btnExport"
        '
        'gcAMLBreachActionHist
        '
        Me.gcAMLBreachActionHist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcAMLBreachActionHist.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gcAMLBreachActionHist.Location = New System.Drawing.Point(0, 96)
        Me.gcAMLBreachActionHist.MainView = Me.GridView1
        Me.gcAMLBreachActionHist.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gcAMLBreachActionHist.Name = "gcAMLBreachActionHist"
        Me.gcAMLBreachActionHist.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnBreachTrn, Me.btnRework, Me.btnViewCase})
        Me.gcAMLBreachActionHist.Size = New System.Drawing.Size(1075, 315)
        Me.gcAMLBreachActionHist.TabIndex = 46
        Me.gcAMLBreachActionHist.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcBreachSerialCode, Me.gcClientName, Me.gcCustomerID, Me.gcBreachCode, Me.gcFundCode, Me.gcResolutionNumber, Me.gcActionTaken, Me.gcArchiveDate, Me.gcCaseAction, Me.gcBreachTrn, Me.gcRework})
        Me.GridView1.DetailHeight = 295
        Me.GridView1.GridControl = Me.gcAMLBreachActionHist
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 622
        '
        'gcBreachSerialCode
        '
        Me.gcBreachSerialCode.Caption = "BreachSerialCode"
        Me.gcBreachSerialCode.FieldName = "BreachSerialCode"
        Me.gcBreachSerialCode.MinWidth = 23
        Me.gcBreachSerialCode.Name = "gcBreachSerialCode"
        Me.gcBreachSerialCode.OptionsColumn.AllowEdit = False
        Me.gcBreachSerialCode.Visible = True
        Me.gcBreachSerialCode.VisibleIndex = 0
        Me.gcBreachSerialCode.Width = 87
        '
        'gcClientName
        '
        Me.gcClientName.Caption = "ClientName"
        Me.gcClientName.FieldName = "ClientName"
        Me.gcClientName.MinWidth = 23
        Me.gcClientName.Name = "gcClientName"
        Me.gcClientName.OptionsColumn.AllowEdit = False
        Me.gcClientName.Visible = True
        Me.gcClientName.VisibleIndex = 1
        Me.gcClientName.Width = 87
        '
        'gcCustomerID
        '
        Me.gcCustomerID.Caption = "NRIC/BRN"
        Me.gcCustomerID.FieldName = "CustomerID"
        Me.gcCustomerID.MinWidth = 23
        Me.gcCustomerID.Name = "gcCustomerID"
        Me.gcCustomerID.OptionsColumn.AllowEdit = False
        Me.gcCustomerID.Visible = True
        Me.gcCustomerID.VisibleIndex = 2
        Me.gcCustomerID.Width = 87
        '
        'gcBreachCode
        '
        Me.gcBreachCode.Caption = "Rules"
        Me.gcBreachCode.FieldName = "qBreachCode"
        Me.gcBreachCode.MinWidth = 23
        Me.gcBreachCode.Name = "gcBreachCode"
        Me.gcBreachCode.OptionsColumn.AllowEdit = False
        Me.gcBreachCode.Visible = True
        Me.gcBreachCode.VisibleIndex = 3
        Me.gcBreachCode.Width = 87
        '
        'gcFundCode
        '
        Me.gcFundCode.Caption = "FundCode"
        Me.gcFundCode.FieldName = "qFundCode"
        Me.gcFundCode.MinWidth = 25
        Me.gcFundCode.Name = "gcFundCode"
        Me.gcFundCode.OptionsColumn.AllowEdit = False
        Me.gcFundCode.Visible = True
        Me.gcFundCode.VisibleIndex = 4
        Me.gcFundCode.Width = 94
        '
        'gcResolutionNumber
        '
        Me.gcResolutionNumber.Caption = "ResolutionNumber"
        Me.gcResolutionNumber.FieldName = "ResolutionNumber"
        Me.gcResolutionNumber.MinWidth = 25
        Me.gcResolutionNumber.Name = "gcResolutionNumber"
        Me.gcResolutionNumber.OptionsColumn.AllowEdit = False
        Me.gcResolutionNumber.Visible = True
        Me.gcResolutionNumber.VisibleIndex = 5
        Me.gcResolutionNumber.Width = 94
        '
        'gcActionTaken
        '
        Me.gcActionTaken.Caption = "ActionTaken"
        Me.gcActionTaken.FieldName = "ActionTaken"
        Me.gcActionTaken.MinWidth = 25
        Me.gcActionTaken.Name = "gcActionTaken"
        Me.gcActionTaken.OptionsColumn.AllowEdit = False
        Me.gcActionTaken.Visible = True
        Me.gcActionTaken.VisibleIndex = 6
        Me.gcActionTaken.Width = 94
        '
        'gcArchiveDate
        '
        Me.gcArchiveDate.Caption = "ArchiveDate"
        Me.gcArchiveDate.FieldName = "ArchiveDate"
        Me.gcArchiveDate.MinWidth = 25
        Me.gcArchiveDate.Name = "gcArchiveDate"
        Me.gcArchiveDate.OptionsColumn.AllowEdit = False
        Me.gcArchiveDate.Visible = True
        Me.gcArchiveDate.VisibleIndex = 7
        Me.gcArchiveDate.Width = 94
        '
        'gcBreachTrn
        '
        Me.gcBreachTrn.AppearanceCell.BackColor = System.Drawing.Color.LightSkyBlue
        Me.gcBreachTrn.AppearanceCell.ForeColor = System.Drawing.Color.Blue
        Me.gcBreachTrn.AppearanceCell.Options.UseBackColor = True
        Me.gcBreachTrn.AppearanceCell.Options.UseForeColor = True
        Me.gcBreachTrn.Caption = "BreachTrn"
        Me.gcBreachTrn.ColumnEdit = Me.btnBreachTrn
        Me.gcBreachTrn.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gcBreachTrn.MinWidth = 25
        Me.gcBreachTrn.Name = "gcBreachTrn"
        Me.gcBreachTrn.Visible = True
        Me.gcBreachTrn.VisibleIndex = 9
        Me.gcBreachTrn.Width = 94
        '
        'btnBreachTrn
        '
        Me.btnBreachTrn.AutoHeight = False
        Me.btnBreachTrn.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "View Breached Trn", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.btnBreachTrn.Name = "btnBreachTrn"
        Me.btnBreachTrn.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'gcRework
        '
        Me.gcRework.AppearanceCell.BackColor = System.Drawing.Color.LightSkyBlue
        Me.gcRework.AppearanceCell.ForeColor = System.Drawing.Color.Blue
        Me.gcRework.AppearanceCell.Options.UseBackColor = True
        Me.gcRework.AppearanceCell.Options.UseForeColor = True
        Me.gcRework.Caption = "Rework"
        Me.gcRework.ColumnEdit = Me.btnRework
        Me.gcRework.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gcRework.MinWidth = 25
        Me.gcRework.Name = "gcRework"
        Me.gcRework.Visible = True
        Me.gcRework.VisibleIndex = 10
        Me.gcRework.Width = 94
        '
        'btnRework
        '
        Me.btnRework.AutoHeight = False
        Me.btnRework.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Reopen Breach", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.btnRework.Name = "btnRework"
        Me.btnRework.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'SaveFile
        '
        Me.SaveFile.DefaultExt = "xls"
        Me.SaveFile.FileName = "BreachTransaction"
        '
        'gcCaseAction
        '
        Me.gcCaseAction.AppearanceCell.BackColor = System.Drawing.Color.LightSkyBlue
        Me.gcCaseAction.AppearanceCell.ForeColor = System.Drawing.Color.Blue
        Me.gcCaseAction.AppearanceCell.Options.UseBackColor = True
        Me.gcCaseAction.AppearanceCell.Options.UseForeColor = True
        Me.gcCaseAction.Caption = "CaseAction"
        Me.gcCaseAction.ColumnEdit = Me.btnViewCase
        Me.gcCaseAction.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gcCaseAction.MinWidth = 25
        Me.gcCaseAction.Name = "gcCaseAction"
        Me.gcCaseAction.Visible = True
        Me.gcCaseAction.VisibleIndex = 8
        Me.gcCaseAction.Width = 94
        '
        'btnViewCase
        '
        Me.btnViewCase.AutoHeight = False
        Me.btnViewCase.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "View Case", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.btnViewCase.Name = "btnViewCase"
        Me.btnViewCase.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'FormRAAMLBreachActionHistorical
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1075, 411)
        Me.Controls.Add(Me.gcAMLBreachActionHist)
        Me.Controls.Add(Me.GroupControl1)
        Me.IconOptions.Image = My.Resources.Resources.TopCornerLogo
        Me.Name = "FormRAAMLBreachActionHistorical"
        Me.Text = "FormRAAMLBreachActionHistorical"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.gcAMLBreachActionHist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBreachTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRework, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnViewCase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcAMLBreachActionHist As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcBreachSerialCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcClientName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCustomerID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBreachCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SaveFile As SaveFileDialog
    Friend WithEvents gcFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcResolutionNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcActionTaken As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcArchiveDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBreachTrn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnBreachTrn As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents gcRework As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnRework As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents gcCaseAction As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnViewCase As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
End Class
