' Loads placement slips and fund holdings from the cash service into two DevExpress grids, adds
' computed columns to the returned tables, and previews each grid as an A3 landscape page fitted
' to one page wide. LoadPlacement checks the trustee and financial-institution selections against
' the shared sPrintPlacementMode, so the print handler sets that mode before it calls
' LoadPlacement. Each preview builds a new PrintingSystem1 and points the shared
' PrintableComponentLink1 at the grid to print. Failures in every method go to the
' "PresentationPolicy" exception policy, which decides whether the exception is thrown again.
Imports DevExpress.XtraEditors
Imports DevExpress.Spreadsheet
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports FendarenMultilingual.FendarenMultilingual
Imports System.Linq.Expressions
Imports System.ServiceModel
Imports DevExpress.Utils.CommonDialogs
Imports System.Security.AccessControl
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Native
Imports System.Runtime.InteropServices.ComTypes
Imports DevExpress.Charts.Native
Imports System.Runtime.Remoting.Contexts

Partial Public Class UCRCRptPrinting
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Placement"

    ''' <summary>
    ''' Loads placement slips for the current selection and adds the computed columns. r_bRwCnt
    ''' turns False when validation blocks the load, and the function then returns False, or when
    ''' no rows are found, and the function then returns True.
    ''' </summary>
    Private Function LoadPlacement(ByRef r_bRwCnt As Boolean) As Boolean

        Try
            r_bRwCnt = True
            LoadPlacement = False
            Dim strTrustee As String
            Dim strFI As String

            ' Only the emptiness test uses the trimmed text; a non-blank selection is passed on
            ' untrimmed. "%%" marks an empty choice, and the checks below treat it as nothing
            ' selected.
            strTrustee = Trim(cmbTrustee.EditValue)
            If strTrustee = "" Then
                strTrustee = "%%"
            Else
                strTrustee = cmbTrustee.EditValue
            End If

            strFI = Trim(cmbFI.EditValue)
            If strFI = "" Then
                strFI = "%%"
            Else
                strFI = cmbFI.EditValue
            End If

            ' In Print mode, the trustee option without page mode needs a trustee, and any other
            ' option needs an FI. In page mode the trustee option skips this check. Any other mode
            ' needs at least one of the two.
            If sPrintPlacementMode = "Print" Then
                If rbTrustee.Checked = True Then
                    If chkAutoPrintByPagePlacement.Checked = False Then
                        If strTrustee = "%%" Then
                            r_bRwCnt = False
                            MessageBox.Show(strMsgSelectTrusteeToPrint)
                            Exit Function
                        End If
                    End If
                Else
                    If strFI = "%%" Then
                        r_bRwCnt = False
                        MessageBox.Show(strMsgSelectFIToPrint)
                        Exit Function
                    End If
                End If
            Else
                If strFI = "%%" And strTrustee = "%%" Then
                    r_bRwCnt = False
                    MessageBox.Show(strMsgSelctFITrusteeToPrint)
                    Exit Function
                End If
            End If

            ' The grid is detached before the table's rows are cleared and the table is replaced
            ' by the service result.
            GCPlacement.DataSource = Nothing
            DTPlacement.Rows.Clear()
            If sPrintPlacementMode = "Load" Then
                ' Load mode always filters by the selected trustee and FI and never by the page
                ' flag.
                DTPlacement = FendarenServiceRef.FendarenServices.RadarCashService.getDataForRptCshPlacementSlip(strTrustee, strFI, "%%", "%%")
            Else
                If rbTrustee.Checked = True Then
                    If chkAutoPrintByPagePlacement.Checked = True Then
                        ' Page mode ignores both selections and filters only by the page number
                        ' that the caller's loop writes into txtPrintPageFlagPlacement.
                        DTPlacement = FendarenServiceRef.FendarenServices.RadarCashService.getDataForRptCshPlacementSlip("%%", "%%", txtPrintPageFlagPlacement.Text, "%%")
                    Else
                        DTPlacement = FendarenServiceRef.FendarenServices.RadarCashService.getDataForRptCshPlacementSlip(strTrustee, strFI, "%%", "%%")
                    End If
                Else
                    DTPlacement = FendarenServiceRef.FendarenServices.RadarCashService.getDataForRptCshPlacementSlip(strTrustee, strFI, "%%", "%%")
                End If
            End If

            If DTPlacement.Rows.Count = 0 Then
                MessageBox.Show(strMsgNoMMTrn)
                ' An empty result is not a failure. r_bRwCnt turns False and True is returned, so
                ' in page mode the caller skips this page and goes on to the next.
                r_bRwCnt = False
                LoadPlacement = True
                Exit Function
            End If

            ' Only the first row decides which counterparty goes into the shared DTCP field. The
            ' broker option uses its qCPCode and every other option uses its TrusteeCode.
            Dim strQCPCode As String
            If rbBroker.Checked = True Then
                strQCPCode = DTPlacement(0).qCPCode
            Else
                strQCPCode = DTPlacement(0).TrusteeCode
            End If

            DTCP = FendarenServiceRef.FendarenServices.SDFCPService.GetCounterPartyByCPCode(strQCPCode)

            GCPlacement.Enabled = True
            GCPlacement.DataSource = DTPlacement

            ' The columns are added to the table the service has just returned. If a column of the
            ' same name were already present, Add would throw.
            DTPlacement.Columns.Add(New DataColumn("CalWithInj", GetType(Decimal)))
            DTPlacement.Columns.Add(New DataColumn("SourceBankAccNum", GetType(String)))
            DTPlacement.Columns.Add(New DataColumn("InterestRate", GetType(String)))
            DTPlacement.Columns.Add(New DataColumn("CalPI", GetType(Decimal)))
            DTPlacement.Columns.Add(New DataColumn("FI", GetType(String)))
            DTPlacement.Columns.Add(New DataColumn("CalIntDue", GetType(Decimal)))

            For i As Integer = 0 To DTPlacement.Rows.Count - 1
                ' CalWithInj is FaceValue minus (MaturityPrinciple + InterestRM), and CalPI below
                ' is that sum. For example, 1,000,000 − (990,000 + 5,000) gives 5,000 and 995,000.
                DTPlacement(i)("CalWithInj") = DTPlacement(i)("FaceValue") - (DTPlacement(i)("MaturityPrinciple") + DTPlacement(i)("InterestRM"))
                DTPlacement(i)("SourceBankAccNum") = DTPlacement(i)("SourceBankCode") & " " & DTPlacement(i)("SourceBankAccNo")
                ' The rate is converted to a string and then back to a number by the
                ' multiplication, so 0.0325 becomes 3.25 and is stored as "3.25", with no fixed
                ' number of decimals.
                DTPlacement(i)("InterestRate") = (CStr(CDbl(DTPlacement(i)("Rate"))) * 100)
                DTPlacement(i)("FI") = DTPlacement(i)("qCPCode") & " " & DTPlacement(i)("CPAccNo")
                DTPlacement(i)("CalPI") = DTPlacement(i)("MaturityPrinciple") + DTPlacement(i)("InterestRM")
                ' Interest due is FaceValue × Rate × Tenor/365, rounded to 2 places with halves
                ' going away from zero. For example, 1,000,000 × 0.0325 × 30/365 = 2671.2328…
                ' becomes 2671.23.
                DTPlacement(i)("CalIntDue") = Math.Round(DTPlacement(i)("FaceValue") * DTPlacement(i)("Rate") * (DTPlacement(i)("Tenor") / 365), 2, MidpointRounding.AwayFromZero)
            Next

            ' Print styles let header captions wrap instead of being cut short, inside a header
            ' row 70 pixels tall.
            GvPlacement.BestFitColumns()
            GvPlacement.OptionsPrint.UsePrintStyles = True
            GvPlacement.AppearancePrint.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.None
            GvPlacement.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

            GvPlacement.ColumnPanelRowHeight = 70

            LoadPlacement = True

        Catch ex As Exception
            ' When the policy does not ask for a rethrow, the function returns the False it was
            ' given at the start, and callers report a load error.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Function


    ''' <summary>
    ''' Previews every placement slip with no filters, no selection check and no empty-result check.
    ''' The slip columns differ from LoadPlacement: FI is just qCPCode, the rate has six decimals,
    ''' and CalWithInj and CalPI stay empty and hidden.
    ''' </summary>
    Private Sub btnPrintPlacementAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintPlacementAll.Click
        Try

            DTPlacement = FendarenServiceRef.FendarenServices.RadarCashService.getDataForRptCshPlacementSlip("%%", "%%", "%%", "%%")

            DTPlacement.Columns.Add(New DataColumn("CalWithInj", GetType(Decimal)))
            DTPlacement.Columns.Add(New DataColumn("SourceBankAccNum", GetType(String)))
            DTPlacement.Columns.Add(New DataColumn("InterestRate", GetType(String)))
            DTPlacement.Columns.Add(New DataColumn("CalPI", GetType(Decimal)))
            DTPlacement.Columns.Add(New DataColumn("FI", GetType(String)))
            DTPlacement.Columns.Add(New DataColumn("CalIntDue", GetType(Decimal)))

            For i As Integer = 0 To DTPlacement.Rows.Count - 1
                DTPlacement(i)("SourceBankAccNum") = DTPlacement(i)("SourceBankCode") & " " & DTPlacement(i)("SourceBankAccNo")
                ' Format gives six decimals, so a rate of 0.0325 shows as "3.250000".
                DTPlacement(i)("InterestRate") = Format((CStr(CDbl(DTPlacement(i)("Rate"))) * 100), "0.000000")
                DTPlacement(i)("FI") = DTPlacement(i)("qCPCode")
                DTPlacement(i)("CalIntDue") = Math.Round(DTPlacement(i)("FaceValue") * DTPlacement(i)("Rate") * (DTPlacement(i)("Tenor") / 365), 2, MidpointRounding.AwayFromZero)
            Next

            GCPlacement.Enabled = True

            GCPlacement.DataSource = DTPlacement

            ' The grid builds its columns from the table when it is bound. For that reason, these
            ' columns can be looked up by name only after DataSource is set.
            GvPlacement.Columns("CalWithInj").Visible = False
            GvPlacement.Columns("CalPI").Visible = False
            GvPlacement.Columns("Adjustment").Visible = True
            GvPlacement.Columns("CPName").Visible = True
            GvPlacement.Columns("SourceBankAccNum").Visible = True
            GvPlacement.BestFitColumns()

            ' A new PrintingSystem is used for each preview, with a 200-unit top margin here
            ' instead of the 150 used elsewhere.
            PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem
            PrintableComponentLink1.Component = GCPlacement
            PrintableComponentLink1.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A3
            PrintingSystem1.PageSettings.Landscape = True
            PrintingSystem1.PageSettings.TopMargin = 200
            PrintingSystem1.PageSettings.LeftMargin = 30
            PrintingSystem1.PageSettings.RightMargin = 30
            PrintingSystem1.PageSettings.BottomMargin = 30

            PrintableComponentLink1.CreateDocument(PrintingSystem1)
            ' AutoFitToPagesWidth is set after CreateDocument, so the finished document is scaled
            ' down to one page across.
            PrintingSystem1.Document.AutoFitToPagesWidth = 1
            PrintableComponentLink1.ShowPreview()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Sets Print mode before any load, so LoadPlacement applies the print rules for the selection.
    ''' The placement grid is then previewed once, or once per page in page mode.
    ''' </summary>
    Private Sub btnPrintPlacement_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintPlacement.Click
        Try
            Dim bRwCnt As Boolean

            sPrintPlacementMode = "Print"

            PrintFlag = "Placement"
            If rbTrustee.Checked = True Then  'print by trustee
                If chkAutoPrintByPagePlacement.Checked = True Then
                    ' The loop runs from 0 up to and including the maximum page number. Each page
                    ' is loaded and opened in its own preview.
                    iMaxPrintPage = FendarenServiceRef.FendarenServices.RadarCashService.GetMaxPrintPage()
                    For i As Integer = 0 To iMaxPrintPage
                        txtPrintPageFlagPlacement.Text = i
                        ' A False result means a selection check failed or an exception was
                        ' handled without being thrown again. Either case stops the remaining
                        ' pages.
                        If LoadPlacement(bRwCnt) = False Then
                            MessageBox.Show("Error in loading placement details.")
                            Exit Sub
                        Else
                            ' An empty page returns True with bRwCnt False, so that page's preview
                            ' is skipped and the loop goes on.
                            If bRwCnt = True Then
                                PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem
                                PrintableComponentLink1.Component = GCPlacement
                                PrintableComponentLink1.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A3
                                PrintingSystem1.PageSettings.Landscape = True
                                PrintingSystem1.PageSettings.TopMargin = 150
                                PrintingSystem1.PageSettings.LeftMargin = 30
                                PrintingSystem1.PageSettings.RightMargin = 30
                                PrintingSystem1.PageSettings.BottomMargin = 30
                                PrintableComponentLink1.CreateDocument(PrintingSystem1)
                                PrintingSystem1.Document.AutoFitToPagesWidth = 1
                                PrintableComponentLink1.ShowPreview()
                            End If
                        End If
                    Next
                Else
                    If LoadPlacement(bRwCnt) = False Then
                        MessageBox.Show("Error in loading placement details.")
                        Exit Sub
                    Else
                        If bRwCnt = True Then
                            PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem
                            PrintableComponentLink1.Component = GCPlacement
                            PrintableComponentLink1.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A3
                            PrintingSystem1.PageSettings.Landscape = True
                            PrintingSystem1.PageSettings.TopMargin = 150
                            PrintingSystem1.PageSettings.LeftMargin = 30
                            PrintingSystem1.PageSettings.RightMargin = 30
                            PrintingSystem1.PageSettings.BottomMargin = 30
                            PrintableComponentLink1.CreateDocument(PrintingSystem1)
                            PrintingSystem1.Document.AutoFitToPagesWidth = 1
                            PrintableComponentLink1.ShowPreview()
                        End If
                    End If
                End If
            Else
                ' For the FI option, LoadPlacement has already required an FI, and one preview is
                ' built from the filtered rows.
                If LoadPlacement(bRwCnt) = False Then
                    MessageBox.Show("Error in loading placement details.")
                    Exit Sub
                Else
                    If bRwCnt = True Then
                        PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem
                        PrintableComponentLink1.Component = GCPlacement
                        PrintableComponentLink1.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A3
                        PrintingSystem1.PageSettings.Landscape = True
                        PrintingSystem1.PageSettings.TopMargin = 150
                        PrintingSystem1.PageSettings.LeftMargin = 30
                        PrintingSystem1.PageSettings.RightMargin = 30
                        PrintingSystem1.PageSettings.BottomMargin = 30
                        PrintableComponentLink1.CreateDocument(PrintingSystem1)
                        PrintingSystem1.Document.AutoFitToPagesWidth = 1
                        PrintableComponentLink1.ShowPreview()
                    End If
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


