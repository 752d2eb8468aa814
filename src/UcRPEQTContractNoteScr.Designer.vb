<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPEQTContractNoteScr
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPEQTContractNoteScr))
        Me.GrpContrateNote = New DevExpress.XtraEditors.GroupControl()
        Me.CmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.DtTradedate = New DevExpress.XtraEditors.DateEdit()
        Me.LblCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.GridTran = New DevExpress.XtraGrid.GridControl()
        Me.GridViewCN = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColTranID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUnitFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCDSAcc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColKeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColKeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColEdited = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GrpContrateNote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpContrateNote.SuspendLayout()
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtTradedate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtTradedate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.GridTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpContrateNote
        '
        Me.GrpContrateNote.Controls.Add(Me.CmbCPCode)
        Me.GrpContrateNote.Controls.Add(Me.DtTradedate)
        Me.GrpContrateNote.Controls.Add(Me.LblCPCode)
        Me.GrpContrateNote.Controls.Add(Me.LblTradeDate)
        Me.GrpContrateNote.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpContrateNote.Location = New System.Drawing.Point(0, 0)
        Me.GrpContrateNote.Name = "GrpContrateNote"
        Me.GrpContrateNote.Size = New System.Drawing.Size(800, 110)
        Me.GrpContrateNote.TabIndex = 0
        Me.GrpContrateNote.Text = "GrpContrateNote"
        '
        'CmbCPCode
        '
        Me.CmbCPCode.Location = New System.Drawing.Point(186, 63)
        Me.CmbCPCode.Name = "CmbCPCode"
        Me.CmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCPCode.Properties.DropDownRows = 8
        Me.CmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCPCode.Properties.NullText = ""
        Me.CmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCPCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbCPCode.TabIndex = 1
        '
        'DtTradedate
        '
        Me.DtTradedate.EditValue = Nothing
        Me.DtTradedate.Location = New System.Drawing.Point(186, 37)
        Me.DtTradedate.Name = "DtTradedate"
        Me.DtTradedate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtTradedate.Properties.Appearance.Options.UseBackColor = True
        Me.DtTradedate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.DtTradedate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtTradedate.Size = New System.Drawing.Size(125, 20)
        Me.DtTradedate.TabIndex = 0
        '
        'LblCPCode
        '
        Me.LblCPCode.Location = New System.Drawing.Point(20, 66)
        Me.LblCPCode.Name = "LblCPCode"
        Me.LblCPCode.Size = New System.Drawing.Size(51, 13)
        Me.LblCPCode.TabIndex = 98
        Me.LblCPCode.Text = "LblCPCode"
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Location = New System.Drawing.Point(20, 40)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(92, 13)
        Me.LblTradeDate.TabIndex = 99
        Me.LblTradeDate.Text = "LblTransactionDate"
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(698, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 4
        Me.BtnSave.Text = "btnSave"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 415)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(800, 60)
        Me.PnFooter.TabIndex = 28
        '
        'GridTran
        '
        Me.GridTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTran.Location = New System.Drawing.Point(0, 110)
        Me.GridTran.MainView = Me.GridViewCN
        Me.GridTran.Name = "GridTran"
        Me.GridTran.Size = New System.Drawing.Size(800, 305)
        Me.GridTran.TabIndex = 3
        Me.GridTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCN})
        '
        'GridViewCN
        '
        Me.GridViewCN.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColTranID, Me.GvColStockCode, Me.GvColFundCode, Me.GvColCPCode, Me.GvColUnitFV, Me.GvColCost, Me.GvColNetProceed, Me.GvColTradeDate, Me.GvColValueDate, Me.GvColCDSAcc, Me.GvColNote, Me.GvColKeyInDate, Me.GvColKeyInBy, Me.GvColEdited})
        Me.GridViewCN.GridControl = Me.GridTran
        Me.GridViewCN.Name = "GridViewCN"
        Me.GridViewCN.OptionsCustomization.AllowGroup = False
        Me.GridViewCN.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewCN.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewCN.OptionsView.ShowGroupPanel = False
        '
        'GvColTranID
        '
        Me.GvColTranID.Caption = "GvColTranID"
        Me.GvColTranID.FieldName = "qEventTrxID"
        Me.GvColTranID.Image = CType(resources.GetObject("GvColTranID.Image"), System.Drawing.Image)
        Me.GvColTranID.Name = "GvColTranID"
        Me.GvColTranID.OptionsColumn.AllowEdit = False
        Me.GvColTranID.Visible = True
        Me.GvColTranID.VisibleIndex = 0
        Me.GvColTranID.Width = 100
        '
        'GvColStockCode
        '
        Me.GvColStockCode.Caption = "GvColStockCode"
        Me.GvColStockCode.FieldName = "qStockCode"
        Me.GvColStockCode.Name = "GvColStockCode"
        Me.GvColStockCode.OptionsColumn.AllowEdit = False
        Me.GvColStockCode.Visible = True
        Me.GvColStockCode.VisibleIndex = 1
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "GvColFundCode"
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.OptionsColumn.AllowEdit = False
        Me.GvColFundCode.Visible = True
        Me.GvColFundCode.VisibleIndex = 2
        '
        'GvColCPCode
        '
        Me.GvColCPCode.Caption = "GvColCPCode"
        Me.GvColCPCode.FieldName = "qCPCode"
        Me.GvColCPCode.Name = "GvColCPCode"
        Me.GvColCPCode.OptionsColumn.AllowEdit = False
        Me.GvColCPCode.Width = 72
        '
        'GvColUnitFV
        '
        Me.GvColUnitFV.Caption = "GvColUnitFV"
        Me.GvColUnitFV.DisplayFormat.FormatString = "{0:n}"
        Me.GvColUnitFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUnitFV.FieldName = "UnitFaceValue"
        Me.GvColUnitFV.Name = "GvColUnitFV"
        Me.GvColUnitFV.OptionsColumn.AllowEdit = False
        Me.GvColUnitFV.Visible = True
        Me.GvColUnitFV.VisibleIndex = 3
        Me.GvColUnitFV.Width = 100
        '
        'GvColCost
        '
        Me.GvColCost.Caption = "GvColCost"
        Me.GvColCost.DisplayFormat.FormatString = "{0:n}"
        Me.GvColCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCost.FieldName = "CostSC"
        Me.GvColCost.Name = "GvColCost"
        Me.GvColCost.OptionsColumn.AllowEdit = False
        Me.GvColCost.Visible = True
        Me.GvColCost.VisibleIndex = 4
        Me.GvColCost.Width = 100
        '
        'GvColNetProceed
        '
        Me.GvColNetProceed.Caption = "GvColNetProceed"
        Me.GvColNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColNetProceed.FieldName = "SCNetProceed"
        Me.GvColNetProceed.Name = "GvColNetProceed"
        Me.GvColNetProceed.OptionsColumn.AllowEdit = False
        Me.GvColNetProceed.Visible = True
        Me.GvColNetProceed.VisibleIndex = 5
        Me.GvColNetProceed.Width = 100
        '
        'GvColTradeDate
        '
        Me.GvColTradeDate.Caption = "GvColTradeDate"
        Me.GvColTradeDate.FieldName = "TradeDate"
        Me.GvColTradeDate.Name = "GvColTradeDate"
        Me.GvColTradeDate.OptionsColumn.AllowEdit = False
        Me.GvColTradeDate.Visible = True
        Me.GvColTradeDate.VisibleIndex = 6
        Me.GvColTradeDate.Width = 84
        '
        'GvColValueDate
        '
        Me.GvColValueDate.Caption = "GvColValueDate"
        Me.GvColValueDate.FieldName = "ValueDate"
        Me.GvColValueDate.Name = "GvColValueDate"
        Me.GvColValueDate.OptionsColumn.AllowEdit = False
        Me.GvColValueDate.Visible = True
        Me.GvColValueDate.VisibleIndex = 7
        Me.GvColValueDate.Width = 84
        '
        'GvColCDSAcc
        '
        Me.GvColCDSAcc.Caption = "GvColCDSAcc"
        Me.GvColCDSAcc.FieldName = "qCDSAcc"
        Me.GvColCDSAcc.Name = "GvColCDSAcc"
        Me.GvColCDSAcc.OptionsColumn.AllowEdit = False
        Me.GvColCDSAcc.Visible = True
        Me.GvColCDSAcc.VisibleIndex = 8
        Me.GvColCDSAcc.Width = 84
        '
        'GvColNote
        '
        Me.GvColNote.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GvColNote.AppearanceCell.Options.UseBackColor = True
        Me.GvColNote.AppearanceHeader.BackColor = System.Drawing.Color.White
        Me.GvColNote.AppearanceHeader.BackColor2 = System.Drawing.Color.White
        Me.GvColNote.AppearanceHeader.Options.UseBackColor = True
        Me.GvColNote.Caption = "GvColNote"
        Me.GvColNote.FieldName = "ContractNote"
        Me.GvColNote.MinWidth = 150
        Me.GvColNote.Name = "GvColNote"
        Me.GvColNote.Visible = True
        Me.GvColNote.VisibleIndex = 9
        Me.GvColNote.Width = 150
        '
        'GvColKeyInDate
        '
        Me.GvColKeyInDate.Caption = "GvColKeyInDate"
        Me.GvColKeyInDate.FieldName = "KeyInDate"
        Me.GvColKeyInDate.Name = "GvColKeyInDate"
        Me.GvColKeyInDate.OptionsColumn.AllowEdit = False
        '
        'GvColKeyInBy
        '
        Me.GvColKeyInBy.Caption = "GvColKeyInBy"
        Me.GvColKeyInBy.FieldName = "KeyInBy"
        Me.GvColKeyInBy.Name = "GvColKeyInBy"
        Me.GvColKeyInBy.OptionsColumn.AllowEdit = False
        '
        'GvColEdited
        '
        Me.GvColEdited.Caption = "GvColEdited"
        Me.GvColEdited.FieldName = "Edited"
        Me.GvColEdited.Name = "GvColEdited"
        '
        'UcRPEQTContractNoteScr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridTran)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.GrpContrateNote)
        Me.Name = "UcRPEQTContractNoteScr"
        Me.Size = New System.Drawing.Size(800, 475)
        CType(Me.GrpContrateNote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpContrateNote.ResumeLayout(False)
        Me.GrpContrateNote.PerformLayout()
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtTradedate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtTradedate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.GridTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpContrateNote As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtTradedate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CmbCPCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridTran As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCN As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColTranID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUnitFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCDSAcc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColKeyInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColKeyInBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColEdited As DevExpress.XtraGrid.Columns.GridColumn
End Class
