<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRRExportAll
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRRExportAll))
        Me.SaveShareFolderBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.SaveLocalBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.LblExportFormat = New DevExpress.XtraEditors.LabelControl()
        Me.cmbExportFormat = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.cmbExportFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SaveShareFolderBtn
        '
        Me.SaveShareFolderBtn.Appearance.Options.UseTextOptions = True
        Me.SaveShareFolderBtn.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SaveShareFolderBtn.ImageOptions.Image = CType(resources.GetObject("SaveShareFolderBtn.ImageOptions.Image"), System.Drawing.Image)
        Me.SaveShareFolderBtn.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SaveShareFolderBtn.Location = New System.Drawing.Point(244, 101)
        Me.SaveShareFolderBtn.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.SaveShareFolderBtn.Name = "SaveShareFolderBtn"
        Me.SaveShareFolderBtn.Size = New System.Drawing.Size(113, 84)
        Me.SaveShareFolderBtn.TabIndex = 3
        Me.SaveShareFolderBtn.Text = "Save To Share Folder"
        '
        'SaveLocalBtn
        '
        Me.SaveLocalBtn.Appearance.Options.UseTextOptions = True
        Me.SaveLocalBtn.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SaveLocalBtn.ImageOptions.Image = CType(resources.GetObject("SaveLocalBtn.ImageOptions.Image"), System.Drawing.Image)
        Me.SaveLocalBtn.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SaveLocalBtn.Location = New System.Drawing.Point(123, 101)
        Me.SaveLocalBtn.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.SaveLocalBtn.Name = "SaveLocalBtn"
        Me.SaveLocalBtn.Size = New System.Drawing.Size(113, 84)
        Me.SaveLocalBtn.TabIndex = 2
        Me.SaveLocalBtn.Text = "Save To Local "
        '
        'LblExportFormat
        '
        Me.LblExportFormat.Location = New System.Drawing.Point(75, 54)
        Me.LblExportFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.LblExportFormat.Name = "LblExportFormat"
        Me.LblExportFormat.Size = New System.Drawing.Size(86, 16)
        Me.LblExportFormat.TabIndex = 41
        Me.LblExportFormat.Text = "Export Format:"
        '
        'cmbExportFormat
        '
        Me.cmbExportFormat.Location = New System.Drawing.Point(184, 51)
        Me.cmbExportFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbExportFormat.Name = "cmbExportFormat"
        Me.cmbExportFormat.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbExportFormat.Properties.Appearance.Options.UseBackColor = True
        Me.cmbExportFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbExportFormat.Properties.Items.AddRange(New Object() {"PDF File *.pdf", "MS Word *.doc", "MS Excel *.xls"})
        Me.cmbExportFormat.Size = New System.Drawing.Size(173, 22)
        Me.cmbExportFormat.TabIndex = 1
        '
        'FormRRExportAll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(457, 213)
        Me.Controls.Add(Me.cmbExportFormat)
        Me.Controls.Add(Me.LblExportFormat)
        Me.Controls.Add(Me.SaveShareFolderBtn)
        Me.Controls.Add(Me.SaveLocalBtn)
        Me.Name = "FormRRExportAll"
        Me.Text = "FormRRExportAll"
        CType(Me.cmbExportFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SaveShareFolderBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveLocalBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblExportFormat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbExportFormat As DevExpress.XtraEditors.ComboBoxEdit
End Class
