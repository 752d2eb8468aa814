<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRPReverseRepoListing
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRPReverseRepoListing))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.rgRROD = New DevExpress.XtraEditors.RadioGroup()
        Me.dePlacementDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblPlacementDate = New System.Windows.Forms.Label()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.gcRecord = New DevExpress.XtraGrid.GridControl()
        Me.gvRecord = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.ceTradeDate = New DevExpress.XtraEditors.CheckEdit()
        Me.deTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTradeDate = New System.Windows.Forms.Label()
        Me.txtRemark = New DevExpress.XtraEditors.TextEdit()
        Me.lblRemark = New DevExpress.XtraEditors.LabelControl()
        Me.txtEventCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblEventCode = New DevExpress.XtraEditors.LabelControl()
        Me.ceTopUp = New DevExpress.XtraEditors.CalcEdit()
        Me.lblTopUp = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnTopUp = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReverse = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.rgRROD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dePlacementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dePlacementDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.gcRecord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvRecord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.ceTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceTopUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.rgRROD)
        Me.PanelControl1.Controls.Add(Me.dePlacementDate)
        Me.PanelControl1.Controls.Add(Me.cmbFundCode)
        Me.PanelControl1.Controls.Add(Me.lblPlacementDate)
        Me.PanelControl1.Controls.Add(Me.lblFund)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(895, 92)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 7.5!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(580, 76)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(288, 12)
        Me.LabelControl1.TabIndex = 79
        Me.LabelControl1.Text = "*** Double click the transaction to view and edit the margin call"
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
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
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
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.gcRecord)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 92)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(895, 335)
        Me.PanelControl2.TabIndex = 1
        '
        'gcRecord
        '
        Me.gcRecord.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcRecord.Location = New System.Drawing.Point(2, 2)
        Me.gcRecord.MainView = Me.gvRecord
        Me.gcRecord.Name = "gcRecord"
        Me.gcRecord.Size = New System.Drawing.Size(891, 331)
        Me.gcRecord.TabIndex = 0
        Me.gcRecord.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRecord})
        '
        'gvRecord
        '
        Me.gvRecord.GridControl = Me.gcRecord
        Me.gvRecord.Name = "gvRecord"
        Me.gvRecord.OptionsBehavior.Editable = False
        Me.gvRecord.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.gvRecord.OptionsView.ShowGroupPanel = False
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.ceTradeDate)
        Me.PanelControl3.Controls.Add(Me.deTradeDate)
        Me.PanelControl3.Controls.Add(Me.lblTradeDate)
        Me.PanelControl3.Controls.Add(Me.txtRemark)
        Me.PanelControl3.Controls.Add(Me.lblRemark)
        Me.PanelControl3.Controls.Add(Me.txtEventCode)
        Me.PanelControl3.Controls.Add(Me.lblEventCode)
        Me.PanelControl3.Controls.Add(Me.ceTopUp)
        Me.PanelControl3.Controls.Add(Me.lblTopUp)
        Me.PanelControl3.Controls.Add(Me.PanelControl4)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(0, 427)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(895, 127)
        Me.PanelControl3.TabIndex = 1
        '
        'ceTradeDate
        '
        Me.ceTradeDate.Location = New System.Drawing.Point(274, 58)
        Me.ceTradeDate.Name = "ceTradeDate"
        Me.ceTradeDate.Properties.Caption = "cePlacementDate"
        Me.ceTradeDate.Size = New System.Drawing.Size(110, 18)
        Me.ceTradeDate.TabIndex = 82
        '
        'deTradeDate
        '
        Me.deTradeDate.EditValue = Nothing
        Me.deTradeDate.Location = New System.Drawing.Point(118, 58)
        Me.deTradeDate.Name = "deTradeDate"
        Me.deTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.deTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.deTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deTradeDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.deTradeDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deTradeDate.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.deTradeDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deTradeDate.Size = New System.Drawing.Size(150, 20)
        Me.deTradeDate.TabIndex = 81
        '
        'lblTradeDate
        '
        Me.lblTradeDate.AutoSize = True
        Me.lblTradeDate.Location = New System.Drawing.Point(7, 61)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(68, 13)
        Me.lblTradeDate.TabIndex = 80
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(118, 84)
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Size = New System.Drawing.Size(253, 20)
        Me.txtRemark.TabIndex = 78
        '
        'lblRemark
        '
        Me.lblRemark.Location = New System.Drawing.Point(10, 87)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(46, 13)
        Me.lblRemark.TabIndex = 77
        Me.lblRemark.Text = "lblRemark"
        '
        'txtEventCode
        '
        Me.txtEventCode.Location = New System.Drawing.Point(118, 6)
        Me.txtEventCode.Name = "txtEventCode"
        Me.txtEventCode.Size = New System.Drawing.Size(150, 20)
        Me.txtEventCode.TabIndex = 76
        '
        'lblEventCode
        '
        Me.lblEventCode.Location = New System.Drawing.Point(10, 9)
        Me.lblEventCode.Name = "lblEventCode"
        Me.lblEventCode.Size = New System.Drawing.Size(63, 13)
        Me.lblEventCode.TabIndex = 75
        Me.lblEventCode.Text = "lblEventCode"
        '
        'ceTopUp
        '
        Me.ceTopUp.Location = New System.Drawing.Point(118, 32)
        Me.ceTopUp.Name = "ceTopUp"
        Me.ceTopUp.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.ceTopUp.Properties.Appearance.Options.UseBackColor = True
        Me.ceTopUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ceTopUp.Size = New System.Drawing.Size(150, 20)
        Me.ceTopUp.TabIndex = 5
        '
        'lblTopUp
        '
        Me.lblTopUp.Location = New System.Drawing.Point(10, 35)
        Me.lblTopUp.Name = "lblTopUp"
        Me.lblTopUp.Size = New System.Drawing.Size(41, 13)
        Me.lblTopUp.TabIndex = 6
        Me.lblTopUp.Text = "lblTopUp"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.btnTopUp)
        Me.PanelControl4.Controls.Add(Me.btnReverse)
        Me.PanelControl4.Controls.Add(Me.btnCancel)
        Me.PanelControl4.Controls.Add(Me.btnEdit)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl4.Location = New System.Drawing.Point(390, 2)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(503, 123)
        Me.PanelControl4.TabIndex = 74
        '
        'btnTopUp
        '
        Me.btnTopUp.ImageOptions.Image = CType(resources.GetObject("btnTopUp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTopUp.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnTopUp.Location = New System.Drawing.Point(203, 41)
        Me.btnTopUp.Name = "btnTopUp"
        Me.btnTopUp.Size = New System.Drawing.Size(100, 74)
        Me.btnTopUp.TabIndex = 12
        Me.btnTopUp.Text = "btnTopUp"
        '
        'btnReverse
        '
        Me.btnReverse.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReverse.ImageOptions.Image = CType(resources.GetObject("btnReverse.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReverse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnReverse.Location = New System.Drawing.Point(309, 42)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(89, 74)
        Me.btnReverse.TabIndex = 6
        Me.btnReverse.Text = "btnReverse"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(404, 42)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(89, 74)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "btnCancel"
        '
        'btnEdit
        '
        Me.btnEdit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnEdit.ImageOptions.Image = CType(resources.GetObject("btnEdit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEdit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnEdit.Location = New System.Drawing.Point(108, 42)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(89, 74)
        Me.btnEdit.TabIndex = 5
        Me.btnEdit.Text = "btnEdit"
        '
        'FormRPReverseRepoListing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(895, 554)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRPReverseRepoListing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reverse Repo Listing"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.rgRROD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dePlacementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dePlacementDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.gcRecord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvRecord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.ceTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceTopUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPlacementDate As System.Windows.Forms.Label
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dePlacementDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents rgRROD As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcRecord As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvRecord As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnReverse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTopUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ceTopUp As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblTopUp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEventCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEventCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRemark As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRemark As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents deTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTradeDate As Windows.Forms.Label
    Friend WithEvents ceTradeDate As DevExpress.XtraEditors.CheckEdit
End Class
