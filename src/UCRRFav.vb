Imports FendarenServiceRef

''' <summary>
''' A report widget of the reporting home: lists the current user's reports of one widget type
''' ("REC" recently run, "FAV" favourites), kept in _RptWidget.
''' </summary>
Public Class UCRRFav
    Private m_sWidgetType As String = ""

    Public Sub Init(ByVal v_sWidgetType As String)
        m_sWidgetType = v_sWidgetType
        LblTitle.Text = If(v_sWidgetType = "FAV", "Favourite Reports", If(v_sWidgetType = "REC", "Recent Reports", v_sWidgetType))
        LoadGrid()
    End Sub

    Private Sub LoadGrid()
        Try
            Dim dt As DataTable = FendarenServices.RadarReportService.GetDynamicReportData(1, "_RptWidget", "*", "U_ID", SecurityManager.CurrentUser.U_ID, "=", Nothing, Nothing)
            dt.DefaultView.RowFilter = "qWidgetType = '" & m_sWidgetType.Replace("'", "''") & "'"
            Grid_Data.DataSource = dt.DefaultView.ToTable()
            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Stores one report for the current user under a widget type, with the parameter values it
    ''' was run with ("A|B"), through the same INSERT the widget setting screen uses.
    ''' </summary>
    Public Sub AddRecord(ByVal v_sRptID As String, ByVal v_sWidgetType As String, ByVal v_sParam As String)
        Try
            Dim dt As New DataTable With {.TableName = "_RptWidget"}
            dt.Columns.Add("U_ID", GetType(String))
            dt.Columns.Add("qWidgetType", GetType(String))
            dt.Columns.Add("qRptID", GetType(String))
            dt.Columns.Add("Param", GetType(String))
            dt.Columns.Add("dtCreate", GetType(Date))
            dt.Rows.Add(SecurityManager.CurrentUser.U_ID, v_sWidgetType, v_sRptID, v_sParam, Date.Now)
            FendarenServices.ExcelService.Multipurpose("INSERT", dt)
            If m_sWidgetType = v_sWidgetType Then LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
