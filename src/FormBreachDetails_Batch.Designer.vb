<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBreachDetails_Batch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBreachDetails_Batch))
        Me.gvColAvailableLimit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dgvLimitDetails = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLimitType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAttribute = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LbSubTitle = New System.Windows.Forms.Label()
        Me.LbTitle = New System.Windows.Forms.Label()
        CType(Me.dgvLimitDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pRsOrderBanner.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvColAvailableLimit
        '
        Me.gvColAvailableLimit.Caption = "Available Limit"
        Me.gvColAvailableLimit.DisplayFormat.FormatString = "{0:n}"
        Me.gvColAvailableLimit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAvailableLimit.FieldName = "Available_Limit"
        Me.gvColAvailableLimit.Name = "gvColAvailableLimit"
        Me.gvColAvailableLimit.Visible = True
        Me.gvColAvailableLimit.VisibleIndex = 3
        '
        'dgvLimitDetails
        '
        Me.dgvLimitDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvLimitDetails.Location = New System.Drawing.Point(0, 51)
        Me.dgvLimitDetails.MainView = Me.GridView
        Me.dgvLimitDetails.Name = "dgvLimitDetails"
        Me.dgvLimitDetails.Size = New System.Drawing.Size(592, 422)
        Me.dgvLimitDetails.TabIndex = 16
        Me.dgvLimitDetails.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColFundName, Me.gvColLimitType, Me.gvColAttribute, Me.gvColAvailableLimit})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.Crimson
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.White
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.gvColAvailableLimit
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = "0"
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.LightGreen
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.Column = Me.gvColAvailableLimit
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.GreaterOrEqual
        StyleFormatCondition2.Value1 = "0"
        Me.GridView.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.GridView.GridControl = Me.dgvLimitDetails
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoPopulateColumns = False
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsCustomization.AllowColumnMoving = False
        Me.GridView.OptionsCustomization.AllowFilter = False
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'gvColFundName
        '
        Me.gvColFundName.Caption = "Fund Code"
        Me.gvColFundName.FieldName = "qFundCode"
        Me.gvColFundName.Name = "gvColFundName"
        Me.gvColFundName.Visible = True
        Me.gvColFundName.VisibleIndex = 0
        Me.gvColFundName.Width = 185
        '
        'gvColLimitType
        '
        Me.gvColLimitType.Caption = "LimitType"
        Me.gvColLimitType.FieldName = "LimitType"
        Me.gvColLimitType.Name = "gvColLimitType"
        Me.gvColLimitType.Visible = True
        Me.gvColLimitType.VisibleIndex = 1
        '
        'gvColAttribute
        '
        Me.gvColAttribute.Caption = "Attribute"
        Me.gvColAttribute.FieldName = "Attribute"
        Me.gvColAttribute.Name = "gvColAttribute"
        Me.gvColAttribute.Visible = True
        Me.gvColAttribute.VisibleIndex = 2
        '
        'pRsOrderBanner
        '
        Me.pRsOrderBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pRsOrderBanner.Controls.Add(Me.PictureBox1)
        Me.pRsOrderBanner.Controls.Add(Me.LbSubTitle)
        Me.pRsOrderBanner.Controls.Add(Me.LbTitle)
        Me.pRsOrderBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.pRsOrderBanner.Location = New System.Drawing.Point(0, 0)
        Me.pRsOrderBanner.Margin = New System.Windows.Forms.Padding(0)
        Me.pRsOrderBanner.Name = "pRsOrderBanner"
        Me.pRsOrderBanner.Size = New System.Drawing.Size(592, 51)
        Me.pRsOrderBanner.TabIndex = 53
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Fendaren_Icon_List
        Me.PictureBox1.Location = New System.Drawing.Point(25, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'LbSubTitle
        '
        Me.LbSubTitle.AutoSize = True
        Me.LbSubTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbSubTitle.ForeColor = System.Drawing.Color.White
        Me.LbSubTitle.Location = New System.Drawing.Point(70, 26)
        Me.LbSubTitle.Name = "LbSubTitle"
        Me.LbSubTitle.Size = New System.Drawing.Size(144, 13)
        Me.LbSubTitle.TabIndex = 1
        Me.LbSubTitle.Text = "List Of Breach Details (Batch)"
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(70, 5)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(92, 21)
        Me.LbTitle.TabIndex = 0
        Me.LbTitle.Text = "Radar Audit"
        '
        'FormBreachDetails_Batch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 473)
        Me.Controls.Add(Me.dgvLimitDetails)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormBreachDetails_Batch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Breach Details (Batch)"
        CType(Me.dgvLimitDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgvLimitDetails As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLimitType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAttribute As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAvailableLimit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pRsOrderBanner As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LbSubTitle As Label
    Friend WithEvents LbTitle As Label
End Class
