<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormCTMTranCompare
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
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.LblSubTitle = New System.Windows.Forms.Label()
        Me.pMatchStatus = New DevExpress.XtraEditors.PanelControl()
        Me.LblMatchStatus = New System.Windows.Forms.Label()
        Me.GrpSummary = New DevExpress.XtraEditors.GroupControl()
        Me.LblSummary = New DevExpress.XtraEditors.LabelControl()
        Me.VGridLocal = New DevExpress.XtraVerticalGrid.VGridControl()
        Me.gvRowOnePortFolio = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.gvRowBuySell = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowStockCode = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowStockName = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowPrice = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowQuantity = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowBF = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowCF = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowSD = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowGST = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowOF = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowAccInt = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowGP = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowNP = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowCurrency = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowTradeDate = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowSettleDate = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.pLocal = New DevExpress.XtraEditors.PanelControl()
        Me.pBroker = New DevExpress.XtraEditors.PanelControl()
        Me.VGridBroker = New DevExpress.XtraVerticalGrid.VGridControl()
        Me.gvRowBroker = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.gvRowBuySell_Broker = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowStockCode_Broker = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowStockName_Broker = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowPrice_Broker = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowQuantity_Broker = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowBF_Broker = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowCF_Broker = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowSD_Broker = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowGST_Broker = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowOF_Broker = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowAccInt_Broker = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowGP_Broker = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowNP_Broker = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowCurrency_Broker = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowTradeDate_Broker = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.gvRowSettleDate_Broker = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.pHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pMatchStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pMatchStatus.SuspendLayout()
        CType(Me.GrpSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSummary.SuspendLayout()
        CType(Me.VGridLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pLocal.SuspendLayout()
        CType(Me.pBroker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pBroker.SuspendLayout()
        CType(Me.VGridBroker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pHeader
        '
        Me.pHeader.Controls.Add(Me.picHeader)
        Me.pHeader.Controls.Add(Me.LblSubTitle)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(0)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(559, 51)
        Me.pHeader.TabIndex = 61
        '
        'picHeader
        '
        Me.picHeader.Image = My.Resources.Resources.Issuer
        Me.picHeader.Location = New System.Drawing.Point(25, 5)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(40, 40)
        Me.picHeader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picHeader.TabIndex = 5
        Me.picHeader.TabStop = False
        '
        'LblSubTitle
        '
        Me.LblSubTitle.AutoSize = True
        Me.LblSubTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSubTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.LblSubTitle.Location = New System.Drawing.Point(70, 18)
        Me.LblSubTitle.Name = "LblSubTitle"
        Me.LblSubTitle.Size = New System.Drawing.Size(59, 13)
        Me.LblSubTitle.TabIndex = 4
        Me.LblSubTitle.Text = "LblSubTitle"
        '
        'pMatchStatus
        '
        Me.pMatchStatus.Controls.Add(Me.LblMatchStatus)
        Me.pMatchStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.pMatchStatus.Location = New System.Drawing.Point(0, 51)
        Me.pMatchStatus.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pMatchStatus.LookAndFeel.UseWindowsXPTheme = True
        Me.pMatchStatus.Name = "pMatchStatus"
        Me.pMatchStatus.Size = New System.Drawing.Size(559, 47)
        Me.pMatchStatus.TabIndex = 63
        '
        'LblMatchStatus
        '
        Me.LblMatchStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMatchStatus.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LblMatchStatus.Location = New System.Drawing.Point(4, 4)
        Me.LblMatchStatus.Name = "LblMatchStatus"
        Me.LblMatchStatus.Size = New System.Drawing.Size(551, 38)
        Me.LblMatchStatus.TabIndex = 64
        Me.LblMatchStatus.Text = "LblMatchStatus"
        Me.LblMatchStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GrpSummary
        '
        Me.GrpSummary.Controls.Add(Me.LblSummary)
        Me.GrpSummary.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GrpSummary.Location = New System.Drawing.Point(0, 545)
        Me.GrpSummary.Name = "GrpSummary"
        Me.GrpSummary.Size = New System.Drawing.Size(559, 75)
        Me.GrpSummary.TabIndex = 64
        Me.GrpSummary.Text = "GrpSummary"
        '
        'LblSummary
        '
        Me.LblSummary.Appearance.BackColor = System.Drawing.Color.White
        Me.LblSummary.Appearance.Options.UseBackColor = True
        Me.LblSummary.Appearance.Options.UseTextOptions = True
        Me.LblSummary.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblSummary.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LblSummary.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSummary.Location = New System.Drawing.Point(2, 23)
        Me.LblSummary.Name = "LblSummary"
        Me.LblSummary.Padding = New System.Windows.Forms.Padding(5)
        Me.LblSummary.Size = New System.Drawing.Size(555, 50)
        Me.LblSummary.TabIndex = 1
        Me.LblSummary.Text = "LblSummary"
        '
        'VGridLocal
        '
        Me.VGridLocal.Cursor = System.Windows.Forms.Cursors.Default
        Me.VGridLocal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VGridLocal.Location = New System.Drawing.Point(0, 0)
        Me.VGridLocal.Name = "VGridLocal"
        Me.VGridLocal.OptionsBehavior.Editable = False
        Me.VGridLocal.RecordWidth = 162
        Me.VGridLocal.RowHeaderWidth = 113
        Me.VGridLocal.Rows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.gvRowOnePortFolio, Me.gvRowBuySell, Me.gvRowStockCode, Me.gvRowStockName, Me.gvRowPrice, Me.gvRowQuantity, Me.gvRowBF, Me.gvRowCF, Me.gvRowSD, Me.gvRowGST, Me.gvRowOF, Me.gvRowAccInt, Me.gvRowGP, Me.gvRowNP, Me.gvRowCurrency, Me.gvRowTradeDate, Me.gvRowSettleDate})
        Me.VGridLocal.Size = New System.Drawing.Size(280, 447)
        Me.VGridLocal.TabIndex = 0
        '
        'gvRowOnePortFolio
        '
        Me.gvRowOnePortFolio.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.gvRowOnePortFolio.AppearanceCell.Options.UseFont = True
        Me.gvRowOnePortFolio.Height = 25
        Me.gvRowOnePortFolio.Name = "gvRowOnePortFolio"
        Me.gvRowOnePortFolio.Properties.Caption = "ONEPORTFOLIO"
        '
        'gvRowBuySell
        '
        Me.gvRowBuySell.AppearanceCell.Options.UseTextOptions = True
        Me.gvRowBuySell.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvRowBuySell.Height = 25
        Me.gvRowBuySell.Name = "gvRowBuySell"
        Me.gvRowBuySell.Properties.Caption = "gvRowBuySell"
        Me.gvRowBuySell.Properties.FieldName = "BuySell"
        Me.gvRowBuySell.Properties.ReadOnly = False
        '
        'gvRowStockCode
        '
        Me.gvRowStockCode.AppearanceCell.Options.UseTextOptions = True
        Me.gvRowStockCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvRowStockCode.Height = 25
        Me.gvRowStockCode.Name = "gvRowStockCode"
        Me.gvRowStockCode.Properties.Caption = "gvRowStockCode"
        Me.gvRowStockCode.Properties.FieldName = "qStockCode"
        '
        'gvRowStockName
        '
        Me.gvRowStockName.AppearanceCell.Options.UseTextOptions = True
        Me.gvRowStockName.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvRowStockName.Height = 25
        Me.gvRowStockName.Name = "gvRowStockName"
        Me.gvRowStockName.Properties.Caption = "gvRowStockName"
        Me.gvRowStockName.Properties.FieldName = "StockName"
        '
        'gvRowPrice
        '
        Me.gvRowPrice.Height = 25
        Me.gvRowPrice.Name = "gvRowPrice"
        Me.gvRowPrice.Properties.Caption = "gvRowPrice"
        Me.gvRowPrice.Properties.FieldName = "DealPrice"
        Me.gvRowPrice.Properties.Format.FormatString = "F6"
        Me.gvRowPrice.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowQuantity
        '
        Me.gvRowQuantity.Height = 25
        Me.gvRowQuantity.Name = "gvRowQuantity"
        Me.gvRowQuantity.Properties.Caption = "gvRowQuantity"
        Me.gvRowQuantity.Properties.FieldName = "AllocationQuantity"
        Me.gvRowQuantity.Properties.Format.FormatString = "n"
        Me.gvRowQuantity.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowBF
        '
        Me.gvRowBF.Height = 25
        Me.gvRowBF.Name = "gvRowBF"
        Me.gvRowBF.Properties.Caption = "gvRowBF"
        Me.gvRowBF.Properties.FieldName = "AllocationCommission"
        Me.gvRowBF.Properties.Format.FormatString = "n"
        Me.gvRowBF.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowCF
        '
        Me.gvRowCF.Height = 25
        Me.gvRowCF.Name = "gvRowCF"
        Me.gvRowCF.Properties.Caption = "gvRowCF"
        Me.gvRowCF.Properties.FieldName = "ClearingFee"
        Me.gvRowCF.Properties.Format.FormatString = "n"
        Me.gvRowCF.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowSD
        '
        Me.gvRowSD.Height = 25
        Me.gvRowSD.Name = "gvRowSD"
        Me.gvRowSD.Properties.Caption = "gvRowSD"
        Me.gvRowSD.Properties.FieldName = "StampDuty"
        Me.gvRowSD.Properties.Format.FormatString = "n"
        Me.gvRowSD.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowGST
        '
        Me.gvRowGST.Height = 25
        Me.gvRowGST.Name = "gvRowGST"
        Me.gvRowGST.Properties.Caption = "gvRowGST"
        Me.gvRowGST.Properties.FieldName = "GST"
        Me.gvRowGST.Properties.Format.FormatString = "n"
        Me.gvRowGST.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowOF
        '
        Me.gvRowOF.Height = 25
        Me.gvRowOF.Name = "gvRowOF"
        Me.gvRowOF.Properties.Caption = "gvRowOF"
        Me.gvRowOF.Properties.FieldName = "OtherFee"
        Me.gvRowOF.Properties.Format.FormatString = "n"
        Me.gvRowOF.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowAccInt
        '
        Me.gvRowAccInt.Height = 25
        Me.gvRowAccInt.Name = "gvRowAccInt"
        Me.gvRowAccInt.Properties.Caption = "gvRowAccInt"
        Me.gvRowAccInt.Properties.FieldName = "AccInt"
        Me.gvRowAccInt.Properties.Format.FormatString = "n"
        Me.gvRowAccInt.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowGP
        '
        Me.gvRowGP.Height = 25
        Me.gvRowGP.Name = "gvRowGP"
        Me.gvRowGP.Properties.Caption = "gvRowGP"
        Me.gvRowGP.Properties.FieldName = "AllocationGrossProceed"
        Me.gvRowGP.Properties.Format.FormatString = "n"
        Me.gvRowGP.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowNP
        '
        Me.gvRowNP.Height = 25
        Me.gvRowNP.Name = "gvRowNP"
        Me.gvRowNP.Properties.Caption = "gvRowNP"
        Me.gvRowNP.Properties.FieldName = "AllocationNetProceed"
        Me.gvRowNP.Properties.Format.FormatString = "n"
        Me.gvRowNP.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowCurrency
        '
        Me.gvRowCurrency.AppearanceCell.Options.UseTextOptions = True
        Me.gvRowCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvRowCurrency.Height = 25
        Me.gvRowCurrency.Name = "gvRowCurrency"
        Me.gvRowCurrency.Properties.Caption = "gvRowCurrency"
        Me.gvRowCurrency.Properties.FieldName = "SettCurrency"
        '
        'gvRowTradeDate
        '
        Me.gvRowTradeDate.AppearanceCell.Options.UseTextOptions = True
        Me.gvRowTradeDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvRowTradeDate.Height = 25
        Me.gvRowTradeDate.Name = "gvRowTradeDate"
        Me.gvRowTradeDate.Properties.Caption = "gvRowTradeDate"
        Me.gvRowTradeDate.Properties.FieldName = "TradeDate"
        '
        'gvRowSettleDate
        '
        Me.gvRowSettleDate.AppearanceCell.Options.UseTextOptions = True
        Me.gvRowSettleDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvRowSettleDate.Height = 25
        Me.gvRowSettleDate.Name = "gvRowSettleDate"
        Me.gvRowSettleDate.Properties.Caption = "gvRowSettleDate"
        Me.gvRowSettleDate.Properties.FieldName = "SettleDate"
        '
        'pLocal
        '
        Me.pLocal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pLocal.Controls.Add(Me.VGridLocal)
        Me.pLocal.Dock = System.Windows.Forms.DockStyle.Left
        Me.pLocal.Location = New System.Drawing.Point(0, 98)
        Me.pLocal.Name = "pLocal"
        Me.pLocal.Size = New System.Drawing.Size(280, 447)
        Me.pLocal.TabIndex = 65
        '
        'pBroker
        '
        Me.pBroker.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pBroker.Controls.Add(Me.VGridBroker)
        Me.pBroker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pBroker.Location = New System.Drawing.Point(280, 98)
        Me.pBroker.Name = "pBroker"
        Me.pBroker.Size = New System.Drawing.Size(279, 447)
        Me.pBroker.TabIndex = 66
        '
        'VGridBroker
        '
        Me.VGridBroker.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.VGridBroker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VGridBroker.Location = New System.Drawing.Point(0, 0)
        Me.VGridBroker.Name = "VGridBroker"
        Me.VGridBroker.OptionsBehavior.Editable = False
        Me.VGridBroker.RecordWidth = 161
        Me.VGridBroker.RowHeaderWidth = 113
        Me.VGridBroker.Rows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.gvRowBroker, Me.gvRowBuySell_Broker, Me.gvRowStockCode_Broker, Me.gvRowStockName_Broker, Me.gvRowPrice_Broker, Me.gvRowQuantity_Broker, Me.gvRowBF_Broker, Me.gvRowCF_Broker, Me.gvRowSD_Broker, Me.gvRowGST_Broker, Me.gvRowOF_Broker, Me.gvRowAccInt_Broker, Me.gvRowGP_Broker, Me.gvRowNP_Broker, Me.gvRowCurrency_Broker, Me.gvRowTradeDate_Broker, Me.gvRowSettleDate_Broker})
        Me.VGridBroker.Size = New System.Drawing.Size(279, 447)
        Me.VGridBroker.TabIndex = 1
        '
        'gvRowBroker
        '
        Me.gvRowBroker.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.gvRowBroker.AppearanceCell.Options.UseFont = True
        Me.gvRowBroker.Height = 25
        Me.gvRowBroker.Name = "gvRowBroker"
        Me.gvRowBroker.Properties.Caption = "gvRowBroker"
        '
        'gvRowBuySell_Broker
        '
        Me.gvRowBuySell_Broker.AppearanceCell.Options.HighPriority = True
        Me.gvRowBuySell_Broker.AppearanceCell.Options.UseBackColor = True
        Me.gvRowBuySell_Broker.AppearanceCell.Options.UseForeColor = True
        Me.gvRowBuySell_Broker.AppearanceCell.Options.UseTextOptions = True
        Me.gvRowBuySell_Broker.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvRowBuySell_Broker.Height = 25
        Me.gvRowBuySell_Broker.Name = "gvRowBuySell_Broker"
        Me.gvRowBuySell_Broker.Properties.Caption = "gvRowBuySell_Broker"
        Me.gvRowBuySell_Broker.Properties.FieldName = "BuySell"
        Me.gvRowBuySell_Broker.Properties.ReadOnly = False
        '
        'gvRowStockCode_Broker
        '
        Me.gvRowStockCode_Broker.AppearanceCell.Options.HighPriority = True
        Me.gvRowStockCode_Broker.AppearanceCell.Options.UseBackColor = True
        Me.gvRowStockCode_Broker.AppearanceCell.Options.UseForeColor = True
        Me.gvRowStockCode_Broker.AppearanceCell.Options.UseTextOptions = True
        Me.gvRowStockCode_Broker.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvRowStockCode_Broker.Height = 25
        Me.gvRowStockCode_Broker.Name = "gvRowStockCode_Broker"
        Me.gvRowStockCode_Broker.Properties.Caption = "gvRowStockCode_Broker"
        Me.gvRowStockCode_Broker.Properties.FieldName = "qStockCode"
        '
        'gvRowStockName_Broker
        '
        Me.gvRowStockName_Broker.AppearanceCell.Options.HighPriority = True
        Me.gvRowStockName_Broker.AppearanceCell.Options.UseBackColor = True
        Me.gvRowStockName_Broker.AppearanceCell.Options.UseForeColor = True
        Me.gvRowStockName_Broker.AppearanceCell.Options.UseTextOptions = True
        Me.gvRowStockName_Broker.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvRowStockName_Broker.Height = 25
        Me.gvRowStockName_Broker.Name = "gvRowStockName_Broker"
        Me.gvRowStockName_Broker.Properties.Caption = "gvRowStockName_Broker"
        Me.gvRowStockName_Broker.Properties.FieldName = "StockName"
        '
        'gvRowPrice_Broker
        '
        Me.gvRowPrice_Broker.AppearanceCell.Options.HighPriority = True
        Me.gvRowPrice_Broker.AppearanceCell.Options.UseBackColor = True
        Me.gvRowPrice_Broker.AppearanceCell.Options.UseForeColor = True
        Me.gvRowPrice_Broker.Height = 25
        Me.gvRowPrice_Broker.Name = "gvRowPrice_Broker"
        Me.gvRowPrice_Broker.Properties.Caption = "gvRowPrice_Broker"
        Me.gvRowPrice_Broker.Properties.FieldName = "DealPrice"
        Me.gvRowPrice_Broker.Properties.Format.FormatString = "F6"
        Me.gvRowPrice_Broker.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowQuantity_Broker
        '
        Me.gvRowQuantity_Broker.AppearanceCell.Options.HighPriority = True
        Me.gvRowQuantity_Broker.AppearanceCell.Options.UseBackColor = True
        Me.gvRowQuantity_Broker.AppearanceCell.Options.UseForeColor = True
        Me.gvRowQuantity_Broker.Height = 25
        Me.gvRowQuantity_Broker.Name = "gvRowQuantity_Broker"
        Me.gvRowQuantity_Broker.Properties.Caption = "gvRowQuantity_Broker"
        Me.gvRowQuantity_Broker.Properties.FieldName = "AllocationQuantity"
        Me.gvRowQuantity_Broker.Properties.Format.FormatString = "n"
        Me.gvRowQuantity_Broker.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowBF_Broker
        '
        Me.gvRowBF_Broker.AppearanceCell.Options.HighPriority = True
        Me.gvRowBF_Broker.AppearanceCell.Options.UseBackColor = True
        Me.gvRowBF_Broker.AppearanceCell.Options.UseForeColor = True
        Me.gvRowBF_Broker.Height = 25
        Me.gvRowBF_Broker.Name = "gvRowBF_Broker"
        Me.gvRowBF_Broker.Properties.Caption = "gvRowBF_Broker"
        Me.gvRowBF_Broker.Properties.FieldName = "AllocationCommission"
        Me.gvRowBF_Broker.Properties.Format.FormatString = "n"
        Me.gvRowBF_Broker.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowCF_Broker
        '
        Me.gvRowCF_Broker.AppearanceCell.Options.HighPriority = True
        Me.gvRowCF_Broker.AppearanceCell.Options.UseBackColor = True
        Me.gvRowCF_Broker.AppearanceCell.Options.UseForeColor = True
        Me.gvRowCF_Broker.Height = 25
        Me.gvRowCF_Broker.Name = "gvRowCF_Broker"
        Me.gvRowCF_Broker.Properties.Caption = "gvRowCF_Broker"
        Me.gvRowCF_Broker.Properties.FieldName = "ClearingFee"
        Me.gvRowCF_Broker.Properties.Format.FormatString = "n"
        Me.gvRowCF_Broker.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowSD_Broker
        '
        Me.gvRowSD_Broker.AppearanceCell.Options.HighPriority = True
        Me.gvRowSD_Broker.AppearanceCell.Options.UseBackColor = True
        Me.gvRowSD_Broker.AppearanceCell.Options.UseForeColor = True
        Me.gvRowSD_Broker.Height = 25
        Me.gvRowSD_Broker.Name = "gvRowSD_Broker"
        Me.gvRowSD_Broker.Properties.Caption = "gvRowSD_Broker"
        Me.gvRowSD_Broker.Properties.FieldName = "StampDuty"
        Me.gvRowSD_Broker.Properties.Format.FormatString = "n"
        Me.gvRowSD_Broker.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowGST_Broker
        '
        Me.gvRowGST_Broker.AppearanceCell.Options.HighPriority = True
        Me.gvRowGST_Broker.AppearanceCell.Options.UseBackColor = True
        Me.gvRowGST_Broker.AppearanceCell.Options.UseForeColor = True
        Me.gvRowGST_Broker.Height = 25
        Me.gvRowGST_Broker.Name = "gvRowGST_Broker"
        Me.gvRowGST_Broker.Properties.Caption = "gvRowGST_Broker"
        Me.gvRowGST_Broker.Properties.FieldName = "GST"
        Me.gvRowGST_Broker.Properties.Format.FormatString = "n"
        Me.gvRowGST_Broker.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowOF_Broker
        '
        Me.gvRowOF_Broker.AppearanceCell.Options.HighPriority = True
        Me.gvRowOF_Broker.AppearanceCell.Options.UseBackColor = True
        Me.gvRowOF_Broker.AppearanceCell.Options.UseForeColor = True
        Me.gvRowOF_Broker.Height = 25
        Me.gvRowOF_Broker.Name = "gvRowOF_Broker"
        Me.gvRowOF_Broker.Properties.Caption = "gvRowOF_Broker"
        Me.gvRowOF_Broker.Properties.FieldName = "OtherFee"
        Me.gvRowOF_Broker.Properties.Format.FormatString = "n"
        Me.gvRowOF_Broker.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowAccInt_Broker
        '
        Me.gvRowAccInt_Broker.AppearanceCell.Options.HighPriority = True
        Me.gvRowAccInt_Broker.AppearanceCell.Options.UseBackColor = True
        Me.gvRowAccInt_Broker.AppearanceCell.Options.UseForeColor = True
        Me.gvRowAccInt_Broker.Height = 25
        Me.gvRowAccInt_Broker.Name = "gvRowAccInt_Broker"
        Me.gvRowAccInt_Broker.Properties.Caption = "gvRowAccInt_Broker"
        Me.gvRowAccInt_Broker.Properties.FieldName = "AccInt"
        Me.gvRowAccInt_Broker.Properties.Format.FormatString = "n"
        Me.gvRowAccInt_Broker.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowGP_Broker
        '
        Me.gvRowGP_Broker.AppearanceCell.Options.HighPriority = True
        Me.gvRowGP_Broker.AppearanceCell.Options.UseBackColor = True
        Me.gvRowGP_Broker.AppearanceCell.Options.UseForeColor = True
        Me.gvRowGP_Broker.Height = 25
        Me.gvRowGP_Broker.Name = "gvRowGP_Broker"
        Me.gvRowGP_Broker.Properties.Caption = "gvRowGP_Broker"
        Me.gvRowGP_Broker.Properties.FieldName = "AllocationGrossProceed"
        Me.gvRowGP_Broker.Properties.Format.FormatString = "n"
        Me.gvRowGP_Broker.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowNP_Broker
        '
        Me.gvRowNP_Broker.AppearanceCell.Options.HighPriority = True
        Me.gvRowNP_Broker.AppearanceCell.Options.UseBackColor = True
        Me.gvRowNP_Broker.AppearanceCell.Options.UseForeColor = True
        Me.gvRowNP_Broker.Height = 25
        Me.gvRowNP_Broker.Name = "gvRowNP_Broker"
        Me.gvRowNP_Broker.Properties.Caption = "gvRowNP_Broker"
        Me.gvRowNP_Broker.Properties.FieldName = "AllocationNetProceed"
        Me.gvRowNP_Broker.Properties.Format.FormatString = "n"
        Me.gvRowNP_Broker.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'gvRowCurrency_Broker
        '
        Me.gvRowCurrency_Broker.AppearanceCell.Options.HighPriority = True
        Me.gvRowCurrency_Broker.AppearanceCell.Options.UseBackColor = True
        Me.gvRowCurrency_Broker.AppearanceCell.Options.UseForeColor = True
        Me.gvRowCurrency_Broker.AppearanceCell.Options.UseTextOptions = True
        Me.gvRowCurrency_Broker.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvRowCurrency_Broker.Height = 25
        Me.gvRowCurrency_Broker.Name = "gvRowCurrency_Broker"
        Me.gvRowCurrency_Broker.Properties.Caption = "gvRowCurrency_Broker"
        Me.gvRowCurrency_Broker.Properties.FieldName = "SettCurrency"
        '
        'gvRowTradeDate_Broker
        '
        Me.gvRowTradeDate_Broker.AppearanceCell.Options.HighPriority = True
        Me.gvRowTradeDate_Broker.AppearanceCell.Options.UseBackColor = True
        Me.gvRowTradeDate_Broker.AppearanceCell.Options.UseForeColor = True
        Me.gvRowTradeDate_Broker.AppearanceCell.Options.UseTextOptions = True
        Me.gvRowTradeDate_Broker.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvRowTradeDate_Broker.Height = 25
        Me.gvRowTradeDate_Broker.Name = "gvRowTradeDate_Broker"
        Me.gvRowTradeDate_Broker.Properties.Caption = "gvRowTradeDate_Broker"
        Me.gvRowTradeDate_Broker.Properties.FieldName = "TradeDate"
        '
        'gvRowSettleDate_Broker
        '
        Me.gvRowSettleDate_Broker.AppearanceCell.Options.HighPriority = True
        Me.gvRowSettleDate_Broker.AppearanceCell.Options.UseBackColor = True
        Me.gvRowSettleDate_Broker.AppearanceCell.Options.UseForeColor = True
        Me.gvRowSettleDate_Broker.AppearanceCell.Options.UseTextOptions = True
        Me.gvRowSettleDate_Broker.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvRowSettleDate_Broker.Height = 25
        Me.gvRowSettleDate_Broker.Name = "gvRowSettleDate_Broker"
        Me.gvRowSettleDate_Broker.Properties.Caption = "gvRowSettleDate_Broker"
        Me.gvRowSettleDate_Broker.Properties.FieldName = "SettleDate"
        '
        'FormCTMTranCompare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(559, 620)
        Me.Controls.Add(Me.pBroker)
        Me.Controls.Add(Me.pLocal)
        Me.Controls.Add(Me.GrpSummary)
        Me.Controls.Add(Me.pMatchStatus)
        Me.Controls.Add(Me.pHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.Name = "FormCTMTranCompare"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormCTMTranCompare"
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pMatchStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pMatchStatus.ResumeLayout(False)
        CType(Me.GrpSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSummary.ResumeLayout(False)
        CType(Me.VGridLocal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pLocal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pLocal.ResumeLayout(False)
        CType(Me.pBroker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pBroker.ResumeLayout(False)
        CType(Me.VGridBroker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pHeader As Panel
    Friend WithEvents picHeader As PictureBox
    Friend WithEvents LblSubTitle As Label
    Friend WithEvents pMatchStatus As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblMatchStatus As Label
    Friend WithEvents GrpSummary As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VGridLocal As DevExpress.XtraVerticalGrid.VGridControl
    Friend WithEvents gvRowOnePortFolio As DevExpress.XtraVerticalGrid.Rows.CategoryRow
    Friend WithEvents gvRowBuySell As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowStockCode As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowPrice As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowQuantity As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowBF As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowCF As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowSD As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowOF As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowAccInt As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowGP As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowNP As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowCurrency As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowTradeDate As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowSettleDate As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents pLocal As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pBroker As DevExpress.XtraEditors.PanelControl
    Friend WithEvents VGridBroker As DevExpress.XtraVerticalGrid.VGridControl
    Friend WithEvents gvRowBroker As DevExpress.XtraVerticalGrid.Rows.CategoryRow
    Friend WithEvents gvRowBuySell_Broker As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowStockCode_Broker As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowStockName_Broker As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowPrice_Broker As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowQuantity_Broker As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowBF_Broker As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowCF_Broker As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowSD_Broker As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowOF_Broker As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowAccInt_Broker As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowGP_Broker As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowNP_Broker As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowCurrency_Broker As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowTradeDate_Broker As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowSettleDate_Broker As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowStockName As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents LblSummary As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvRowGST As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents gvRowGST_Broker As DevExpress.XtraVerticalGrid.Rows.EditorRow
End Class
