<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAccEngineFormulaDesigner
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Me.LblFunction = New DevExpress.XtraEditors.LabelControl
        Me.LblParam = New DevExpress.XtraEditors.LabelControl
        Me.ListFunction = New DevExpress.XtraEditors.ListBoxControl
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.ListParam = New DevExpress.XtraEditors.ListBoxControl
        Me.mmFormula = New DevExpress.XtraEditors.MemoEdit
        Me.LblFormula = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.dvpFormula = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.ListFunction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmFormula.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpFormula, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblFunction
        '
        Me.LblFunction.Location = New System.Drawing.Point(169, 11)
        Me.LblFunction.Margin = New System.Windows.Forms.Padding(2)
        Me.LblFunction.Name = "LblFunction"
        Me.LblFunction.Size = New System.Drawing.Size(54, 13)
        Me.LblFunction.TabIndex = 66
        Me.LblFunction.Text = "LblFunction"
        '
        'LblParam
        '
        Me.LblParam.Location = New System.Drawing.Point(21, 11)
        Me.LblParam.Margin = New System.Windows.Forms.Padding(2)
        Me.LblParam.Name = "LblParam"
        Me.LblParam.Size = New System.Drawing.Size(43, 13)
        Me.LblParam.TabIndex = 65
        Me.LblParam.Text = "LblParam"
        '
        'ListFunction
        '
        Me.ListFunction.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListFunction.Items.AddRange(New Object() {"dbo.Min(num1,num2)", "dbo.Max(num1,num2)", "IIF(test,true,false)"})
        Me.ListFunction.Location = New System.Drawing.Point(169, 29)
        Me.ListFunction.Name = "ListFunction"
        Me.ListFunction.Size = New System.Drawing.Size(150, 125)
        Me.ListFunction.TabIndex = 64
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Save
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(446, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(88, 60)
        Me.BtnSave.TabIndex = 28
        Me.BtnSave.Text = "btnSave"
        '
        'BtnClear
        '
        Me.BtnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.BtnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnClear.Location = New System.Drawing.Point(358, 2)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(88, 60)
        Me.BtnClear.TabIndex = 29
        Me.BtnClear.Text = "btnClear"
        '
        'ListParam
        '
        Me.ListParam.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListParam.Location = New System.Drawing.Point(21, 29)
        Me.ListParam.Name = "ListParam"
        Me.ListParam.Size = New System.Drawing.Size(142, 125)
        Me.ListParam.TabIndex = 45
        '
        'mmFormula
        '
        Me.mmFormula.Location = New System.Drawing.Point(21, 187)
        Me.mmFormula.Name = "mmFormula"
        Me.mmFormula.Size = New System.Drawing.Size(485, 101)
        Me.mmFormula.TabIndex = 67
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpFormula.SetValidationRule(Me.mmFormula, ConditionValidationRule1)
        '
        'LblFormula
        '
        Me.LblFormula.Location = New System.Drawing.Point(21, 169)
        Me.LblFormula.Margin = New System.Windows.Forms.Padding(2)
        Me.LblFormula.Name = "LblFormula"
        Me.LblFormula.Size = New System.Drawing.Size(51, 13)
        Me.LblFormula.TabIndex = 68
        Me.LblFormula.Text = "LblFormula"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnClear)
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 317)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(536, 64)
        Me.PanelControl1.TabIndex = 69
        '
        'FormAccEngineFormulaDesigner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 381)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.LblFormula)
        Me.Controls.Add(Me.mmFormula)
        Me.Controls.Add(Me.LblFunction)
        Me.Controls.Add(Me.LblParam)
        Me.Controls.Add(Me.ListFunction)
        Me.Controls.Add(Me.ListParam)
        Me.Name = "FormAccEngineFormulaDesigner"
        Me.Text = "FormAccEngineFormulaDesigner"
        CType(Me.ListFunction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmFormula.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dvpFormula, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblFunction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblParam As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListFunction As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListParam As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents mmFormula As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LblFormula As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dvpFormula As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
