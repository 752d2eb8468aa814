' A form that draws three percentage columns of a caller-supplied table as bar series against one
' shared argument column. SetDatatable must be called before the form loads, because Load runs
' CreateChart, which reads the table, column name and title that SetDatatable stores.
Imports DevExpress.XtraCharts


Public Class FormFundAnalyticsChart

    Private DT As DataTable = New DataTable
    Private sItemName, sChartTitle As String

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only references are kept here; the table is copied later inside CreateChart.
    ''' </summary>
    Public Sub SetDatatable(v_DT As DataTable, v_sItemName As String, v_sChartTitle As String)
        DT = New DataTable
        sChartTitle = v_sChartTitle
        sItemName = v_sItemName
        DT = v_DT
    End Sub

    Private Sub FormFundAnalyticsChart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            CreateChart()

        Catch ex As Exception
            ' The exception is rethrown only when the "PresentationPolicy" handler returns True;
            ' otherwise loading carries on.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the data source and series first lets this run again without stacking duplicate
    ''' series. The table needs PercMVNAV, T1 and T2 columns plus the column named by sItemName.
    ''' </summary>
    Public Sub CreateChart()
        ' Remove all Series from the ChartControl.
        ccFA.DataSource = Nothing
        ccFA.Series.Clear()

        ' Create the series.
        Dim series As Series = New Series("Fund", ViewType.Bar)
        Dim series1 As Series = New Series("T1", ViewType.Bar)
        Dim series2 As Series = New Series("T2", ViewType.Bar)

        ' Scales the fractions to percentages in a copy, e.g. 0.125 becomes 12.5, so the caller's
        ' table keeps its fractions and every call charts the same percentages.
        Dim dtChart As DataTable = DT.Copy
        For rr = 0 To dtChart.Rows.Count - 1
            dtChart(rr)("PercMVNAV") = dtChart(rr)("PercMVNAV") * 100
            dtChart(rr)("T1") = dtChart(rr)("T1") * 100
            dtChart(rr)("T2") = dtChart(rr)("T2") * 100
        Next

        ccFA.DataSource = dtChart

        ' All three series take their arguments from the same column, so each argument value gets
        ' one bar per series.
        series.ArgumentDataMember = sItemName
        series.ValueDataMembers(0) = "PercMVNAV"
        series.ValueScaleType = ScaleType.Numerical
        series1.ArgumentDataMember = sItemName
        series1.ValueDataMembers(0) = "T1"
        series1.ValueScaleType = ScaleType.Numerical

        series2.ArgumentDataMember = sItemName
        series2.ValueDataMembers(0) = "T2"
        series2.ValueScaleType = ScaleType.Numerical

        series.LabelsVisibility = False
        series.Label.ResolveOverlappingMode = DevExpress.XtraCharts.ResolveOverlappingMode.Default

        ccFA.Series.Add(series)
        series1.LabelsVisibility = False
        series1.Label.ResolveOverlappingMode = DevExpress.XtraCharts.ResolveOverlappingMode.Default
        ccFA.Series.Add(series1)

        series2.LabelsVisibility = False
        series2.Label.ResolveOverlappingMode = DevExpress.XtraCharts.ResolveOverlappingMode.Default
        ccFA.Series.Add(series2)

        ' Add Titles.
        ccFA.Titles(0).Text = sChartTitle


        ' This is read after the series are added, because the chart builds its diagram from the
        ' series' view type.
        Dim diagram As XYDiagram = TryCast(ccFA.Diagram, XYDiagram)

        'Y
        diagram.AxisY.Title.Visibility = DevExpress.Utils.DefaultBoolean.True
        diagram.AxisY.Title.Alignment = StringAlignment.Center
        diagram.AxisY.Title.Text = "%"
        diagram.AxisY.Title.TextColor = Color.Black
        ' The form's own font family is used at a fixed 12 points.
        diagram.AxisY.Title.Font = New Font(Me.Font.FontFamily.Name, 12, FontStyle.Regular)

        ' The window caption matches the chart title.
        Me.Text = sChartTitle

    End Sub
End Class
