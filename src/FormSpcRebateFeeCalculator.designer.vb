<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSpcRebateFeeCalculator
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
        Me.BtnCalculate = New DevExpress.XtraEditors.SimpleButton()
        Me.txtFeeRebateAccrFC = New System.Windows.Forms.TextBox()
        Me.LblMngFeeRebateAccrFC = New System.Windows.Forms.Label()
        Me.LblMngFeeRebateAccrSC = New System.Windows.Forms.Label()
        Me.LblMngFeeRabateCFFC = New System.Windows.Forms.Label()
        Me.LblMngFeeRabateCFSC = New System.Windows.Forms.Label()
        Me.LblTodayExchgRate = New System.Windows.Forms.Label()
        Me.LblLastExchgRate = New System.Windows.Forms.Label()
        Me.LblTodayRebateFC = New System.Windows.Forms.Label()
        Me.LblTodayRebateSC = New System.Windows.Forms.Label()
        Me.txtFeeRebateAccrSC = New System.Windows.Forms.TextBox()
        Me.txtMngFeeRebateCFFC = New System.Windows.Forms.TextBox()
        Me.txtMngFeeRebateCFSC = New System.Windows.Forms.TextBox()
        Me.txtTExchgRate = New System.Windows.Forms.TextBox()
        Me.txtLExchgRate = New System.Windows.Forms.TextBox()
        Me.txtTodayRebateFC = New System.Windows.Forms.TextBox()
        Me.txtTodayRebateSC = New System.Windows.Forms.TextBox()
        Me.txtOvr = New System.Windows.Forms.TextBox()
        Me.txtValueDate = New System.Windows.Forms.TextBox()
        Me.LblOvrMngFeeRebateAccrSC = New System.Windows.Forms.Label()
        Me.LblValueDate = New System.Windows.Forms.Label()
        Me.LblFundCode = New System.Windows.Forms.Label()
        Me.txtFundCode = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'BtnCalculate
        '
        Me.BtnCalculate.Location = New System.Drawing.Point(401, 332)
        Me.BtnCalculate.Name = "BtnCalculate"
        Me.BtnCalculate.Size = New System.Drawing.Size(75, 23)
        Me.BtnCalculate.TabIndex = 0
        Me.BtnCalculate.Text = "BtnCalculate"
        '
        'txtFeeRebateAccrFC
        '
        Me.txtFeeRebateAccrFC.Location = New System.Drawing.Point(190, 93)
        Me.txtFeeRebateAccrFC.Name = "txtFeeRebateAccrFC"
        Me.txtFeeRebateAccrFC.ReadOnly = True
        Me.txtFeeRebateAccrFC.Size = New System.Drawing.Size(118, 21)
        Me.txtFeeRebateAccrFC.TabIndex = 1
        '
        'LblMngFeeRebateAccrFC
        '
        Me.LblMngFeeRebateAccrFC.AutoSize = True
        Me.LblMngFeeRebateAccrFC.Location = New System.Drawing.Point(22, 96)
        Me.LblMngFeeRebateAccrFC.Name = "LblMngFeeRebateAccrFC"
        Me.LblMngFeeRebateAccrFC.Size = New System.Drawing.Size(127, 13)
        Me.LblMngFeeRebateAccrFC.TabIndex = 2
        Me.LblMngFeeRebateAccrFC.Text = "LblMngFeeRebateAccrFC"
        '
        'LblMngFeeRebateAccrSC
        '
        Me.LblMngFeeRebateAccrSC.AutoSize = True
        Me.LblMngFeeRebateAccrSC.Location = New System.Drawing.Point(22, 123)
        Me.LblMngFeeRebateAccrSC.Name = "LblMngFeeRebateAccrSC"
        Me.LblMngFeeRebateAccrSC.Size = New System.Drawing.Size(127, 13)
        Me.LblMngFeeRebateAccrSC.TabIndex = 3
        Me.LblMngFeeRebateAccrSC.Text = "LblMngFeeRebateAccrSC"
        '
        'LblMngFeeRabateCFFC
        '
        Me.LblMngFeeRabateCFFC.AutoSize = True
        Me.LblMngFeeRabateCFFC.Location = New System.Drawing.Point(22, 150)
        Me.LblMngFeeRabateCFFC.Name = "LblMngFeeRabateCFFC"
        Me.LblMngFeeRabateCFFC.Size = New System.Drawing.Size(119, 13)
        Me.LblMngFeeRabateCFFC.TabIndex = 4
        Me.LblMngFeeRabateCFFC.Text = "LblMngFeeRabateCFFC"
        '
        'LblMngFeeRabateCFSC
        '
        Me.LblMngFeeRabateCFSC.AutoSize = True
        Me.LblMngFeeRabateCFSC.Location = New System.Drawing.Point(22, 177)
        Me.LblMngFeeRabateCFSC.Name = "LblMngFeeRabateCFSC"
        Me.LblMngFeeRabateCFSC.Size = New System.Drawing.Size(119, 13)
        Me.LblMngFeeRabateCFSC.TabIndex = 5
        Me.LblMngFeeRabateCFSC.Text = "LblMngFeeRabateCFSC"
        '
        'LblTodayExchgRate
        '
        Me.LblTodayExchgRate.AutoSize = True
        Me.LblTodayExchgRate.Location = New System.Drawing.Point(22, 203)
        Me.LblTodayExchgRate.Name = "LblTodayExchgRate"
        Me.LblTodayExchgRate.Size = New System.Drawing.Size(102, 13)
        Me.LblTodayExchgRate.TabIndex = 6
        Me.LblTodayExchgRate.Text = "LblTodayExchgRate"
        '
        'LblLastExchgRate
        '
        Me.LblLastExchgRate.AutoSize = True
        Me.LblLastExchgRate.Location = New System.Drawing.Point(22, 227)
        Me.LblLastExchgRate.Name = "LblLastExchgRate"
        Me.LblLastExchgRate.Size = New System.Drawing.Size(92, 13)
        Me.LblLastExchgRate.TabIndex = 7
        Me.LblLastExchgRate.Text = "LblLastExchgRate"
        '
        'LblTodayRebateFC
        '
        Me.LblTodayRebateFC.AutoSize = True
        Me.LblTodayRebateFC.Location = New System.Drawing.Point(22, 254)
        Me.LblTodayRebateFC.Name = "LblTodayRebateFC"
        Me.LblTodayRebateFC.Size = New System.Drawing.Size(98, 13)
        Me.LblTodayRebateFC.TabIndex = 8
        Me.LblTodayRebateFC.Text = "LblTodayRebateFC"
        '
        'LblTodayRebateSC
        '
        Me.LblTodayRebateSC.AutoSize = True
        Me.LblTodayRebateSC.Location = New System.Drawing.Point(22, 281)
        Me.LblTodayRebateSC.Name = "LblTodayRebateSC"
        Me.LblTodayRebateSC.Size = New System.Drawing.Size(98, 13)
        Me.LblTodayRebateSC.TabIndex = 9
        Me.LblTodayRebateSC.Text = "LblTodayRebateSC"
        '
        'txtFeeRebateAccrSC
        '
        Me.txtFeeRebateAccrSC.Location = New System.Drawing.Point(190, 120)
        Me.txtFeeRebateAccrSC.Name = "txtFeeRebateAccrSC"
        Me.txtFeeRebateAccrSC.ReadOnly = True
        Me.txtFeeRebateAccrSC.Size = New System.Drawing.Size(118, 21)
        Me.txtFeeRebateAccrSC.TabIndex = 10
        '
        'txtMngFeeRebateCFFC
        '
        Me.txtMngFeeRebateCFFC.Location = New System.Drawing.Point(190, 147)
        Me.txtMngFeeRebateCFFC.Name = "txtMngFeeRebateCFFC"
        Me.txtMngFeeRebateCFFC.ReadOnly = True
        Me.txtMngFeeRebateCFFC.Size = New System.Drawing.Size(118, 21)
        Me.txtMngFeeRebateCFFC.TabIndex = 11
        '
        'txtMngFeeRebateCFSC
        '
        Me.txtMngFeeRebateCFSC.Location = New System.Drawing.Point(190, 174)
        Me.txtMngFeeRebateCFSC.Name = "txtMngFeeRebateCFSC"
        Me.txtMngFeeRebateCFSC.ReadOnly = True
        Me.txtMngFeeRebateCFSC.Size = New System.Drawing.Size(118, 21)
        Me.txtMngFeeRebateCFSC.TabIndex = 12
        '
        'txtTExchgRate
        '
        Me.txtTExchgRate.Location = New System.Drawing.Point(190, 200)
        Me.txtTExchgRate.Name = "txtTExchgRate"
        Me.txtTExchgRate.ReadOnly = True
        Me.txtTExchgRate.Size = New System.Drawing.Size(118, 21)
        Me.txtTExchgRate.TabIndex = 13
        '
        'txtLExchgRate
        '
        Me.txtLExchgRate.Location = New System.Drawing.Point(190, 224)
        Me.txtLExchgRate.Name = "txtLExchgRate"
        Me.txtLExchgRate.ReadOnly = True
        Me.txtLExchgRate.Size = New System.Drawing.Size(118, 21)
        Me.txtLExchgRate.TabIndex = 14
        '
        'txtTodayRebateFC
        '
        Me.txtTodayRebateFC.Location = New System.Drawing.Point(190, 251)
        Me.txtTodayRebateFC.Name = "txtTodayRebateFC"
        Me.txtTodayRebateFC.ReadOnly = True
        Me.txtTodayRebateFC.Size = New System.Drawing.Size(118, 21)
        Me.txtTodayRebateFC.TabIndex = 15
        '
        'txtTodayRebateSC
        '
        Me.txtTodayRebateSC.Location = New System.Drawing.Point(190, 278)
        Me.txtTodayRebateSC.Name = "txtTodayRebateSC"
        Me.txtTodayRebateSC.ReadOnly = True
        Me.txtTodayRebateSC.Size = New System.Drawing.Size(118, 21)
        Me.txtTodayRebateSC.TabIndex = 16
        '
        'txtOvr
        '
        Me.txtOvr.Location = New System.Drawing.Point(190, 66)
        Me.txtOvr.Name = "txtOvr"
        Me.txtOvr.Size = New System.Drawing.Size(118, 21)
        Me.txtOvr.TabIndex = 22
        Me.txtOvr.Text = "0"
        '
        'txtValueDate
        '
        Me.txtValueDate.Location = New System.Drawing.Point(190, 39)
        Me.txtValueDate.Name = "txtValueDate"
        Me.txtValueDate.ReadOnly = True
        Me.txtValueDate.Size = New System.Drawing.Size(118, 21)
        Me.txtValueDate.TabIndex = 21
        '
        'LblOvrMngFeeRebateAccrSC
        '
        Me.LblOvrMngFeeRebateAccrSC.AutoSize = True
        Me.LblOvrMngFeeRebateAccrSC.Location = New System.Drawing.Point(22, 69)
        Me.LblOvrMngFeeRebateAccrSC.Name = "LblOvrMngFeeRebateAccrSC"
        Me.LblOvrMngFeeRebateAccrSC.Size = New System.Drawing.Size(145, 13)
        Me.LblOvrMngFeeRebateAccrSC.TabIndex = 20
        Me.LblOvrMngFeeRebateAccrSC.Text = "LblOvrMngFeeRebateAccrSC"
        '
        'LblValueDate
        '
        Me.LblValueDate.AutoSize = True
        Me.LblValueDate.Location = New System.Drawing.Point(22, 42)
        Me.LblValueDate.Name = "LblValueDate"
        Me.LblValueDate.Size = New System.Drawing.Size(69, 13)
        Me.LblValueDate.TabIndex = 19
        Me.LblValueDate.Text = "LblValueDate"
        '
        'LblFundCode
        '
        Me.LblFundCode.AutoSize = True
        Me.LblFundCode.Location = New System.Drawing.Point(22, 15)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(69, 13)
        Me.LblFundCode.TabIndex = 18
        Me.LblFundCode.Text = "LblFundCode"
        '
        'txtFundCode
        '
        Me.txtFundCode.Location = New System.Drawing.Point(190, 12)
        Me.txtFundCode.Name = "txtFundCode"
        Me.txtFundCode.ReadOnly = True
        Me.txtFundCode.Size = New System.Drawing.Size(118, 21)
        Me.txtFundCode.TabIndex = 17
        '
        'FormSpcRebateFeeCalculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(499, 367)
        Me.Controls.Add(Me.txtOvr)
        Me.Controls.Add(Me.txtValueDate)
        Me.Controls.Add(Me.LblOvrMngFeeRebateAccrSC)
        Me.Controls.Add(Me.LblValueDate)
        Me.Controls.Add(Me.LblFundCode)
        Me.Controls.Add(Me.txtFundCode)
        Me.Controls.Add(Me.txtTodayRebateSC)
        Me.Controls.Add(Me.txtTodayRebateFC)
        Me.Controls.Add(Me.txtLExchgRate)
        Me.Controls.Add(Me.txtTExchgRate)
        Me.Controls.Add(Me.txtMngFeeRebateCFSC)
        Me.Controls.Add(Me.txtMngFeeRebateCFFC)
        Me.Controls.Add(Me.txtFeeRebateAccrSC)
        Me.Controls.Add(Me.LblTodayRebateSC)
        Me.Controls.Add(Me.LblTodayRebateFC)
        Me.Controls.Add(Me.LblLastExchgRate)
        Me.Controls.Add(Me.LblTodayExchgRate)
        Me.Controls.Add(Me.LblMngFeeRabateCFSC)
        Me.Controls.Add(Me.LblMngFeeRabateCFFC)
        Me.Controls.Add(Me.LblMngFeeRebateAccrSC)
        Me.Controls.Add(Me.LblMngFeeRebateAccrFC)
        Me.Controls.Add(Me.txtFeeRebateAccrFC)
        Me.Controls.Add(Me.BtnCalculate)
        Me.Name = "FormSpcRebateFeeCalculator"
        Me.Text = "FormSpcRebateFeeCalculator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BtnCalculate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtFeeRebateAccrFC As TextBox
    Friend WithEvents LblMngFeeRebateAccrFC As Label
    Friend WithEvents LblMngFeeRebateAccrSC As Label
    Friend WithEvents LblMngFeeRabateCFFC As Label
    Friend WithEvents LblMngFeeRabateCFSC As Label
    Friend WithEvents LblTodayExchgRate As Label
    Friend WithEvents LblLastExchgRate As Label
    Friend WithEvents LblTodayRebateFC As Label
    Friend WithEvents LblTodayRebateSC As Label
    Friend WithEvents txtFeeRebateAccrSC As TextBox
    Friend WithEvents txtMngFeeRebateCFFC As TextBox
    Friend WithEvents txtMngFeeRebateCFSC As TextBox
    Friend WithEvents txtTExchgRate As TextBox
    Friend WithEvents txtLExchgRate As TextBox
    Friend WithEvents txtTodayRebateFC As TextBox
    Friend WithEvents txtTodayRebateSC As TextBox
    Friend WithEvents txtOvr As TextBox
    Friend WithEvents txtValueDate As TextBox
    Friend WithEvents LblOvrMngFeeRebateAccrSC As Label
    Friend WithEvents LblValueDate As Label
    Friend WithEvents LblFundCode As Label
    Friend WithEvents txtFundCode As TextBox
End Class
