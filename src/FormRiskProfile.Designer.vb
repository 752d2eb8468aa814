<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRiskProfile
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRiskProfile))
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.CmbPrincipalCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblPrincipalCode = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.TabMain = New DevExpress.XtraTab.XtraTabControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnOK = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.CmbPrincipalCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.CmbPrincipalCode)
        Me.PnHeader.Controls.Add(Me.LblPrincipalCode)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(915, 58)
        Me.PnHeader.TabIndex = 64
        '
        'CmbPrincipalCode
        '
        Me.CmbPrincipalCode.Location = New System.Drawing.Point(201, 18)
        Me.CmbPrincipalCode.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CmbPrincipalCode.Name = "CmbPrincipalCode"
        Me.CmbPrincipalCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbPrincipalCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPrincipalCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbPrincipalCode.Properties.DropDownRows = 8
        Me.CmbPrincipalCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbPrincipalCode.Properties.HotTrackItems = False
        Me.CmbPrincipalCode.Properties.NullText = ""
        Me.CmbPrincipalCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbPrincipalCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbPrincipalCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbPrincipalCode.Size = New System.Drawing.Size(204, 22)
        Me.CmbPrincipalCode.TabIndex = 131
        '
        'LblPrincipalCode
        '
        Me.LblPrincipalCode.Location = New System.Drawing.Point(81, 21)
        Me.LblPrincipalCode.Margin = New System.Windows.Forms.Padding(2)
        Me.LblPrincipalCode.Name = "LblPrincipalCode"
        Me.LblPrincipalCode.Size = New System.Drawing.Size(93, 16)
        Me.LblPrincipalCode.TabIndex = 132
        Me.LblPrincipalCode.Text = "LblPrincipalCode"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.GlobalSetting
        Me.PicHeader.Location = New System.Drawing.Point(29, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(47, 49)
        Me.PicHeader.TabIndex = 0
        '
        'TabMain
        '
        Me.TabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMain.Location = New System.Drawing.Point(0, 58)
        Me.TabMain.Margin = New System.Windows.Forms.Padding(0)
        Me.TabMain.Name = "TabMain"
        Me.TabMain.Size = New System.Drawing.Size(915, 742)
        Me.TabMain.TabIndex = 65
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnOK)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 736)
        Me.PnFooter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(915, 64)
        Me.PnFooter.TabIndex = 66
        '
        'BtnOK
        '
        Me.BtnOK.ImageOptions.Image = CType(resources.GetObject("BtnOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOK.Location = New System.Drawing.Point(786, 6)
        Me.BtnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(117, 49)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Text = "BtnOK"
        '
        'FormRiskProfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(915, 800)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.TabMain)
        Me.Controls.Add(Me.PnHeader)
        Me.IconOptions.Image = My.Resources.Resources.Fendaren_Company_Diamond
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormRiskProfile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRiskProfile"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.CmbPrincipalCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents TabMain As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbPrincipalCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblPrincipalCode As DevExpress.XtraEditors.LabelControl
End Class
