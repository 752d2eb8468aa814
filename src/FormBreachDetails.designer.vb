<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBreachDetails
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBreachDetails))
        Me.GridBreachDetail = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColLimitType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAttribute = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColThreshold = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRuleMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GridBreachDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridBreachDetail
        '
        Me.GridBreachDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridBreachDetail.Location = New System.Drawing.Point(0, 50)
        Me.GridBreachDetail.MainView = Me.GridView
        Me.GridBreachDetail.Name = "GridBreachDetail"
        Me.GridBreachDetail.Size = New System.Drawing.Size(684, 336)
        Me.GridBreachDetail.TabIndex = 15
        Me.GridBreachDetail.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColCode, Me.GvColName, Me.GvColLimitType, Me.GvColAttribute, Me.GvColThreshold, Me.GvColRuleMax, Me.GvColQuantity})
        Me.GridView.GridControl = Me.GridBreachDetail
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoPopulateColumns = False
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsCustomization.AllowColumnMoving = False
        Me.GridView.OptionsCustomization.AllowFilter = False
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'GvColCode
        '
        Me.GvColCode.Caption = "GvColCode"
        Me.GvColCode.FieldName = "Code"
        Me.GvColCode.Name = "GvColCode"
        Me.GvColCode.Visible = True
        Me.GvColCode.VisibleIndex = 0
        '
        'GvColName
        '
        Me.GvColName.Caption = "GvColName"
        Me.GvColName.FieldName = "Name"
        Me.GvColName.Name = "GvColName"
        Me.GvColName.Visible = True
        Me.GvColName.VisibleIndex = 1
        Me.GvColName.Width = 150
        '
        'GvColLimitType
        '
        Me.GvColLimitType.Caption = "GvColLimitType"
        Me.GvColLimitType.FieldName = "LimitType"
        Me.GvColLimitType.Name = "GvColLimitType"
        Me.GvColLimitType.Visible = True
        Me.GvColLimitType.VisibleIndex = 2
        '
        'GvColAttribute
        '
        Me.GvColAttribute.Caption = "GvColAttribute"
        Me.GvColAttribute.FieldName = "Attribute"
        Me.GvColAttribute.Name = "GvColAttribute"
        Me.GvColAttribute.Visible = True
        Me.GvColAttribute.VisibleIndex = 3
        '
        'GvColThreshold
        '
        Me.GvColThreshold.Caption = "GvColThreshold"
        Me.GvColThreshold.DisplayFormat.FormatString = "{0:n}"
        Me.GvColThreshold.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColThreshold.FieldName = "Threshold"
        Me.GvColThreshold.Name = "GvColThreshold"
        Me.GvColThreshold.Visible = True
        Me.GvColThreshold.VisibleIndex = 4
        '
        'GvColRuleMax
        '
        Me.GvColRuleMax.Caption = "GvColRuleMax"
        Me.GvColRuleMax.DisplayFormat.FormatString = "{0:n}"
        Me.GvColRuleMax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColRuleMax.FieldName = "RuleMax"
        Me.GvColRuleMax.Name = "GvColRuleMax"
        Me.GvColRuleMax.Visible = True
        Me.GvColRuleMax.VisibleIndex = 5
        Me.GvColRuleMax.Width = 100
        '
        'GvColQuantity
        '
        Me.GvColQuantity.Caption = "GvColQuantity"
        Me.GvColQuantity.DisplayFormat.FormatString = "{0:n}"
        Me.GvColQuantity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColQuantity.FieldName = "OrderAmount"
        Me.GvColQuantity.Name = "GvColQuantity"
        Me.GvColQuantity.Visible = True
        Me.GvColQuantity.VisibleIndex = 6
        Me.GvColQuantity.Width = 100
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(684, 50)
        Me.PnHeader.TabIndex = 62
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(40, 13)
        Me.LblTitle.TabIndex = 1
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
        'FormBreachDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 386)
        Me.Controls.Add(Me.GridBreachDetail)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormBreachDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormBreachDetails"
        CType(Me.GridBreachDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridBreachDetail As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColLimitType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAttribute As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColRuleMax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColThreshold As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
