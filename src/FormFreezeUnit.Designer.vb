<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFreezeUnit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFreezeUnit))
        Me.ChkFreeze = New DevExpress.XtraEditors.CheckEdit()
        Me.TxtFundCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.TxtStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.CalcFreeze = New DevExpress.XtraEditors.CalcEdit()
        Me.LblNewFreezeUnit = New DevExpress.XtraEditors.LabelControl()
        Me.DtpFreezeDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblFreezeUnit = New DevExpress.XtraEditors.LabelControl()
        Me.txtCurrFreeze = New DevExpress.XtraEditors.TextEdit()
        Me.TxtFreezeUnit = New DevExpress.XtraEditors.TextEdit()
        Me.LblFreezeDate = New DevExpress.XtraEditors.LabelControl()
        Me.TxtHolding = New DevExpress.XtraEditors.TextEdit()
        Me.LblCurFreezeUnit = New DevExpress.XtraEditors.LabelControl()
        Me.LblCurrentHolding = New DevExpress.XtraEditors.LabelControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.ChkFreeze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcFreeze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpFreezeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpFreezeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrFreeze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFreezeUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtHolding.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChkFreeze
        '
        Me.ChkFreeze.Location = New System.Drawing.Point(224, 226)
        Me.ChkFreeze.Name = "ChkFreeze"
        Me.ChkFreeze.Properties.Caption = "ChkFreeze"
        Me.ChkFreeze.Size = New System.Drawing.Size(150, 19)
        Me.ChkFreeze.TabIndex = 2
        '
        'TxtFundCode
        '
        Me.TxtFundCode.Location = New System.Drawing.Point(224, 94)
        Me.TxtFundCode.Name = "TxtFundCode"
        Me.TxtFundCode.Properties.ReadOnly = True
        Me.TxtFundCode.Size = New System.Drawing.Size(150, 20)
        Me.TxtFundCode.TabIndex = 61
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(99, 97)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(62, 13)
        Me.LblFundCode.TabIndex = 60
        Me.LblFundCode.Text = "LblFundCode"
        '
        'TxtStockCode
        '
        Me.TxtStockCode.Location = New System.Drawing.Point(224, 67)
        Me.TxtStockCode.Name = "TxtStockCode"
        Me.TxtStockCode.Properties.ReadOnly = True
        Me.TxtStockCode.Size = New System.Drawing.Size(150, 20)
        Me.TxtStockCode.TabIndex = 59
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(99, 70)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 58
        Me.LblStockCode.Text = "LblStockCode"
        '
        'CalcFreeze
        '
        Me.CalcFreeze.Location = New System.Drawing.Point(224, 200)
        Me.CalcFreeze.Name = "CalcFreeze"
        Me.CalcFreeze.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcFreeze.Properties.Appearance.Options.UseBackColor = True
        Me.CalcFreeze.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcFreeze.Properties.DisplayFormat.FormatString = "n"
        Me.CalcFreeze.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcFreeze.Properties.ValidateOnEnterKey = True
        Me.CalcFreeze.Size = New System.Drawing.Size(150, 20)
        Me.CalcFreeze.TabIndex = 1
        '
        'LblNewFreezeUnit
        '
        Me.LblNewFreezeUnit.Location = New System.Drawing.Point(99, 254)
        Me.LblNewFreezeUnit.Name = "LblNewFreezeUnit"
        Me.LblNewFreezeUnit.Size = New System.Drawing.Size(86, 13)
        Me.LblNewFreezeUnit.TabIndex = 56
        Me.LblNewFreezeUnit.Text = "LblNewFreezeUnit"
        '
        'DtpFreezeDate
        '
        Me.DtpFreezeDate.EditValue = Nothing
        Me.DtpFreezeDate.Location = New System.Drawing.Point(224, 174)
        Me.DtpFreezeDate.Name = "DtpFreezeDate"
        Me.DtpFreezeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtpFreezeDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtpFreezeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtpFreezeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtpFreezeDate.Size = New System.Drawing.Size(150, 20)
        Me.DtpFreezeDate.TabIndex = 0
        '
        'LblFreezeUnit
        '
        Me.LblFreezeUnit.Location = New System.Drawing.Point(99, 203)
        Me.LblFreezeUnit.Name = "LblFreezeUnit"
        Me.LblFreezeUnit.Size = New System.Drawing.Size(65, 13)
        Me.LblFreezeUnit.TabIndex = 13
        Me.LblFreezeUnit.Text = "LblFreezeUnit"
        '
        'txtCurrFreeze
        '
        Me.txtCurrFreeze.Location = New System.Drawing.Point(224, 148)
        Me.txtCurrFreeze.Name = "txtCurrFreeze"
        Me.txtCurrFreeze.Properties.AllowFocused = False
        Me.txtCurrFreeze.Properties.ReadOnly = True
        Me.txtCurrFreeze.Size = New System.Drawing.Size(150, 20)
        Me.txtCurrFreeze.TabIndex = 52
        '
        'TxtFreezeUnit
        '
        Me.TxtFreezeUnit.Location = New System.Drawing.Point(224, 251)
        Me.TxtFreezeUnit.Name = "TxtFreezeUnit"
        Me.TxtFreezeUnit.Properties.AllowFocused = False
        Me.TxtFreezeUnit.Properties.ReadOnly = True
        Me.TxtFreezeUnit.Size = New System.Drawing.Size(150, 20)
        Me.TxtFreezeUnit.TabIndex = 51
        '
        'LblFreezeDate
        '
        Me.LblFreezeDate.Location = New System.Drawing.Point(99, 177)
        Me.LblFreezeDate.Name = "LblFreezeDate"
        Me.LblFreezeDate.Size = New System.Drawing.Size(69, 13)
        Me.LblFreezeDate.TabIndex = 10
        Me.LblFreezeDate.Text = "LblFreezeDate"
        '
        'TxtHolding
        '
        Me.TxtHolding.Location = New System.Drawing.Point(224, 122)
        Me.TxtHolding.Name = "TxtHolding"
        Me.TxtHolding.Properties.ReadOnly = True
        Me.TxtHolding.Size = New System.Drawing.Size(150, 20)
        Me.TxtHolding.TabIndex = 50
        '
        'LblCurFreezeUnit
        '
        Me.LblCurFreezeUnit.Location = New System.Drawing.Point(99, 151)
        Me.LblCurFreezeUnit.Name = "LblCurFreezeUnit"
        Me.LblCurFreezeUnit.Size = New System.Drawing.Size(82, 13)
        Me.LblCurFreezeUnit.TabIndex = 2
        Me.LblCurFreezeUnit.Text = "LblCurFreezeUnit"
        '
        'LblCurrentHolding
        '
        Me.LblCurrentHolding.Location = New System.Drawing.Point(99, 125)
        Me.LblCurrentHolding.Name = "LblCurrentHolding"
        Me.LblCurrentHolding.Size = New System.Drawing.Size(85, 13)
        Me.LblCurrentHolding.TabIndex = 1
        Me.LblCurrentHolding.Text = "LblCurrentHolding"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 301)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(484, 60)
        Me.PnFooter.TabIndex = 102
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Enabled = False
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSave.Location = New System.Drawing.Point(382, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "BtnSave"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(484, 50)
        Me.PnHeader.TabIndex = 101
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
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormFreezeUnit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 361)
        Me.Controls.Add(Me.ChkFreeze)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.TxtFundCode)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.LblFundCode)
        Me.Controls.Add(Me.LblStockCode)
        Me.Controls.Add(Me.TxtStockCode)
        Me.Controls.Add(Me.txtCurrFreeze)
        Me.Controls.Add(Me.LblCurrentHolding)
        Me.Controls.Add(Me.LblFreezeUnit)
        Me.Controls.Add(Me.LblCurFreezeUnit)
        Me.Controls.Add(Me.TxtFreezeUnit)
        Me.Controls.Add(Me.CalcFreeze)
        Me.Controls.Add(Me.DtpFreezeDate)
        Me.Controls.Add(Me.TxtHolding)
        Me.Controls.Add(Me.LblFreezeDate)
        Me.Controls.Add(Me.LblNewFreezeUnit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormFreezeUnit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormFreezeUnit"
        CType(Me.ChkFreeze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcFreeze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpFreezeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpFreezeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrFreeze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFreezeUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtHolding.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblFreezeUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCurrFreeze As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtFreezeUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblFreezeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtHolding As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCurFreezeUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCurrentHolding As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtpFreezeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblNewFreezeUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcFreeze As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents TxtStockCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtFundCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkFreeze As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
