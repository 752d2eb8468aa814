' Handles the local-transaction side of trade matching on this control. It copies equity
' allocations for a counterparty, trade date and cycle into CTM position rows, and shows matched
' trades in a grid. It also totals transaction counts across the selected broker rows and opens a
' Crystal report in its own maximized window. The trade date picker and the CmbLocalForeign
' selected index act as shared filters: the index is passed as the cycle to both service reads and
' is also written into imported rows and report parameters. All methods except the report method
' route exceptions through the PresentationPolicy handler and rethrow only when it returns True.
Imports DevExpress.XtraReports.UI
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports DevExpress.XtraReports.Parameters
Imports FendarenServiceRef
Imports DevExpress.XtraEditors
Imports FendarenServiceRef.RS_RadarReport
Imports FendarenServiceRef.RS_PFMaster
Imports FendarenControls
Imports System.ServiceModel
Imports DevExpress.XtraBars
Imports System.Net.Mail
Imports FendarenServiceRef.RS_RadarStock
Imports FendarenServiceRef.RS_MatchingEngine
Imports DevExpress
Imports System.IO.Compression

Partial Public Class UCRPTradeMatchingList
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Builds one CTM row per equity allocation returned for the counterparty, date and cycle, then
    ''' saves the whole table with a single service call; with no allocations an empty table is
    ''' still sent.
    ''' </summary>
    Private Sub ImportLocalTransaction(ByVal v_sCPCode As String)
        Try
            ' Read once outside the loop because every imported row carries the same client BIC.
            Dim sClientBIC As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CTM_MY_BIC")
            Dim dtFoCTMPositionTrn As New RS_MatchingEngine.DsProGenFo.FoCTMPositionTrnDataTable
            Dim dtEqtPositionTrn_CTM As New RS_RadarStock.DsProEqtFo.FoEqtPositionTrn_CTMDataTable
            Dim row As RS_MatchingEngine.DsProGenFo.FoCTMPositionTrnRow

            dtEqtPositionTrn_CTM = FendarenServiceRef.FendarenServices.RadarStockService.GetFoEqtPositionTrn_CTM_Broker_Date_Cycle(v_sCPCode, DtTradeDate.DateTime.Date, CmbLocalForeign.SelectedIndex)

            For i As Integer = 0 To dtEqtPositionTrn_CTM.Rows.Count - 1
                row = dtFoCTMPositionTrn.NewFoCTMPositionTrnRow
                ' Each row takes a fresh run number from the service, so every row costs a service
                ' call for its ID plus one for the broker BIC lookup below.
                row.qCTMID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("CTM")
                row.qBlockID = dtEqtPositionTrn_CTM(i).OrderGrpID
                row.qAllocationID = dtEqtPositionTrn_CTM(i).qStkTrnID
                row.BrokerBIC = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("BICCode", "aaAAACounterPartySdf", "qCPCode", dtEqtPositionTrn_CTM(i).qCPCode, "")
                row.ClientBIC = sClientBIC
                row.qProductType = "EQT"
                row.qTrnCode = dtEqtPositionTrn_CTM(i).qTrnCode
                row.TradeDate = dtEqtPositionTrn_CTM(i).TradeDate
                row.qStockCode = dtEqtPositionTrn_CTM(i).qStockCode
                row.DealPrice = dtEqtPositionTrn_CTM(i).AlloPrice
                row.SettleDate = dtEqtPositionTrn_CTM(i).SettleDate
                row.SettCurrency = dtEqtPositionTrn_CTM(i).SettCurrency
                ' Quantities and proceeds are stored as magnitudes, so an allocation with AlloQty
                ' -5000 is saved as 5000.
                row.Block_Quantity = Math.Abs(dtEqtPositionTrn_CTM(i).AlloQty)
                row.Block_GrossProceed = Math.Abs(dtEqtPositionTrn_CTM(i).GrossProceed)
                row.Block_Commission = Math.Abs(dtEqtPositionTrn_CTM(i).BrokerageFee)
                row.qFundCode = dtEqtPositionTrn_CTM(i).qFundCode
                row.AllocationQuantity = Math.Abs(dtEqtPositionTrn_CTM(i).AlloQty)
                row.AllocationGrossProceed = Math.Abs(dtEqtPositionTrn_CTM(i).GrossProceed)
                row.AllocationNetProceed = Math.Abs(dtEqtPositionTrn_CTM(i).NetProceed)
                row.AllocationCommission = dtEqtPositionTrn_CTM(i).BrokerageFee
                row.ClearingFee = dtEqtPositionTrn_CTM(i).ClearingFee
                row.StampDuty = dtEqtPositionTrn_CTM(i).StampDuty
                row.GST = dtEqtPositionTrn_CTM(i).VAT
                row.AccInt = 0
                row.OtherFee = dtEqtPositionTrn_CTM(i).OtherFee
                ' New rows start unvalidated with an empty ValidatedBy, while ValidatedDate still
                ' receives the import time.
                row.MatchStatus = "P"
                row.Source = "INT"
                row.Remarks = dtEqtPositionTrn_CTM(i).Omnibus
                row.BrokerRefNo = ""
                row.Cycle = CmbLocalForeign.SelectedIndex
                row.Validated = False
                row.ValidatedDate = Date.Now
                row.ValidatedBy = ""

                dtFoCTMPositionTrn.Rows.Add(row)
            Next

            FendarenServiceRef.FendarenServices.MatchingEngineService.UpdateFoCTMPositionTrn(dtFoCTMPositionTrn)
        Catch ex As Exception
            ' When HandleException returns False the error is swallowed; a failure before the
            ' update call then leaves nothing saved.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub LoadMatchedTrade()
        Try
            ' Loads matched trades for the chosen date and cycle.
            Dim dtFoCTMPositionTrn As RS_MatchingEngine.DsProGenFo.FoCTMPositionTrnDataTable = FendarenServiceRef.FendarenServices.MatchingEngineService.GetFoCTMPositionTrnByMatchedTrade_Cycle(DtTradeDate.DateTime.Date, CmbLocalForeign.SelectedIndex)
            ' Clearing the data source first drops the grid's previous binding before the new
            ' table is attached; BestFitColumns then sizes the columns to the fresh contents.
            GridMatchedTrade.DataSource = Nothing
            GridMatchedTrade.DataSource = dtFoCTMPositionTrn
            GridViewMatchedTrade.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Sums the TranCount cell over every selected broker row, e.g. two selected rows with 3 and 5
    ''' give 8.
    ''' </summary>
    Private Function GetSelectedBrokersTotalTranCount() As Integer
        Try
            Dim v_iTotalRecord As Integer = 0
            Dim aSelectedFundRows() As Integer = GridViewBroker.GetSelectedRows()
            For Each iRowHandleParent As Integer In aSelectedFundRows
                ' Negative row handles are not data rows, so they are skipped.
                If iRowHandleParent > -1 Then
                    v_iTotalRecord += CInt(GridViewBroker.GetRowCellValue(iRowHandleParent, "TranCount"))
                End If
            Next
            Return v_iTotalRecord
        Catch ex As Exception
            ' If the handler swallows the error, execution leaves the Try without a Return and the
            ' function yields 0, the Integer default.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function
    ''' <summary>
    ''' Loads the Crystal report at sPath and logs it and its subreports on with database details
    ''' from the service. It then fills the parameters and shows the report in a new maximized
    ''' window.
    ''' </summary>
    Private Sub ReportPara(user As String, CompanyCode As String, ByVal sPath As String)
        ' Packs the values into one string and splits it on ";", so they reach report parameters 0
        ' to 3 in the order user, company, trade date, cycle; a value containing ";" would add an
        ' extra parameter and shift the rest.
        Dim paraTemp As String() = (user & ";" & CompanyCode & ";" & DtTradeDate.DateTime.Date & ";" & CmbLocalForeign.SelectedIndex).Split(";"c)
        Dim s As String
        Dim userID As String = ""
        Dim p As String = ""
        Dim ds As String = ""
        Dim ic As String = ""

        Dim report As New UCRRReportPreview
        Dim ci As New CrystalDecisions.Shared.ConnectionInfo
        Dim rd As ReportDocument = New ReportDocument
        Dim crystalReportViewer1 As New CrystalDecisions.Windows.Forms.CrystalReportViewer With {
            .ActiveViewIndex = 0,
            .BorderStyle = BorderStyle.FixedSingle,
            .Dock = DockStyle.Fill,
            .Location = New Point(0, 0),
            .Name = "CrystalReportViewer"
        }
        Dim ConnectionInfo() As String = FendarenServiceRef.FendarenServices.RadarReportService.GetConnectionInfo

        Dim DefaultPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Dim DiskOpts As New DiskFileDestinationOptions
        Dim m_FormatOptions As New PdfRtfWordFormatOptions

        For i As Integer = 0 To ConnectionInfo.Length - 1
            ' Each entry is read as "key=value", keeping the trimmed text after the first "=", e.g.
            ' "Initial Catalog = PortDB" gives "PortDB".
            s = Trim(ConnectionInfo(i).Substring(ConnectionInfo(i).IndexOf("=") + 1))

            ' Like matches by prefix and, under the default binary compare, by case; unmatched
            ' entries are ignored, and a missing key leaves its value empty.
            If ConnectionInfo(i) Like "Data Source*" Then
                ds = s
            End If

            If ConnectionInfo(i) Like "Initial Catalog*" Then
                ic = s
            End If

            If ConnectionInfo(i) Like "User ID*" Then
                userID = s
            End If

            If ConnectionInfo(i) Like "Password*" Then
                p = s
            End If
        Next

        ci.ServerName = ds
        ci.DatabaseName = ic
        ci.UserID = userID
        ci.Password = p
        ci.IntegratedSecurity = False
        ' The document is loaded before logon details and parameter values are applied to it.
        rd.Load(sPath)

        report.SetDBLogonForSubreports(ci, rd)
        report.SetDBLogonForReport(ci, rd)
        rd.SetParameterValue(0, g_CurrentCompanyID)
        For ipara = 0 To paraTemp.GetUpperBound(0)
            rd.SetParameterValue(ipara, paraTemp(ipara))
        Next
        crystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        crystalReportViewer1.ReportSource = rd

        Dim form1 As New Form With {
            .WindowState = FormWindowState.Maximized
        }
        ' The report document is closed and disposed only when the window closes, because the
        ' viewer reads from it while it is open.
        AddHandler form1.FormClosed, Sub(closedSender As Object, closedArgs As FormClosedEventArgs)
                                         rd.Close()
                                         rd.Dispose()
                                     End Sub
        form1.Show()
        form1.Controls.Add(crystalReportViewer1)
    End Sub
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        Try
            ' Refresh reloads only the broker status list.
            LoadBrokerStatus()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
