<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSBLBillingDrill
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
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.qStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DailyInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gcSBLBillingDrill = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.InterestDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog()
        CType(Me.gcSBLBillingDrill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'qStockCode
        '
        Me.qStockCode.Caption = "qStockCode"
        Me.qStockCode.FieldName = "qStockCode"
        Me.qStockCode.Name = "qStockCode"
        Me.qStockCode.OptionsColumn.AllowEdit = False
        Me.qStockCode.Visible = True
        Me.qStockCode.VisibleIndex = 3
        Me.qStockCode.Width = 144
        '
        'DailyInterest
        '
        Me.DailyInterest.Caption = "DailyInterest"
        Me.DailyInterest.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.DailyInterest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.DailyInterest.FieldName = "DailyInterest"
        Me.DailyInterest.Name = "DailyInterest"
        Me.DailyInterest.OptionsColumn.AllowEdit = False
        Me.DailyInterest.OptionsColumn.FixedWidth = True
        Me.DailyInterest.OptionsFilter.AllowAutoFilter = False
        Me.DailyInterest.OptionsFilter.AllowFilter = False
        Me.DailyInterest.Visible = True
        Me.DailyInterest.VisibleIndex = 4
        Me.DailyInterest.Width = 150
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = -1
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "GridBand2"
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = -1
        '
        'gcSBLBillingDrill
        '
        Me.gcSBLBillingDrill.Cursor = System.Windows.Forms.Cursors.Default
        Me.gcSBLBillingDrill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcSBLBillingDrill.Location = New System.Drawing.Point(2, 20)
        Me.gcSBLBillingDrill.MainView = Me.GridView1
        Me.gcSBLBillingDrill.Name = "gcSBLBillingDrill"
        Me.gcSBLBillingDrill.Size = New System.Drawing.Size(742, 324)
        Me.gcSBLBillingDrill.TabIndex = 41
        Me.gcSBLBillingDrill.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.InterestDate, Me.qMasterID, Me.qFundCode, Me.qStockCode, Me.DailyInterest})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.LightYellow
        StyleFormatCondition1.Appearance.BorderColor = System.Drawing.Color.Black
        StyleFormatCondition1.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Appearance.Options.UseBorderColor = True
        StyleFormatCondition1.Appearance.Options.UseFont = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.qStockCode
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "Open Balance"
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.LightYellow
        StyleFormatCondition2.Appearance.BorderColor = System.Drawing.Color.Black
        StyleFormatCondition2.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.Appearance.Options.UseBorderColor = True
        StyleFormatCondition2.Appearance.Options.UseFont = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.qStockCode
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = "End Balance"
        StyleFormatCondition3.Appearance.ForeColor = System.Drawing.Color.DarkRed
        StyleFormatCondition3.Appearance.Options.UseForeColor = True
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition3.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        StyleFormatCondition4.Appearance.ForeColor = System.Drawing.Color.DarkRed
        StyleFormatCondition4.Appearance.Options.UseForeColor = True
        StyleFormatCondition4.Column = Me.DailyInterest
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition4.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3, StyleFormatCondition4})
        Me.GridView1.GridControl = Me.gcSBLBillingDrill
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1.OptionsSelection.EnableAppearanceHideSelection = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'InterestDate
        '
        Me.InterestDate.Caption = "InterestDate"
        Me.InterestDate.FieldName = "InterestDate"
        Me.InterestDate.Name = "InterestDate"
        Me.InterestDate.OptionsColumn.AllowEdit = False
        Me.InterestDate.Visible = True
        Me.InterestDate.VisibleIndex = 0
        Me.InterestDate.Width = 166
        '
        'qMasterID
        '
        Me.qMasterID.Caption = "qMasterID"
        Me.qMasterID.FieldName = "qMasterID"
        Me.qMasterID.Name = "qMasterID"
        Me.qMasterID.OptionsColumn.AllowEdit = False
        Me.qMasterID.Visible = True
        Me.qMasterID.VisibleIndex = 1
        Me.qMasterID.Width = 166
        '
        'qFundCode
        '
        Me.qFundCode.Caption = "qFundCode"
        Me.qFundCode.FieldName = "qFundCode"
        Me.qFundCode.Name = "qFundCode"
        Me.qFundCode.OptionsColumn.AllowEdit = False
        Me.qFundCode.Visible = True
        Me.qFundCode.VisibleIndex = 2
        Me.qFundCode.Width = 166
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnPrint)
        Me.GroupControl1.Controls.Add(Me.btnExport)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(746, 87)
        Me.GroupControl1.TabIndex = 43
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Image = My.Resources.Resources.Fendaren_Print
        Me.btnPrint.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPrint.Location = New System.Drawing.Point(542, 20)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(101, 65)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "btnPrint"
        '
        'btnExport
        '
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExport.Image = My.Resources.Resources.Fendaren_Excel
        Me.btnExport.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExport.Location = New System.Drawing.Point(643, 20)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(2)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(101, 65)
        Me.btnExport.TabIndex = 0
        Me.btnExport.Text = "btnExport"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.gcSBLBillingDrill)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 87)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(746, 346)
        Me.GroupControl2.TabIndex = 44
        '
        'SaveFile
        '
        Me.SaveFile.DefaultExt = "xls"
        Me.SaveFile.FileName = "BillingDetails"
        '
        'FormSBLBillingDrill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(746, 433)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.MinimizeBox = False
        Me.Name = "FormSBLBillingDrill"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormSBLBillingDrill"
        CType(Me.gcSBLBillingDrill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gcSBLBillingDrill As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents InterestDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DailyInterest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveFile As SaveFileDialog
End Class
