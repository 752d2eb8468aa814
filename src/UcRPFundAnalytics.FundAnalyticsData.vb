' Loads one fund's analytics rows for the chosen sample period and simulation method into the fund
' simulation grid. The service's table is extended with flag and checkbox columns, UFV change
' columns and computed stock volatility columns, then all rows are reset. Risk measures and the
' other analytics data load only after the grid is bound. A reflection-based helper converts any
' enumerable of objects into a DataTable.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Reflection
Imports DevExpress.DataAccess.Native.Data
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarDerivative
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Native

Partial Public Class UcRPFundAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Variable"

#End Region

#Region "Fund Analytics"
    Private Sub LoadFAData()

        ' With no simulation method chosen, nothing reloads, so the grid and period label keep
        ' their previous contents.
        If sSimMethod = "" Then
            Return
        End If


        ' The reloaded rows all start unchecked, so the check-all states are cleared to match.
        bCheckAllT1 = False
        bcheckallT2 = False

        DTFA = New dsProRskPa.spFundAnalyticsDataTable
        DTFA = FendarenServices.RadarDerivativeService.GetFundAnalyticsData(sFundCode, dtSamStartDate, dtSamEndDate, sSimMethod)
        lblSamPeriodDesc.Text = dtSamStartDate.ToString("dd-MMM-yyyy") + " - " + ControlChars.CrLf + dtSamEndDate.ToString("dd-MMM-yyyy")

        ' Each column is added only when absent, which avoids a duplicate-name exception if the
        ' service table already holds it.
        If Not DTFA.Columns.Contains("Flag") Then
            DTFA.Columns.Add("Flag", GetType(Integer))
            DTFA.Columns("Flag").DefaultValue = 0
        End If
        If Not DTFA.Columns.Contains("ChkT1") Then
            DTFA.Columns.Add("ChkT1", GetType(Boolean))
            DTFA.Columns("ChkT1").DefaultValue = False
        End If
        If Not DTFA.Columns.Contains("ChkT2") Then
            DTFA.Columns.Add("ChkT2", GetType(Boolean))
            DTFA.Columns("ChkT2").DefaultValue = False
        End If

        ' These are expression columns that the DataTable recomputes whenever their inputs change;
        ' for example, StockVol 0.2 and PercMVNAV 0.5 give FStockVol 0.1.
        If Not DTFA.Columns.Contains("FStockVol") Then
            DTFA.Columns.Add("FStockVol", GetType(Double), "StockVol * PercMVNAV")
            DTFA.Columns("FStockVol").DefaultValue = 0
        End If
        If Not DTFA.Columns.Contains("T1StockVol") Then
            DTFA.Columns.Add("T1StockVol", GetType(Double), "StockVol * T1")
            DTFA.Columns("T1StockVol").DefaultValue = 0
        End If
        If Not DTFA.Columns.Contains("T2StockVol") Then
            DTFA.Columns.Add("T2StockVol", GetType(Double), "StockVol * T2")
            DTFA.Columns("T2StockVol").DefaultValue = 0
        End If
        If Not DTFA.Columns.Contains("T1UFVChg") Then
            DTFA.Columns.Add("T1UFVChg", GetType(Double))
            DTFA.Columns("T1UFVChg").DefaultValue = 0
        End If
        If Not DTFA.Columns.Contains("T2UFVChg") Then
            DTFA.Columns.Add("T2UFVChg", GetType(Double))
            DTFA.Columns("T2UFVChg").DefaultValue = 0
        End If
        ' DefaultValue applies only to rows created later, so rows already returned by the service
        ' are set explicitly here instead of being left as DBNull.
        For I As Integer = 0 To DTFA.Rows.Count - 1
            DTFA(I)("Flag") = 0
            DTFA(I)("ChkT1") = False
            DTFA(I)("ChkT2") = False
            DTFA(I)("T1UFVChg") = 0
            DTFA(I)("T2UFVChg") = 0
        Next


        gcFundSim.DataSource = DTFA

        gvFundSim.BestFitColumns()

        GetRiskMeasure() 'get standalone risk

        LoadOthFAData()
    End Sub

#End Region

    ''' <summary>
    ''' Columns come from the first element's public properties, and every later element is read
    ''' through that same list. Nullable types are unwrapped because DataColumn rejects them, and
    ''' null values become DBNull. Empty or Nothing input yields a table with no columns, and any
    ''' exception yields a fresh empty table.
    ''' </summary>
    Function EQToDataTable(parIList As Collections.IEnumerable) As DataTable
        Dim dt As DataTable = New DataTable()

        Try

            Dim havePropsBeenGotten As PropertyInfo() = Nothing
            If parIList Is Nothing Then Return dt

            For Each obj As Object In parIList
                Dim dr As DataRow
                'set up the structure of the DataTable from the properties of the object
                If (havePropsBeenGotten Is Nothing) Then
                    havePropsBeenGotten = obj.GetType().GetProperties()
                    For Each pi As PropertyInfo In havePropsBeenGotten
                        Dim colType = pi.PropertyType
                        If (colType.IsGenericType) AndAlso (colType.GetGenericTypeDefinition() Is GetType(Nullable(Of ))) Then colType = colType.GetGenericArguments()(0)
                        dt.Columns.Add(New DataColumn(pi.Name, colType))
                    Next
                End If
                dr = dt.NewRow
                For Each pi As PropertyInfo In havePropsBeenGotten
                    dr(pi.Name) = If(pi.GetValue(obj, Nothing) Is Nothing, DBNull.Value, pi.GetValue(obj, Nothing))
                Next
                dt.Rows.Add(dr)
            Next

            ' Renaming happens only after the rows are filled, because rows are written by
            ' property name; for example, Fund_Code becomes "Fund Code".
            For Each column As DataColumn In dt.Columns
                column.ColumnName = column.ColumnName.Replace("_", " ")
            Next


        Catch ex As Exception
            dt = New DataTable()
        End Try
        Return dt
    End Function

End Class
