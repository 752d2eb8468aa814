<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCComplianceBreach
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
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grpApprovalOption = New DevExpress.XtraEditors.GroupControl()
        Me.btnBrowse = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbBreachType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.picProductType = New System.Windows.Forms.PictureBox()
        Me.lblBreachType = New DevExpress.XtraEditors.LabelControl()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.CmbProductType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblProductType = New DevExpress.XtraEditors.LabelControl()
        Me.gcBreachTran = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColBreachID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBreachType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTransactionPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColExchangRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grpApprovalOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpApprovalOption.SuspendLayout()
        CType(Me.CmbBreachType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picProductType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBreachTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpApprovalOption
        '
        Me.grpApprovalOption.Controls.Add(Me.btnBrowse)
        Me.grpApprovalOption.Controls.Add(Me.CmbBreachType)
        Me.grpApprovalOption.Controls.Add(Me.dtTradeDate)
        Me.grpApprovalOption.Controls.Add(Me.picProductType)
        Me.grpApprovalOption.Controls.Add(Me.lblBreachType)
        Me.grpApprovalOption.Controls.Add(Me.lblTradeDate)
        Me.grpApprovalOption.Controls.Add(Me.CmbProductType)
        Me.grpApprovalOption.Controls.Add(Me.lblProductType)
        Me.grpApprovalOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpApprovalOption.Location = New System.Drawing.Point(0, 0)
        Me.grpApprovalOption.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpApprovalOption.Name = "grpApprovalOption"
        Me.grpApprovalOption.Size = New System.Drawing.Size(1200, 168)
        Me.grpApprovalOption.TabIndex = 33
        Me.grpApprovalOption.Text = "hApproval Options"
        '
        'btnBrowse
        '
        Me.btnBrowse.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Search
        Me.btnBrowse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBrowse.Location = New System.Drawing.Point(580, 63)
        Me.btnBrowse.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(150, 82)
        ToolTipTitleItem5.Text = "sBrowse"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "sClick to List All Related Breach Transactions"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.btnBrowse.SuperTip = SuperToolTip5
        Me.btnBrowse.TabIndex = 3
        Me.btnBrowse.Text = "bBrowse"
        '
        'CmbBreachType
        '
        Me.CmbBreachType.EditValue = "COMPLIANCE"
        Me.CmbBreachType.Location = New System.Drawing.Point(328, 77)
        Me.CmbBreachType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbBreachType.Name = "CmbBreachType"
        Me.CmbBreachType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBreachType.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CmbBreachType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBreachType.Properties.Appearance.Options.UseForeColor = True
        Me.CmbBreachType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbBreachType.Properties.Items.AddRange(New Object() {"COMPLIANCE"})
        Me.CmbBreachType.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem1.Text = "sBreach Type"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "sSelect Breach Type"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbBreachType.SuperTip = SuperToolTip1
        Me.CmbBreachType.TabIndex = 1
        Me.CmbBreachType.ToolTip = "Select the Breach Type: either Compliance Breach or Fund Manager Breach"
        Me.CmbBreachType.ToolTipTitle = "Breach Type : Compliance or Manager"
        '
        'dtTradeDate
        '
        Me.dtTradeDate.EditValue = Nothing
        Me.dtTradeDate.Location = New System.Drawing.Point(328, 115)
        Me.dtTradeDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtTradeDate.Name = "dtTradeDate"
        Me.dtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtTradeDate.Size = New System.Drawing.Size(188, 26)
        ToolTipTitleItem3.Text = "sTrade Date"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "sSelect Trade Date of the Breach"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.dtTradeDate.SuperTip = SuperToolTip3
        Me.dtTradeDate.TabIndex = 2
        '
        'picProductType
        '
        Me.picProductType.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Char_Eqt
        Me.picProductType.Location = New System.Drawing.Point(30, 44)
        Me.picProductType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picProductType.Name = "picProductType"
        Me.picProductType.Size = New System.Drawing.Size(112, 110)
        Me.picProductType.TabIndex = 26
        Me.picProductType.TabStop = False
        '
        'lblBreachType
        '
        Me.lblBreachType.Location = New System.Drawing.Point(183, 82)
        Me.lblBreachType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblBreachType.Name = "lblBreachType"
        Me.lblBreachType.Size = New System.Drawing.Size(102, 19)
        Me.lblBreachType.TabIndex = 4
        Me.lblBreachType.Text = "lBreach Type :"
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(183, 120)
        Me.lblTradeDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(93, 19)
        Me.lblTradeDate.TabIndex = 2
        Me.lblTradeDate.Text = "lTrade Date :"
        '
        'CmbProductType
        '
        Me.CmbProductType.EditValue = "EQT"
        Me.CmbProductType.Location = New System.Drawing.Point(328, 39)
        Me.CmbProductType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbProductType.Name = "CmbProductType"
        Me.CmbProductType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbProductType.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CmbProductType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbProductType.Properties.Appearance.Options.UseForeColor = True
        Me.CmbProductType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbProductType.Properties.Items.AddRange(New Object() {"BND", "CSH", "DER", "EQT", "UTF"})
        Me.CmbProductType.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem2.Text = "sProduct Type"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "sSelect Product Type"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CmbProductType.SuperTip = SuperToolTip2
        Me.CmbProductType.TabIndex = 0
        '
        'lblProductType
        '
        Me.lblProductType.Location = New System.Drawing.Point(183, 44)
        Me.lblProductType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(109, 19)
        Me.lblProductType.TabIndex = 0
        Me.lblProductType.Text = "lProduct Type :"
        '
        'gcBreachTran
        '
        Me.gcBreachTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBreachTran.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gcBreachTran.Location = New System.Drawing.Point(0, 168)
        Me.gcBreachTran.MainView = Me.GridView
        Me.gcBreachTran.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gcBreachTran.Name = "gcBreachTran"
        Me.gcBreachTran.Size = New System.Drawing.Size(1200, 709)
        Me.gcBreachTran.TabIndex = 4
        Me.gcBreachTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColBreachID, Me.gvColFundCode, Me.gvColStockCode, Me.gvColProductType, Me.gvColBreachType, Me.gvColTransactionPrice, Me.gvColExchangRate, Me.gvColFaceValue})
        Me.GridView.DetailHeight = 512
        Me.GridView.GridControl = Me.gcBreachTran
        Me.GridView.GroupCount = 1
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsView.ShowGroupedColumns = True
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColFundCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvColBreachID
        '
        Me.gvColBreachID.Caption = "Breach ID"
        Me.gvColBreachID.FieldName = "qBreachID"
        Me.gvColBreachID.MinWidth = 30
        Me.gvColBreachID.Name = "gvColBreachID"
        Me.gvColBreachID.Visible = True
        Me.gvColBreachID.VisibleIndex = 0
        Me.gvColBreachID.Width = 102
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "Fund Code"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.MinWidth = 30
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 1
        Me.gvColFundCode.Width = 136
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "Stock Code"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.MinWidth = 30
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 2
        Me.gvColStockCode.Width = 144
        '
        'gvColProductType
        '
        Me.gvColProductType.Caption = "Product Type"
        Me.gvColProductType.FieldName = "qProductType"
        Me.gvColProductType.MinWidth = 30
        Me.gvColProductType.Name = "gvColProductType"
        Me.gvColProductType.Visible = True
        Me.gvColProductType.VisibleIndex = 3
        Me.gvColProductType.Width = 157
        '
        'gvColBreachType
        '
        Me.gvColBreachType.Caption = "Breach Type"
        Me.gvColBreachType.FieldName = "BreachType"
        Me.gvColBreachType.MinWidth = 30
        Me.gvColBreachType.Name = "gvColBreachType"
        Me.gvColBreachType.Visible = True
        Me.gvColBreachType.VisibleIndex = 4
        Me.gvColBreachType.Width = 112
        '
        'gvColTransactionPrice
        '
        Me.gvColTransactionPrice.Caption = "Transaction Price"
        Me.gvColTransactionPrice.FieldName = "Price"
        Me.gvColTransactionPrice.MinWidth = 30
        Me.gvColTransactionPrice.Name = "gvColTransactionPrice"
        Me.gvColTransactionPrice.Visible = True
        Me.gvColTransactionPrice.VisibleIndex = 5
        Me.gvColTransactionPrice.Width = 166
        '
        'gvColExchangRate
        '
        Me.gvColExchangRate.Caption = "gvColExchangRate"
        Me.gvColExchangRate.FieldName = "ExchangeRate"
        Me.gvColExchangRate.MinWidth = 30
        Me.gvColExchangRate.Name = "gvColExchangRate"
        Me.gvColExchangRate.Visible = True
        Me.gvColExchangRate.VisibleIndex = 6
        Me.gvColExchangRate.Width = 112
        '
        'gvColFaceValue
        '
        Me.gvColFaceValue.Caption = "Total UnitFaceValue"
        Me.gvColFaceValue.DisplayFormat.FormatString = "#,#"
        Me.gvColFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColFaceValue.FieldName = "FaceValue"
        Me.gvColFaceValue.MinWidth = 30
        Me.gvColFaceValue.Name = "gvColFaceValue"
        Me.gvColFaceValue.Visible = True
        Me.gvColFaceValue.VisibleIndex = 7
        Me.gvColFaceValue.Width = 349
        '
        'UCComplianceBreach
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcBreachTran)
        Me.Controls.Add(Me.grpApprovalOption)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "UCComplianceBreach"
        Me.Size = New System.Drawing.Size(1200, 877)
        CType(Me.grpApprovalOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpApprovalOption.ResumeLayout(False)
        Me.grpApprovalOption.PerformLayout()
        CType(Me.CmbBreachType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picProductType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBreachTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpApprovalOption As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbBreachType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dtTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents picProductType As PictureBox
    Friend WithEvents lblBreachType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbProductType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblProductType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcBreachTran As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColBreachID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTransactionPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBreachType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvColExchangRate As DevExpress.XtraGrid.Columns.GridColumn
End Class