#End Region

#Region "Holding"

    Private Sub btnLoadHolding_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoadHolding.Click
        Try
            ' LoadHolding returns False when a date is missing or an exception was handled. An
            ' empty result returns True, so only its own "no data" message is shown.
            If LoadHolding() = False Then
                MsgBox(strMsgErrorLoadingHolding, MsgBoxStyle.Critical, strMsgErrorLoading)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Function LoadHolding() As Boolean
        Dim DT As FendarenServiceRef.RS_RadarCash.DsProCshFo.sp_RptCshHoldingDataTable

        Try
            LoadHolding = False

            ' This new table is only cleared here. The table the service returns below replaces
            ' it.
            DT = New FendarenServiceRef.RS_RadarCash.DsProCshFo.sp_RptCshHoldingDataTable

            GCHolding.DataSource = Nothing
            DT.Rows.Clear()

            Dim dtHistoryDate1 As DateTime = dtHistoryDate.DateTime
            Dim dtMaturityDate1 As DateTime = dtMaturityDate.DateTime
            ' CDate of a time-only string gives the default DateTime at midnight. A date editor
            ' holding that value counts as not filled in.
            If dtHistoryDate1 = CDate("12:00:00 AM") Or dtMaturityDate1 = CDate("12:00:00 AM") Then
                MsgBox(strMsgKeyInHoldingDateOrMaturityDate, MsgBoxStyle.Critical, strMsgErrorLoading)
                Exit Function
            End If

            Dim sFundCode As String
            ' In VB, Nothing also compares equal to "", so an unset fund combo becomes "%%" too.
            ' Unlike the placement combos, the fund value is not trimmed.
            If cmbFundHolding.EditValue = "" Then
                sFundCode = "%%"
            Else
                sFundCode = cmbFundHolding.EditValue
            End If

            DT = FendarenServiceRef.FendarenServices.RadarCashService.getDataForRptCshHolding(dtHistoryDate1, dtMaturityDate1, sFundCode, "%%")

            If DT.Rows.Count = 0 Then
                MessageBox.Show(strMsgNoMMTrn)
                LoadHolding = True
                Exit Function
            End If

            DT.Columns.Add(New DataColumn("InterestCalc", GetType(Double)))
            For i As Integer = 0 To DT.Rows.Count - 1
                ' InterestCalc is UnitFaceValue × Tenor/Basis × PurchaseYTM/100, so PurchaseYTM is
                ' read as a percentage and the day basis comes from each row. For example, 500,000
                ' × 91/365 × 3.5/100 = 4363.0137… is rounded to 4363.01, with halves going away
                ' from zero.
                DT(i)("InterestCalc") = Math.Round(DT(i)("UnitFaceValue") * (DT(i)("Tenor") / DT(i)("Basis")) * (DT(i)("PurchaseYTM") / 100), 2, MidpointRounding.AwayFromZero)
            Next

            GCHolding.Enabled = True

            GCHolding.DataSource = DT

            GvHolding.BestFitColumns()

            GvHolding.OptionsPrint.UsePrintStyles = True
            GvHolding.AppearancePrint.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.None
            GvHolding.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
            GvHolding.ColumnPanelRowHeight = 70

            LoadHolding = True

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Function

    ''' <summary>
    ''' Loads through the button handler, which reports its own failures and does not return a
    ''' result. After that, the grid is previewed with whatever the grid then holds.
    ''' </summary>
    Private Sub btnPrintHolding_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintHolding.Click
        Try

            PrintFlag = "Holding"
            Call btnLoadHolding_Click(sender, e)
            PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem
            PrintableComponentLink1.Component = GCHolding
            PrintableComponentLink1.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A3
            PrintingSystem1.PageSettings.Landscape = True
            PrintingSystem1.PageSettings.TopMargin = 150
            PrintingSystem1.PageSettings.LeftMargin = 30
            PrintingSystem1.PageSettings.RightMargin = 30
            PrintingSystem1.PageSettings.BottomMargin = 30
            PrintableComponentLink1.CreateDocument(PrintingSystem1)
            ' Scaling to one page wide is applied after the document exists, as in the placement
            ' previews.
            PrintingSystem1.Document.AutoFitToPagesWidth = 1
            PrintableComponentLink1.ShowPreview()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub

End Class
