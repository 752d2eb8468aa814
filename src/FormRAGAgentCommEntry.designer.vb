Imports DevExpress.XtraEditors
Imports FendarenControls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGAgentCommEntry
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGAgentCommEntry))
        Me.grpEntry = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnBrowse = New DevExpress.XtraEditors.ButtonEdit()
        Me.SourceCombox = New FendarenControls.FendarenLookUpEdit()
        Me.lblSource = New DevExpress.XtraEditors.LabelControl()
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.dvpCommEntry = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.FileDlgCsv = New DevExpress.XtraEditors.XtraOpenFileDialog(Me.components)
        CType(Me.grpEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEntry.SuspendLayout()
        CType(Me.BtnBrowse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceCombox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCommEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpEntry
        '
        Me.grpEntry.Controls.Add(Me.LabelControl1)
        Me.grpEntry.Controls.Add(Me.BtnBrowse)
        Me.grpEntry.Controls.Add(Me.SourceCombox)
        Me.grpEntry.Controls.Add(Me.lblSource)
        Me.grpEntry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEntry.Location = New System.Drawing.Point(0, 59)
        Me.grpEntry.Name = "grpEntry"
        Me.grpEntry.Size = New System.Drawing.Size(548, 214)
        Me.grpEntry.TabIndex = 119
        Me.grpEntry.Text = "grpEntry"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(42, 75)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl1.TabIndex = 55
        Me.LabelControl1.Text = "File:"
        '
        'BtnBrowse
        '
        Me.BtnBrowse.Location = New System.Drawing.Point(128, 72)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BtnBrowse.Size = New System.Drawing.Size(375, 20)
        Me.BtnBrowse.TabIndex = 1
        '
        'SourceCombox
        '
        Me.SourceCombox.Location = New System.Drawing.Point(128, 46)
        Me.SourceCombox.Name = "SourceCombox"
        Me.SourceCombox.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[False]
        Me.SourceCombox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceCombox.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.SourceCombox.Properties.HotTrackItems = False
        Me.SourceCombox.Properties.NullText = ""
        Me.SourceCombox.Properties.PopupWidth = 300
        Me.SourceCombox.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.SourceCombox.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.SourceCombox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.SourceCombox.Size = New System.Drawing.Size(150, 20)
        Me.SourceCombox.TabIndex = 0
        '
        'lblSource
        '
        Me.lblSource.Location = New System.Drawing.Point(42, 49)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(37, 13)
        Me.lblSource.TabIndex = 48
        Me.lblSource.Text = "Source:"
        '
        'btnImport
        '
        Me.btnImport.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnImport.ImageOptions.Image = CType(resources.GetObject("btnImport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnImport.Location = New System.Drawing.Point(381, 8)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(100, 56)
        Me.btnImport.TabIndex = 50
        Me.btnImport.Text = "btnImport"
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(548, 59)
        Me.PcHeader.TabIndex = 120
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(27, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(57, 55)
        Me.PicHeader.TabIndex = 5
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(104, 10)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(253, 21)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Import Agent Commission Entry Screen"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PnFooter
        '
        Me.PnFooter.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnFooter.Controls.Add(Me.btnImport)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 204)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(548, 69)
        Me.PnFooter.TabIndex = 121
        '
        'FileDlgCsv
        '
        Me.FileDlgCsv.FileName = "FileDlgCsv"
        '
        'FormRAGAgentCommEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(548, 273)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.grpEntry)
        Me.Controls.Add(Me.PcHeader)
        Me.IconOptions.ShowIcon = False
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.Name = "FormRAGAgentCommEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRAGAgentCommEntry"
        CType(Me.grpEntry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEntry.ResumeLayout(False)
        Me.grpEntry.PerformLayout()
        CType(Me.BtnBrowse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceCombox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCommEntry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpEntry As GroupControl
    Friend WithEvents PcHeader As PanelControl
    Friend WithEvents PicHeader As PictureEdit
    Friend WithEvents LblTitle As LabelControl
    Friend WithEvents lblSource As LabelControl
    Friend WithEvents dvpCommEntry As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents SourceCombox As FendarenLookUpEdit
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents btnImport As SimpleButton
    Friend WithEvents PnFooter As PanelControl
    Friend WithEvents LabelControl1 As LabelControl
    Friend WithEvents BtnBrowse As ButtonEdit
    Friend WithEvents FileDlgCsv As DevExpress.XtraEditors.XtraOpenFileDialog
End Class
