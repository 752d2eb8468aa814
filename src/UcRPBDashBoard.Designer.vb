<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPBDashBoard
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
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition5 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.gvColStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridDash = New DevExpress.XtraGrid.GridControl()
        Me.GridViewDash = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTranType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColClientCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSecurityCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPriceType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColOrderPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAlloPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAlloQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFrequency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCoupon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPCM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolStripHeader = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnExcel = New System.Windows.Forms.ToolStripButton()
        CType(Me.GridDash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDash, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'gvColStatus
        '
        Me.gvColStatus.Caption = "Status"
        Me.gvColStatus.FieldName = "Status"
        Me.gvColStatus.Name = "gvColStatus"
        Me.gvColStatus.Visible = True
        Me.gvColStatus.VisibleIndex = 1
        '
        'GridDash
        '
        Me.GridDash.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDash.Location = New System.Drawing.Point(0, 25)
        Me.GridDash.MainView = Me.GridViewDash
        Me.GridDash.Name = "GridDash"
        Me.GridDash.Size = New System.Drawing.Size(792, 548)
        Me.GridDash.TabIndex = 0
        Me.GridDash.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDash})
        '
        'GridViewDash
        '
        Me.GridViewDash.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColProductType, Me.gvColStatus, Me.gvColTranType, Me.gvColClientCode, Me.gvColSecurityCode, Me.gvColQuantity, Me.gvColPriceType, Me.gvColMin, Me.gvColMax, Me.gvColCurrency, Me.gvColCP, Me.gvColOrderPrice, Me.gvColAlloPrice, Me.gvColAlloQuantity, Me.gvColFrequency, Me.gvColCoupon, Me.gvColNetProceed, Me.gvColPCM})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.LightGreen
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.gvColStatus
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "IN QUEUE"
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.gvColStatus
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = "DONE"
        StyleFormatCondition3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleFormatCondition3.Appearance.Options.UseBackColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.gvColStatus
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = "NOT_DONE"
        StyleFormatCondition4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleFormatCondition4.Appearance.Options.UseBackColor = True
        StyleFormatCondition4.ApplyToRow = True
        StyleFormatCondition4.Column = Me.gvColStatus
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition4.Value1 = "ORDER TAKEN"
        StyleFormatCondition5.Appearance.BackColor = System.Drawing.Color.Gainsboro
        StyleFormatCondition5.Appearance.Options.UseBackColor = True
        StyleFormatCondition5.ApplyToRow = True
        StyleFormatCondition5.Column = Me.gvColStatus
        StyleFormatCondition5.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition5.Value1 = "OVER_NIGHT"
        Me.GridViewDash.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3, StyleFormatCondition4, StyleFormatCondition5})
        Me.GridViewDash.GridControl = Me.GridDash
        Me.GridViewDash.GroupCount = 1
        Me.GridViewDash.Name = "GridViewDash"
        Me.GridViewDash.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewDash.OptionsBehavior.Editable = False
        Me.GridViewDash.OptionsView.ColumnAutoWidth = False
        Me.GridViewDash.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColStatus, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvColProductType
        '
        Me.gvColProductType.Caption = "Product Type"
        Me.gvColProductType.FieldName = "ProductType"
        Me.gvColProductType.Name = "gvColProductType"
        Me.gvColProductType.Visible = True
        Me.gvColProductType.VisibleIndex = 0
        '
        'gvColTranType
        '
        Me.gvColTranType.Caption = "Type"
        Me.gvColTranType.FieldName = "TrnCode"
        Me.gvColTranType.Name = "gvColTranType"
        Me.gvColTranType.Visible = True
        Me.gvColTranType.VisibleIndex = 1
        '
        'gvColClientCode
        '
        Me.gvColClientCode.Caption = "Client Code"
        Me.gvColClientCode.FieldName = "FundCode"
        Me.gvColClientCode.Name = "gvColClientCode"
        Me.gvColClientCode.Visible = True
        Me.gvColClientCode.VisibleIndex = 2
        '
        'gvColSecurityCode
        '
        Me.gvColSecurityCode.Caption = "Security Code"
        Me.gvColSecurityCode.FieldName = "StockCode"
        Me.gvColSecurityCode.Name = "gvColSecurityCode"
        Me.gvColSecurityCode.Visible = True
        Me.gvColSecurityCode.VisibleIndex = 3
        '
        'gvColQuantity
        '
        Me.gvColQuantity.Caption = "Quantity"
        Me.gvColQuantity.DisplayFormat.FormatString = "{0:n}"
        Me.gvColQuantity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColQuantity.FieldName = "Quantity"
        Me.gvColQuantity.Name = "gvColQuantity"
        Me.gvColQuantity.Visible = True
        Me.gvColQuantity.VisibleIndex = 4
        '
        'gvColPriceType
        '
        Me.gvColPriceType.Caption = "Price Type"
        Me.gvColPriceType.FieldName = "PriceType"
        Me.gvColPriceType.Name = "gvColPriceType"
        Me.gvColPriceType.Visible = True
        Me.gvColPriceType.VisibleIndex = 5
        '
        'gvColMin
        '
        Me.gvColMin.Caption = "Min"
        Me.gvColMin.FieldName = "Min"
        Me.gvColMin.Name = "gvColMin"
        Me.gvColMin.Visible = True
        Me.gvColMin.VisibleIndex = 6
        '
        'gvColMax
        '
        Me.gvColMax.Caption = "Max"
        Me.gvColMax.FieldName = "Max"
        Me.gvColMax.Name = "gvColMax"
        Me.gvColMax.Visible = True
        Me.gvColMax.VisibleIndex = 7
        '
        'gvColCurrency
        '
        Me.gvColCurrency.Caption = "Currency"
        Me.gvColCurrency.FieldName = "Currency"
        Me.gvColCurrency.Name = "gvColCurrency"
        Me.gvColCurrency.Visible = True
        Me.gvColCurrency.VisibleIndex = 8
        '
        'gvColCP
        '
        Me.gvColCP.Caption = "Counter Party"
        Me.gvColCP.FieldName = "CP"
        Me.gvColCP.Name = "gvColCP"
        Me.gvColCP.Visible = True
        Me.gvColCP.VisibleIndex = 9
        '
        'gvColOrderPrice
        '
        Me.gvColOrderPrice.Caption = "Order Price"
        Me.gvColOrderPrice.FieldName = "OrderPrice"
        Me.gvColOrderPrice.Name = "gvColOrderPrice"
        Me.gvColOrderPrice.Visible = True
        Me.gvColOrderPrice.VisibleIndex = 10
        '
        'gvColAlloPrice
        '
        Me.gvColAlloPrice.Caption = "Allo Price"
        Me.gvColAlloPrice.FieldName = "AlloPrice"
        Me.gvColAlloPrice.Name = "gvColAlloPrice"
        Me.gvColAlloPrice.Visible = True
        Me.gvColAlloPrice.VisibleIndex = 11
        '
        'gvColAlloQuantity
        '
        Me.gvColAlloQuantity.Caption = "Allo Qty"
        Me.gvColAlloQuantity.DisplayFormat.FormatString = "{0:n}"
        Me.gvColAlloQuantity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAlloQuantity.FieldName = "AlloQty"
        Me.gvColAlloQuantity.Name = "gvColAlloQuantity"
        Me.gvColAlloQuantity.Visible = True
        Me.gvColAlloQuantity.VisibleIndex = 12
        '
        'gvColFrequency
        '
        Me.gvColFrequency.Caption = "Frequency"
        Me.gvColFrequency.FieldName = "Frequency"
        Me.gvColFrequency.Name = "gvColFrequency"
        Me.gvColFrequency.Visible = True
        Me.gvColFrequency.VisibleIndex = 13
        '
        'gvColCoupon
        '
        Me.gvColCoupon.Caption = "Coupon"
        Me.gvColCoupon.FieldName = "Coupon"
        Me.gvColCoupon.Name = "gvColCoupon"
        Me.gvColCoupon.Visible = True
        Me.gvColCoupon.VisibleIndex = 14
        '
        'gvColNetProceed
        '
        Me.gvColNetProceed.Caption = "Net Proceed"
        Me.gvColNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gvColNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColNetProceed.FieldName = "NetProceed"
        Me.gvColNetProceed.Name = "gvColNetProceed"
        Me.gvColNetProceed.Visible = True
        Me.gvColNetProceed.VisibleIndex = 15
        '
        'gvColPCM
        '
        Me.gvColPCM.Caption = "PCM"
        Me.gvColPCM.FieldName = "PCM"
        Me.gvColPCM.Name = "gvColPCM"
        Me.gvColPCM.Visible = True
        Me.gvColPCM.VisibleIndex = 16
        '
        'ToolStripHeader
        '
        Me.ToolStripHeader.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripHeader.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStripHeader.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.BtnRefresh, Me.ToolStripSeparator5, Me.ToolStripSeparator6, Me.BtnExcel})
        Me.ToolStripHeader.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripHeader.Name = "ToolStripHeader"
        Me.ToolStripHeader.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStripHeader.Size = New System.Drawing.Size(792, 25)
        Me.ToolStripHeader.TabIndex = 2
        Me.ToolStripHeader.Text = "ToolStrip1"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'BtnRefresh
        '
        Me.BtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(23, 22)
        Me.BtnRefresh.Text = "Refresh"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'BtnExcel
        '
        Me.BtnExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.BtnExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(23, 22)
        Me.BtnExcel.Text = "Excel"
        Me.BtnExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnExcel.ToolTipText = "Export To Excel"
        '
        'UcRPBMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridDash)
        Me.Controls.Add(Me.ToolStripHeader)
        Me.Name = "UcRPBMain"
        Me.Size = New System.Drawing.Size(792, 573)
        CType(Me.GridDash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripHeader.ResumeLayout(False)
        Me.ToolStripHeader.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridDash As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewDash As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTranType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColClientCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSecurityCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPriceType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColOrderPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAlloPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAlloQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFrequency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCoupon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPCM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToolStripHeader As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnExcel As System.Windows.Forms.ToolStripButton

End Class
