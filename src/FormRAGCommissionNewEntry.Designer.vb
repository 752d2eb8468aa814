Imports DevExpress.XtraEditors
Imports DevExpress.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGCommissionNewEntry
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGCommissionNewEntry))
        Me.ContractEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CommAmtEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MCommAmtEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SourceCombox = New FendarenControls.FendarenLookUpEdit()
        Me.TrnDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.NewCommissionEntryGroupControl = New DevExpress.XtraEditors.GroupControl()
        Me.CurrencyCombox = New FendarenControls.FendarenLookUpEdit()
        Me.qAgentCodeCombox = New FendarenControls.FendarenLookUpEdit()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.LblSource = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.ContractEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommAmtEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCommAmtEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceCombox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrnDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrnDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewCommissionEntryGroupControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NewCommissionEntryGroupControl.SuspendLayout()
        CType(Me.CurrencyCombox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qAgentCodeCombox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContractEdit
        '
        Me.ContractEdit.Location = New System.Drawing.Point(211, 70)
        Me.ContractEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ContractEdit.Name = "ContractEdit"
        Me.ContractEdit.Size = New System.Drawing.Size(150, 20)
        Me.ContractEdit.TabIndex = 1
        '
        'CommAmtEdit
        '
        Me.CommAmtEdit.Location = New System.Drawing.Point(211, 144)
        Me.CommAmtEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CommAmtEdit.Name = "CommAmtEdit"
        Me.CommAmtEdit.Size = New System.Drawing.Size(150, 20)
        Me.CommAmtEdit.TabIndex = 4
        '
        'MCommAmtEdit
        '
        Me.MCommAmtEdit.Location = New System.Drawing.Point(211, 168)
        Me.MCommAmtEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MCommAmtEdit.Name = "MCommAmtEdit"
        Me.MCommAmtEdit.Size = New System.Drawing.Size(150, 20)
        Me.MCommAmtEdit.TabIndex = 5
        '
        'SourceCombox
        '
        Me.SourceCombox.Location = New System.Drawing.Point(211, 46)
        Me.SourceCombox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SourceCombox.Name = "SourceCombox"
        Me.SourceCombox.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[False]
        Me.SourceCombox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceCombox.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.SourceCombox.Properties.HotTrackItems = False
        Me.SourceCombox.Properties.NullText = ""
        Me.SourceCombox.Properties.PopupWidth = 257
        Me.SourceCombox.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.SourceCombox.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.SourceCombox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.SourceCombox.Size = New System.Drawing.Size(150, 20)
        Me.SourceCombox.TabIndex = 0
        '
        'TrnDateEdit
        '
        Me.TrnDateEdit.EditValue = Nothing
        Me.TrnDateEdit.Location = New System.Drawing.Point(211, 94)
        Me.TrnDateEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TrnDateEdit.Name = "TrnDateEdit"
        Me.TrnDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TrnDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TrnDateEdit.Size = New System.Drawing.Size(100, 20)
        Me.TrnDateEdit.TabIndex = 2
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(324, 14)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 7
        Me.BtnSave.Text = "Save"
        '
        'NewCommissionEntryGroupControl
        '
        Me.NewCommissionEntryGroupControl.Controls.Add(Me.LabelControl6)
        Me.NewCommissionEntryGroupControl.Controls.Add(Me.LabelControl5)
        Me.NewCommissionEntryGroupControl.Controls.Add(Me.LabelControl4)
        Me.NewCommissionEntryGroupControl.Controls.Add(Me.LabelControl3)
        Me.NewCommissionEntryGroupControl.Controls.Add(Me.LabelControl2)
        Me.NewCommissionEntryGroupControl.Controls.Add(Me.LabelControl1)
        Me.NewCommissionEntryGroupControl.Controls.Add(Me.LblSource)
        Me.NewCommissionEntryGroupControl.Controls.Add(Me.CurrencyCombox)
        Me.NewCommissionEntryGroupControl.Controls.Add(Me.qAgentCodeCombox)
        Me.NewCommissionEntryGroupControl.Controls.Add(Me.SourceCombox)
        Me.NewCommissionEntryGroupControl.Controls.Add(Me.TrnDateEdit)
        Me.NewCommissionEntryGroupControl.Controls.Add(Me.ContractEdit)
        Me.NewCommissionEntryGroupControl.Controls.Add(Me.CommAmtEdit)
        Me.NewCommissionEntryGroupControl.Controls.Add(Me.MCommAmtEdit)
        Me.NewCommissionEntryGroupControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NewCommissionEntryGroupControl.Location = New System.Drawing.Point(0, 67)
        Me.NewCommissionEntryGroupControl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.NewCommissionEntryGroupControl.Name = "NewCommissionEntryGroupControl"
        Me.NewCommissionEntryGroupControl.Size = New System.Drawing.Size(436, 248)
        Me.NewCommissionEntryGroupControl.TabIndex = 21
        Me.NewCommissionEntryGroupControl.Text = "Details"
        '
        'CurrencyCombox
        '
        Me.CurrencyCombox.Location = New System.Drawing.Point(211, 193)
        Me.CurrencyCombox.Name = "CurrencyCombox"
        Me.CurrencyCombox.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[False]
        Me.CurrencyCombox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CurrencyCombox.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CurrencyCombox.Properties.HotTrackItems = False
        Me.CurrencyCombox.Properties.NullText = ""
        Me.CurrencyCombox.Properties.PopupWidth = 300
        Me.CurrencyCombox.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CurrencyCombox.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CurrencyCombox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CurrencyCombox.Size = New System.Drawing.Size(100, 20)
        Me.CurrencyCombox.TabIndex = 6
        '
        'qAgentCodeCombox
        '
        Me.qAgentCodeCombox.Location = New System.Drawing.Point(211, 119)
        Me.qAgentCodeCombox.Name = "qAgentCodeCombox"
        Me.qAgentCodeCombox.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[False]
        Me.qAgentCodeCombox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.qAgentCodeCombox.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.qAgentCodeCombox.Properties.HotTrackItems = False
        Me.qAgentCodeCombox.Properties.NullText = ""
        Me.qAgentCodeCombox.Properties.PopupWidth = 300
        Me.qAgentCodeCombox.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.qAgentCodeCombox.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.qAgentCodeCombox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.qAgentCodeCombox.Size = New System.Drawing.Size(150, 20)
        Me.qAgentCodeCombox.TabIndex = 3
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(436, 67)
        Me.PcHeader.TabIndex = 121
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(48, 2)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.[Auto]
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(57, 55)
        Me.PicHeader.TabIndex = 5
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(122, 16)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(239, 21)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "New Agent Commission Entry Screen"
        '
        'PnFooter
        '
        Me.PnFooter.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 315)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(436, 81)
        Me.PnFooter.TabIndex = 71
        '
        'LblSource
        '
        Me.LblSource.Location = New System.Drawing.Point(57, 49)
        Me.LblSource.Name = "LblSource"
        Me.LblSource.Size = New System.Drawing.Size(37, 13)
        Me.LblSource.TabIndex = 68
        Me.LblSource.Text = "Source:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(57, 77)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl1.TabIndex = 70
        Me.LabelControl1.Text = "Contract:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(57, 101)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl2.TabIndex = 71
        Me.LabelControl2.Text = "Transaction Date:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(57, 126)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl3.TabIndex = 72
        Me.LabelControl3.Text = "Agent Code:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(57, 151)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(99, 13)
        Me.LabelControl4.TabIndex = 73
        Me.LabelControl4.Text = "Commission Amount:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(57, 175)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(134, 13)
        Me.LabelControl5.TabIndex = 74
        Me.LabelControl5.Text = "Commission Amount (MYR) :"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(57, 200)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl6.TabIndex = 75
        Me.LabelControl6.Text = "Currency:"
        '
        'FormRAGCommissionNewEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(436, 396)
        Me.Controls.Add(Me.NewCommissionEntryGroupControl)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.PcHeader)
        Me.IconOptions.ShowIcon = False
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.Name = "FormRAGCommissionNewEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Agent Commission Entry Screen"
        CType(Me.ContractEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommAmtEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCommAmtEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceCombox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrnDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrnDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewCommissionEntryGroupControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NewCommissionEntryGroupControl.ResumeLayout(False)
        Me.NewCommissionEntryGroupControl.PerformLayout()
        CType(Me.CurrencyCombox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qAgentCodeCombox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ContractEdit As TextEdit
    Friend WithEvents CommAmtEdit As TextEdit
    Friend WithEvents MCommAmtEdit As TextEdit
    Friend WithEvents SourceCombox As FendarenControls.FendarenLookUpEdit
    Friend WithEvents TrnDateEdit As DateEdit
    Friend WithEvents BtnSave As SimpleButton
    Friend WithEvents NewCommissionEntryGroupControl As GroupControl
    Friend WithEvents CurrencyCombox As FendarenControls.FendarenLookUpEdit
    Friend WithEvents qAgentCodeCombox As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PcHeader As PanelControl
    Friend WithEvents PicHeader As PictureEdit
    Friend WithEvents LblTitle As LabelControl
    Friend WithEvents PnFooter As PanelControl
    Friend WithEvents LabelControl6 As LabelControl
    Friend WithEvents LabelControl5 As LabelControl
    Friend WithEvents LabelControl4 As LabelControl
    Friend WithEvents LabelControl3 As LabelControl
    Friend WithEvents LabelControl2 As LabelControl
    Friend WithEvents LabelControl1 As LabelControl
    Friend WithEvents LblSource As LabelControl
End Class
