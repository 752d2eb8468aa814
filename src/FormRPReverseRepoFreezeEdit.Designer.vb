<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRPReverseRepoFreezeEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRPReverseRepoFreezeEdit))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.btnUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.gvRecord = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcRecord = New DevExpress.XtraGrid.GridControl()
        Me.dePlacementDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblPlacementDate = New System.Windows.Forms.Label()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.gcRR = New DevExpress.XtraGrid.GridControl()
        Me.gvRR = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ceAccDate = New DevExpress.XtraEditors.CheckEdit()
        Me.deAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblAccDate = New System.Windows.Forms.Label()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.gvRecord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcRecord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dePlacementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dePlacementDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.gcRR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvRR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ceAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnUpdate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUpdate.ImageOptions.SvgImage = CType(resources.GetObject("btnUpdate.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnUpdate.Location = New System.Drawing.Point(782, 18)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(89, 74)
        Me.btnUpdate.TabIndex = 6
        Me.btnUpdate.Text = "btnUpdate"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.ceAccDate)
        Me.PanelControl4.Controls.Add(Me.deAccDate)
        Me.PanelControl4.Controls.Add(Me.lblAccDate)
        Me.PanelControl4.Controls.Add(Me.btnUpdate)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl4.Location = New System.Drawing.Point(2, 460)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(900, 102)
        Me.PanelControl4.TabIndex = 74
        '
        'gvRecord
        '
        Me.gvRecord.GridControl = Me.gcRecord
        Me.gvRecord.Name = "gvRecord"
        Me.gvRecord.OptionsBehavior.Editable = False
        Me.gvRecord.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.gvRecord.OptionsView.ShowGroupPanel = False
        '
        'gcRecord
        '
        Me.gcRecord.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcRecord.Location = New System.Drawing.Point(2, 2)
        Me.gcRecord.MainView = Me.gvRecord
        Me.gcRecord.Name = "gcRecord"
        Me.gcRecord.Size = New System.Drawing.Size(900, 142)
        Me.gcRecord.TabIndex = 0
        Me.gcRecord.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRecord})
        '
        'dePlacementDate
        '
        Me.dePlacementDate.EditValue = Nothing
        Me.dePlacementDate.Location = New System.Drawing.Point(155, 21)
        Me.dePlacementDate.Name = "dePlacementDate"
        Me.dePlacementDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dePlacementDate.Properties.Appearance.Options.UseBackColor = True
        Me.dePlacementDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dePlacementDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dePlacementDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dePlacementDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dePlacementDate.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.dePlacementDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dePlacementDate.Size = New System.Drawing.Size(150, 20)
        Me.dePlacementDate.TabIndex = 1
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(155, 47)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 350
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 2
        '
        'lblPlacementDate
        '
        Me.lblPlacementDate.AutoSize = True
        Me.lblPlacementDate.Location = New System.Drawing.Point(40, 24)
        Me.lblPlacementDate.Name = "lblPlacementDate"
        Me.lblPlacementDate.Size = New System.Drawing.Size(89, 13)
        Me.lblPlacementDate.TabIndex = 1
        Me.lblPlacementDate.Text = "lblPlacementDate"
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(43, 50)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(34, 13)
        Me.lblFund.TabIndex = 0
        Me.lblFund.Text = "lblFund"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Controls.Add(Me.PanelControl4)
        Me.PanelControl2.Controls.Add(Me.gcRecord)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 104)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(904, 564)
        Me.PanelControl2.TabIndex = 3
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.PanelControl6)
        Me.PanelControl3.Controls.Add(Me.PanelControl5)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(2, 144)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(900, 316)
        Me.PanelControl3.TabIndex = 75
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.gcRR)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl6.Location = New System.Drawing.Point(2, 38)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(896, 276)
        Me.PanelControl6.TabIndex = 3
        '
        'gcRR
        '
        Me.gcRR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcRR.Location = New System.Drawing.Point(2, 2)
        Me.gcRR.MainView = Me.gvRR
        Me.gcRR.Name = "gcRR"
        Me.gcRR.Size = New System.Drawing.Size(892, 272)
        Me.gcRR.TabIndex = 1
        Me.gcRR.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRR})
        '
        'gvRR
        '
        Me.gvRR.GridControl = Me.gcRR
        Me.gvRR.Name = "gvRR"
        Me.gvRR.OptionsView.ShowGroupPanel = False
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.LabelControl1)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(896, 36)
        Me.PanelControl5.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(8, 11)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(415, 16)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Collateral and Holding (Select to FREEZE; Unselect to UNFREEZE) :"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.dePlacementDate)
        Me.PanelControl1.Controls.Add(Me.cmbFundCode)
        Me.PanelControl1.Controls.Add(Me.lblPlacementDate)
        Me.PanelControl1.Controls.Add(Me.lblFund)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(904, 104)
        Me.PanelControl1.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(12, 80)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(88, 18)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Transaction"
        '
        'ceAccDate
        '
        Me.ceAccDate.Location = New System.Drawing.Point(255, 45)
        Me.ceAccDate.Name = "ceAccDate"
        Me.ceAccDate.Properties.Caption = "ceAccDate"
        Me.ceAccDate.Size = New System.Drawing.Size(110, 18)
        Me.ceAccDate.TabIndex = 85
        '
        'deAccDate
        '
        Me.deAccDate.EditValue = Nothing
        Me.deAccDate.Location = New System.Drawing.Point(99, 43)
        Me.deAccDate.Name = "deAccDate"
        Me.deAccDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.deAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.deAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.deAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.deAccDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.deAccDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deAccDate.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.deAccDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deAccDate.Size = New System.Drawing.Size(150, 20)
        Me.deAccDate.TabIndex = 84
        '
        'lblAccDate
        '
        Me.lblAccDate.AutoSize = True
        Me.lblAccDate.Location = New System.Drawing.Point(12, 48)
        Me.lblAccDate.Name = "lblAccDate"
        Me.lblAccDate.Size = New System.Drawing.Size(68, 13)
        Me.lblAccDate.TabIndex = 83
        Me.lblAccDate.Text = "lblTradeDate"
        '
        'FormRPReverseRepoFreezeEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(904, 668)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormRPReverseRepoFreezeEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Collateral Freeze Control"
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.gvRecord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcRecord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dePlacementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dePlacementDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.gcRR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvRR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.ceAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gvRecord As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcRecord As DevExpress.XtraGrid.GridControl
    Friend WithEvents dePlacementDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPlacementDate As System.Windows.Forms.Label
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcRR As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvRR As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ceAccDate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents deAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAccDate As Label
End Class
