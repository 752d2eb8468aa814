<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRRURWizard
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
        Me.WizUR = New DevExpress.XtraWizard.WizardControl()
        Me.WizPg0 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.RGRptType = New DevExpress.XtraEditors.RadioGroup()
        Me.WizPg1 = New DevExpress.XtraWizard.WizardPage()
        Me.UCRRWizard = New UCRRWizard()
        Me.UcrrReportWiz = New UCRRReportWiz()
        Me.WizPgFinal = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.WizPg3 = New DevExpress.XtraWizard.WizardPage()
        Me.UCRRGrpRpt = New UCRRReportListSetting()
        Me.WizPg2 = New DevExpress.XtraWizard.WizardPage()
        Me.UcrrusParamSetting = New UCRRUSParamSetting()
        CType(Me.WizUR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizUR.SuspendLayout()
        Me.WizPg0.SuspendLayout()
        CType(Me.RGRptType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizPg1.SuspendLayout()
        Me.WizPg3.SuspendLayout()
        Me.WizPg2.SuspendLayout()
        Me.SuspendLayout()
        '
        'WizUR
        '
        Me.WizUR.CausesValidation = False
        Me.WizUR.Controls.Add(Me.WizPg0)
        Me.WizUR.Controls.Add(Me.WizPg1)
        Me.WizUR.Controls.Add(Me.WizPgFinal)
        Me.WizUR.Controls.Add(Me.WizPg3)
        Me.WizUR.Controls.Add(Me.WizPg2)
        Me.WizUR.Name = "WizUR"
        Me.WizUR.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WizPg0, Me.WizPg1, Me.WizPg2, Me.WizPg3, Me.WizPgFinal})
        Me.WizUR.Text = "One Portfolio Report Engine"
        '
        'WizPg0
        '
        Me.WizPg0.Controls.Add(Me.LabelControl1)
        Me.WizPg0.Controls.Add(Me.RGRptType)
        Me.WizPg0.IntroductionText = "This wizard simplifies the implementation of a complex set of report creation " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tasks by guiding" &
    " the user through a series of simple steps"
        Me.WizPg0.Name = "WizPg0"
        Me.WizPg0.Text = "Welcome to the User Reporting Wizard"
        '
        'LabelControl1
        '
        Me.LabelControl1.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LabelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.LabelControl1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.LabelControl1.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.LabelControl1.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.[Default]
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.LabelControl1.LineLocation = DevExpress.XtraEditors.LineLocation.[Default]
        Me.LabelControl1.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.[Default]
        Me.LabelControl1.Location = New System.Drawing.Point(3, 65)
        Me.LabelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Please select report type"
        Me.LabelControl1.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        '
        'RGRptType
        '
        Me.RGRptType.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.RGRptType.EditValue = "CR"
        Me.RGRptType.Location = New System.Drawing.Point(144, 65)
        Me.RGRptType.Name = "RGRptType"
        Me.RGRptType.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.[Default]
        Me.RGRptType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGRptType.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RGRptType.Properties.Appearance.Options.UseFont = True
        Me.RGRptType.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RGRptType.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.RGRptType.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.RGRptType.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.RGRptType.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.RGRptType.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RGRptType.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RGRptType.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.RGRptType.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.RGRptType.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.RGRptType.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.RGRptType.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RGRptType.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RGRptType.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.RGRptType.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.RGRptType.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.RGRptType.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.RGRptType.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RGRptType.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RGRptType.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.RGRptType.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.RGRptType.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.RGRptType.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.RGRptType.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.RGRptType.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.RGRptType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.RGRptType.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.RGRptType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("CR", "Crystal Report"), New DevExpress.XtraEditors.Controls.RadioGroupItem("EX", "Excel Report"), New DevExpress.XtraEditors.Controls.RadioGroupItem("UR", "User Report"), New DevExpress.XtraEditors.Controls.RadioGroupItem("DX", "DevExpress Report")})
        Me.RGRptType.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.RGRptType.Size = New System.Drawing.Size(374, 211)
        Me.RGRptType.TabIndex = 0
        Me.RGRptType.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        '
        'WizPg1
        '
        Me.WizPg1.Controls.Add(Me.UCRRWizard)
        Me.WizPg1.Controls.Add(Me.UcrrReportWiz)
        Me.WizPg1.DescriptionText = "Creating report or report instances. Same report used multiple times by renaming " &
    "it into different name."
        Me.WizPg1.Name = "WizPg1"
        Me.WizPg1.Text = "Step 1: Create Report"
        '
        'UCRRWizard
        '
        Me.UCRRWizard.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.UCRRWizard.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.UCRRWizard.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.UCRRWizard.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.UCRRWizard.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.UCRRWizard.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.UCRRWizard.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UCRRWizard.Location = New System.Drawing.Point(0, 248)
        Me.UCRRWizard.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.UCRRWizard.Name = "UCRRWizard"
        Me.UCRRWizard.pReportName = Nothing
        Me.UCRRWizard.Size = New System.Drawing.Size(716, 197)
        Me.UCRRWizard.TabIndex = 1
        '
        'UcrrReportWiz
        '
        Me.UcrrReportWiz.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.UcrrReportWiz.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.UcrrReportWiz.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.UcrrReportWiz.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.UcrrReportWiz.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.UcrrReportWiz.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.UcrrReportWiz.Dock = System.Windows.Forms.DockStyle.Top
        Me.UcrrReportWiz.Location = New System.Drawing.Point(0, 0)
        Me.UcrrReportWiz.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.UcrrReportWiz.Name = "UcrrReportWiz"
        Me.UcrrReportWiz.pReportName = Nothing
        Me.UcrrReportWiz.Size = New System.Drawing.Size(716, 242)
        Me.UcrrReportWiz.TabIndex = 0
        '
        'WizPgFinal
        '
        Me.WizPgFinal.Name = "WizPgFinal"
        '
        'WizPg3
        '
        Me.WizPg3.Controls.Add(Me.UCRRGrpRpt)
        Me.WizPg3.DescriptionText = "Adding Report into viewable group"
        Me.WizPg3.Name = "WizPg3"
        Me.WizPg3.Text = "Step 2 : Choose where you want to view your report"
        '
        'UCRRGrpRpt
        '
        Me.UCRRGrpRpt.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.UCRRGrpRpt.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.UCRRGrpRpt.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.UCRRGrpRpt.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.UCRRGrpRpt.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.UCRRGrpRpt.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.UCRRGrpRpt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UCRRGrpRpt.Location = New System.Drawing.Point(0, 0)
        Me.UCRRGrpRpt.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.UCRRGrpRpt.Name = "UCRRGrpRpt"
        Me.UCRRGrpRpt.Size = New System.Drawing.Size(716, 445)
        Me.UCRRGrpRpt.TabIndex = 0
        '
        'WizPg2
        '
        Me.WizPg2.Controls.Add(Me.UcrrusParamSetting)
        Me.WizPg2.DescriptionText = "Allow user to setup parameter referel to allow easy refence during parameter sele" &
    "ction for report preview."
        Me.WizPg2.Name = "WizPg2"
        Me.WizPg2.Text = "Step 2: Set Up parameter"
        '
        'UcrrusParamSetting
        '
        Me.UcrrusParamSetting.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.UcrrusParamSetting.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.UcrrusParamSetting.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.UcrrusParamSetting.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.UcrrusParamSetting.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.UcrrusParamSetting.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.UcrrusParamSetting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcrrusParamSetting.Location = New System.Drawing.Point(0, 0)
        Me.UcrrusParamSetting.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.UcrrusParamSetting.Name = "UcrrusParamSetting"
        Me.UcrrusParamSetting.pReportName = Nothing
        Me.UcrrusParamSetting.Size = New System.Drawing.Size(716, 445)
        Me.UcrrusParamSetting.TabIndex = 0
        '
        'FormRRURWizard
        '
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(748, 590)
        Me.Controls.Add(Me.WizUR)
        Me.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Name = "FormRRURWizard"
        Me.Text = "User Report Wizard"
        CType(Me.WizUR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizUR.ResumeLayout(False)
        Me.WizPg0.ResumeLayout(False)
        Me.WizPg0.PerformLayout()
        CType(Me.RGRptType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizPg1.ResumeLayout(False)
        Me.WizPg3.ResumeLayout(False)
        Me.WizPg2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizUR As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WizPg0 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents WizPg1 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents WizPgFinal As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RGRptType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents WizPg3 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents UCRRGrpRpt As UCRRReportListSetting
    Friend WithEvents WizPg2 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents UcrrReportWiz As UCRRReportWiz
    Friend WithEvents UCRRWizard As UCRRWizard
    Friend WithEvents UcrrusParamSetting As UCRRUSParamSetting
End Class
