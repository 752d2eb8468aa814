<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGSTclientEdit
    Inherits DevExpress.XtraEditors.XtraForm

    'Form override dispose is used for clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGSTclientEdit))
        Me.GSTInformation = New DevExpress.XtraEditors.GroupControl()
        Me.txtContactPerson = New DevExpress.XtraEditors.TextEdit()
        Me.LblContactPerson = New DevExpress.XtraEditors.LabelControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dtGSTRegoDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblGSTRegoDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblClientCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbClientCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblGSTNo = New DevExpress.XtraEditors.LabelControl()
        Me.TxtGSTNo = New DevExpress.XtraEditors.TextEdit()
        Me.LblClientType = New DevExpress.XtraEditors.LabelControl()
        Me.txtClientType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GSTInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GSTInformation.SuspendLayout()
        CType(Me.txtContactPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.dtGSTRegoDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtGSTRegoDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbClientCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGSTNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClientType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GSTInformation
        '
        Me.GSTInformation.Controls.Add(Me.txtContactPerson)
        Me.GSTInformation.Controls.Add(Me.LblContactPerson)
        Me.GSTInformation.Controls.Add(Me.PnFooter)
        Me.GSTInformation.Controls.Add(Me.dtGSTRegoDate)
        Me.GSTInformation.Controls.Add(Me.LblGSTRegoDate)
        Me.GSTInformation.Controls.Add(Me.LblClientCode)
        Me.GSTInformation.Controls.Add(Me.CmbClientCode)
        Me.GSTInformation.Controls.Add(Me.LblGSTNo)
        Me.GSTInformation.Controls.Add(Me.TxtGSTNo)
        Me.GSTInformation.Controls.Add(Me.LblClientType)
        Me.GSTInformation.Controls.Add(Me.txtClientType)
        Me.GSTInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GSTInformation.Location = New System.Drawing.Point(0, 50)
        Me.GSTInformation.Name = "GSTInformation"
        Me.GSTInformation.Size = New System.Drawing.Size(484, 261)
        Me.GSTInformation.TabIndex = 54
        Me.GSTInformation.Text = "GST Rate Information"
        '
        'txtContactPerson
        '
        Me.txtContactPerson.Location = New System.Drawing.Point(202, 143)
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.txtContactPerson.Size = New System.Drawing.Size(200, 20)
        Me.txtContactPerson.TabIndex = 55
        '
        'LblContactPerson
        '
        Me.LblContactPerson.Location = New System.Drawing.Point(86, 146)
        Me.LblContactPerson.Name = "LblContactPerson"
        Me.LblContactPerson.Size = New System.Drawing.Size(84, 13)
        Me.LblContactPerson.TabIndex = 54
        Me.LblContactPerson.Text = "LblContactPerson"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(2, 209)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(480, 50)
        Me.PnFooter.TabIndex = 53
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(375, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "BtnSave"
        '
        'dtGSTRegoDate
        '
        Me.dtGSTRegoDate.EditValue = Nothing
        Me.dtGSTRegoDate.Location = New System.Drawing.Point(202, 92)
        Me.dtGSTRegoDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtGSTRegoDate.Name = "dtGSTRegoDate"
        Me.dtGSTRegoDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtGSTRegoDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtGSTRegoDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtGSTRegoDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtGSTRegoDate.Size = New System.Drawing.Size(200, 20)
        Me.dtGSTRegoDate.TabIndex = 8
        '
        'LblGSTRegoDate
        '
        Me.LblGSTRegoDate.Location = New System.Drawing.Point(86, 95)
        Me.LblGSTRegoDate.Name = "LblGSTRegoDate"
        Me.LblGSTRegoDate.Size = New System.Drawing.Size(67, 13)
        Me.LblGSTRegoDate.TabIndex = 7
        Me.LblGSTRegoDate.Text = "GSTRegoDate"
        '
        'LblClientCode
        '
        Me.LblClientCode.Location = New System.Drawing.Point(86, 44)
        Me.LblClientCode.Name = "LblClientCode"
        Me.LblClientCode.Size = New System.Drawing.Size(65, 13)
        Me.LblClientCode.TabIndex = 5
        Me.LblClientCode.Text = "LblClientCode"
        '
        'CmbClientCode
        '
        Me.CmbClientCode.Location = New System.Drawing.Point(202, 41)
        Me.CmbClientCode.Name = "CmbClientCode"
        Me.CmbClientCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbClientCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbClientCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbClientCode.Properties.DropDownRows = 8
        Me.CmbClientCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbClientCode.Properties.HotTrackItems = False
        Me.CmbClientCode.Properties.NullText = ""
        Me.CmbClientCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbClientCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbClientCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbClientCode.Size = New System.Drawing.Size(200, 20)
        Me.CmbClientCode.TabIndex = 1
        '
        'LblGSTNo
        '
        Me.LblGSTNo.Location = New System.Drawing.Point(86, 70)
        Me.LblGSTNo.Name = "LblGSTNo"
        Me.LblGSTNo.Size = New System.Drawing.Size(45, 13)
        Me.LblGSTNo.TabIndex = 0
        Me.LblGSTNo.Text = "LblGSTNo"
        '
        'TxtGSTNo
        '
        Me.TxtGSTNo.Location = New System.Drawing.Point(202, 67)
        Me.TxtGSTNo.Name = "TxtGSTNo"
        Me.TxtGSTNo.Size = New System.Drawing.Size(200, 20)
        Me.TxtGSTNo.TabIndex = 2
        '
        'LblClientType
        '
        Me.LblClientType.Location = New System.Drawing.Point(86, 120)
        Me.LblClientType.Name = "LblClientType"
        Me.LblClientType.Size = New System.Drawing.Size(64, 13)
        Me.LblClientType.TabIndex = 2
        Me.LblClientType.Text = "LblClientType"
        '
        'txtClientType
        '
        Me.txtClientType.Location = New System.Drawing.Point(202, 117)
        Me.txtClientType.Name = "txtClientType"
        Me.txtClientType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtClientType.Properties.Items.AddRange(New Object() {"S", "P", "B"})
        Me.txtClientType.Size = New System.Drawing.Size(200, 20)
        Me.txtClientType.TabIndex = 6
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(484, 50)
        Me.PnHeader.TabIndex = 62
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(33, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.GST
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormGSTclientEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 311)
        Me.Controls.Add(Me.GSTInformation)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormGSTclientEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormGSTClientEdit"
        CType(Me.GSTInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GSTInformation.ResumeLayout(False)
        Me.GSTInformation.PerformLayout()
        CType(Me.txtContactPerson.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.dtGSTRegoDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtGSTRegoDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbClientCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGSTNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClientType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GSTInformation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtGSTRegoDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblGSTRegoDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblClientCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbClientCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblGSTNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtGSTNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblClientType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtContactPerson As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblContactPerson As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtClientType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
