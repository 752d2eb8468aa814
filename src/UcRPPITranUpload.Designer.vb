<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPPITranUpload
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPPITranUpload))
        Me.PnButton = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCF = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSalesTax = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBrokerage = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSD = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUnit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNetInvestmentAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPrice = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTradeDate = New DevExpress.XtraEditors.TextEdit()
        Me.txtStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTranType = New DevExpress.XtraEditors.TextEdit()
        Me.LblWrapperName = New DevExpress.XtraEditors.LabelControl()
        Me.txtWrapperCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblWrapperCode = New DevExpress.XtraEditors.LabelControl()
        Me.BtnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnBrowse = New DevExpress.XtraEditors.SimpleButton()
        Me.GcTran = New DevExpress.XtraGrid.GridControl()
        Me.GvTran = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.OfdTemplateFile = New DevExpress.XtraEditors.XtraOpenFileDialog(Me.components)
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnButton.SuspendLayout()
        CType(Me.txtCF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSalesTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBrokerage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNetInvestmentAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTranType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWrapperCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvTran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnButton
        '
        Me.PnButton.Controls.Add(Me.LabelControl9)
        Me.PnButton.Controls.Add(Me.txtCF)
        Me.PnButton.Controls.Add(Me.LabelControl10)
        Me.PnButton.Controls.Add(Me.txtSalesTax)
        Me.PnButton.Controls.Add(Me.LabelControl7)
        Me.PnButton.Controls.Add(Me.txtBrokerage)
        Me.PnButton.Controls.Add(Me.LabelControl8)
        Me.PnButton.Controls.Add(Me.txtSD)
        Me.PnButton.Controls.Add(Me.LabelControl5)
        Me.PnButton.Controls.Add(Me.txtUnit)
        Me.PnButton.Controls.Add(Me.LabelControl6)
        Me.PnButton.Controls.Add(Me.txtNetInvestmentAmount)
        Me.PnButton.Controls.Add(Me.LabelControl4)
        Me.PnButton.Controls.Add(Me.txtPrice)
        Me.PnButton.Controls.Add(Me.LabelControl3)
        Me.PnButton.Controls.Add(Me.txtTradeDate)
        Me.PnButton.Controls.Add(Me.txtStockCode)
        Me.PnButton.Controls.Add(Me.LabelControl2)
        Me.PnButton.Controls.Add(Me.LabelControl1)
        Me.PnButton.Controls.Add(Me.txtTranType)
        Me.PnButton.Controls.Add(Me.LblWrapperName)
        Me.PnButton.Controls.Add(Me.txtWrapperCode)
        Me.PnButton.Controls.Add(Me.LblWrapperCode)
        Me.PnButton.Controls.Add(Me.BtnUpload)
        Me.PnButton.Controls.Add(Me.BtnBrowse)
        Me.PnButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnButton.Location = New System.Drawing.Point(0, 0)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(1366, 164)
        Me.PnButton.TabIndex = 0
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(725, 95)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl9.TabIndex = 133
        Me.LabelControl9.Text = "Clearing Fee:"
        '
        'txtCF
        '
        Me.txtCF.Location = New System.Drawing.Point(864, 92)
        Me.txtCF.Name = "txtCF"
        Me.txtCF.Properties.ReadOnly = True
        Me.txtCF.Size = New System.Drawing.Size(125, 20)
        Me.txtCF.TabIndex = 14
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(725, 121)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl10.TabIndex = 131
        Me.LabelControl10.Text = "Sales Tax:"
        '
        'txtSalesTax
        '
        Me.txtSalesTax.Location = New System.Drawing.Point(864, 118)
        Me.txtSalesTax.Name = "txtSalesTax"
        Me.txtSalesTax.Properties.ReadOnly = True
        Me.txtSalesTax.Size = New System.Drawing.Size(125, 20)
        Me.txtSalesTax.TabIndex = 15
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(725, 43)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl7.TabIndex = 129
        Me.LabelControl7.Text = "Brokerage Fee:"
        '
        'txtBrokerage
        '
        Me.txtBrokerage.Location = New System.Drawing.Point(864, 40)
        Me.txtBrokerage.Name = "txtBrokerage"
        Me.txtBrokerage.Properties.ReadOnly = True
        Me.txtBrokerage.Size = New System.Drawing.Size(125, 20)
        Me.txtBrokerage.TabIndex = 12
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(725, 69)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl8.TabIndex = 127
        Me.LabelControl8.Text = "Stamp Duty:"
        '
        'txtSD
        '
        Me.txtSD.Location = New System.Drawing.Point(864, 66)
        Me.txtSD.Name = "txtSD"
        Me.txtSD.Properties.ReadOnly = True
        Me.txtSD.Size = New System.Drawing.Size(125, 20)
        Me.txtSD.TabIndex = 13
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(417, 95)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl5.TabIndex = 125
        Me.LabelControl5.Text = "Total Shares:"
        '
        'txtUnit
        '
        Me.txtUnit.Location = New System.Drawing.Point(556, 92)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Properties.ReadOnly = True
        Me.txtUnit.Size = New System.Drawing.Size(125, 20)
        Me.txtUnit.TabIndex = 10
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(417, 121)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(119, 13)
        Me.LabelControl6.TabIndex = 123
        Me.LabelControl6.Text = "Net Investment Amount:"
        '
        'txtNetInvestmentAmount
        '
        Me.txtNetInvestmentAmount.Location = New System.Drawing.Point(556, 118)
        Me.txtNetInvestmentAmount.Name = "txtNetInvestmentAmount"
        Me.txtNetInvestmentAmount.Properties.ReadOnly = True
        Me.txtNetInvestmentAmount.Size = New System.Drawing.Size(125, 20)
        Me.txtNetInvestmentAmount.TabIndex = 11
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(43, 121)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl4.TabIndex = 121
        Me.LabelControl4.Text = "Price:"
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(150, 118)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Properties.ReadOnly = True
        Me.txtPrice.Size = New System.Drawing.Size(125, 20)
        Me.txtPrice.TabIndex = 9
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(43, 95)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl3.TabIndex = 119
        Me.LabelControl3.Text = "Trade Date:"
        '
        'txtTradeDate
        '
        Me.txtTradeDate.Location = New System.Drawing.Point(150, 92)
        Me.txtTradeDate.Name = "txtTradeDate"
        Me.txtTradeDate.Properties.ReadOnly = True
        Me.txtTradeDate.Size = New System.Drawing.Size(125, 20)
        Me.txtTradeDate.TabIndex = 8
        '
        'txtStockCode
        '
        Me.txtStockCode.Location = New System.Drawing.Point(150, 40)
        Me.txtStockCode.Name = "txtStockCode"
        Me.txtStockCode.Properties.ReadOnly = True
        Me.txtStockCode.Size = New System.Drawing.Size(531, 20)
        Me.txtStockCode.TabIndex = 6
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(43, 43)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl2.TabIndex = 116
        Me.LabelControl2.Text = "Stock Code:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(43, 69)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl1.TabIndex = 115
        Me.LabelControl1.Text = "Transaction Type:"
        '
        'txtTranType
        '
        Me.txtTranType.Location = New System.Drawing.Point(150, 66)
        Me.txtTranType.Name = "txtTranType"
        Me.txtTranType.Properties.ReadOnly = True
        Me.txtTranType.Size = New System.Drawing.Size(125, 20)
        Me.txtTranType.TabIndex = 7
        '
        'LblWrapperName
        '
        Me.LblWrapperName.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LblWrapperName.Location = New System.Drawing.Point(290, 17)
        Me.LblWrapperName.Name = "LblWrapperName"
        Me.LblWrapperName.Size = New System.Drawing.Size(391, 13)
        Me.LblWrapperName.TabIndex = 113
        '
        'txtWrapperCode
        '
        Me.txtWrapperCode.Location = New System.Drawing.Point(150, 14)
        Me.txtWrapperCode.Name = "txtWrapperCode"
        Me.txtWrapperCode.Properties.ReadOnly = True
        Me.txtWrapperCode.Size = New System.Drawing.Size(125, 20)
        Me.txtWrapperCode.TabIndex = 5
        '
        'LblWrapperCode
        '
        Me.LblWrapperCode.Location = New System.Drawing.Point(43, 17)
        Me.LblWrapperCode.Name = "LblWrapperCode"
        Me.LblWrapperCode.Size = New System.Drawing.Size(74, 13)
        Me.LblWrapperCode.TabIndex = 111
        Me.LblWrapperCode.Text = "Wrapper Code:"
        '
        'BtnUpload
        '
        Me.BtnUpload.Enabled = False
        Me.BtnUpload.ImageOptions.Image = CType(resources.GetObject("BtnUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnUpload.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.BtnUpload.Location = New System.Drawing.Point(1053, 82)
        Me.BtnUpload.Name = "BtnUpload"
        Me.BtnUpload.Size = New System.Drawing.Size(125, 56)
        Me.BtnUpload.TabIndex = 1
        Me.BtnUpload.Text = "Upload Transaction"
        '
        'BtnBrowse
        '
        Me.BtnBrowse.ImageOptions.Image = CType(resources.GetObject("BtnBrowse.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnBrowse.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.BtnBrowse.Location = New System.Drawing.Point(1053, 17)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(125, 56)
        Me.BtnBrowse.TabIndex = 0
        Me.BtnBrowse.Text = "Browse"
        '
        'GcTran
        '
        Me.GcTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcTran.Location = New System.Drawing.Point(0, 164)
        Me.GcTran.MainView = Me.GvTran
        Me.GcTran.Name = "GcTran"
        Me.GcTran.Size = New System.Drawing.Size(1366, 604)
        Me.GcTran.TabIndex = 1
        Me.GcTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvTran})
        '
        'GvTran
        '
        Me.GvTran.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn8, Me.GridColumn10, Me.GridColumn4, Me.GridColumn7, Me.GridColumn5, Me.GridColumn6, Me.GridColumn9, Me.GridColumn11, Me.GridColumn13, Me.GridColumn14})
        Me.GvTran.GridControl = Me.GcTran
        Me.GvTran.Name = "GvTran"
        Me.GvTran.OptionsBehavior.Editable = False
        Me.GvTran.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "NO"
        Me.GridColumn1.FieldName = "NO"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Portfolio Code"
        Me.GridColumn2.FieldName = "Portfolio Code"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Name Of Client"
        Me.GridColumn3.FieldName = "Name Of Client"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "No Of Share"
        Me.GridColumn8.DisplayFormat.FormatString = "{0:n}"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "No Of Share"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 3
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Tran Price"
        Me.GridColumn10.DisplayFormat.FormatString = "n8"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "Tran Price"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 4
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Gross Investment Amount"
        Me.GridColumn4.DisplayFormat.FormatString = "{0:n}"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "Gross Investment Amount"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 5
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Net Investment Amount"
        Me.GridColumn7.DisplayFormat.FormatString = "{0:n}"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "Net Investment Amount"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Brokerage"
        Me.GridColumn5.DisplayFormat.FormatString = "{0:n}"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "Brokerage"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 7
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Service Tax"
        Me.GridColumn6.DisplayFormat.FormatString = "{0:n}"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "Service Tax"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 8
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Clearing Fee"
        Me.GridColumn9.DisplayFormat.FormatString = "{0:n}"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "Clearing Fee"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 9
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Stamp Duty"
        Me.GridColumn11.DisplayFormat.FormatString = "{0:n}"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "Stamp Duty"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 10
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Custodian"
        Me.GridColumn13.FieldName = "Custodian"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 11
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Bank Account"
        Me.GridColumn14.FieldName = "Bank Account"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 12
        '
        'OfdTemplateFile
        '
        Me.OfdTemplateFile.FileName = "OfdTemplateFile"
        '
        'UcRPPITranUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GcTran)
        Me.Controls.Add(Me.PnButton)
        Me.Name = "UcRPPITranUpload"
        Me.Size = New System.Drawing.Size(1366, 768)
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnButton.ResumeLayout(False)
        Me.PnButton.PerformLayout()
        CType(Me.txtCF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSalesTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBrokerage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNetInvestmentAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTranType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWrapperCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvTran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GcTran As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvTran As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OfdTemplateFile As DevExpress.XtraEditors.XtraOpenFileDialog
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblWrapperName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtWrapperCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblWrapperCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTradeDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtStockCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTranType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCF As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSalesTax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBrokerage As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNetInvestmentAmount As DevExpress.XtraEditors.TextEdit
End Class
