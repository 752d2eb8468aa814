<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPShariahReclassUpload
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
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.chkUpdAAASec = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbSCIndex = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnUploadReclass = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpSCIndex = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.chkUpdAAASec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSCIndex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSCIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.chkUpdAAASec)
        Me.GroupControl1.Controls.Add(Me.cmbSCIndex)
        Me.GroupControl1.Controls.Add(Me.BtnUploadReclass)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(749, 392)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "fPlease Select Generate Type and Details"
        '
        'chkUpdAAASec
        '
        Me.chkUpdAAASec.Location = New System.Drawing.Point(162, 72)
        Me.chkUpdAAASec.Name = "chkUpdAAASec"
        Me.chkUpdAAASec.Properties.Caption = "chk Update Stock Security Static Islamic Status"
        Me.chkUpdAAASec.Size = New System.Drawing.Size(283, 18)
        Me.chkUpdAAASec.TabIndex = 76
        '
        'cmbSCIndex
        '
        Me.cmbSCIndex.Location = New System.Drawing.Point(162, 46)
        Me.cmbSCIndex.Name = "cmbSCIndex"
        Me.cmbSCIndex.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSCIndex.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSCIndex.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbSCIndex.Properties.DropDownRows = 8
        Me.cmbSCIndex.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSCIndex.Properties.HotTrackItems = False
        Me.cmbSCIndex.Properties.NullText = ""
        Me.cmbSCIndex.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSCIndex.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbSCIndex.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSCIndex.Size = New System.Drawing.Size(150, 20)
        Me.cmbSCIndex.TabIndex = 75
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(58, 49)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl1.TabIndex = 38
        Me.LabelControl1.Text = "fSC Index"
        '
        'BtnUploadReclass
        '
        Me.BtnUploadReclass.ImageOptions.Image = My.Resources.Resources.Fendaren_Upload
        Me.BtnUploadReclass.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.BtnUploadReclass.Location = New System.Drawing.Point(162, 104)
        Me.BtnUploadReclass.Name = "BtnUploadReclass"
        Me.BtnUploadReclass.Size = New System.Drawing.Size(150, 61)
        Me.BtnUploadReclass.TabIndex = 74
        Me.BtnUploadReclass.Text = "Upload Shariah Reclass File"
        '
        'UcRPShariahReclassUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "UcRPShariahReclassUpload"
        Me.Size = New System.Drawing.Size(749, 520)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.chkUpdAAASec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSCIndex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSCIndex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkUpdAAASec As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbSCIndex As FendarenControls.FendarenLookUpEdit
    Friend WithEvents BtnUploadReclass As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpSCIndex As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider

End Class
