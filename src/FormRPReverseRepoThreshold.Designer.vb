<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRPReverseRepoThreshold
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRPReverseRepoThreshold))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gcRecord = New DevExpress.XtraGrid.GridControl()
        Me.gvRecord = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.rgRROD = New DevExpress.XtraEditors.RadioGroup()
        Me.dePlacementDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblPlacementDate = New System.Windows.Forms.Label()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        CType(Me.gcRecord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvRecord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.rgRROD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dePlacementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dePlacementDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcRecord
        '
        Me.gcRecord.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcRecord.Location = New System.Drawing.Point(0, 92)
        Me.gcRecord.MainView = Me.gvRecord
        Me.gcRecord.Name = "gcRecord"
        Me.gcRecord.Size = New System.Drawing.Size(916, 438)
        Me.gcRecord.TabIndex = 1
        Me.gcRecord.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRecord})
        '
        'gvRecord
        '
        Me.gvRecord.GridControl = Me.gcRecord
        Me.gvRecord.Name = "gvRecord"
        Me.gvRecord.OptionsSelection.MultiSelect = True
        Me.gvRecord.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.gvRecord.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.gvRecord.OptionsView.ShowGroupPanel = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnRefresh)
        Me.PanelControl1.Controls.Add(Me.btnUpdate)
        Me.PanelControl1.Controls.Add(Me.rgRROD)
        Me.PanelControl1.Controls.Add(Me.dePlacementDate)
        Me.PanelControl1.Controls.Add(Me.cmbFundCode)
        Me.PanelControl1.Controls.Add(Me.lblPlacementDate)
        Me.PanelControl1.Controls.Add(Me.lblFund)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(916, 92)
        Me.PanelControl1.TabIndex = 2
        '
        'btnRefresh
        '
        Me.btnRefresh.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnRefresh.ImageOptions.Image = CType(resources.GetObject("btnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefresh.Location = New System.Drawing.Point(720, 12)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(89, 74)
        Me.btnRefresh.TabIndex = 81
        Me.btnRefresh.Text = "btnRefresh"
        '
        'btnUpdate
        '
        Me.btnUpdate.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnUpdate.ImageOptions.Image = CType(resources.GetObject("btnUpdate.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUpdate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUpdate.Location = New System.Drawing.Point(815, 12)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(89, 74)
        Me.btnUpdate.TabIndex = 80
        Me.btnUpdate.Text = "btnUpdate"
        '
        'rgRROD
        '
        Me.rgRROD.Location = New System.Drawing.Point(93, 5)
        Me.rgRROD.Name = "rgRROD"
        Me.rgRROD.Properties.AllowFocused = False
        Me.rgRROD.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rgRROD.Properties.Appearance.Options.UseBackColor = True
        Me.rgRROD.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgRROD.Properties.Columns = 2
        Me.rgRROD.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("REPO", "Repo (Borrow)"), New DevExpress.XtraEditors.Controls.RadioGroupItem("REVERSEREPO", "Reverse Repo (Lend)")})
        Me.rgRROD.Size = New System.Drawing.Size(480, 26)
        Me.rgRROD.TabIndex = 0
        '
        'dePlacementDate
        '
        Me.dePlacementDate.EditValue = Nothing
        Me.dePlacementDate.Location = New System.Drawing.Point(164, 31)
        Me.dePlacementDate.Name = "dePlacementDate"
        Me.dePlacementDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dePlacementDate.Properties.Appearance.Options.UseBackColor = True
        Me.dePlacementDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dePlacementDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dePlacementDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dePlacementDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dePlacementDate.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.dePlacementDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dePlacementDate.Size = New System.Drawing.Size(150, 20)
        Me.dePlacementDate.TabIndex = 1
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(164, 57)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "Get Fund Code Information", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 350
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 2
        '
        'lblPlacementDate
        '
        Me.lblPlacementDate.AutoSize = True
        Me.lblPlacementDate.Location = New System.Drawing.Point(49, 34)
        Me.lblPlacementDate.Name = "lblPlacementDate"
        Me.lblPlacementDate.Size = New System.Drawing.Size(89, 13)
        Me.lblPlacementDate.TabIndex = 1
        Me.lblPlacementDate.Text = "lblPlacementDate"
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(52, 60)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(34, 13)
        Me.lblFund.TabIndex = 0
        Me.lblFund.Text = "lblFund"
        '
        'FormRPReverseRepoThreshold
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(916, 530)
        Me.Controls.Add(Me.gcRecord)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormRPReverseRepoThreshold"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormRPReverseRepoThreshold"
        CType(Me.gcRecord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvRecord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.rgRROD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dePlacementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dePlacementDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gcRecord As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvRecord As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents rgRROD As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents dePlacementDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPlacementDate As Windows.Forms.Label
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
End Class
