<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRADALApproval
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRADALApproval))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.gvColKeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColComplianceAssetClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDealer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBreachID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.gcList = New DevExpress.XtraEditors.GroupControl()
        Me.btnApprove = New DevExpress.XtraEditors.SimpleButton()
        Me.pButton = New DevExpress.XtraEditors.PanelControl()
        Me.btnReject = New DevExpress.XtraEditors.SimpleButton()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.gcBrowse = New DevExpress.XtraEditors.GroupControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.dtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.dvpTradeDate = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcList.SuspendLayout()
        CType(Me.pButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pButton.SuspendLayout()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.gcBrowse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcBrowse.SuspendLayout()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpTradeDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvColKeyInDate
        '
        Me.gvColKeyInDate.Caption = "gvColKeyInDate"
        Me.gvColKeyInDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColKeyInDate.FieldName = "KeyInDate"
        Me.gvColKeyInDate.Name = "gvColKeyInDate"
        Me.gvColKeyInDate.OptionsColumn.AllowEdit = False
        Me.gvColKeyInDate.Visible = True
        Me.gvColKeyInDate.VisibleIndex = 6
        '
        'gvColRemark
        '
        Me.gvColRemark.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColRemark.AppearanceCell.Options.UseBackColor = True
        Me.gvColRemark.Caption = "gvColRemark"
        Me.gvColRemark.FieldName = "Remarks"
        Me.gvColRemark.MinWidth = 200
        Me.gvColRemark.Name = "gvColRemark"
        Me.gvColRemark.Visible = True
        Me.gvColRemark.VisibleIndex = 7
        Me.gvColRemark.Width = 200
        '
        'gvColAmt
        '
        Me.gvColAmt.Caption = "gvColAmt"
        Me.gvColAmt.DisplayFormat.FormatString = "n"
        Me.gvColAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAmt.FieldName = "FaceValue"
        Me.gvColAmt.Name = "gvColAmt"
        Me.gvColAmt.OptionsColumn.AllowEdit = False
        Me.gvColAmt.Visible = True
        Me.gvColAmt.VisibleIndex = 5
        '
        'gvColComplianceAssetClass
        '
        Me.gvColComplianceAssetClass.Caption = "gvColComplianceAssetClass"
        Me.gvColComplianceAssetClass.FieldName = "qStockCode"
        Me.gvColComplianceAssetClass.Name = "gvColComplianceAssetClass"
        Me.gvColComplianceAssetClass.OptionsColumn.AllowEdit = False
        Me.gvColComplianceAssetClass.Visible = True
        Me.gvColComplianceAssetClass.VisibleIndex = 2
        '
        'gvColDealer
        '
        Me.gvColDealer.Caption = "gvColDealer"
        Me.gvColDealer.FieldName = "qFundCode"
        Me.gvColDealer.Name = "gvColDealer"
        Me.gvColDealer.OptionsColumn.AllowEdit = False
        Me.gvColDealer.Visible = True
        Me.gvColDealer.VisibleIndex = 3
        '
        'gvColTradeDate
        '
        Me.gvColTradeDate.Caption = "gvColTradeDate"
        Me.gvColTradeDate.DisplayFormat.FormatString = "d"
        Me.gvColTradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColTradeDate.FieldName = "TradeDate"
        Me.gvColTradeDate.Name = "gvColTradeDate"
        Me.gvColTradeDate.OptionsColumn.AllowEdit = False
        Me.gvColTradeDate.Visible = True
        Me.gvColTradeDate.VisibleIndex = 1
        '
        'gvColBreachID
        '
        Me.gvColBreachID.Caption = "gvColBreachID"
        Me.gvColBreachID.FieldName = "qBreachID"
        Me.gvColBreachID.Name = "gvColBreachID"
        Me.gvColBreachID.OptionsColumn.AllowEdit = False
        Me.gvColBreachID.Visible = True
        Me.gvColBreachID.VisibleIndex = 0
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColBreachID, Me.gvColTradeDate, Me.gvColComplianceAssetClass, Me.gvColDealer, Me.gvColType, Me.gvColAmt, Me.gvColKeyInDate, Me.gvColRemark})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.GroupCount = 1
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView.OptionsView.ShowGroupedColumns = True
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColDealer, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvColType
        '
        Me.gvColType.Caption = "gvColType"
        Me.gvColType.FieldName = "qProductType"
        Me.gvColType.Name = "gvColType"
        Me.gvColType.OptionsColumn.AllowEdit = False
        Me.gvColType.Visible = True
        Me.gvColType.VisibleIndex = 4
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.Location = New System.Drawing.Point(2, 20)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(896, 305)
        Me.GridControl.TabIndex = 0
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'gcList
        '
        Me.gcList.Controls.Add(Me.GridControl)
        Me.gcList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcList.Location = New System.Drawing.Point(0, 153)
        Me.gcList.Name = "gcList"
        Me.gcList.Size = New System.Drawing.Size(900, 327)
        Me.gcList.TabIndex = 22
        Me.gcList.Text = "gcList"
        '
        'btnApprove
        '
        Me.btnApprove.Enabled = False
        Me.btnApprove.ImageOptions.Image = CType(resources.GetObject("btnApprove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnApprove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnApprove.Location = New System.Drawing.Point(159, 7)
        Me.btnApprove.Name = "btnApprove"
        Me.btnApprove.Size = New System.Drawing.Size(100, 56)
        Me.btnApprove.TabIndex = 2
        Me.btnApprove.Text = "btnApprove"
        '
        'pButton
        '
        Me.pButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pButton.Controls.Add(Me.btnReject)
        Me.pButton.Controls.Add(Me.btnApprove)
        Me.pButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.pButton.Location = New System.Drawing.Point(530, 2)
        Me.pButton.Name = "pButton"
        Me.pButton.Size = New System.Drawing.Size(368, 66)
        Me.pButton.TabIndex = 4
        '
        'btnReject
        '
        Me.btnReject.Enabled = False
        Me.btnReject.ImageOptions.Image = CType(resources.GetObject("btnReject.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReject.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReject.Location = New System.Drawing.Point(265, 7)
        Me.btnReject.Name = "btnReject"
        Me.btnReject.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem1.Text = "sConfirm Reject"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "sClick To Reject This Approval Request"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnReject.SuperTip = SuperToolTip1
        Me.btnReject.TabIndex = 4
        Me.btnReject.Text = "&Reject"
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.pButton)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 480)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(900, 70)
        Me.pFooter.TabIndex = 21
        '
        'gcBrowse
        '
        Me.gcBrowse.Controls.Add(Me.btnList)
        Me.gcBrowse.Controls.Add(Me.dtTradeDate)
        Me.gcBrowse.Controls.Add(Me.lblTradeDate)
        Me.gcBrowse.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcBrowse.Location = New System.Drawing.Point(0, 50)
        Me.gcBrowse.Name = "gcBrowse"
        Me.gcBrowse.Size = New System.Drawing.Size(900, 103)
        Me.gcBrowse.TabIndex = 34
        Me.gcBrowse.Text = "gcBrowse"
        '
        'btnList
        '
        Me.btnList.ImageOptions.Image = CType(resources.GetObject("btnList.ImageOptions.Image"), System.Drawing.Image)
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnList.Location = New System.Drawing.Point(258, 35)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(100, 56)
        Me.btnList.TabIndex = 3
        Me.btnList.Text = "btnList"
        '
        'dtTradeDate
        '
        Me.dtTradeDate.EditValue = Nothing
        Me.dtTradeDate.Location = New System.Drawing.Point(115, 36)
        Me.dtTradeDate.Name = "dtTradeDate"
        Me.dtTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtTradeDate.Size = New System.Drawing.Size(125, 20)
        ToolTipTitleItem2.Text = "sTrade Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "sSelect Trade Date of the Breach"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtTradeDate.SuperTip = SuperToolTip2
        Me.dtTradeDate.TabIndex = 2
        '
        'lblTradeDate
        '
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpTradeDate.SetValidationRule(Me.dtTradeDate, ConditionValidationRule1)
        Me.lblTradeDate.Location = New System.Drawing.Point(33, 39)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(61, 13)
        Me.lblTradeDate.TabIndex = 2
        Me.lblTradeDate.Text = "lblTradeDate"
        Me.dvpTradeDate.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(900, 50)
        Me.PnHeader.TabIndex = 60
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
        Me.PicHeader.EditValue = My.Resources.Resources.LimitIncrease
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'UcRADALApproval
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcList)
        Me.Controls.Add(Me.pFooter)
        Me.Controls.Add(Me.gcBrowse)
        Me.Controls.Add(Me.PnHeader)
        Me.Name = "UcRADALApproval"
        Me.Size = New System.Drawing.Size(900, 550)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcList.ResumeLayout(False)
        CType(Me.pButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pButton.ResumeLayout(False)
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.gcBrowse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcBrowse.ResumeLayout(False)
        Me.gcBrowse.PerformLayout()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpTradeDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gvColKeyInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColRemark As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColComplianceAssetClass As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColDealer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBreachID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcList As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnApprove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnReject As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcBrowse As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpTradeDate As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents gvColType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
