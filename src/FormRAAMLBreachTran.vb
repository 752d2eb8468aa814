' Shows the AML breach work records for one breach serial code in a modal grid, with print preview
' and Excel export. The constructor sets the captions, fetches the rows from the compliance
' service, binds them and opens the form as a dialog itself, so callers only need to construct it.
Imports DevExpress.XtraPrinting
Imports ObreRo.MainMdl
Imports FendarenServiceRef.RS_SDFCompliance.dsSDFCompliance
Imports FendarenServiceRef

Public Class FormRAAMLBreachTran
    Private Sub ApplyUIText()
        btnPrint.Text = MYLanguage.Btn_Print
        btnExport.Text = MYLanguage.Btn_ExportToExcel
        Me.Text = "AML Breached Transactions"

        btnExport.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_ExportToExcel)
        btnPrint.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Print, MYLanguage.Stc_Print)

    End Sub
    Public Sub New(ByVal BreachSerialCode As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        Dim dt As New AML_BreachWorkDataTable
        dt = FendarenServices.SDFComplianceService.GetAMLBreachWorkByBreachSerialCode(BreachSerialCode)
        ' With no rows the constructor shows a notice and returns without opening the form.
        If dt.Rows.Count = 0 Then
            MessageBox.Show(MYLanguage.Str_NoBreachData, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Me.gcAMLBreachWork.DataSource = dt
        ' Column widths are fitted after binding, so they match the loaded data.
        Me.GridView1.BestFitColumns()

        Me.ShowIcon = True
        Me.CenterToScreen()
        Me.btnPrint.Focus()
        ' ShowDialog blocks, so New returns only once the user closes the form.
        Me.ShowDialog()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim printLink As New PrintableComponentLink(New PrintingSystem())
        printLink.Component = Me.gcAMLBreachWork
        printLink.Landscape = True
        printLink.Margins.Left = 1
        printLink.Margins.Right = 1
        printLink.ShowPreview()
    End Sub
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Dim result As DialogResult = SaveFile.ShowDialog()
        SaveFile.OverwritePrompt = True
        SaveFile.AddExtension = True
        If result = DialogResult.OK Then
            ' The export runs only when the user confirms a file name; cancelling does nothing.
            gcAMLBreachWork.ExportToXls(SaveFile.FileName)
        End If
    End Sub
End Class
