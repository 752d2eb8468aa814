<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRAAMLTransactionMonitoring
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
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRAAMLTransactionMonitoring))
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
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblMaxLookbackMonth = New DevExpress.XtraEditors.LabelControl()
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.LabelCurrentInvtype = New DevExpress.XtraEditors.LabelControl()
        Me.dtpStartdate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpSPAMLA = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.gcAMLTrnMonitoring = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcBreachSerialCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcClientName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCustomerID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBreachCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFundSeq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcResolutionNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBreachScore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcResolutionStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcResolutionCloseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcActionTaken = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCaseAction = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnViewCase = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.gcBreachTrn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnBreachTrn = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.gcCloseCase = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnCloseCase = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.btnViewClosedCase = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dvpSPAMLA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcAMLTrnMonitoring, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnViewCase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBreachTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCloseCase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.TextEdit1)
        Me.GroupControl1.Controls.Add(Me.lblMaxLookbackMonth)
        Me.GroupControl1.Controls.Add(Me.lblDate)
        Me.GroupControl1.Controls.Add(Me.DateEdit1)
        Me.GroupControl1.Controls.Add(Me.LabelCurrentInvtype)
        Me.GroupControl1.Controls.Add(Me.dtpStartdate)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(620, 172)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "fAML Breach Action Details"
        '
        'TextEdit1
        '
        Me.TextEdit1.Enabled = False
        Me.TextEdit1.Location = New System.Drawing.Point(297, 51)
        Me.TextEdit1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Appearance.BackColor = System.Drawing.Color.LightGray
        Me.TextEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit1.Properties.ReadOnly = True
        Me.TextEdit1.Size = New System.Drawing.Size(39, 22)
        Me.TextEdit1.TabIndex = 72
        '
        'lblMaxLookbackMonth
        '
        Me.lblMaxLookbackMonth.Location = New System.Drawing.Point(39, 53)
        Me.lblMaxLookbackMonth.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblMaxLookbackMonth.Name = "lblMaxLookbackMonth"
        Me.lblMaxLookbackMonth.Size = New System.Drawing.Size(106, 16)
        Me.lblMaxLookbackMonth.TabIndex = 71
        Me.lblMaxLookbackMonth.Text = "fMaxLookbackMths"
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(39, 88)
        Me.lblDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(30, 16)
        Me.lblDate.TabIndex = 70
        Me.lblDate.Text = "fDate"
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Enabled = False
        Me.DateEdit1.Location = New System.Drawing.Point(190, 86)
        Me.DateEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.Appearance.BackColor = System.Drawing.Color.LightGray
        Me.DateEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit1.Properties.ReadOnly = True
        Me.DateEdit1.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem11.Text = "fStart Date"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "fPlease Select Start Date."
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem11)
        Me.DateEdit1.SuperTip = SuperToolTip6
        Me.DateEdit1.TabIndex = 69
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpSPAMLA.SetValidationRule(Me.DateEdit1, ConditionValidationRule6)
        '
        'LabelCurrentInvtype
        '
        Me.LabelCurrentInvtype.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelCurrentInvtype.Appearance.Options.UseForeColor = True
        Me.LabelCurrentInvtype.Location = New System.Drawing.Point(384, 220)
        Me.LabelCurrentInvtype.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelCurrentInvtype.Name = "LabelCurrentInvtype"
        Me.LabelCurrentInvtype.Size = New System.Drawing.Size(0, 16)
        Me.LabelCurrentInvtype.TabIndex = 68
        '
        'dtpStartdate
        '
        Me.dtpStartdate.EditValue = Nothing
        Me.dtpStartdate.Location = New System.Drawing.Point(190, 121)
        Me.dtpStartdate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpStartdate.Name = "dtpStartdate"
        Me.dtpStartdate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartdate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartdate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartdate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartdate.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem12.Text = "fStart Date"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "fPlease Select Start Date."
        SuperToolTip7.Items.Add(ToolTipTitleItem12)
        SuperToolTip7.Items.Add(ToolTipItem12)
        Me.dtpStartdate.SuperTip = SuperToolTip7
        Me.dtpStartdate.TabIndex = 2
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpSPAMLA.SetValidationRule(Me.dtpStartdate, ConditionValidationRule7)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(39, 124)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(62, 16)
        Me.LabelControl2.TabIndex = 51
        Me.LabelControl2.Text = "fStart Date"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnViewClosedCase)
        Me.PanelControl2.Controls.Add(Me.btnExport)
        Me.PanelControl2.Controls.Add(Me.btnGenerate)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 172)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(620, 71)
        Me.PanelControl2.TabIndex = 2
        '
        'btnExport
        '
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExport.ImageOptions.Image = CType(resources.GetObject("btnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnExport.Location = New System.Drawing.Point(384, 2)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(2)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(117, 67)
        Me.btnExport.TabIndex = 11
        Me.btnExport.Text = "btnExport"
        '
        'btnGenerate
        '
        Me.btnGenerate.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnGenerate.ImageOptions.Image = CType(resources.GetObject("btnGenerate.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGenerate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnGenerate.Location = New System.Drawing.Point(501, 2)
        Me.btnGenerate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(117, 67)
        Me.btnGenerate.TabIndex = 10
        Me.btnGenerate.Text = "Generate"
        '
        'dvpSPAMLA
        '
        '
        'gcAMLTrnMonitoring
        '
        Me.gcAMLTrnMonitoring.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcAMLTrnMonitoring.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gcAMLTrnMonitoring.Location = New System.Drawing.Point(0, 243)
        Me.gcAMLTrnMonitoring.MainView = Me.GridView1
        Me.gcAMLTrnMonitoring.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gcAMLTrnMonitoring.Name = "gcAMLTrnMonitoring"
        Me.gcAMLTrnMonitoring.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.btnViewCase, Me.btnBreachTrn, Me.btnCloseCase})
        Me.gcAMLTrnMonitoring.Size = New System.Drawing.Size(620, 599)
        Me.gcAMLTrnMonitoring.TabIndex = 3
        Me.gcAMLTrnMonitoring.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.LightGray
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcBreachSerialCode, Me.gcClientName, Me.gcCustomerID, Me.gcBreachCode, Me.gcFundCode, Me.gcFundSeq, Me.gcResolutionNumber, Me.gcBreachScore, Me.gcResolutionStartDate, Me.gcResolutionCloseDate, Me.gcActionTaken, Me.gcNote, Me.gcCaseAction, Me.gcBreachTrn, Me.gcCloseCase})
        Me.GridView1.DetailHeight = 295
        Me.GridView1.GridControl = Me.gcAMLTrnMonitoring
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
        Me.gcBreachSerialCode.Width = 50
        '
        'gcClientName
        '
        Me.gcClientName.Caption = "ClientName"
        Me.gcClientName.FieldName = "ClientName"
        Me.gcClientName.MinWidth = 25
        Me.gcClientName.Name = "gcClientName"
        Me.gcClientName.OptionsColumn.AllowEdit = False
        Me.gcClientName.Visible = True
        Me.gcClientName.VisibleIndex = 1
        Me.gcClientName.Width = 94
        '
        'gcCustomerID
        '
        Me.gcCustomerID.Caption = "NRIC/BRN"
        Me.gcCustomerID.FieldName = "CustomerID"
        Me.gcCustomerID.MinWidth = 25
        Me.gcCustomerID.Name = "gcCustomerID"
        Me.gcCustomerID.OptionsColumn.AllowEdit = False
        Me.gcCustomerID.Visible = True
        Me.gcCustomerID.VisibleIndex = 2
        Me.gcCustomerID.Width = 94
        '
        'gcBreachCode
        '
        Me.gcBreachCode.Caption = "Rules"
        Me.gcBreachCode.FieldName = "qBreachCode"
        Me.gcBreachCode.MinWidth = 25
        Me.gcBreachCode.Name = "gcBreachCode"
        Me.gcBreachCode.OptionsColumn.AllowEdit = False
        Me.gcBreachCode.Visible = True
        Me.gcBreachCode.VisibleIndex = 3
        Me.gcBreachCode.Width = 94
        '
        'gcFundCode
        '
        Me.gcFundCode.Caption = "FundCode"
        Me.gcFundCode.FieldName = "qFundCode"
        Me.gcFundCode.MinWidth = 23
        Me.gcFundCode.Name = "gcFundCode"
        Me.gcFundCode.OptionsColumn.AllowEdit = False
        Me.gcFundCode.Visible = True
        Me.gcFundCode.VisibleIndex = 4
        Me.gcFundCode.Width = 50
        '
        'gcFundSeq
        '
        Me.gcFundSeq.Caption = "FundSeq"
        Me.gcFundSeq.FieldName = "FundSeq"
        Me.gcFundSeq.MinWidth = 25
        Me.gcFundSeq.Name = "gcFundSeq"
        Me.gcFundSeq.OptionsColumn.AllowEdit = False
        Me.gcFundSeq.Visible = True
        Me.gcFundSeq.VisibleIndex = 5
        Me.gcFundSeq.Width = 40
        '
        'gcResolutionNumber
        '
        Me.gcResolutionNumber.Caption = "ResNo"
        Me.gcResolutionNumber.FieldName = "ResolutionNumber"
        Me.gcResolutionNumber.MinWidth = 23
        Me.gcResolutionNumber.Name = "gcResolutionNumber"
        Me.gcResolutionNumber.OptionsColumn.AllowEdit = False
        Me.gcResolutionNumber.Visible = True
        Me.gcResolutionNumber.VisibleIndex = 6
        Me.gcResolutionNumber.Width = 49
        '
        'gcBreachScore
        '
        Me.gcBreachScore.Caption = "BreachScore"
        Me.gcBreachScore.FieldName = "BreachScore"
        Me.gcBreachScore.MinWidth = 23
        Me.gcBreachScore.Name = "gcBreachScore"
        Me.gcBreachScore.OptionsColumn.AllowEdit = False
        Me.gcBreachScore.Visible = True
        Me.gcBreachScore.VisibleIndex = 7
        Me.gcBreachScore.Width = 49
        '
        'gcResolutionStartDate
        '
        Me.gcResolutionStartDate.Caption = "StartDate"
        Me.gcResolutionStartDate.FieldName = "ResolutionStartDate"
        Me.gcResolutionStartDate.MinWidth = 23
        Me.gcResolutionStartDate.Name = "gcResolutionStartDate"
        Me.gcResolutionStartDate.OptionsColumn.AllowEdit = False
        Me.gcResolutionStartDate.Visible = True
        Me.gcResolutionStartDate.VisibleIndex = 8
        Me.gcResolutionStartDate.Width = 49
        '
        'gcResolutionCloseDate
        '
        Me.gcResolutionCloseDate.Caption = "CloseDate"
        Me.gcResolutionCloseDate.FieldName = "ResolutionCloseDate"
        Me.gcResolutionCloseDate.MinWidth = 23
        Me.gcResolutionCloseDate.Name = "gcResolutionCloseDate"
        Me.gcResolutionCloseDate.OptionsColumn.AllowEdit = False
        Me.gcResolutionCloseDate.Visible = True
        Me.gcResolutionCloseDate.VisibleIndex = 9
        Me.gcResolutionCloseDate.Width = 49
        '
        'gcActionTaken
        '
        Me.gcActionTaken.Caption = "ActionTaken"
        Me.gcActionTaken.FieldName = "ActionTaken"
        Me.gcActionTaken.MinWidth = 23
        Me.gcActionTaken.Name = "gcActionTaken"
        Me.gcActionTaken.OptionsColumn.AllowEdit = False
        Me.gcActionTaken.Visible = True
        Me.gcActionTaken.VisibleIndex = 10
        Me.gcActionTaken.Width = 49
        '
        'gcNote
        '
        Me.gcNote.Caption = "Note"
        Me.gcNote.FieldName = "Note"
        Me.gcNote.MinWidth = 23
        Me.gcNote.Name = "gcNote"
        Me.gcNote.OptionsColumn.AllowEdit = False
        Me.gcNote.Visible = True
        Me.gcNote.VisibleIndex = 11
        Me.gcNote.Width = 49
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
        Me.gcCaseAction.MinWidth = 23
        Me.gcCaseAction.Name = "gcCaseAction"
        Me.gcCaseAction.Visible = True
        Me.gcCaseAction.VisibleIndex = 12
        Me.gcCaseAction.Width = 49
        '
        'btnViewCase
        '
        Me.btnViewCase.AutoHeight = False
        Me.btnViewCase.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "View Case", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnViewCase.Name = "btnViewCase"
        Me.btnViewCase.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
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
        Me.gcBreachTrn.MinWidth = 23
        Me.gcBreachTrn.Name = "gcBreachTrn"
        Me.gcBreachTrn.Visible = True
        Me.gcBreachTrn.VisibleIndex = 13
        Me.gcBreachTrn.Width = 49
        '
        'btnBreachTrn
        '
        Me.btnBreachTrn.AutoHeight = False
        Me.btnBreachTrn.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "View Breached Trn", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnBreachTrn.Name = "btnBreachTrn"
        Me.btnBreachTrn.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'gcCloseCase
        '
        Me.gcCloseCase.AppearanceCell.BackColor = System.Drawing.Color.LightSkyBlue
        Me.gcCloseCase.AppearanceCell.ForeColor = System.Drawing.Color.Blue
        Me.gcCloseCase.AppearanceCell.Options.UseBackColor = True
        Me.gcCloseCase.AppearanceCell.Options.UseForeColor = True
        Me.gcCloseCase.Caption = "CloseCase"
        Me.gcCloseCase.ColumnEdit = Me.btnCloseCase
        Me.gcCloseCase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gcCloseCase.MinWidth = 23
        Me.gcCloseCase.Name = "gcCloseCase"
        Me.gcCloseCase.Visible = True
        Me.gcCloseCase.VisibleIndex = 14
        Me.gcCloseCase.Width = 58
        '
        'btnCloseCase
        '
        Me.btnCloseCase.AutoHeight = False
        Me.btnCloseCase.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Close Case", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnCloseCase.Name = "btnCloseCase"
        Me.btnCloseCase.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'SaveFile
        '
        Me.SaveFile.DefaultExt = "xls"
        Me.SaveFile.FileName = "BreachCase"
        '
        'btnViewClosedCase
        '
        Me.btnViewClosedCase.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnViewClosedCase.ImageOptions.Image = My.Resources.Resources.BrokerView
        Me.btnViewClosedCase.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnViewClosedCase.Location = New System.Drawing.Point(267, 2)
        Me.btnViewClosedCase.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnViewClosedCase.Name = "btnViewClosedCase"
        Me.btnViewClosedCase.Size = New System.Drawing.Size(117, 67)
        Me.btnViewClosedCase.TabIndex = 12
        Me.btnViewClosedCase.Text = "View Closed Case"
        '
        'UcRAAMLTransactionMonitoring
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.gcAMLTrnMonitoring)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRAAMLTransactionMonitoring"
        Me.Size = New System.Drawing.Size(620, 842)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.dvpSPAMLA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcAMLTrnMonitoring, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnViewCase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBreachTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCloseCase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelCurrentInvtype As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpStartdate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpSPAMLA As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents gcAMLTrnMonitoring As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcBreachSerialCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcResolutionNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBreachScore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcResolutionStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcResolutionCloseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcActionTaken As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnBreachTrn As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents btnViewCase As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents gcCaseAction As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBreachTrn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblMaxLookbackMonth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcCloseCase As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnCloseCase As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents SaveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcFundSeq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcClientName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCustomerID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBreachCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnViewClosedCase As DevExpress.XtraEditors.SimpleButton
End Class
