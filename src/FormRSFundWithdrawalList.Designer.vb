<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRSFundWithdrawalList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRSFundWithdrawalList))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.GvColGenerated = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.GridMain = New DevExpress.XtraGrid.GridControl()
        Me.GridViewMain = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColWithdrawalType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvColGenerated
        '
        Me.GvColGenerated.Caption = "Order Generated"
        Me.GvColGenerated.FieldName = "Generated"
        Me.GvColGenerated.MinWidth = 30
        Me.GvColGenerated.Name = "GvColGenerated"
        Me.GvColGenerated.Visible = True
        Me.GvColGenerated.VisibleIndex = 4
        Me.GvColGenerated.Width = 112
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1149, 73)
        Me.PnHeader.TabIndex = 63
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Location = New System.Drawing.Point(111, 20)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(222, 19)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Portfolio Fund Withdrawal List"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(36, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(46, 58)
        Me.PicHeader.TabIndex = 0
        '
        'GridMain
        '
        Me.GridMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMain.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridMain.Location = New System.Drawing.Point(0, 73)
        Me.GridMain.MainView = Me.GridViewMain
        Me.GridMain.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridMain.Name = "GridMain"
        Me.GridMain.Size = New System.Drawing.Size(1149, 512)
        Me.GridMain.TabIndex = 64
        Me.GridMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMain})
        '
        'GridViewMain
        '
        Me.GridViewMain.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColFundCode, Me.GvColFundName, Me.GvColWithdrawalType, Me.GvColAmount, Me.GvColGenerated})
        Me.GridViewMain.DetailHeight = 512
        GridFormatRule1.Column = Me.GvColGenerated
        GridFormatRule1.ColumnApplyTo = Me.GvColGenerated
        GridFormatRule1.Name = "YES"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "YES"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.GridViewMain.FormatRules.Add(GridFormatRule1)
        Me.GridViewMain.GridControl = Me.GridMain
        Me.GridViewMain.Name = "GridViewMain"
        Me.GridViewMain.OptionsBehavior.Editable = False
        Me.GridViewMain.OptionsView.ShowGroupPanel = False
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "Fund Code"
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.MinWidth = 30
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.Visible = True
        Me.GvColFundCode.VisibleIndex = 0
        Me.GvColFundCode.Width = 112
        '
        'GvColFundName
        '
        Me.GvColFundName.Caption = "Fund Name"
        Me.GvColFundName.FieldName = "FundName"
        Me.GvColFundName.MinWidth = 30
        Me.GvColFundName.Name = "GvColFundName"
        Me.GvColFundName.Visible = True
        Me.GvColFundName.VisibleIndex = 1
        Me.GvColFundName.Width = 112
        '
        'GvColWithdrawalType
        '
        Me.GvColWithdrawalType.Caption = "Withdrawal Type"
        Me.GvColWithdrawalType.FieldName = "Type"
        Me.GvColWithdrawalType.MinWidth = 30
        Me.GvColWithdrawalType.Name = "GvColWithdrawalType"
        Me.GvColWithdrawalType.Visible = True
        Me.GvColWithdrawalType.VisibleIndex = 2
        Me.GvColWithdrawalType.Width = 112
        '
        'GvColAmount
        '
        Me.GvColAmount.Caption = "Withdrawal Amount"
        Me.GvColAmount.DisplayFormat.FormatString = "{0:n}"
        Me.GvColAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAmount.FieldName = "GrossProceed"
        Me.GvColAmount.MinWidth = 30
        Me.GvColAmount.Name = "GvColAmount"
        Me.GvColAmount.Visible = True
        Me.GvColAmount.VisibleIndex = 3
        Me.GvColAmount.Width = 112
        '
        'FormRSFundWithdrawalList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1149, 585)
        Me.Controls.Add(Me.GridMain)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "FormRSFundWithdrawalList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Portfolio Fund Withdrawal List"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As Windows.Forms.Label
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents GridMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMain As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColWithdrawalType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColGenerated As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundName As DevExpress.XtraGrid.Columns.GridColumn
End Class
