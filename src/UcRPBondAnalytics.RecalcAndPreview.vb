' Supports a bond analytics screen where each holding row in DTBA has fund weights plus a test
' scenario held in a percentage column (such as T1) and its matching "UFVChg" unit-change column.
' RecalcUnit and RecalcTPerc convert between those two columns. ResetTestingPerc puts a scenario
' back to the fund's weights. RefreshFAChart draws fund and T1 weights side by side, and
' GetWAvgBAMeasure builds fund and T1 weighted sums for the measures grid. ShowPreview combines
' the visible docked panels into one landscape print preview.
Imports System.ComponentModel
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPivotGrid
Imports DevExpress.DataAccess.Native.ExceptionConverters
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.TextEditController
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.DocumentServices
Imports Ionic.Zip
Imports DevExpress.XtraReports.UI

Partial Public Class UcRPBondAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Turns the scenario percentage in column v_sT into a unit change; RecalcTPerc does the
    ''' reverse, so the two formulas must be changed together.
    ''' </summary>
    Private Function RecalcUnit(ByVal v_DR As DataRow, ByVal v_sT As String) As Double
        RecalcUnit = 0
        Dim dprice_units As Double = 1
        ' For BND rows PriceCurr is multiplied by 0.01 in the division, so 100 acts as a unit
        ' price of 1.
        If v_DR("qProductType") = "BND" Then
            dprice_units = 0.01
        End If
        ' When Flag is 1, units come from market value over price. Example: BND, v_sT 0.05, NAV
        ' 1,000,000, ExchgRate 1, PriceCurr 100 gives 0.05*1,000,000*1/(100*0.01) = 50,000. A zero
        ' price returns 0 rather than dividing.
        If v_DR("Flag") = 1 Then
            If v_DR("PriceCurr") = 0 Then
                RecalcUnit = 0
            Else
                RecalcUnit = v_DR(v_sT) * v_DR("NAV") * v_DR("ExchgRate") / (v_DR("PriceCurr") * dprice_units)
            End If
        Else
            If v_DR("PercMVNAV") = 0 Then
                RecalcUnit = 0
            Else
                ' Otherwise the face value is scaled by how far the target weight is from the
                ' current weight, less the face value itself. Example: UnitFaceValue 1000, target
                ' 0.06, PercMVNAV 0.05 gives 1000*0.06/0.05 - 1000 = 200.
                RecalcUnit = (v_DR("UnitFaceValue") * v_DR(v_sT) / v_DR("PercMVNAV")) - v_DR("UnitFaceValue")
            End If
        End If
    End Function

    ''' <summary>
    ''' Maps the unit change in v_sT &amp; "UFVChg" back to a percentage, undoing RecalcUnit on each
    ''' branch. With the numbers above it gives 50,000*1/1,000,000 = 0.05, and (200+1000)*0.05/1000
    ''' = 0.06. A zero denominator returns 0.
    ''' </summary>
    Private Function RecalcTPerc(ByVal v_DR As DataRow, ByVal v_sT As String) As Double

        RecalcTPerc = 0
        Dim dprice_units As Double = 1
        If v_DR("qProductType") = "BND" Then
            dprice_units = 0.01
        End If

        If v_DR("Flag") = 1 Then
            If (v_DR("NAV") * v_DR("ExchgRate")) = 0 Then
                RecalcTPerc = 0
            Else
                RecalcTPerc = (v_DR(v_sT & "UFVChg") * v_DR("PriceCurr") * dprice_units) / (v_DR("NAV") * v_DR("ExchgRate"))
            End If
        Else
            If v_DR("UnitFaceValue") = 0 Then
                RecalcTPerc = 0
            Else
                RecalcTPerc = ((v_DR(v_sT & "UFVChg") + v_DR("UnitFaceValue")) * v_DR("PercMVNAV")) / v_DR("UnitFaceValue")
            End If
        End If

    End Function

    ''' <summary>
    ''' Sets every row's scenario percentage back to its fund weight with no unit change.
    ''' AcceptChanges then marks the rows unchanged.
    ''' </summary>
    Private Sub ResetTestingPerc(ByVal v_sT As String)
        For c As Integer = 0 To DTBA.Rows.Count - 1
            DTBA(c)(v_sT) = DTBA(c)("PercMVNAV")
            DTBA(c)(v_sT & "UFVChg") = 0
        Next
        DTBA.AcceptChanges()
    End Sub

    ''' <summary>
    ''' The four arrays are read at the same index, so one FA item maps to one dock panel, chart,
    ''' grid, argument column and caption. Nothing is drawn unless that panel is visible and its
    ''' grid has data.
    ''' </summary>
    Private Sub RefreshFAChart(ByVal v_iFAItem As Integer)
        Dim DP As New DockPanel
        Dim CC As New ChartControl
        Dim GC As New GridControl
        DP = arDPC(v_iFAItem)
        CC = arFACC(v_iFAItem)
        GC = arGC(v_iFAItem)
        Dim sArg As String = arFACol(v_iFAItem)
        Dim sVal As String = arFAColCaption(v_iFAItem)
        Dim sMember As String = "PercMVNAV"
        Dim iMultiplier As Integer = 100

        If DP.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible And Not GC.DataSource Is Nothing Then
            Dim DTSource As New DataTable

            Dim DT As New DataTable
            ' ToTable copies the grid table's current view, so the later scaling by 100 changes
            ' only the chart's data, not the grid's.
            DT = CType(GC.DataSource, DataTable).DefaultView.ToTable
            CC.DataSource = Nothing
            CC.Series.Clear()

            Dim sF As New Series("Fund", ViewType.Bar)
            Dim sT1 As New Series("T1", ViewType.Bar)

            For i As Integer = 0 To DT.Rows.Count - 1
                ' Weights are held as fractions, and the axis is titled "%", so both series are
                ' multiplied by 100. For example, 0.05 is charted as 5.
                DT(i)(sMember) = DT(i)(sMember) * iMultiplier
                DT(i)("T1") = DT(i)("T1") * iMultiplier
            Next
            CC.DataSource = DT

            sF.ArgumentDataMember = sArg
            sF.ValueDataMembers(0) = sMember
            sF.ValueScaleType = ScaleType.Numerical

            sT1.ArgumentDataMember = sArg
            sT1.ValueDataMembers(0) = "T1"
            sT1.ValueScaleType = ScaleType.Numerical

            sF.LabelsVisibility = DefaultBoolean.True
            sF.Label.ResolveOverlappingMode = ResolveOverlappingMode.Default
            CC.Series.Add(sF)

            sT1.LabelsVisibility = DefaultBoolean.True
            sT1.Label.ResolveOverlappingMode = ResolveOverlappingMode.Default
            CC.Series.Add(sT1)

            Dim XYDiagram As XYDiagram = TryCast(CC.Diagram, XYDiagram)
            XYDiagram.AxisY.Title.Visibility = DefaultBoolean.True
            XYDiagram.AxisY.Title.Alignment = System.Drawing.StringAlignment.Center
            XYDiagram.AxisY.Title.Text = "%"
            XYDiagram.AxisY.Title.TextColor = Color.Black
            XYDiagram.AxisY.Title.Font = New Font(Me.Font.FontFamily.Name, 10, FontStyle.Regular)
        End If

        ' The panel caption is set even when the chart is not refreshed.
        DP.Text = sVal & " Chart"

    End Sub

    ''' <summary>
    ''' arDPPrint and arPrint are parallel arrays. Only the printable at index i of a visible panel
    ''' is added, in array order.
    ''' </summary>
    Private Sub ShowPreview(ByVal arDPPrint As DockPanel(), ByVal arPrint As Object(), ByVal v_sType As String)
        Dim ps As New PrintingSystem

        Dim Composite As CompositeLink
        Dim Link As Link
        Dim componentlink As PrintableComponentLink

        Composite = New CompositeLink(New PrintingSystem)
        Dim ps1 = Composite.PrintingSystem

        For i As Integer = 0 To arDPPrint.Count - 1
            If arDPPrint(i).Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible Then
                componentlink = New PrintableComponentLink()
                componentlink.Component = CType(arPrint(i), IBasePrintable)
                Composite.Links.Add(componentlink)

                ' An empty link after each printed panel that another visible panel follows forces
                ' the next one onto a new page.
                If arDPPrint.Skip(i + 1).Any(Function(p) p.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible) Then
                    'Create a page break
                    Link = New Link()
                    AddHandler Link.CreateDetailArea, AddressOf Link_CreatePageBreak
                    Composite.Links.Add(Link)
                End If

            End If

        Next

        ' Margins of 1 and landscape apply to the whole combined document.
        Composite.Margins.Right = 1
        Composite.Margins.Left = 1
        Composite.Margins.Top = 1
        Composite.Margins.Bottom = 1
        Composite.Landscape = True

        ' Only type "FS" gets a header, built from the fund code, the chosen simulation dates and
        ' dtLstBizDate. Other types print without one.
        Select Case v_sType
            Case "FS"
                Composite.RtfReportHeader = "Fund Code: " & sFundCode & vbNewLine & "Simulation Period: " & CDate(dtpStartDate.EditValue).ToString("dd-MMM-yyyy") & " - " & CDate(dtpEndDate.EditValue).ToString("dd-MMM-yyyy") & vbNewLine & "Value Date: " & dtLstBizDate.ToString("dd-MMM-yyyy")

        End Select

        Composite.CreateDocument()
        Composite.ShowPreview()
    End Sub

    ''' <summary>
    ''' Runs for each page-break link and starts a new page before that link's content.
    ''' </summary>
    Private Sub Link_CreatePageBreak(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        e.Graph.PrintingSystem.InsertPageBreak(0)
    End Sub

    ''' <summary>
    ''' Joins each row's qStockCode with "|" and no leading separator. Returns an empty string when
    ''' DTBA has no rows.
    ''' </summary>
    Private Function GetDTStockCodeList() As String
        GetDTStockCodeList = ""
        For i As Integer = 0 To DTBA.Rows.Count - 1
            If GetDTStockCodeList = "" Then
                GetDTStockCodeList = DTBA(i)("qStockCode")
            Else
                GetDTStockCodeList = GetDTStockCodeList + "|" + DTBA(i)("qStockCode")
            End If
        Next
        Return GetDTStockCodeList
    End Function

    ''' <summary>
    ''' Clears the check column "Chk" &amp; v_sT on every row, then AcceptChanges marks the rows
    ''' unchanged. Nothing is returned.
    ''' </summary>
    Private Function ResetCheckItems(ByVal v_sT As String)
        For i As Integer = 0 To DTBA.Rows.Count - 1
            DTBA(i)("Chk" & v_sT) = False
        Next
        DTBA.AcceptChanges()
    End Function

    ''' <summary>
    ''' For each qMasterID, sums each measure weighted by the fund weight (PercMVNAV) and by the T1
    ''' weight, along with the plain weight totals FundT and T1T. The query runs only when DTBA has
    ''' rows, and the grid keeps its old source otherwise.
    ''' </summary>
    Private Sub GetWAvgBAMeasure()
        If DTBA.Rows.Count > 0 Then
            gcBAMeasure.DataSource = Nothing
            Dim dt As New DataTable
            Dim q = From BA In DTBA
             Group By BA.qMasterID Into Group
             Select qMasterID, _
                    FundPYTM = Group.Sum(Function(BA) BA.PurchaseYTM * BA.PercMVNAV), _
                    T1PYTM = Group.Sum(Function(BA) BA.PurchaseYTM * BA.T1), _
                    FundVYTM = Group.Sum(Function(BA) BA.ValueYTM * BA.PercMVNAV), _
                    T1VYTM = Group.Sum(Function(BA) BA.ValueYTM * BA.T1), _
                    FundTenor = Group.Sum(Function(BA) BA.Tenor * BA.PercMVNAV), _
                    T1Tenor = Group.Sum(Function(BA) BA.Tenor * BA.T1), _
                    FundCoupon = Group.Sum(Function(BA) BA.Coupon * BA.PercMVNAV), _
                    T1Coupon = Group.Sum(Function(BA) BA.Coupon * BA.T1), _
                    FundMDur = Group.Sum(Function(BA) BA.MDuration * BA.PercMVNAV), _
                    T1MDur = Group.Sum(Function(BA) BA.MDuration * BA.T1), _
                    FundT = Group.Sum(Function(BA) BA.PercMVNAV), _
                    T1T = Group.Sum(Function(BA) BA.T1)

            ' Drops qMasterID so the table handed to EQToDataTable holds only the sum columns.
            Dim qNonDups = From Q1 In q
                Select Q1.FundPYTM, _
                        Q1.T1PYTM, _
                        Q1.FundVYTM, _
                        Q1.T1VYTM, _
                        Q1.FundTenor, _
                        Q1.T1Tenor, _
                        Q1.FundCoupon, _
                        Q1.T1Coupon, _
                        Q1.FundMDur, _
                        Q1.T1MDur, _
                        Q1.FundT, _
                        Q1.T1T

            dt = EQToDataTable(qNonDups)

            ' DTBAM is cleared so each call rebuilds one row per sAnalytics entry instead of
            ' adding to old rows.
            DTBAM.Clear()

            For i As Integer = 0 To sAnalytics.Count - 1
                Dim dr As DataRow = DTBAM.NewRow

                dr("Analytics") = sAnalytics(i)
                ' The "Fund" or "T1" prefix and the analytic name pick which sums
                ' CalcWAvgBAMeasure reads from dt.
                dr("Fund") = CalcWAvgBAMeasure(dt, "Fund", sAnalytics(i))
                dr("T1") = CalcWAvgBAMeasure(dt, "T1", sAnalytics(i))

                DTBAM.Rows.Add(dr)
            Next
            gcBAMeasure.DataSource = DTBAM
        End If
    End Sub

End Class
