<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFormulaFee
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TxtMngFee = New DevExpress.XtraEditors.TextEdit()
        Me.ListParam = New DevExpress.XtraEditors.ListBoxControl()
        Me.TxtTrusFee = New DevExpress.XtraEditors.TextEdit()
        Me.TxtLicFee = New DevExpress.XtraEditors.TextEdit()
        Me.TxtCustFee = New DevExpress.XtraEditors.TextEdit()
        Me.TxtMngRebate = New DevExpress.XtraEditors.TextEdit()
        Me.TxtBroFee = New DevExpress.XtraEditors.TextEdit()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.RdMngFee = New System.Windows.Forms.RadioButton()
        Me.RdTrusFee = New System.Windows.Forms.RadioButton()
        Me.RdLicFee = New System.Windows.Forms.RadioButton()
        Me.RdCustFee = New System.Windows.Forms.RadioButton()
        Me.RdOthCharges1 = New System.Windows.Forms.RadioButton()
        Me.RdBroFee = New System.Windows.Forms.RadioButton()
        Me.ListFunction = New DevExpress.XtraEditors.ListBoxControl()
        Me.LblParam = New DevExpress.XtraEditors.LabelControl()
        Me.LblFunction = New DevExpress.XtraEditors.LabelControl()
        Me.RdAUM1 = New System.Windows.Forms.RadioButton()
        Me.RdAUM2 = New System.Windows.Forms.RadioButton()
        Me.TxtAUM1 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtAUM2 = New DevExpress.XtraEditors.TextEdit()
        CType(Me.TxtMngFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTrusFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLicFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCustFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMngRebate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBroFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ListFunction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAUM1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAUM2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtMngFee
        '
        Me.TxtMngFee.Location = New System.Drawing.Point(244, 43)
        Me.TxtMngFee.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMngFee.Name = "TxtMngFee"
        Me.TxtMngFee.Size = New System.Drawing.Size(801, 22)
        Me.TxtMngFee.TabIndex = 0
        '
        'ListParam
        '
        Me.ListParam.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListParam.Items.AddRange(New Object() {"@PGAV", "@PBFNAV", "@Dayt", "@LeapYear", "@MinTrusteeFeeAmt", "@BFCustodianFee", "@CustodianFeeForAmt", "@MngRebate", "@BFMngRebateFee", "@BFBrokerageFee", "@BrokerageFeeAmt", "@ExRate", "@EquityMV"})
        Me.ListParam.Location = New System.Drawing.Point(1068, 41)
        Me.ListParam.Margin = New System.Windows.Forms.Padding(4)
        Me.ListParam.Name = "ListParam"
        Me.ListParam.Size = New System.Drawing.Size(189, 322)
        Me.ListParam.TabIndex = 1
        '
        'TxtTrusFee
        '
        Me.TxtTrusFee.Location = New System.Drawing.Point(244, 72)
        Me.TxtTrusFee.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTrusFee.Name = "TxtTrusFee"
        Me.TxtTrusFee.Size = New System.Drawing.Size(801, 22)
        Me.TxtTrusFee.TabIndex = 4
        '
        'TxtLicFee
        '
        Me.TxtLicFee.Location = New System.Drawing.Point(244, 100)
        Me.TxtLicFee.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLicFee.Name = "TxtLicFee"
        Me.TxtLicFee.Size = New System.Drawing.Size(801, 22)
        Me.TxtLicFee.TabIndex = 7
        '
        'TxtCustFee
        '
        Me.TxtCustFee.Location = New System.Drawing.Point(244, 130)
        Me.TxtCustFee.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCustFee.Name = "TxtCustFee"
        Me.TxtCustFee.Size = New System.Drawing.Size(801, 22)
        Me.TxtCustFee.TabIndex = 13
        '
        'TxtMngRebate
        '
        Me.TxtMngRebate.Location = New System.Drawing.Point(244, 308)
        Me.TxtMngRebate.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMngRebate.Name = "TxtMngRebate"
        Me.TxtMngRebate.Size = New System.Drawing.Size(801, 22)
        Me.TxtMngRebate.TabIndex = 19
        Me.TxtMngRebate.Visible = False
        '
        'TxtBroFee
        '
        Me.TxtBroFee.Location = New System.Drawing.Point(244, 159)
        Me.TxtBroFee.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBroFee.Name = "TxtBroFee"
        Me.TxtBroFee.Size = New System.Drawing.Size(801, 22)
        Me.TxtBroFee.TabIndex = 25
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Save
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(1223, 7)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 84)
        Me.BtnSave.TabIndex = 28
        Me.BtnSave.Text = "btnSave"
        '
        'BtnClear
        '
        Me.BtnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.BtnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnClear.Location = New System.Drawing.Point(1348, 7)
        Me.BtnClear.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(117, 84)
        Me.BtnClear.TabIndex = 29
        Me.BtnClear.Text = "btnClear"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Controls.Add(Me.BtnClear)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 376)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.MaximumSize = New System.Drawing.Size(1486, 97)
        Me.PanelControl1.MinimumSize = New System.Drawing.Size(1486, 97)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1486, 97)
        Me.PanelControl1.TabIndex = 30
        '
        'RdMngFee
        '
        Me.RdMngFee.AutoSize = True
        Me.RdMngFee.Location = New System.Drawing.Point(13, 44)
        Me.RdMngFee.Margin = New System.Windows.Forms.Padding(4)
        Me.RdMngFee.Name = "RdMngFee"
        Me.RdMngFee.Size = New System.Drawing.Size(98, 21)
        Me.RdMngFee.TabIndex = 32
        Me.RdMngFee.TabStop = True
        Me.RdMngFee.Text = "RdMngFee"
        Me.RdMngFee.UseVisualStyleBackColor = True
        '
        'RdTrusFee
        '
        Me.RdTrusFee.AutoSize = True
        Me.RdTrusFee.Location = New System.Drawing.Point(13, 73)
        Me.RdTrusFee.Margin = New System.Windows.Forms.Padding(4)
        Me.RdTrusFee.Name = "RdTrusFee"
        Me.RdTrusFee.Size = New System.Drawing.Size(100, 21)
        Me.RdTrusFee.TabIndex = 33
        Me.RdTrusFee.TabStop = True
        Me.RdTrusFee.Text = "RdTrusFee"
        Me.RdTrusFee.UseVisualStyleBackColor = True
        '
        'RdLicFee
        '
        Me.RdLicFee.AutoSize = True
        Me.RdLicFee.Location = New System.Drawing.Point(13, 102)
        Me.RdLicFee.Margin = New System.Windows.Forms.Padding(4)
        Me.RdLicFee.Name = "RdLicFee"
        Me.RdLicFee.Size = New System.Drawing.Size(89, 21)
        Me.RdLicFee.TabIndex = 34
        Me.RdLicFee.TabStop = True
        Me.RdLicFee.Text = "RdLicFee"
        Me.RdLicFee.UseVisualStyleBackColor = True
        '
        'RdCustFee
        '
        Me.RdCustFee.AutoSize = True
        Me.RdCustFee.Location = New System.Drawing.Point(13, 131)
        Me.RdCustFee.Margin = New System.Windows.Forms.Padding(4)
        Me.RdCustFee.Name = "RdCustFee"
        Me.RdCustFee.Size = New System.Drawing.Size(99, 21)
        Me.RdCustFee.TabIndex = 36
        Me.RdCustFee.TabStop = True
        Me.RdCustFee.Text = "RdCustFee"
        Me.RdCustFee.UseVisualStyleBackColor = True
        '
        'RdOthCharges1
        '
        Me.RdOthCharges1.AutoSize = True
        Me.RdOthCharges1.Location = New System.Drawing.Point(13, 309)
        Me.RdOthCharges1.Margin = New System.Windows.Forms.Padding(4)
        Me.RdOthCharges1.Name = "RdOthCharges1"
        Me.RdOthCharges1.Size = New System.Drawing.Size(131, 21)
        Me.RdOthCharges1.TabIndex = 38
        Me.RdOthCharges1.TabStop = True
        Me.RdOthCharges1.Text = "RdOthCharges1"
        Me.RdOthCharges1.UseVisualStyleBackColor = True
        Me.RdOthCharges1.Visible = False
        '
        'RdBroFee
        '
        Me.RdBroFee.AutoSize = True
        Me.RdBroFee.Location = New System.Drawing.Point(13, 160)
        Me.RdBroFee.Margin = New System.Windows.Forms.Padding(4)
        Me.RdBroFee.Name = "RdBroFee"
        Me.RdBroFee.Size = New System.Drawing.Size(93, 21)
        Me.RdBroFee.TabIndex = 40
        Me.RdBroFee.TabStop = True
        Me.RdBroFee.Text = "RdBroFee"
        Me.RdBroFee.UseVisualStyleBackColor = True
        '
        'ListFunction
        '
        Me.ListFunction.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListFunction.Items.AddRange(New Object() {"Min(num1,num2)", "Max(num1,num2)", "IF(test,true,false)"})
        Me.ListFunction.Location = New System.Drawing.Point(1265, 41)
        Me.ListFunction.Margin = New System.Windows.Forms.Padding(4)
        Me.ListFunction.Name = "ListFunction"
        Me.ListFunction.Size = New System.Drawing.Size(200, 322)
        Me.ListFunction.TabIndex = 41
        '
        'LblParam
        '
        Me.LblParam.Location = New System.Drawing.Point(1068, 18)
        Me.LblParam.Name = "LblParam"
        Me.LblParam.Size = New System.Drawing.Size(53, 16)
        Me.LblParam.TabIndex = 42
        Me.LblParam.Text = "LblParam"
        '
        'LblFunction
        '
        Me.LblFunction.Location = New System.Drawing.Point(1265, 18)
        Me.LblFunction.Name = "LblFunction"
        Me.LblFunction.Size = New System.Drawing.Size(64, 16)
        Me.LblFunction.TabIndex = 43
        Me.LblFunction.Text = "LblFunction"
        '
        'RdAUM1
        '
        Me.RdAUM1.AutoSize = True
        Me.RdAUM1.Location = New System.Drawing.Point(13, 189)
        Me.RdAUM1.Margin = New System.Windows.Forms.Padding(4)
        Me.RdAUM1.Name = "RdAUM1"
        Me.RdAUM1.Size = New System.Drawing.Size(85, 21)
        Me.RdAUM1.TabIndex = 44
        Me.RdAUM1.TabStop = True
        Me.RdAUM1.Text = "RdAUM1"
        Me.RdAUM1.UseVisualStyleBackColor = True
        '
        'RdAUM2
        '
        Me.RdAUM2.AutoSize = True
        Me.RdAUM2.Location = New System.Drawing.Point(13, 218)
        Me.RdAUM2.Margin = New System.Windows.Forms.Padding(4)
        Me.RdAUM2.Name = "RdAUM2"
        Me.RdAUM2.Size = New System.Drawing.Size(85, 21)
        Me.RdAUM2.TabIndex = 45
        Me.RdAUM2.TabStop = True
        Me.RdAUM2.Text = "RdAUM2"
        Me.RdAUM2.UseVisualStyleBackColor = True
        '
        'TxtAUM1
        '
        Me.TxtAUM1.Location = New System.Drawing.Point(244, 189)
        Me.TxtAUM1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAUM1.Name = "TxtAUM1"
        Me.TxtAUM1.Size = New System.Drawing.Size(801, 22)
        Me.TxtAUM1.TabIndex = 46
        '
        'TxtAUM2
        '
        Me.TxtAUM2.Location = New System.Drawing.Point(244, 219)
        Me.TxtAUM2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAUM2.Name = "TxtAUM2"
        Me.TxtAUM2.Size = New System.Drawing.Size(801, 22)
        Me.TxtAUM2.TabIndex = 47
        '
        'FormFormulaFee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1465, 473)
        Me.Controls.Add(Me.TxtAUM2)
        Me.Controls.Add(Me.TxtAUM1)
        Me.Controls.Add(Me.RdAUM2)
        Me.Controls.Add(Me.RdAUM1)
        Me.Controls.Add(Me.LblFunction)
        Me.Controls.Add(Me.LblParam)
        Me.Controls.Add(Me.ListFunction)
        Me.Controls.Add(Me.RdBroFee)
        Me.Controls.Add(Me.RdOthCharges1)
        Me.Controls.Add(Me.RdCustFee)
        Me.Controls.Add(Me.RdLicFee)
        Me.Controls.Add(Me.RdTrusFee)
        Me.Controls.Add(Me.RdMngFee)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.TxtBroFee)
        Me.Controls.Add(Me.TxtMngRebate)
        Me.Controls.Add(Me.TxtCustFee)
        Me.Controls.Add(Me.TxtLicFee)
        Me.Controls.Add(Me.TxtTrusFee)
        Me.Controls.Add(Me.ListParam)
        Me.Controls.Add(Me.TxtMngFee)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximumSize = New System.Drawing.Size(1483, 520)
        Me.MinimumSize = New System.Drawing.Size(1483, 520)
        Me.Name = "FormFormulaFee"
        Me.Text = "LblFormFeeFormula"
        CType(Me.TxtMngFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTrusFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLicFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCustFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMngRebate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBroFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ListFunction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAUM1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAUM2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Friend WithEvents TxtMngFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ListParam As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents TxtTrusFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtLicFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtCustFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtMngRebate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtBroFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RdMngFee As System.Windows.Forms.RadioButton
    Friend WithEvents RdTrusFee As System.Windows.Forms.RadioButton
    Friend WithEvents RdLicFee As System.Windows.Forms.RadioButton
    Friend WithEvents RdCustFee As System.Windows.Forms.RadioButton
    Friend WithEvents RdOthCharges1 As System.Windows.Forms.RadioButton
    Friend WithEvents RdBroFee As System.Windows.Forms.RadioButton
    Friend WithEvents ListFunction As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LblParam As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFunction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RdAUM1 As System.Windows.Forms.RadioButton
    Friend WithEvents RdAUM2 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtAUM1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtAUM2 As DevExpress.XtraEditors.TextEdit
End Class
