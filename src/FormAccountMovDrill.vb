' Shows one GL account's movements between two dates in a modal grid, with a running total per row
' and a closing balance row, and offers print preview and Excel export. The constructor does all
' the work: it fetches the rows from the portfolio service, adds lookup description columns and
' the running total, then binds the table and opens the dialog itself. The print and export
' handlers only read the bound grid.
Imports FendarenServiceRef

Public Class FormAccountMovDrill

#Region "STARTS-CLASS-LEVEL-VARIABLES"
    ''' <summary>
    ''' Sets localized captions and tooltips, then fixes the left-to-right order of the grid
    ''' columns, so a new column needs both a caption and an index here.
    ''' </summary>
    Private Sub ApplyUIText()
        AccDate.Caption = MYLanguage.Col_AccountDate
        GLCodedtl.Caption = MYLanguage.Col_GLCode
        AssetCodeDescription.Caption = MYLanguage.Col_AssetCodeDesc
        GLDescription.Caption = MYLanguage.Col_GLDescription
        Debit.Caption = MYLanguage.Col_Debit
        Credit.Caption = MYLanguage.Col_Credit
        Total.Caption = MYLanguage.Col_Total
        Description.Caption = MYLanguage.Col_Description
        KeyInBy.Caption = MYLanguage.Col_KeyInBy
        KeyInDate.Caption = MYLanguage.Col_KeyInDate
        btnPrint.Text = MYLanguage.Btn_Print
        btnExport.Text = MYLanguage.Btn_ExportToExcel
        Me.Text = MYLanguage.Hdr_AccMovementDetails
        btnExport.SuperTip = GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_ExportToExcel)
        btnPrint.SuperTip = GetSuperTips(MYLanguage.Stt_Print, MYLanguage.Stc_Print)

        AccDate.VisibleIndex = 0
        GLCodedtl.VisibleIndex = 1
        GLDescription.VisibleIndex = 2
        Debit.VisibleIndex = 3
        Credit.VisibleIndex = 4
        Total.VisibleIndex = 5
        Description.VisibleIndex = 6
        KeyInBy.VisibleIndex = 7
        KeyInDate.VisibleIndex = 8
    End Sub

    ''' <summary>
    ''' Because ShowDialog is called at the end, the caller only constructs the form. When the
    ''' service returns no rows, a message is shown and the form is never displayed.
    ''' </summary>
    Public Sub New(ByVal GLCode As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Fund As String)
        InitializeComponent()

        ApplyUIText()

        Dim ResultDataTable As New RS_RadarPortFolio.DsProGenBo.sp_GenAccountMovementDataTable
        ResultDataTable = FendarenServices.RadarPortFolioService.GenAccountMov(g_CurrentCompanyID, StartDate, EndDate, Fund, GLCode, 0, Nothing)
        If ResultDataTable.Rows.Count = 0 Then
            MessageBox.Show(MYLanguage.Str_AccLedgerNotFound, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Looks up the GL description by the last six characters of GLCode, so GLCode must be at
        ' least six characters long.
        Dim GLDesc As String = FendarenServices.UtilityService.GetDesc("Description", "BoAAAGLChartSdf", "qGLCode", GLCode.Substring(Len(GLCode) - 6), "")
        Dim NewDataColumn As New DataColumn("GLDesc")
        NewDataColumn.DefaultValue = GLDesc

        Dim splitGLCode As String() = GLCode.Split("-")

        ' Needs a hyphen in GLCode and drops the first three characters of the second segment
        ' before the lookup. A lookup result of "0" is shown as cash and cash equivalent.
        Dim AssetCodeDescription As String = FendarenServices.UtilityService.GetDesc("Description", "BoAAAGLAssetCodeSdf", "qAssetAccType", splitGLCode(1).ToString.Remove(0, 3), "")
        Dim NewDataColumn2 As New DataColumn("AssetCodeDescription")
        NewDataColumn2.DefaultValue = IIf(AssetCodeDescription = "0", "Cash and Cash Equivalent", AssetCodeDescription)

        ResultDataTable.Columns.Add(NewDataColumn)
        ResultDataTable.Columns.Add(NewDataColumn2)
        ResultDataTable.Columns.Add(New DataColumn("Total", GetType(Double)))

        Dim TotalValue As Double = 0
        ' Running balance in row order, for example DR 100 and CR 0 gives 100, then DR 0 and CR
        ' -40 gives 60. The result depends on the order in which the service returns the rows.
        For Each dr As DataRow In ResultDataTable.Rows
            dr("Total") = dr("AmountDR") + dr("AmountCR") + TotalValue
            TotalValue = dr("Total")
        Next

        Dim TotalCreditDR As Double = ResultDataTable.Compute("Sum(AmountDR)", String.Empty)
        Dim TotalCreditCR As Double = ResultDataTable.Compute("Sum(AmountCR)", String.Empty)
        If IsDBNull(TotalCreditDR) Then
            TotalCreditDR = 0
        End If
        If IsDBNull(TotalCreditCR) Then
            TotalCreditCR = 0
        End If

        ' The closing row's Total is the sum of all debits plus all credits, which equals the last
        ' running total. In the example above that is 60.
        Dim NewRow As DataRow
        NewRow = ResultDataTable.NewRow()
        NewRow("TrnDate") = EndDate
        'EndBalance
        NewRow("TranDesc") = MYLanguage.Col_EndBalance
        NewRow("FundCode") = ""

        NewRow("TranID") = ""
        NewRow("GLCode") = GLCode
        NewRow("AmountDR") = TotalCreditDR
        NewRow("AmountCR") = TotalCreditCR
        NewRow("Total") = TotalCreditCR + TotalCreditDR
        NewRow("KeyInBy") = ""
        NewRow("KeyInDate") = EndDate
        ResultDataTable.Rows.Add(NewRow)
        gcAccDetail.DataSource = ResultDataTable
        GridView2.BestFitColumns()

        'ReplacetheTranDesc
        Dim DrArray As DataRow()
        ' Runs after binding, so the edits show in the grid. Only a single match is relabelled:
        ' the service's "Open Balance" text becomes the localized label and its GL description is
        ' cleared.
        DrArray = ResultDataTable.Select("TranDesc='Open Balance'")
        If DrArray.Length = 1 Then
            DrArray(0)("GLDesc") = ""
            DrArray(0)("TranDesc") = MYLanguage.Str_OpenBalance
        End If

        Me.ShowIcon = True 'For Top Left Icon

        Me.CenterToScreen()
        btnPrint.Focus()
        Me.ShowDialog()
    End Sub

#End Region

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The link and its printing system live until the preview window closes, and the handler
        ' below disposes both at that point.
        Dim pcl As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
        pcl.Component = Me.gcAccDetail
        pcl.Landscape = True 'Determine portrait or landscape mode
        pcl.Margins.Left = 1
        pcl.Margins.Right = 1
        pcl.ShowPreview()
        Dim ps As DevExpress.XtraPrinting.PrintingSystem = CType(pcl.PrintingSystem, DevExpress.XtraPrinting.PrintingSystem)
        AddHandler ps.PreviewFormEx.FormClosed, Sub(s As Object, args As FormClosedEventArgs)
                                                    pcl.Dispose()
                                                    ps.Dispose()
                                                End Sub
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ' Cancelling the save dialog exits without exporting.
        If SaveFile.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        SaveFile.OverwritePrompt = True
        SaveFile.AddExtension = True
        Me.gcAccDetail.ExportToXls(SaveFile.FileName)
    End Sub

End Class
