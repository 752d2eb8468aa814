<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCInstruction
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
        Dim StyleFormatCondition6 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.gvColEmail_Status = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColqTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Grid_Data = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColqInstructionID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColqProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColqCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPriceType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPriceMin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPriceMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColExpiryDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColqRepresentativeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCreated_TimeStamp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCreated_User = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCancelled_TimeStamp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCancelled_User = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColExecuted_TimeStamp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColExecuted_User = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pHeader = New DevExpress.XtraEditors.PanelControl()
        Me.pRightButton = New DevExpress.XtraEditors.PanelControl()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pHeader.SuspendLayout()
        CType(Me.pRightButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pRightButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'gvColEmail_Status
        '
        Me.gvColEmail_Status.Caption = "gvColEmail_Status"
        Me.gvColEmail_Status.FieldName = "Email_Status"
        Me.gvColEmail_Status.Name = "gvColEmail_Status"
        Me.gvColEmail_Status.Visible = True
        Me.gvColEmail_Status.VisibleIndex = 12
        Me.gvColEmail_Status.Width = 55
        '
        'gvColqTrnCode
        '
        Me.gvColqTrnCode.Caption = "gvColqTrnCode"
        Me.gvColqTrnCode.FieldName = "qTrnCode"
        Me.gvColqTrnCode.Name = "gvColqTrnCode"
        Me.gvColqTrnCode.Visible = True
        Me.gvColqTrnCode.VisibleIndex = 2
        Me.gvColqTrnCode.Width = 58
        '
        'gvColStatus
        '
        Me.gvColStatus.Caption = "gvColStatus"
        Me.gvColStatus.FieldName = "Status"
        Me.gvColStatus.Name = "gvColStatus"
        Me.gvColStatus.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.gvColStatus.Visible = True
        Me.gvColStatus.VisibleIndex = 14
        Me.gvColStatus.Width = 55
        '
        'Grid_Data
        '
        Me.Grid_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid_Data.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Grid_Data.Location = New System.Drawing.Point(0, 85)
        Me.Grid_Data.MainView = Me.GridView
        Me.Grid_Data.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Grid_Data.Name = "Grid_Data"
        Me.Grid_Data.Size = New System.Drawing.Size(1283, 653)
        Me.Grid_Data.TabIndex = 1
        Me.Grid_Data.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColqInstructionID, Me.gvColqProductType, Me.gvColqTrnCode, Me.gvColqFundCode, Me.gvColqStockCode, Me.gvColqCPCode, Me.gvColUnit, Me.gvColPriceType, Me.gvColPriceMin, Me.gvColPriceMax, Me.gvColExpiryDate, Me.gvColqRepresentativeID, Me.gvColEmail_Status, Me.gvColRemark, Me.gvColStatus, Me.gvColCreated_TimeStamp, Me.gvColCreated_User, Me.gvColCancelled_TimeStamp, Me.gvColCancelled_User, Me.gvColExecuted_TimeStamp, Me.gvColExecuted_User})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Column = Me.gvColEmail_Status
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "Failed"
        StyleFormatCondition2.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.DarkGreen
        StyleFormatCondition2.Appearance.Options.UseFont = True
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.Column = Me.gvColqTrnCode
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = "BUY"
        StyleFormatCondition3.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition3.Appearance.ForeColor = System.Drawing.Color.Crimson
        StyleFormatCondition3.Appearance.Options.UseFont = True
        StyleFormatCondition3.Appearance.Options.UseForeColor = True
        StyleFormatCondition3.Column = Me.gvColqTrnCode
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = "SELL"
        StyleFormatCondition4.Appearance.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        StyleFormatCondition4.Appearance.Options.UseBackColor = True
        StyleFormatCondition4.ApplyToRow = True
        StyleFormatCondition4.Column = Me.gvColStatus
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition4.Value1 = "DONE"
        StyleFormatCondition5.Appearance.BackColor = System.Drawing.Color.LightGreen
        StyleFormatCondition5.Appearance.Options.UseBackColor = True
        StyleFormatCondition5.Column = Me.gvColStatus
        StyleFormatCondition5.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition5.Value1 = "PENDING"
        StyleFormatCondition6.Appearance.BackColor = System.Drawing.SystemColors.Control
        StyleFormatCondition6.Appearance.Options.UseBackColor = True
        StyleFormatCondition6.ApplyToRow = True
        StyleFormatCondition6.Column = Me.gvColStatus
        StyleFormatCondition6.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition6.Value1 = "CANCELLED"
        Me.GridView.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3, StyleFormatCondition4, StyleFormatCondition5, StyleFormatCondition6})
        Me.GridView.GridControl = Me.Grid_Data
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColStatus, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'gvColqInstructionID
        '
        Me.gvColqInstructionID.Caption = "gvColqInstructionID"
        Me.gvColqInstructionID.FieldName = "qInstructionID"
        Me.gvColqInstructionID.Name = "gvColqInstructionID"
        Me.gvColqInstructionID.Visible = True
        Me.gvColqInstructionID.VisibleIndex = 0
        Me.gvColqInstructionID.Width = 150
        '
        'gvColqProductType
        '
        Me.gvColqProductType.Caption = "gvColqProductType"
        Me.gvColqProductType.FieldName = "qProductType"
        Me.gvColqProductType.Name = "gvColqProductType"
        Me.gvColqProductType.Visible = True
        Me.gvColqProductType.VisibleIndex = 1
        Me.gvColqProductType.Width = 58
        '
        'gvColqFundCode
        '
        Me.gvColqFundCode.Caption = "gvColqFundCode"
        Me.gvColqFundCode.FieldName = "qFundCode"
        Me.gvColqFundCode.Name = "gvColqFundCode"
        Me.gvColqFundCode.Visible = True
        Me.gvColqFundCode.VisibleIndex = 3
        Me.gvColqFundCode.Width = 58
        '
        'gvColqStockCode
        '
        Me.gvColqStockCode.Caption = "gvColqStockCode"
        Me.gvColqStockCode.FieldName = "qStockCode"
        Me.gvColqStockCode.Name = "gvColqStockCode"
        Me.gvColqStockCode.Visible = True
        Me.gvColqStockCode.VisibleIndex = 4
        Me.gvColqStockCode.Width = 58
        '
        'gvColqCPCode
        '
        Me.gvColqCPCode.Caption = "gvColqCPCode"
        Me.gvColqCPCode.FieldName = "qCPCode"
        Me.gvColqCPCode.Name = "gvColqCPCode"
        Me.gvColqCPCode.Visible = True
        Me.gvColqCPCode.VisibleIndex = 5
        Me.gvColqCPCode.Width = 58
        '
        'gvColUnit
        '
        Me.gvColUnit.Caption = "gvColUnit"
        Me.gvColUnit.DisplayFormat.FormatString = "{0:n}"
        Me.gvColUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUnit.FieldName = "Unit"
        Me.gvColUnit.Name = "gvColUnit"
        Me.gvColUnit.Visible = True
        Me.gvColUnit.VisibleIndex = 6
        '
        'gvColPriceType
        '
        Me.gvColPriceType.Caption = "gvColPriceType"
        Me.gvColPriceType.FieldName = "PriceType"
        Me.gvColPriceType.Name = "gvColPriceType"
        Me.gvColPriceType.Visible = True
        Me.gvColPriceType.VisibleIndex = 7
        Me.gvColPriceType.Width = 55
        '
        'gvColPriceMin
        '
        Me.gvColPriceMin.Caption = "gvColPriceMin"
        Me.gvColPriceMin.FieldName = "PriceMin"
        Me.gvColPriceMin.Name = "gvColPriceMin"
        Me.gvColPriceMin.Visible = True
        Me.gvColPriceMin.VisibleIndex = 8
        Me.gvColPriceMin.Width = 55
        '
        'gvColPriceMax
        '
        Me.gvColPriceMax.Caption = "gvColPriceMax"
        Me.gvColPriceMax.FieldName = "PriceMax"
        Me.gvColPriceMax.Name = "gvColPriceMax"
        Me.gvColPriceMax.Visible = True
        Me.gvColPriceMax.VisibleIndex = 9
        Me.gvColPriceMax.Width = 55
        '
        'gvColExpiryDate
        '
        Me.gvColExpiryDate.Caption = "gvColExpiryDate"
        Me.gvColExpiryDate.FieldName = "ExpiryDate"
        Me.gvColExpiryDate.Name = "gvColExpiryDate"
        Me.gvColExpiryDate.Visible = True
        Me.gvColExpiryDate.VisibleIndex = 10
        Me.gvColExpiryDate.Width = 55
        '
        'gvColqRepresentativeID
        '
        Me.gvColqRepresentativeID.Caption = "gvColqRepresentativeID"
        Me.gvColqRepresentativeID.FieldName = "qRepresentativeID"
        Me.gvColqRepresentativeID.Name = "gvColqRepresentativeID"
        Me.gvColqRepresentativeID.Visible = True
        Me.gvColqRepresentativeID.VisibleIndex = 11
        '
        'gvColRemark
        '
        Me.gvColRemark.Caption = "gvColRemark"
        Me.gvColRemark.FieldName = "Remark"
        Me.gvColRemark.Name = "gvColRemark"
        Me.gvColRemark.Visible = True
        Me.gvColRemark.VisibleIndex = 13
        Me.gvColRemark.Width = 55
        '
        'gvColCreated_TimeStamp
        '
        Me.gvColCreated_TimeStamp.Caption = "gvColCreated_TimeStamp"
        Me.gvColCreated_TimeStamp.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColCreated_TimeStamp.FieldName = "Created_TimeStamp"
        Me.gvColCreated_TimeStamp.Name = "gvColCreated_TimeStamp"
        Me.gvColCreated_TimeStamp.Visible = True
        Me.gvColCreated_TimeStamp.VisibleIndex = 15
        Me.gvColCreated_TimeStamp.Width = 55
        '
        'gvColCreated_User
        '
        Me.gvColCreated_User.Caption = "gvColCreated_User"
        Me.gvColCreated_User.FieldName = "Created_User"
        Me.gvColCreated_User.Name = "gvColCreated_User"
        Me.gvColCreated_User.Visible = True
        Me.gvColCreated_User.VisibleIndex = 16
        Me.gvColCreated_User.Width = 55
        '
        'gvColCancelled_TimeStamp
        '
        Me.gvColCancelled_TimeStamp.Caption = "gvColCancelled_TimeStamp"
        Me.gvColCancelled_TimeStamp.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColCancelled_TimeStamp.FieldName = "Cancelled_TimeStamp"
        Me.gvColCancelled_TimeStamp.Name = "gvColCancelled_TimeStamp"
        Me.gvColCancelled_TimeStamp.Visible = True
        Me.gvColCancelled_TimeStamp.VisibleIndex = 17
        Me.gvColCancelled_TimeStamp.Width = 55
        '
        'gvColCancelled_User
        '
        Me.gvColCancelled_User.Caption = "gvColCancelled_User"
        Me.gvColCancelled_User.FieldName = "Cancelled_User"
        Me.gvColCancelled_User.Name = "gvColCancelled_User"
        Me.gvColCancelled_User.Visible = True
        Me.gvColCancelled_User.VisibleIndex = 18
        Me.gvColCancelled_User.Width = 55
        '
        'gvColExecuted_TimeStamp
        '
        Me.gvColExecuted_TimeStamp.Caption = "gvColExecuted_TimeStamp"
        Me.gvColExecuted_TimeStamp.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColExecuted_TimeStamp.FieldName = "Executed_TimeStamp"
        Me.gvColExecuted_TimeStamp.Name = "gvColExecuted_TimeStamp"
        Me.gvColExecuted_TimeStamp.Visible = True
        Me.gvColExecuted_TimeStamp.VisibleIndex = 19
        Me.gvColExecuted_TimeStamp.Width = 55
        '
        'gvColExecuted_User
        '
        Me.gvColExecuted_User.Caption = "gvColExecuted_User"
        Me.gvColExecuted_User.FieldName = "Executed_User"
        Me.gvColExecuted_User.Name = "gvColExecuted_User"
        Me.gvColExecuted_User.Visible = True
        Me.gvColExecuted_User.VisibleIndex = 20
        Me.gvColExecuted_User.Width = 70
        '
        'pHeader
        '
        Me.pHeader.Controls.Add(Me.pRightButton)
        Me.pHeader.Controls.Add(Me.btnCancel)
        Me.pHeader.Controls.Add(Me.btnNew)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1283, 85)
        Me.pHeader.TabIndex = 2
        '
        'pRightButton
        '
        Me.pRightButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pRightButton.Controls.Add(Me.btnExcel)
        Me.pRightButton.Controls.Add(Me.btnRefresh)
        Me.pRightButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.pRightButton.Location = New System.Drawing.Point(1011, 2)
        Me.pRightButton.Name = "pRightButton"
        Me.pRightButton.Size = New System.Drawing.Size(270, 81)
        Me.pRightButton.TabIndex = 4
        '
        'btnExcel
        '
        Me.btnExcel.Image = My.Resources.Resources.Fendaren_Excel
        Me.btnExcel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExcel.Location = New System.Drawing.Point(165, 3)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(100, 73)
        Me.btnExcel.TabIndex = 2
        Me.btnExcel.Text = "btnExcel"
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = My.Resources.Resources.Fendaren_Refresh
        Me.btnRefresh.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefresh.Location = New System.Drawing.Point(59, 3)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(100, 73)
        Me.btnRefresh.TabIndex = 3
        Me.btnRefresh.Text = "btnRefresh"
        '
        'btnCancel
        '
        Me.btnCancel.Image = My.Resources.Resources.Fendaren_Delete
        Me.btnCancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(111, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 73)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "btnCancel"
        '
        'btnNew
        '
        Me.btnNew.Image = My.Resources.Resources.Fendaren_New
        Me.btnNew.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNew.Location = New System.Drawing.Point(5, 5)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(100, 73)
        Me.btnNew.TabIndex = 0
        Me.btnNew.Text = "btnNew"
        '
        'UCInstruction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grid_Data)
        Me.Controls.Add(Me.pHeader)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UCInstruction"
        Me.Size = New System.Drawing.Size(1283, 738)
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pHeader.ResumeLayout(False)
        CType(Me.pRightButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pRightButton.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grid_Data As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColqInstructionID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColqRepresentativeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColqFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColqProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColqCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPriceType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPriceMax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPriceMin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColExpiryDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColEmail_Status As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCreated_TimeStamp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCreated_User As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCancelled_TimeStamp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCancelled_User As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColExecuted_TimeStamp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColExecuted_User As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColqTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColRemark As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pRightButton As DevExpress.XtraEditors.PanelControl

End Class
