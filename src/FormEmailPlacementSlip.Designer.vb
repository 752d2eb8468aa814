<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEmailPlacementSlip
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
        Dim ButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEmailPlacementSlip))
        Me.gvFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundGrpCode = New FendarenControls.FendarenLookUpEdit()
        Me.txtCC = New DevExpress.XtraEditors.TextEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtLine5 = New DevExpress.XtraEditors.TextEdit()
        Me.txtLine4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtLine3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtLine2 = New DevExpress.XtraEditors.TextEdit()
        Me.gvMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvTenor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtLine1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSendTo = New DevExpress.XtraEditors.TextEdit()
        Me.txtSubject = New DevExpress.XtraEditors.TextEdit()
        Me.gvTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gvBreach = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnConfirm = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.cmbFundGrpCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLine5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLine4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLine3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLine2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLine1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSendTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gvFundCode
        '
        Me.gvFundCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFundCode.AppearanceHeader.Options.UseFont = True
        Me.gvFundCode.Caption = "FundCode"
        Me.gvFundCode.FieldName = "qFundCode"
        Me.gvFundCode.MinWidth = 30
        Me.gvFundCode.Name = "gvFundCode"
        Me.gvFundCode.Visible = True
        Me.gvFundCode.VisibleIndex = 0
        Me.gvFundCode.Width = 112
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(1010, 34)
        Me.lblFund.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(175, 19)
        Me.lblFund.TabIndex = 13
        Me.lblFund.Text = "Port. Fund Group Code :"
        '
        'cmbFundGrpCode
        '
        Me.cmbFundGrpCode.Location = New System.Drawing.Point(1010, 61)
        Me.cmbFundGrpCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbFundGrpCode.Name = "cmbFundGrpCode"
        Me.cmbFundGrpCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbFundGrpCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbFundGrpCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem13.Text = "Fund Code"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem13)
        Me.cmbFundGrpCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, ButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.cmbFundGrpCode.Properties.DropDownRows = 8
        Me.cmbFundGrpCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundGrpCode.Properties.HotTrackItems = False
        Me.cmbFundGrpCode.Properties.NullText = ""
        Me.cmbFundGrpCode.Properties.PopupWidth = 525
        Me.cmbFundGrpCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbFundGrpCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundGrpCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundGrpCode.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem14.Text = "Fund Code"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Please Key in Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip8.Items.Add(ToolTipTitleItem14)
        SuperToolTip8.Items.Add(ToolTipItem14)
        Me.cmbFundGrpCode.SuperTip = SuperToolTip8
        Me.cmbFundGrpCode.TabIndex = 14
        '
        'txtCC
        '
        Me.txtCC.Location = New System.Drawing.Point(154, 105)
        Me.txtCC.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtCC.Name = "txtCC"
        Me.txtCC.Properties.MaxLength = 500
        Me.txtCC.Size = New System.Drawing.Size(776, 26)
        Me.txtCC.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(46, 110)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 19)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "CC :"
        '
        'txtLine5
        '
        Me.txtLine5.Location = New System.Drawing.Point(154, 295)
        Me.txtLine5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtLine5.Name = "txtLine5"
        Me.txtLine5.Properties.MaxLength = 3000
        Me.txtLine5.Size = New System.Drawing.Size(776, 26)
        Me.txtLine5.TabIndex = 10
        '
        'txtLine4
        '
        Me.txtLine4.Location = New System.Drawing.Point(154, 257)
        Me.txtLine4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtLine4.Name = "txtLine4"
        Me.txtLine4.Properties.MaxLength = 3000
        Me.txtLine4.Size = New System.Drawing.Size(776, 26)
        Me.txtLine4.TabIndex = 9
        '
        'txtLine3
        '
        Me.txtLine3.Location = New System.Drawing.Point(154, 219)
        Me.txtLine3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtLine3.Name = "txtLine3"
        Me.txtLine3.Properties.MaxLength = 3000
        Me.txtLine3.Size = New System.Drawing.Size(776, 26)
        Me.txtLine3.TabIndex = 8
        '
        'txtLine2
        '
        Me.txtLine2.Location = New System.Drawing.Point(154, 181)
        Me.txtLine2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtLine2.Name = "txtLine2"
        Me.txtLine2.Properties.MaxLength = 3000
        Me.txtLine2.Size = New System.Drawing.Size(776, 26)
        Me.txtLine2.TabIndex = 7
        '
        'gvMaturityDate
        '
        Me.gvMaturityDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMaturityDate.AppearanceHeader.Options.UseFont = True
        Me.gvMaturityDate.Caption = "MaturityDate"
        Me.gvMaturityDate.FieldName = "MaturityDate"
        Me.gvMaturityDate.MinWidth = 30
        Me.gvMaturityDate.Name = "gvMaturityDate"
        Me.gvMaturityDate.Visible = True
        Me.gvMaturityDate.VisibleIndex = 2
        Me.gvMaturityDate.Width = 112
        '
        'gvTenor
        '
        Me.gvTenor.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvTenor.AppearanceHeader.Options.UseFont = True
        Me.gvTenor.Caption = "Tenor"
        Me.gvTenor.DisplayFormat.FormatString = "N1"
        Me.gvTenor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gvTenor.FieldName = "Tenor"
        Me.gvTenor.MinWidth = 30
        Me.gvTenor.Name = "gvTenor"
        Me.gvTenor.Visible = True
        Me.gvTenor.VisibleIndex = 3
        Me.gvTenor.Width = 112
        '
        'gvFaceValue
        '
        Me.gvFaceValue.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvFaceValue.AppearanceHeader.Options.UseFont = True
        Me.gvFaceValue.Caption = "FaceValue"
        Me.gvFaceValue.DisplayFormat.FormatString = "N2"
        Me.gvFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gvFaceValue.FieldName = "FaceValue"
        Me.gvFaceValue.MinWidth = 30
        Me.gvFaceValue.Name = "gvFaceValue"
        Me.gvFaceValue.Visible = True
        Me.gvFaceValue.VisibleIndex = 4
        Me.gvFaceValue.Width = 112
        '
        'gvRate
        '
        Me.gvRate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvRate.AppearanceHeader.Options.UseFont = True
        Me.gvRate.Caption = "Rate"
        Me.gvRate.DisplayFormat.FormatString = "N6"
        Me.gvRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gvRate.FieldName = "Rate"
        Me.gvRate.MinWidth = 30
        Me.gvRate.Name = "gvRate"
        Me.gvRate.Visible = True
        Me.gvRate.VisibleIndex = 5
        Me.gvRate.Width = 112
        '
        'txtLine1
        '
        Me.txtLine1.Location = New System.Drawing.Point(154, 143)
        Me.txtLine1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtLine1.Name = "txtLine1"
        Me.txtLine1.Properties.MaxLength = 3000
        Me.txtLine1.Size = New System.Drawing.Size(776, 26)
        Me.txtLine1.TabIndex = 6
        '
        'txtSendTo
        '
        Me.txtSendTo.Location = New System.Drawing.Point(154, 67)
        Me.txtSendTo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSendTo.Name = "txtSendTo"
        Me.txtSendTo.Properties.MaxLength = 100
        Me.txtSendTo.Size = New System.Drawing.Size(776, 26)
        Me.txtSendTo.TabIndex = 5
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(154, 29)
        Me.txtSubject.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Properties.MaxLength = 100
        Me.txtSubject.Size = New System.Drawing.Size(776, 26)
        Me.txtSubject.TabIndex = 4
        '
        'gvTradeDate
        '
        Me.gvTradeDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvTradeDate.AppearanceHeader.Options.UseFont = True
        Me.gvTradeDate.Caption = "TradeDate"
        Me.gvTradeDate.FieldName = "TradeDate"
        Me.gvTradeDate.MinWidth = 30
        Me.gvTradeDate.Name = "gvTradeDate"
        Me.gvTradeDate.Visible = True
        Me.gvTradeDate.VisibleIndex = 1
        Me.gvTradeDate.Width = 112
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(46, 148)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 19)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Content :"
        '
        'gvBreach
        '
        Me.gvBreach.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvBreach.AppearanceHeader.Options.UseFont = True
        Me.gvBreach.Caption = "Breach"
        Me.gvBreach.FieldName = "Breach"
        Me.gvBreach.MinWidth = 30
        Me.gvBreach.Name = "gvBreach"
        Me.gvBreach.Visible = True
        Me.gvBreach.VisibleIndex = 7
        Me.gvBreach.Width = 112
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(46, 72)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Send to :"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl1.Location = New System.Drawing.Point(2, 2)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1310, 471)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvFundCode, Me.gvTradeDate, Me.gvMaturityDate, Me.gvTenor, Me.gvFaceValue, Me.gvRate, Me.gvqStockCode, Me.gvBreach})
        Me.GridView1.DetailHeight = 512
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'gvqStockCode
        '
        Me.gvqStockCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvqStockCode.AppearanceHeader.Options.UseFont = True
        Me.gvqStockCode.Caption = "qStockCode"
        Me.gvqStockCode.FieldName = "qStockCode"
        Me.gvqStockCode.MinWidth = 30
        Me.gvqStockCode.Name = "gvqStockCode"
        Me.gvqStockCode.Visible = True
        Me.gvqStockCode.VisibleIndex = 6
        Me.gvqStockCode.Width = 112
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.GridControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 341)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1314, 475)
        Me.PanelControl2.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(46, 34)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Subject :"
        '
        'btnConfirm
        '
        Me.btnConfirm.ImageOptions.Image = CType(resources.GetObject("btnConfirm.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConfirm.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnConfirm.Location = New System.Drawing.Point(1010, 110)
        Me.btnConfirm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(189, 139)
        Me.btnConfirm.TabIndex = 0
        Me.btnConfirm.Text = "Confirm"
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
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1314, 341)
        Me.PanelControl1.TabIndex = 2
        '
        'FormEmailPlacementSlip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1314, 816)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FormEmailPlacementSlip"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormEmailPlacementSlip"
        CType(Me.cmbFundGrpCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLine5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLine4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLine3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLine2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLine1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSendTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gvFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundGrpCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents txtCC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label4 As Label
    Friend WithEvents txtLine5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLine4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLine3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLine2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gvMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvTenor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtLine1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSendTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gvTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label3 As Label
    Friend WithEvents gvBreach As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label2 As Label
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As Label
    Friend WithEvents btnConfirm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
