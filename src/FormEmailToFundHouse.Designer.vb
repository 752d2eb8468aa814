<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormEmailToFundHouse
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEmailToFundHouse))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundGrpCode = New FendarenControls.FendarenLookUpEdit()
        Me.txtCC = New DevExpress.XtraEditors.TextEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtLine5 = New DevExpress.XtraEditors.TextEdit()
        Me.txtLine4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtLine3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtLine2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtLine1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSendTo = New DevExpress.XtraEditors.TextEdit()
        Me.txtSubject = New DevExpress.XtraEditors.TextEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnConfirm = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TranUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NetInvAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CPName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TrnDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.cmbFundGrpCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLine5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLine4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLine3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLine2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLine1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSendTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblFund)
        Me.PanelControl1.Controls.Add(Me.cmbFundGrpCode)
        Me.PanelControl1.Controls.Add(Me.txtCC)
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.txtLine5)
        Me.PanelControl1.Controls.Add(Me.txtLine4)
        Me.PanelControl1.Controls.Add(Me.txtLine3)
        Me.PanelControl1.Controls.Add(Me.txtLine2)
        Me.PanelControl1.Controls.Add(Me.txtLine1)
        Me.PanelControl1.Controls.Add(Me.txtSendTo)
        Me.PanelControl1.Controls.Add(Me.txtSubject)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.btnConfirm)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(6)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1935, 448)
        Me.PanelControl1.TabIndex = 3
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(1346, 44)
        Me.lblFund.Margin = New System.Windows.Forms.Padding(6)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(230, 25)
        Me.lblFund.TabIndex = 13
        Me.lblFund.Text = "Port. Fund Group Code :"
        '
        'cmbFundGrpCode
        '
        Me.cmbFundGrpCode.Location = New System.Drawing.Point(1346, 81)
        Me.cmbFundGrpCode.Margin = New System.Windows.Forms.Padding(6)
        Me.cmbFundGrpCode.Name = "cmbFundGrpCode"
        Me.cmbFundGrpCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbFundGrpCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbFundGrpCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem13.Text = "Fund Code"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.cmbFundGrpCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip13, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.cmbFundGrpCode.Properties.DropDownRows = 8
        Me.cmbFundGrpCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundGrpCode.Properties.HotTrackItems = False
        Me.cmbFundGrpCode.Properties.NullText = ""
        Me.cmbFundGrpCode.Properties.PopupWidth = 700
        Me.cmbFundGrpCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundGrpCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundGrpCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundGrpCode.Size = New System.Drawing.Size(300, 40)
        ToolTipTitleItem14.Text = "Fund Code"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Please Key in Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.cmbFundGrpCode.SuperTip = SuperToolTip14
        Me.cmbFundGrpCode.TabIndex = 14
        '
        'txtCC
        '
        Me.txtCC.Location = New System.Drawing.Point(206, 138)
        Me.txtCC.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCC.Name = "txtCC"
        Me.txtCC.Properties.MaxLength = 500
        Me.txtCC.Size = New System.Drawing.Size(1034, 40)
        Me.txtCC.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(62, 144)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 25)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "CC :"
        '
        'txtLine5
        '
        Me.txtLine5.Location = New System.Drawing.Point(206, 388)
        Me.txtLine5.Margin = New System.Windows.Forms.Padding(6)
        Me.txtLine5.Name = "txtLine5"
        Me.txtLine5.Properties.MaxLength = 3000
        Me.txtLine5.Size = New System.Drawing.Size(1034, 40)
        Me.txtLine5.TabIndex = 10
        '
        'txtLine4
        '
        Me.txtLine4.Location = New System.Drawing.Point(206, 338)
        Me.txtLine4.Margin = New System.Windows.Forms.Padding(6)
        Me.txtLine4.Name = "txtLine4"
        Me.txtLine4.Properties.MaxLength = 3000
        Me.txtLine4.Size = New System.Drawing.Size(1034, 40)
        Me.txtLine4.TabIndex = 9
        '
        'txtLine3
        '
        Me.txtLine3.Location = New System.Drawing.Point(206, 288)
        Me.txtLine3.Margin = New System.Windows.Forms.Padding(6)
        Me.txtLine3.Name = "txtLine3"
        Me.txtLine3.Properties.MaxLength = 3000
        Me.txtLine3.Size = New System.Drawing.Size(1034, 40)
        Me.txtLine3.TabIndex = 8
        '
        'txtLine2
        '
        Me.txtLine2.Location = New System.Drawing.Point(206, 238)
        Me.txtLine2.Margin = New System.Windows.Forms.Padding(6)
        Me.txtLine2.Name = "txtLine2"
        Me.txtLine2.Properties.MaxLength = 3000
        Me.txtLine2.Size = New System.Drawing.Size(1034, 40)
        Me.txtLine2.TabIndex = 7
        '
        'txtLine1
        '
        Me.txtLine1.Location = New System.Drawing.Point(206, 188)
        Me.txtLine1.Margin = New System.Windows.Forms.Padding(6)
        Me.txtLine1.Name = "txtLine1"
        Me.txtLine1.Properties.MaxLength = 3000
        Me.txtLine1.Size = New System.Drawing.Size(1034, 40)
        Me.txtLine1.TabIndex = 6
        '
        'txtSendTo
        '
        Me.txtSendTo.Location = New System.Drawing.Point(206, 88)
        Me.txtSendTo.Margin = New System.Windows.Forms.Padding(6)
        Me.txtSendTo.Name = "txtSendTo"
        Me.txtSendTo.Properties.MaxLength = 100
        Me.txtSendTo.Size = New System.Drawing.Size(1034, 40)
        Me.txtSendTo.TabIndex = 5
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(206, 38)
        Me.txtSubject.Margin = New System.Windows.Forms.Padding(6)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Properties.MaxLength = 100
        Me.txtSubject.Size = New System.Drawing.Size(1034, 40)
        Me.txtSubject.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(62, 194)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 25)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Content :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(62, 94)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 25)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Send to :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(62, 44)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Subject :"
        '
        'btnConfirm
        '
        Me.btnConfirm.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnConfirm.ImageOptions.Image = CType(resources.GetObject("btnConfirm.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConfirm.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnConfirm.ImageOptions.SvgImageSize = New System.Drawing.Size(2, 2)
        Me.btnConfirm.Location = New System.Drawing.Point(1346, 144)
        Me.btnConfirm.Margin = New System.Windows.Forms.Padding(6)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(252, 183)
        Me.btnConfirm.TabIndex = 0
        Me.btnConfirm.Text = "Confirm"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.GridControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 448)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(6)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1935, 484)
        Me.PanelControl2.TabIndex = 4
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(6)
        Me.GridControl1.Location = New System.Drawing.Point(3, 3)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(6)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1929, 478)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.FundCode, Me.FundName, Me.TranUnit, Me.NetInvAmt, Me.StockCode, Me.StockName, Me.CPCode, Me.CPName, Me.TrnDesc, Me.qTrnCode})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(1477, 1026, 504, 292)
        Me.GridView1.DetailHeight = 673
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 1066
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'FundCode
        '
        Me.FundCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FundCode.AppearanceHeader.Options.UseFont = True
        Me.FundCode.Caption = "FundCode"
        Me.FundCode.FieldName = "qFundCode"
        Me.FundCode.MinWidth = 40
        Me.FundCode.Name = "FundCode"
        Me.FundCode.Visible = True
        Me.FundCode.VisibleIndex = 0
        Me.FundCode.Width = 150
        '
        'FundName
        '
        Me.FundName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FundName.AppearanceHeader.Options.UseFont = True
        Me.FundName.Caption = "FundName"
        Me.FundName.FieldName = "FundName"
        Me.FundName.MinWidth = 40
        Me.FundName.Name = "FundName"
        Me.FundName.Visible = True
        Me.FundName.VisibleIndex = 1
        Me.FundName.Width = 245
        '
        'TranUnit
        '
        Me.TranUnit.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TranUnit.AppearanceHeader.Options.UseFont = True
        Me.TranUnit.Caption = "TranUnit"
        Me.TranUnit.FieldName = "TranUnit"
        Me.TranUnit.MinWidth = 40
        Me.TranUnit.Name = "TranUnit"
        Me.TranUnit.Visible = True
        Me.TranUnit.VisibleIndex = 2
        Me.TranUnit.Width = 184
        '
        'NetInvAmt
        '
        Me.NetInvAmt.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NetInvAmt.AppearanceHeader.Options.UseFont = True
        Me.NetInvAmt.Caption = "NetInvAmt"
        Me.NetInvAmt.DisplayFormat.FormatString = "N1"
        Me.NetInvAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.NetInvAmt.FieldName = "NetInvAmt"
        Me.NetInvAmt.MinWidth = 40
        Me.NetInvAmt.Name = "NetInvAmt"
        Me.NetInvAmt.Visible = True
        Me.NetInvAmt.VisibleIndex = 3
        Me.NetInvAmt.Width = 177
        '
        'StockCode
        '
        Me.StockCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StockCode.AppearanceHeader.Options.UseFont = True
        Me.StockCode.Caption = "StockCode"
        Me.StockCode.DisplayFormat.FormatString = "N2"
        Me.StockCode.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.StockCode.FieldName = "qStockCode"
        Me.StockCode.MinWidth = 40
        Me.StockCode.Name = "StockCode"
        Me.StockCode.Visible = True
        Me.StockCode.VisibleIndex = 4
        Me.StockCode.Width = 150
        '
        'StockName
        '
        Me.StockName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StockName.AppearanceHeader.Options.UseFont = True
        Me.StockName.Caption = "StockName"
        Me.StockName.DisplayFormat.FormatString = "N6"
        Me.StockName.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.StockName.FieldName = "StockName"
        Me.StockName.MinWidth = 40
        Me.StockName.Name = "StockName"
        Me.StockName.Visible = True
        Me.StockName.VisibleIndex = 5
        Me.StockName.Width = 249
        '
        'CPCode
        '
        Me.CPCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CPCode.AppearanceHeader.Options.UseFont = True
        Me.CPCode.Caption = "CPCode"
        Me.CPCode.FieldName = "qCPCode"
        Me.CPCode.MinWidth = 40
        Me.CPCode.Name = "CPCode"
        Me.CPCode.Visible = True
        Me.CPCode.VisibleIndex = 6
        Me.CPCode.Width = 225
        '
        'CPName
        '
        Me.CPName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CPName.AppearanceHeader.Options.UseFont = True
        Me.CPName.Caption = "CPName"
        Me.CPName.FieldName = "CPName"
        Me.CPName.MinWidth = 40
        Me.CPName.Name = "CPName"
        Me.CPName.Visible = True
        Me.CPName.VisibleIndex = 7
        Me.CPName.Width = 229
        '
        'TrnDesc
        '
        Me.TrnDesc.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.875!, System.Drawing.FontStyle.Bold)
        Me.TrnDesc.AppearanceHeader.Options.UseFont = True
        Me.TrnDesc.Caption = "TrnDesc"
        Me.TrnDesc.FieldName = "TrnDesc"
        Me.TrnDesc.MinWidth = 40
        Me.TrnDesc.Name = "TrnDesc"
        Me.TrnDesc.Visible = True
        Me.TrnDesc.VisibleIndex = 8
        Me.TrnDesc.Width = 156
        '
        'qTrnCode
        '
        Me.qTrnCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.875!, System.Drawing.FontStyle.Bold)
        Me.qTrnCode.AppearanceHeader.Options.UseFont = True
        Me.qTrnCode.Caption = "qTrnCode"
        Me.qTrnCode.FieldName = "qTrnCode"
        Me.qTrnCode.MinWidth = 10
        Me.qTrnCode.Name = "qTrnCode"
        Me.qTrnCode.Visible = True
        Me.qTrnCode.VisibleIndex = 9
        Me.qTrnCode.Width = 312
        '
        'FormEmailToFundHouse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1935, 932)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.DoubleBuffered = True
        Me.IconOptions.Image = CType(resources.GetObject("FormEmailToFundHouse.IconOptions.Image"), System.Drawing.Image)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "FormEmailToFundHouse"
        Me.Text = "FormEmailToFundHouse"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.cmbFundGrpCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLine5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLine4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLine3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLine2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLine1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSendTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundGrpCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents txtCC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label4 As Label
    Friend WithEvents txtLine5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLine4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLine3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLine2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLine1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSendTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents btnConfirm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TranUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NetInvAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CPName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TrnDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qTrnCode As DevExpress.XtraGrid.Columns.GridColumn
End Class
