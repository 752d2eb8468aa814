<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3rdUploadFileGeneration
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.LblFileName = New DevExpress.XtraEditors.LabelControl()
        Me.cmbProcName = New FendarenControls.FendarenLookUpEdit()
        Me.LayOut = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LblPath = New DevExpress.XtraEditors.LabelControl()
        Me.CmbPath = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.cmbProcName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.CmbPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblFileName
        '
        Me.LblFileName.Location = New System.Drawing.Point(12, 20)
        Me.LblFileName.Name = "LblFileName"
        Me.LblFileName.Size = New System.Drawing.Size(69, 16)
        Me.LblFileName.TabIndex = 1
        Me.LblFileName.Text = "LblFileName"
        '
        'cmbProcName
        '
        Me.cmbProcName.Location = New System.Drawing.Point(175, 17)
        Me.cmbProcName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbProcName.Name = "cmbProcName"
        EditorButtonImageOptions1.EnableTransparency = False
        Me.cmbProcName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions1)})
        Me.cmbProcName.Properties.DropDownRows = 8
        Me.cmbProcName.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbProcName.Properties.HotTrackItems = False
        Me.cmbProcName.Properties.NullText = ""
        Me.cmbProcName.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbProcName.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbProcName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbProcName.Size = New System.Drawing.Size(299, 22)
        Me.cmbProcName.TabIndex = 34
        '
        'LayOut
        '
        Me.LayOut.AutoScroll = True
        Me.LayOut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayOut.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.LayOut.Location = New System.Drawing.Point(2, 2)
        Me.LayOut.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayOut.Name = "LayOut"
        Me.LayOut.Size = New System.Drawing.Size(508, 565)
        Me.LayOut.TabIndex = 35
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LblPath)
        Me.PanelControl1.Controls.Add(Me.CmbPath)
        Me.PanelControl1.Controls.Add(Me.cmbProcName)
        Me.PanelControl1.Controls.Add(Me.LblFileName)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(512, 84)
        Me.PanelControl1.TabIndex = 36
        '
        'LblPath
        '
        Me.LblPath.Location = New System.Drawing.Point(12, 52)
        Me.LblPath.Name = "LblPath"
        Me.LblPath.Size = New System.Drawing.Size(41, 16)
        Me.LblPath.TabIndex = 44
        Me.LblPath.Text = "LblPath"
        '
        'CmbPath
        '
        Me.CmbPath.Location = New System.Drawing.Point(175, 46)
        Me.CmbPath.Name = "CmbPath"
        Me.CmbPath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbPath.Size = New System.Drawing.Size(299, 22)
        Me.CmbPath.TabIndex = 43
        '
        'PanelControl2
        '
        Me.PanelControl2.ContentImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.PanelControl2.Controls.Add(Me.LayOut)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 84)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(512, 569)
        Me.PanelControl2.TabIndex = 37
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.BtnExport)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(0, 591)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(512, 62)
        Me.PanelControl3.TabIndex = 38
        '
        'BtnExport
        '
        Me.BtnExport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnExport.Location = New System.Drawing.Point(2, 2)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(508, 58)
        Me.BtnExport.TabIndex = 0
        Me.BtnExport.Text = "BtnExport"
        '
        'DxValidationProvider1
        '
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DxValidationProvider1.SetValidationRule(Me.CmbPath, ConditionValidationRule1)
        '
        'Form3rdUploadFileGeneration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(512, 653)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.MaximumSize = New System.Drawing.Size(530, 900)
        Me.MinimumSize = New System.Drawing.Size(530, 700)
        Me.Name = "Form3rdUploadFileGeneration"
        Me.Text = "Form3rdUploadFileGeneration"
        CType(Me.cmbProcName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.CmbPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblFileName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbProcName As FendarenControls.FendarenLookUpEdit
    Private WithEvents LayOut As FlowLayoutPanel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblPath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbPath As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FolderBrowserDialog1 As Windows.Forms.FolderBrowserDialog
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
