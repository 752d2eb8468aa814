' Shows, as a modal dialog, the change history that the general service returns for one table name
' and field name, with localized captions, and lets the user export the grid to an .xls file.
Imports FendarenServiceRef

Public Class FormGeneralStaticHst
    ''' <summary>
    ''' Captions, data loading and binding all happen here, and ShowDialog then blocks, so
    ''' constructing the form also displays it.
    ''' </summary>
    Public Sub New(qTable As String, qcolumn As String)
        InitializeComponent()
        Call Init()
        Dim MyTable As New RS_SDFGeneral.dsSDFGeneral.aaAAAGeneralStaticHstDataTable
        MyTable = FendarenServices.SDFGeneralService.GetaaAAAGeneralStaticHstbyTableNamenFieldName(qTable, qcolumn)
        gcGeneralStatic.DataSource = MyTable
        ' Runs after binding so the column widths fit the loaded rows.
        GridView1.BestFitColumns()
        ShowDialog()
    End Sub
    Sub Init()
        Call ApplyUIText()
    End Sub
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_GeneralStaticForm
        lblTitle.Text = MYLanguage.Str_GeneralStaticHst

        gvEffectiveDate.Caption = MYLanguage.Col_EffectiveDate
        gvIDCode.Caption = MYLanguage.Col_IDCode
        gvFieldName.Caption = MYLanguage.Col_FieldName
        gvTableName.Caption = MYLanguage.Col_Table
        gvValue.Caption = MYLanguage.Col_NewValue
        btnExport.Text = MYLanguage.Btn_Export
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try
            Dim sf = New SaveFileDialog
            sf.Filter = "Excel file|*.xls"
            sf.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so nothing is exported.
            If sf.FileName <> "" Then gcGeneralStatic.ExportToXls(sf.FileName)
        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it; otherwise it is
            ' swallowed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
