' A report form that shows matched trades for one trade date and one local-or-foreign choice,
' fetched from the matching engine service into a grid, which can be exported to PDF or XLS. Call
' SetTradeDateCycle before the form loads, because Load copies the stored values into the controls
' and then fills the grid from those controls.
Imports FendarenCommonLib

Public Class FormCTMMatchedTradeRpt

#Region "Declaration"
    Private m_dtTradeDate As Date
    ''' <summary>
    ''' Used directly as the selected index of CmbLocalForeign, so it must match that combo's item
    ''' order.
    ''' </summary>
    Private m_iCycle As Integer

#End Region

#Region "Event Handler"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call ApplyUIText()

    End Sub

    Private Sub ApplyUIText()
        LblTradeDate.Text = MYLanguage.Lbl_TradeDate
        LblLocalForeign.Text = MYLanguage.Lbl_LocalOrForeign
    End Sub

    ''' <summary>
    ''' Only the Load handler reads these fields, so later calls do not change the form.
    ''' </summary>
    Public Sub SetTradeDateCycle(ByVal v_dtTradeDate As Date, ByVal v_iCycle As Integer)
        m_dtTradeDate = v_dtTradeDate
        m_iCycle = v_iCycle
    End Sub

    Private Sub FormCTMMatchedTradeRpt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DtTradeDate.DateTime = m_dtTradeDate
            CmbLocalForeign.SelectedIndex = m_iCycle
            LoadGrid()
        Catch ex As Exception
            ' The exception policy decides whether the exception is rethrown or only handled here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadGrid()
        Try
            Dim m_dtTbl As New FendarenServiceRef.RS_MatchingEngine.DsProGenFo.CTMMatchedTradeRptDataTable
            ' The service gets the combo index and only the date part, so any time of day is
            ' dropped.
            m_dtTbl = FendarenServiceRef.FendarenServices.MatchingEngineService.CTMMatchedTradeReport(CmbLocalForeign.SelectedIndex, DtTradeDate.DateTime.Date)
            ' Setting the source to Nothing first makes each load a fresh binding to the new
            ' table.
            GridData.DataSource = Nothing
            GridData.DataSource = m_dtTbl
            GridViewData.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        Try
            Dim oSaveFile As New SaveFileDialog With {.Filter = "PDF File|*.pdf|Excel File|*.xls"}
            oSaveFile.ShowDialog()
            ' A cancelled dialog leaves the name empty, so nothing is exported.
            If oSaveFile.FileName <> "" Then
                ' Only names ending in ".pdf" (any case) export as PDF. All others go to XLS.
                If oSaveFile.FileName.EndsWith(".pdf", StringComparison.OrdinalIgnoreCase) Then
                    GridViewData.BestFitColumns()
                    GridViewData.ExportToPdf(oSaveFile.FileName)
                Else
                    GridViewData.BestFitColumns()
                    GridViewData.ExportToXls(oSaveFile.FileName)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnLoad_Click(sender As Object, e As EventArgs) Handles BtnLoad.Click
        Try

            ' Reloads from the controls' current values, not from the stored fields.
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region


End Class
