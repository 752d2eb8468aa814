<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFundChangeAgent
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.cmbAgentTo = New FendarenControls.FendarenLookUpEdit()
        Me.LblAgentTo = New DevExpress.XtraEditors.LabelControl()
        Me.lblEffectiveDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEffectiveDate = New DevExpress.XtraEditors.DateEdit()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.chkTransferAsset = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbPrincipalCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblPrincipalCode = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.gcFundList = New DevExpress.XtraGrid.GridControl()
        Me.gvFundList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCurrentAgent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgentName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.lblAccType = New DevExpress.XtraEditors.LabelControl()
        Me.rgAccType = New DevExpress.XtraEditors.RadioGroup()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.dvpSearch = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.cmbAgentTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTransferAsset.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPrincipalCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.gcFundList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFundList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.rgAccType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.dvpSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbAgentTo
        '
        Me.cmbAgentTo.Location = New System.Drawing.Point(148, 17)
        Me.cmbAgentTo.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.cmbAgentTo.Name = "cmbAgentTo"
        Me.cmbAgentTo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAgentTo.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAgentTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbAgentTo.Properties.DropDownRows = 8
        Me.cmbAgentTo.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbAgentTo.Properties.HotTrackItems = False
        Me.cmbAgentTo.Properties.NullText = ""
        Me.cmbAgentTo.Properties.PopupWidth = 407
        Me.cmbAgentTo.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAgentTo.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAgentTo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAgentTo.Size = New System.Drawing.Size(149, 22)
        ToolTipTitleItem1.Text = "Agent Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Enter Agent Code"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbAgentTo.SuperTip = SuperToolTip1
        Me.cmbAgentTo.TabIndex = 5
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbAgentTo, ConditionValidationRule1)
        '
        'LblAgentTo
        '
        Me.LblAgentTo.Location = New System.Drawing.Point(33, 20)
        Me.LblAgentTo.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.LblAgentTo.Name = "LblAgentTo"
        Me.LblAgentTo.Size = New System.Drawing.Size(64, 16)
        Me.LblAgentTo.TabIndex = 59
        Me.LblAgentTo.Text = "LblAgentTo"
        '
        'lblEffectiveDate
        '
        Me.lblEffectiveDate.Location = New System.Drawing.Point(33, 52)
        Me.lblEffectiveDate.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.lblEffectiveDate.Name = "lblEffectiveDate"
        Me.lblEffectiveDate.Size = New System.Drawing.Size(87, 16)
        Me.lblEffectiveDate.TabIndex = 61
        Me.lblEffectiveDate.Text = "lblEffectiveDate"
        '
        'dtpEffectiveDate
        '
        Me.dtpEffectiveDate.EditValue = Nothing
        Me.dtpEffectiveDate.EnterMoveNextControl = True
        Me.dtpEffectiveDate.Location = New System.Drawing.Point(148, 49)
        Me.dtpEffectiveDate.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.dtpEffectiveDate.Name = "dtpEffectiveDate"
        Me.dtpEffectiveDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEffectiveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEffectiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEffectiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEffectiveDate.Size = New System.Drawing.Size(149, 22)
        Me.dtpEffectiveDate.TabIndex = 6
        Me.dtpEffectiveDate.ToolTip = "All the Transaction greater than this date will be downloaded"
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSave.Location = New System.Drawing.Point(579, 2)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(99, 75)
        Me.BtnSave.TabIndex = 8
        Me.BtnSave.Text = "btnSave"
        '
        'btnClear
        '
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnClear.Location = New System.Drawing.Point(678, 2)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(99, 75)
        Me.btnClear.TabIndex = 9
        Me.btnClear.Text = "btnClear"
        '
        'chkTransferAsset
        '
        Me.chkTransferAsset.Location = New System.Drawing.Point(345, 50)
        Me.chkTransferAsset.Margin = New System.Windows.Forms.Padding(2)
        Me.chkTransferAsset.Name = "chkTransferAsset"
        Me.chkTransferAsset.Properties.Caption = "chkTransferAsset"
        Me.chkTransferAsset.Size = New System.Drawing.Size(149, 21)
        Me.chkTransferAsset.TabIndex = 7
        '
        'cmbPrincipalCode
        '
        Me.cmbPrincipalCode.Location = New System.Drawing.Point(168, 33)
        Me.cmbPrincipalCode.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.cmbPrincipalCode.Name = "cmbPrincipalCode"
        Me.cmbPrincipalCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbPrincipalCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPrincipalCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPrincipalCode.Properties.DropDownRows = 8
        Me.cmbPrincipalCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbPrincipalCode.Properties.HotTrackItems = False
        Me.cmbPrincipalCode.Properties.NullText = ""
        Me.cmbPrincipalCode.Properties.PopupWidth = 407
        Me.cmbPrincipalCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPrincipalCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbPrincipalCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPrincipalCode.Size = New System.Drawing.Size(149, 22)
        ToolTipTitleItem2.Text = "Principal Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Enter Principal Code"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbPrincipalCode.SuperTip = SuperToolTip2
        Me.cmbPrincipalCode.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSearch.SetValidationRule(Me.cmbPrincipalCode, ConditionValidationRule2)
        '
        'lblPrincipalCode
        '
        Me.lblPrincipalCode.Location = New System.Drawing.Point(33, 36)
        Me.lblPrincipalCode.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.lblPrincipalCode.Name = "lblPrincipalCode"
        Me.lblPrincipalCode.Size = New System.Drawing.Size(90, 16)
        Me.lblPrincipalCode.TabIndex = 64
        Me.lblPrincipalCode.Text = "lblPrincipalCode"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.gcFundList)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 120)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(783, 310)
        Me.GroupControl1.TabIndex = 65
        Me.GroupControl1.Text = "ALL Related Portfolio Fund Code (Accounts)"
        '
        'gcFundList
        '
        Me.gcFundList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFundList.Location = New System.Drawing.Point(2, 28)
        Me.gcFundList.MainView = Me.gvFundList
        Me.gcFundList.Name = "gcFundList"
        Me.gcFundList.Size = New System.Drawing.Size(779, 280)
        Me.gcFundList.TabIndex = 4
        Me.gcFundList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFundList})
        '
        'gvFundList
        '
        Me.gvFundList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundCode, Me.gccCurrentAgent, Me.gccAgentName})
        Me.gvFundList.GridControl = Me.gcFundList
        Me.gvFundList.Name = "gvFundList"
        Me.gvFundList.OptionsSelection.MultiSelect = False
        Me.gvFundList.OptionsView.ShowGroupPanel = False
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 25
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 0
        Me.gccFundCode.Width = 142
        '
        'gccCurrentAgent
        '
        Me.gccCurrentAgent.Caption = "gccCurrentAgent"
        Me.gccCurrentAgent.FieldName = "AgentCode"
        Me.gccCurrentAgent.MinWidth = 25
        Me.gccCurrentAgent.Name = "gccCurrentAgent"
        Me.gccCurrentAgent.Visible = True
        Me.gccCurrentAgent.VisibleIndex = 1
        Me.gccCurrentAgent.Width = 138
        '
        'gccAgentName
        '
        Me.gccAgentName.Caption = "gccAgentName"
        Me.gccAgentName.FieldName = "AgentName"
        Me.gccAgentName.MinWidth = 25
        Me.gccAgentName.Name = "gccAgentName"
        Me.gccAgentName.Visible = True
        Me.gccAgentName.VisibleIndex = 2
        Me.gccAgentName.Width = 471
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnSearch)
        Me.PanelControl1.Controls.Add(Me.lblAccType)
        Me.PanelControl1.Controls.Add(Me.rgAccType)
        Me.PanelControl1.Controls.Add(Me.lblPrincipalCode)
        Me.PanelControl1.Controls.Add(Me.cmbPrincipalCode)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(783, 120)
        Me.PanelControl1.TabIndex = 66
        '
        'btnSearch
        '
        Me.btnSearch.ImageOptions.Image = My.Resources.Resources.Search
        Me.btnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSearch.Location = New System.Drawing.Point(537, 25)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(99, 75)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "btnSearch"
        '
        'lblAccType
        '
        Me.lblAccType.Location = New System.Drawing.Point(33, 68)
        Me.lblAccType.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.lblAccType.Name = "lblAccType"
        Me.lblAccType.Size = New System.Drawing.Size(61, 16)
        Me.lblAccType.TabIndex = 67
        Me.lblAccType.Text = "lblAccType"
        '
        'rgAccType
        '
        Me.rgAccType.Location = New System.Drawing.Point(167, 63)
        Me.rgAccType.Name = "rgAccType"
        Me.rgAccType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("SINGLE", "Single Account"), New DevExpress.XtraEditors.Controls.RadioGroupItem("JOINT", "Jount Account")})
        Me.rgAccType.Size = New System.Drawing.Size(327, 33)
        Me.rgAccType.TabIndex = 2
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Controls.Add(Me.LblAgentTo)
        Me.PanelControl2.Controls.Add(Me.lblEffectiveDate)
        Me.PanelControl2.Controls.Add(Me.chkTransferAsset)
        Me.PanelControl2.Controls.Add(Me.dtpEffectiveDate)
        Me.PanelControl2.Controls.Add(Me.cmbAgentTo)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 430)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(783, 174)
        Me.PanelControl2.TabIndex = 67
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.BtnSave)
        Me.PanelControl3.Controls.Add(Me.btnClear)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(2, 93)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(779, 79)
        Me.PanelControl3.TabIndex = 65
        '
        'FormFundChangeAgent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(783, 604)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "FormFundChangeAgent"
        Me.Text = "FormFundChangeAgent"
        CType(Me.cmbAgentTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTransferAsset.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPrincipalCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.gcFundList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFundList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.rgAccType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.dvpSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbAgentTo As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblAgentTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEffectiveDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpEffectiveDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkTransferAsset As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbPrincipalCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPrincipalCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcFundList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFundList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCurrentAgent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents rgAccType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblAccType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpSearch As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents gccAgentName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
