<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRRWizard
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
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BtnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LblUpdateBy = New System.Windows.Forms.Label()
        Me.LblUpdateTime = New System.Windows.Forms.Label()
        Me.LblUpdateDate = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.grpReport = New DevExpress.XtraEditors.GroupControl()
        Me.CmbRptID = New FendarenControls.FendarenLookUpEdit()
        Me.BtnEditReportPath = New DevExpress.XtraEditors.ButtonEdit()
        Me.TxtEditReportPath = New DevExpress.XtraEditors.TextEdit()
        Me.TxtEditReportDes = New DevExpress.XtraEditors.TextEdit()
        Me.BtnEditReportID = New DevExpress.XtraEditors.ButtonEdit()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GridMain = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ComboBoxCtrl = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BandedGridColumn4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.cmbSubSearch = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BandedGridColumn6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.chkVisible = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Panel3.SuspendLayout()
        CType(Me.grpReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpReport.SuspendLayout()
        CType(Me.CmbRptID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnEditReportPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEditReportPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEditReportDes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnEditReportID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxCtrl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSubSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVisible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(39, 81)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl3.TabIndex = 11
        Me.LabelControl3.Text = "LabelControl3"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.BtnNew)
        Me.Panel3.Controls.Add(Me.BtnDelete)
        Me.Panel3.Controls.Add(Me.BtnSave)
        Me.Panel3.Controls.Add(Me.LblUpdateBy)
        Me.Panel3.Controls.Add(Me.LblUpdateTime)
        Me.Panel3.Controls.Add(Me.LblUpdateDate)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 307)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(641, 56)
        Me.Panel3.TabIndex = 14
        '
        'BtnNew
        '
        Me.BtnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnNew.Image = My.Resources.Resources.Fendaren_New
        Me.BtnNew.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnNew.Location = New System.Drawing.Point(341, 0)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(100, 56)
        Me.BtnNew.TabIndex = 9
        Me.BtnNew.Text = "BtnNew"
        '
        'BtnDelete
        '
        Me.BtnDelete.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnDelete.Enabled = False
        Me.BtnDelete.Image = My.Resources.Resources.Fendaren_Delete
        Me.BtnDelete.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnDelete.Location = New System.Drawing.Point(441, 0)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(100, 56)
        Me.BtnDelete.TabIndex = 8
        Me.BtnDelete.Text = "BtnDelete"
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Enabled = False
        Me.BtnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(541, 0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 6
        Me.BtnSave.Text = "BtnSave"
        '
        'LblUpdateBy
        '
        Me.LblUpdateBy.AutoSize = True
        Me.LblUpdateBy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblUpdateBy.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblUpdateBy.Location = New System.Drawing.Point(147, 39)
        Me.LblUpdateBy.Name = "LblUpdateBy"
        Me.LblUpdateBy.Size = New System.Drawing.Size(14, 13)
        Me.LblUpdateBy.TabIndex = 5
        Me.LblUpdateBy.Text = "1"
        '
        'LblUpdateTime
        '
        Me.LblUpdateTime.AutoSize = True
        Me.LblUpdateTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblUpdateTime.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblUpdateTime.Location = New System.Drawing.Point(147, 23)
        Me.LblUpdateTime.Name = "LblUpdateTime"
        Me.LblUpdateTime.Size = New System.Drawing.Size(14, 13)
        Me.LblUpdateTime.TabIndex = 4
        Me.LblUpdateTime.Text = "1"
        '
        'LblUpdateDate
        '
        Me.LblUpdateDate.AutoSize = True
        Me.LblUpdateDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblUpdateDate.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblUpdateDate.Location = New System.Drawing.Point(147, 7)
        Me.LblUpdateDate.Name = "LblUpdateDate"
        Me.LblUpdateDate.Size = New System.Drawing.Size(14, 13)
        Me.LblUpdateDate.TabIndex = 3
        Me.LblUpdateDate.Text = "1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Label6"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Label5"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Label4"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(39, 55)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl2.TabIndex = 10
        Me.LabelControl2.Text = "LabelControl2"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(39, 29)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl1.TabIndex = 9
        Me.LabelControl1.Text = "LabelControl1"
        '
        'grpReport
        '
        Me.grpReport.Controls.Add(Me.LabelControl3)
        Me.grpReport.Controls.Add(Me.LabelControl2)
        Me.grpReport.Controls.Add(Me.LabelControl1)
        Me.grpReport.Controls.Add(Me.CmbRptID)
        Me.grpReport.Controls.Add(Me.BtnEditReportPath)
        Me.grpReport.Controls.Add(Me.TxtEditReportPath)
        Me.grpReport.Controls.Add(Me.TxtEditReportDes)
        Me.grpReport.Controls.Add(Me.BtnEditReportID)
        Me.grpReport.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpReport.Location = New System.Drawing.Point(0, 0)
        Me.grpReport.Name = "grpReport"
        Me.grpReport.Size = New System.Drawing.Size(641, 105)
        Me.grpReport.TabIndex = 13
        Me.grpReport.Text = "grpReport"
        '
        'CmbRptID
        '
        Me.CmbRptID.Location = New System.Drawing.Point(165, 26)
        Me.CmbRptID.Name = "CmbRptID"
        Me.CmbRptID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbRptID.Properties.Appearance.Options.UseBackColor = True
        Me.CmbRptID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbRptID.Properties.DropDownRows = 8
        Me.CmbRptID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbRptID.Properties.HotTrackItems = False
        Me.CmbRptID.Properties.NullText = ""
        Me.CmbRptID.Properties.PopupWidth = 350
        Me.CmbRptID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbRptID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbRptID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbRptID.Size = New System.Drawing.Size(200, 20)
        Me.CmbRptID.TabIndex = 8
        '
        'BtnEditReportPath
        '
        Me.BtnEditReportPath.Location = New System.Drawing.Point(165, 78)
        Me.BtnEditReportPath.Name = "BtnEditReportPath"
        Me.BtnEditReportPath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BtnEditReportPath.Size = New System.Drawing.Size(275, 20)
        Me.BtnEditReportPath.TabIndex = 6
        '
        'TxtEditReportPath
        '
        Me.TxtEditReportPath.Location = New System.Drawing.Point(165, 78)
        Me.TxtEditReportPath.Name = "TxtEditReportPath"
        Me.TxtEditReportPath.Properties.ReadOnly = True
        Me.TxtEditReportPath.Size = New System.Drawing.Size(275, 20)
        Me.TxtEditReportPath.TabIndex = 5
        '
        'TxtEditReportDes
        '
        Me.TxtEditReportDes.Location = New System.Drawing.Point(165, 52)
        Me.TxtEditReportDes.Name = "TxtEditReportDes"
        Me.TxtEditReportDes.Size = New System.Drawing.Size(275, 20)
        Me.TxtEditReportDes.TabIndex = 4
        '
        'BtnEditReportID
        '
        Me.BtnEditReportID.Location = New System.Drawing.Point(165, 26)
        Me.BtnEditReportID.Name = "BtnEditReportID"
        Me.BtnEditReportID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BtnEditReportID.Size = New System.Drawing.Size(200, 20)
        Me.BtnEditReportID.TabIndex = 3
        Me.BtnEditReportID.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.InitialDirectory = "C:\Reports\"
        '
        'GridMain
        '
        Me.GridMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GridMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMain.Location = New System.Drawing.Point(0, 105)
        Me.GridMain.LookAndFeel.SkinName = "The Asphalt World"
        Me.GridMain.MainView = Me.BandedGridView1
        Me.GridMain.Margin = New System.Windows.Forms.Padding(0)
        Me.GridMain.Name = "GridMain"
        Me.GridMain.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboBoxCtrl, Me.chkVisible, Me.cmbSubSearch})
        Me.GridMain.Size = New System.Drawing.Size(641, 202)
        Me.GridMain.TabIndex = 15
        Me.GridMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1, Me.GridView2})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn1, Me.BandedGridColumn2, Me.BandedGridColumn3, Me.BandedGridColumn4, Me.BandedGridColumn5, Me.BandedGridColumn6})
        Me.BandedGridView1.GridControl = Me.GridMain
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsView.ColumnAutoWidth = False
        Me.BandedGridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Columns.Add(Me.BandedGridColumn1)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn2)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn3)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn4)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn5)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn6)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 450
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.Caption = "BandedGridColumn1"
        Me.BandedGridColumn1.FieldName = "ArrParamName"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn1.Visible = True
        '
        'BandedGridColumn2
        '
        Me.BandedGridColumn2.Caption = "BandedGridColumn2"
        Me.BandedGridColumn2.FieldName = "ArrCaption"
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        Me.BandedGridColumn2.Visible = True
        '
        'BandedGridColumn3
        '
        Me.BandedGridColumn3.Caption = "BandedGridColumn3"
        Me.BandedGridColumn3.ColumnEdit = Me.ComboBoxCtrl
        Me.BandedGridColumn3.FieldName = "ArrCtlType"
        Me.BandedGridColumn3.Name = "BandedGridColumn3"
        Me.BandedGridColumn3.Visible = True
        '
        'ComboBoxCtrl
        '
        Me.ComboBoxCtrl.AutoHeight = False
        Me.ComboBoxCtrl.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxCtrl.Items.AddRange(New Object() {"TEXTBOXNUM", "TEXTBOX", "DATEPICKER", "COMBOBOX"})
        Me.ComboBoxCtrl.Name = "ComboBoxCtrl"
        '
        'BandedGridColumn4
        '
        Me.BandedGridColumn4.Caption = "BandedGridColumn4"
        Me.BandedGridColumn4.FieldName = "ArrDefValue"
        Me.BandedGridColumn4.Name = "BandedGridColumn4"
        Me.BandedGridColumn4.Visible = True
        '
        'BandedGridColumn5
        '
        Me.BandedGridColumn5.Caption = "BandedGridColumn5"
        Me.BandedGridColumn5.ColumnEdit = Me.cmbSubSearch
        Me.BandedGridColumn5.FieldName = "SubSearchInfo"
        Me.BandedGridColumn5.Name = "BandedGridColumn5"
        Me.BandedGridColumn5.Visible = True
        '
        'cmbSubSearch
        '
        Me.cmbSubSearch.AutoHeight = False
        Me.cmbSubSearch.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSubSearch.Name = "cmbSubSearch"
        Me.cmbSubSearch.NullText = ""
        Me.cmbSubSearch.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSubSearch.ValidateOnEnterKey = True
        '
        'BandedGridColumn6
        '
        Me.BandedGridColumn6.Caption = "BandedGridColumn6"
        Me.BandedGridColumn6.ColumnEdit = Me.chkVisible
        Me.BandedGridColumn6.FieldName = "Visible"
        Me.BandedGridColumn6.Name = "BandedGridColumn6"
        Me.BandedGridColumn6.Visible = True
        '
        'chkVisible
        '
        Me.chkVisible.AutoHeight = False
        Me.chkVisible.Name = "chkVisible"
        Me.chkVisible.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.chkVisible.ValueChecked = "True"
        Me.chkVisible.ValueGrayed = "False"
        Me.chkVisible.ValueUnchecked = "False"
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.GridMain
        Me.GridView2.Name = "GridView2"
        '
        'UCRRWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridMain)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.grpReport)
        Me.Name = "UCRRWizard"
        Me.Size = New System.Drawing.Size(641, 363)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.grpReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpReport.ResumeLayout(False)
        Me.grpReport.PerformLayout()
        CType(Me.CmbRptID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnEditReportPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEditReportPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEditReportDes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnEditReportID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxCtrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSubSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVisible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblUpdateBy As System.Windows.Forms.Label
    Friend WithEvents LblUpdateTime As System.Windows.Forms.Label
    Friend WithEvents LblUpdateDate As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpReport As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbRptID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents BtnEditReportPath As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents TxtEditReportPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtEditReportDes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnEditReportID As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GridMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ComboBoxCtrl As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BandedGridColumn4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents cmbSubSearch As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BandedGridColumn6 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents chkVisible As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
