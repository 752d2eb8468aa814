<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRPReversePreMatureList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRPReversePreMatureList))
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblOriginalPlacement = New System.Windows.Forms.Label()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnReverse = New DevExpress.XtraEditors.SimpleButton()
        Me.dePreMatureDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblPreMatureDate = New System.Windows.Forms.Label()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcqMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dePreMatureDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dePreMatureDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.Black
        Me.LbTitle.Location = New System.Drawing.Point(28, 12)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(56, 21)
        Me.LbTitle.TabIndex = 3
        Me.LbTitle.Text = "LbTitle"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Panel1.Controls.Add(Me.LbTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(829, 51)
        Me.Panel1.TabIndex = 73
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lblOriginalPlacement)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.dePreMatureDate)
        Me.PanelControl1.Controls.Add(Me.cmbFundCode)
        Me.PanelControl1.Controls.Add(Me.lblPreMatureDate)
        Me.PanelControl1.Controls.Add(Me.lblFund)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 51)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(829, 110)
        Me.PanelControl1.TabIndex = 76
        '
        'lblOriginalPlacement
        '
        Me.lblOriginalPlacement.AutoSize = True
        Me.lblOriginalPlacement.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblOriginalPlacement.Location = New System.Drawing.Point(22, 90)
        Me.lblOriginalPlacement.Name = "lblOriginalPlacement"
        Me.lblOriginalPlacement.Size = New System.Drawing.Size(127, 17)
        Me.lblOriginalPlacement.TabIndex = 4
        Me.lblOriginalPlacement.Text = "lblOriginalPlacement"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnReverse)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(588, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(241, 110)
        Me.PanelControl2.TabIndex = 3
        '
        'btnReverse
        '
        Me.btnReverse.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReverse.ImageOptions.Image = CType(resources.GetObject("btnReverse.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReverse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnReverse.Location = New System.Drawing.Point(107, 24)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(89, 67)
        Me.btnReverse.TabIndex = 15
        Me.btnReverse.Text = "btnReverse"
        '
        'dePreMatureDate
        '
        Me.dePreMatureDate.EditValue = Nothing
        Me.dePreMatureDate.Location = New System.Drawing.Point(146, 23)
        Me.dePreMatureDate.Name = "dePreMatureDate"
        Me.dePreMatureDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dePreMatureDate.Properties.Appearance.Options.UseBackColor = True
        Me.dePreMatureDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dePreMatureDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dePreMatureDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dePreMatureDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dePreMatureDate.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.dePreMatureDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dePreMatureDate.Size = New System.Drawing.Size(150, 20)
        Me.dePreMatureDate.TabIndex = 2
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(146, 49)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem30.Text = "Fund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem30)
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions5, DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, SuperToolTip1)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 350
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 1
        '
        'lblPreMatureDate
        '
        Me.lblPreMatureDate.AutoSize = True
        Me.lblPreMatureDate.Location = New System.Drawing.Point(29, 24)
        Me.lblPreMatureDate.Name = "lblPreMatureDate"
        Me.lblPreMatureDate.Size = New System.Drawing.Size(90, 13)
        Me.lblPreMatureDate.TabIndex = 1
        Me.lblPreMatureDate.Text = "lblPreMatureDate"
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(32, 50)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(34, 13)
        Me.lblFund.TabIndex = 0
        Me.lblFund.Text = "lblFund"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 161)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(829, 356)
        Me.GridControl1.TabIndex = 77
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcqMasterID, Me.gcqStockCode, Me.gcUnitFaceValue, Me.gcRate, Me.gcTradeDate, Me.gcMaturityDate})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'gcqMasterID
        '
        Me.gcqMasterID.AppearanceCell.Options.UseTextOptions = True
        Me.gcqMasterID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcqMasterID.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcqMasterID.AppearanceHeader.Options.UseFont = True
        Me.gcqMasterID.AppearanceHeader.Options.UseTextOptions = True
        Me.gcqMasterID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcqMasterID.Caption = "gcqMasterID"
        Me.gcqMasterID.FieldName = "qMasterID"
        Me.gcqMasterID.Name = "gcqMasterID"
        Me.gcqMasterID.Visible = True
        Me.gcqMasterID.VisibleIndex = 0
        '
        'gcqStockCode
        '
        Me.gcqStockCode.AppearanceCell.Options.UseTextOptions = True
        Me.gcqStockCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcqStockCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcqStockCode.AppearanceHeader.Options.UseFont = True
        Me.gcqStockCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gcqStockCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcqStockCode.Caption = "gcqStockCode"
        Me.gcqStockCode.FieldName = "qStockCode"
        Me.gcqStockCode.Name = "gcqStockCode"
        Me.gcqStockCode.Visible = True
        Me.gcqStockCode.VisibleIndex = 1
        '
        'gcUnitFaceValue
        '
        Me.gcUnitFaceValue.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcUnitFaceValue.AppearanceHeader.Options.UseFont = True
        Me.gcUnitFaceValue.AppearanceHeader.Options.UseTextOptions = True
        Me.gcUnitFaceValue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcUnitFaceValue.Caption = "gcUnitFaceValue"
        Me.gcUnitFaceValue.DisplayFormat.FormatString = "#,#00.00"
        Me.gcUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcUnitFaceValue.FieldName = "UnitFaceValue"
        Me.gcUnitFaceValue.Name = "gcUnitFaceValue"
        Me.gcUnitFaceValue.Visible = True
        Me.gcUnitFaceValue.VisibleIndex = 2
        '
        'gcRate
        '
        Me.gcRate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcRate.AppearanceHeader.Options.UseFont = True
        Me.gcRate.AppearanceHeader.Options.UseTextOptions = True
        Me.gcRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcRate.Caption = "gcRate"
        Me.gcRate.DisplayFormat.FormatString = "p8"
        Me.gcRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcRate.FieldName = "PurchaseYTM"
        Me.gcRate.Name = "gcRate"
        Me.gcRate.Visible = True
        Me.gcRate.VisibleIndex = 3
        '
        'gcTradeDate
        '
        Me.gcTradeDate.AppearanceCell.Options.UseTextOptions = True
        Me.gcTradeDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcTradeDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcTradeDate.AppearanceHeader.Options.UseFont = True
        Me.gcTradeDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gcTradeDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcTradeDate.Caption = "gcTradeDate"
        Me.gcTradeDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gcTradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcTradeDate.FieldName = "PurchaseDate"
        Me.gcTradeDate.Name = "gcTradeDate"
        Me.gcTradeDate.Visible = True
        Me.gcTradeDate.VisibleIndex = 4
        '
        'gcMaturityDate
        '
        Me.gcMaturityDate.AppearanceCell.Options.UseTextOptions = True
        Me.gcMaturityDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcMaturityDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcMaturityDate.AppearanceHeader.Options.UseFont = True
        Me.gcMaturityDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gcMaturityDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcMaturityDate.Caption = "gcMaturityDate"
        Me.gcMaturityDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gcMaturityDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcMaturityDate.FieldName = "MaturityDate"
        Me.gcMaturityDate.Name = "gcMaturityDate"
        Me.gcMaturityDate.Visible = True
        Me.gcMaturityDate.VisibleIndex = 5
        '
        'FormRPReversePreMatureList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(829, 517)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRPReversePreMatureList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormRPReversePreMatureList"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.dePreMatureDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dePreMatureDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LbTitle As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dePreMatureDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPreMatureDate As Label
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnReverse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblOriginalPlacement As Label
    Friend WithEvents gcqMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
End Class
