<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUnitPricingMultiOpenState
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUnitPricingMultiOpenState))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.LblAction = New DevExpress.XtraEditors.LabelControl()
        Me.LblNotice = New DevExpress.XtraEditors.LabelControl()
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlMultiOpenState = New DevExpress.XtraGrid.GridControl()
        Me.GridViewMultiOpenState = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.qFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PricingDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.GridControlMultiOpenState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewMultiOpenState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.pFooter, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GridControlMultiOpenState, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 67.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(834, 561)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.LblAction)
        Me.pFooter.Controls.Add(Me.LblNotice)
        Me.pFooter.Controls.Add(Me.BtnClear)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(3, 497)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(828, 61)
        Me.pFooter.TabIndex = 30
        '
        'LblAction
        '
        Me.LblAction.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAction.Appearance.Options.UseFont = True
        Me.LblAction.Location = New System.Drawing.Point(9, 24)
        Me.LblAction.Name = "LblAction"
        Me.LblAction.Size = New System.Drawing.Size(52, 13)
        Me.LblAction.TabIndex = 12
        Me.LblAction.Text = "LblAction"
        '
        'LblNotice
        '
        Me.LblNotice.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNotice.Appearance.Options.UseFont = True
        Me.LblNotice.Location = New System.Drawing.Point(9, 5)
        Me.LblNotice.Name = "LblNotice"
        Me.LblNotice.Size = New System.Drawing.Size(43, 13)
        Me.LblNotice.TabIndex = 11
        Me.LblNotice.Text = "LblNotice"
        '
        'BtnClear
        '
        Me.BtnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClear.ImageOptions.Image = CType(resources.GetObject("BtnClear.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnClear.Location = New System.Drawing.Point(726, 2)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(100, 57)
        Me.BtnClear.TabIndex = 10
        Me.BtnClear.Text = "BtnClear"
        '
        'GridControlMultiOpenState
        '
        Me.GridControlMultiOpenState.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlMultiOpenState.Location = New System.Drawing.Point(3, 53)
        Me.GridControlMultiOpenState.MainView = Me.GridViewMultiOpenState
        Me.GridControlMultiOpenState.Name = "GridControlMultiOpenState"
        Me.GridControlMultiOpenState.Size = New System.Drawing.Size(828, 438)
        Me.GridControlMultiOpenState.TabIndex = 31
        Me.GridControlMultiOpenState.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMultiOpenState})
        '
        'GridViewMultiOpenState
        '
        Me.GridViewMultiOpenState.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.qFundCode, Me.PricingDate})
        Me.GridViewMultiOpenState.GridControl = Me.GridControlMultiOpenState
        Me.GridViewMultiOpenState.Name = "GridViewMultiOpenState"
        '
        'qFundCode
        '
        Me.qFundCode.Caption = "qFundCode"
        Me.qFundCode.FieldName = "qFundCode"
        Me.qFundCode.Name = "qFundCode"
        Me.qFundCode.Visible = True
        Me.qFundCode.VisibleIndex = 0
        Me.qFundCode.Width = 180
        '
        'PricingDate
        '
        Me.PricingDate.Caption = "PricingDate"
        Me.PricingDate.DisplayFormat.FormatString = "d"
        Me.PricingDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.PricingDate.FieldName = "qValDate"
        Me.PricingDate.Name = "PricingDate"
        Me.PricingDate.Visible = True
        Me.PricingDate.VisibleIndex = 1
        Me.PricingDate.Width = 1070
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(834, 50)
        Me.PnHeader.TabIndex = 64
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(33, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormUnitPricingMultiOpenState
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(834, 561)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormUnitPricingMultiOpenState"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUnitPricingMultiOpenState"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        Me.pFooter.PerformLayout()
        CType(Me.GridControlMultiOpenState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewMultiOpenState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlMultiOpenState As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMultiOpenState As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents qFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PricingDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblAction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblNotice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
