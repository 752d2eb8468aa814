' Collects client-side helpers for number and date formatting, data-table conversion, report
' display, control lookup and tooltips. The methods share no state and need no call order. Several
' call shared services for their data: GetColList gets column metadata from the utility service,
' and ViewReport gets connection settings from the report service. ViewReport then loads a Crystal
' report file, applies those database settings to it and its subreports, and places a viewer in
' the caller's control collection. The other helpers turn tables, dates and SQL parameters into
' strings or copies for display and queries.
Imports System.CodeDom.Compiler
Imports System.ComponentModel.Design
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Resources
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports System.Data
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UtilityService

Partial Module ModClientUtility


    ''' <summary>
    ''' The object is used late-bound, so it must expose an EditValue property. When CheckNothing
    ''' returns a non-empty string, EditValue is replaced by a formatted string with iDec decimals,
    ''' a leading zero, parentheses for negatives and grouped digits. For example, -1234.5 with 2
    ''' decimals becomes "(1,234.50)" under a culture that uses comma grouping.
    ''' </summary>
    Friend Sub FendarenNumFormat(ByRef r_Obj As Object, Optional iDec As Integer = 2)

        If CheckNothing(r_Obj, "") <> "" Then
            r_Obj.EditValue = FormatNumber(r_Obj.EditValue, iDec, TriState.True, TriState.True, TriState.True)
        End If

    End Sub
    ''' <summary>
    ''' Gets the column listing for a table from the utility service and trims it to the five
    ''' metadata columns named in the list.
    ''' </summary>
    Friend Function GetColList(v_sTable As String) As dsSDFSystem.sp_DynamicSQLDataTable

        Dim objDT As New dsSDFSystem.sp_DynamicSQLDataTable
        objDT = FendarenServices.UtilityService.GetColList(v_sTable)

        For index As Integer = 0 To objDT.Columns.Count - 1
            ' A column is kept when its name occurs anywhere in the comma-separated list; other
            ' columns are removed.
            If Not "TABLE_NAME,COLUMN_NAME,TYPE_NAME,LENGTH,COLUMN_DEF".Contains(objDT.Columns(index).ColumnName) Then
                objDT.Columns.RemoveAt(index)
                objDT.AcceptChanges()
                ' Stepping the index back makes the next pass check the column that shifted into
                ' the removed slot.
                index = index - 1
            End If
            ' The loop stops once five columns remain or the table has no columns left.
            If objDT.Columns.Count = 0 Or objDT.Columns.Count = 5 Then
                Exit For
            End If
        Next
        Return objDT
    End Function

    Friend Function GetFormatString(v_sType As String, Optional v_iNoDec As Integer = 2) As String

        Dim sOutFormat As String = ""
        Dim strDec As String = ""
        Dim dDec As Double = 0
        Dim iDec As Integer

        ' Only a count above 0 builds a decimal part. For example, 3 gives 10^3 = 1000, and
        ' dropping the leading "1" gives ".000". A count of 0 or less adds no decimals. Counts
        ' above 9 overflow CInt.
        If v_iNoDec > 0 Then
            dDec = (10 ^ v_iNoDec)
            If dDec > 1 Then
                strDec = "."
                iDec = CInt(dDec)
                strDec = strDec & Mid(iDec.ToString(), 2)
            End If
        End If

        ' The type name is matched without regard to case, and any unknown type returns an empty
        ' string. Semicolons split a format into positive, negative and zero sections, so MONEY
        ' and PRICE show zero as "-". Only CUST uses the computed decimals: with 2 it gives
        ' "##,###,##0.00;(##,###,##0.00)".
        Select Case UCase(v_sType)
            Case "MONEY"
                sOutFormat = "##,###,##0.00;(##,###,##.00);-"
            Case "RATE", "FLOAT"
                sOutFormat = "##,###,##0.000000;(##,###,##.000000)"
            Case "PRICE"
                sOutFormat = "##,###,##0.0000;(##,###,##.0000);-"
            Case "CUST"
                sOutFormat = "##,###,##0" & strDec & ";" & "(" & "##,###,##0" & strDec & ")"
            Case "DATE"
                sOutFormat = "dd-MMM-yyyy"

        End Select
        Return sOutFormat
    End Function

    ''' <summary>
    ''' Builds a comma-separated list of quoted values from one column, for example rows A and B
    ''' give "'A','B'". An empty table gives two marks, "''".
    ''' </summary>
    Friend Function ConverttoString(v_DT As DataTable, v_sColName As String, Optional ov_sMark As String = "'") As String
        Try
            Dim szOutPut As String = ""
            If v_DT.Rows.Count < 1 Then Return ov_sMark & ov_sMark
            For i As Integer = 0 To v_DT.Rows.Count - 1
                ' Deleted rows are skipped. When the last row is deleted, the trailing comma left
                ' by the row before it is trimmed.
                If v_DT(i).RowState <> DataRowState.Deleted Then
                    szOutPut = szOutPut & ov_sMark & v_DT(i)(v_sColName) & ov_sMark
                    If i <> v_DT.Rows.Count - 1 Then szOutPut = szOutPut & ","
                ElseIf i = v_DT.Rows.Count - 1 Then
                    If szOutPut = "" Then
                        szOutPut = ov_sMark & ov_sMark
                    Else
                        szOutPut = szOutPut.Substring(0, szOutPut.Length - 1)
                    End If
                End If
            Next
            Return szOutPut
        Catch ex As Exception
            ' The exception policy decides between rethrowing and returning an empty quoted
            ' string.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
            Return "''"
        End Try
    End Function


    ''' <summary>
    ''' Builds a year-month-day stamp with zero-padded parts, followed by the short time. For
    ''' example, the third month and fifth day give "…0305 14:07", and the time part follows the
    ''' current culture's short-time setting.
    ''' </summary>
    Friend Function DbDate(ByVal dt As DateTime) As String
        DbDate = Year(dt) & _
                  Right("0" & Month(dt), 2) & _
                  Right(("0" & Microsoft.VisualBasic.Day(dt)), 2) & _
              " " & _
              FormatDateTime(dt, DateFormat.ShortTime)
    End Function

    ''' <summary>
    ''' Returns the year length in days for a day-count basis. Basis 1 counts the actual days to the
    ''' same date one year later, giving 365 or 366. Any basis other than 0 to 4 returns 1.
    ''' </summary>
    Friend Function GetDayCount(dtmVdate As Date, dBasis As Double) As Double

        Select Case dBasis
            Case 0
                GetDayCount = 360

            Case 1 'Actual/actual
                ' From February 28 or 29, the count runs to the day before March 1 of the next
                ' year. For example, February 28 to a following leap-year February 29 gives 366.
                If Month(dtmVdate) = 2 AndAlso Microsoft.VisualBasic.Day(dtmVdate) >= 28 Then
                    ' The last day of February counts up to the last day of February of the next year
                    GetDayCount = DateDiff(DateInterval.Day, dtmVdate, DateAdd(DateInterval.Day, -1, CDate(Microsoft.VisualBasic.Year(dtmVdate) + 1 & "-Mar-1")))
                Else
                    GetDayCount = DateDiff(DateInterval.Day, dtmVdate, CDate(Microsoft.VisualBasic.Year(dtmVdate) + 1 & "-" & Microsoft.VisualBasic.Month(dtmVdate) & "-" & Microsoft.VisualBasic.Day(dtmVdate)))
                End If

            Case 2  '360/360
                GetDayCount = 360

            Case 3  'actual/365
                GetDayCount = 365

            Case 4  '360/360
                GetDayCount = 360
            Case Else
                GetDayCount = 1

        End Select

    End Function
    ''' <summary>
    ''' Parameter holds report parameter values separated by semicolons. On success, the report
    ''' document stays open because the viewer added to v_Controls shows it.
    ''' </summary>
    Friend Sub ViewReport(ByVal Parameter As String, v_sPath As String, v_Controls As Control.ControlCollection)
        Dim v_CRRepDoc As ReportDocument = Nothing
        Try
            Dim s_Parameter() As String = Parameter.Split(";")
            Dim sValue As String
            Dim sUserName As String = ""
            Dim sPassword As String = ""
            Dim sServer As String = ""
            Dim sDatabase As String = ""
            Dim v_Report As UCRRReportPreview = New UCRRReportPreview
            Dim v_ConnectionInfo As ConnectionInfo = New ConnectionInfo()
            v_CRRepDoc = New ReportDocument()
            Dim v_crvCR As CrystalReportViewer = New CrystalReportViewer With {
                .ActiveViewIndex = 0,
                .BorderStyle = BorderStyle.FixedSingle,
                .Dock = DockStyle.Fill,
                .Location = New Point(0, 0),
                .Name = "CrystalReportViewer"
            }

            Dim s_ConnInfo() As String = FendarenServices.RadarReportService.GetConnectionInfo
            For i As Integer = 0 To s_ConnInfo.Length - 1
                ' The value is the text after the first "=", so a value that itself holds "=" is
                ' kept whole.
                sValue = Trim(s_ConnInfo(i).Substring(s_ConnInfo(i).IndexOf("="c) + 1))
                ' Each entry is matched by its key prefix, so key order in the connection info
                ' does not matter.
                If s_ConnInfo(i) Like "Data Source*" Then sServer = sValue
                If s_ConnInfo(i) Like "Initial Catalog*" Then sDatabase = sValue
                If s_ConnInfo(i) Like "User ID*" Then sUserName = sValue
                If s_ConnInfo(i) Like "Password*" Then sPassword = sValue
            Next i

            With v_ConnectionInfo
                .ServerName = sServer
                .DatabaseName = sDatabase
                .UserID = sUserName
                .Password = sPassword
                .IntegratedSecurity = False
            End With

            Call v_CRRepDoc.Load(v_sPath)
            ' Subreports get the same logon as the main report, so their queries use the same
            ' server and database.
            Call v_Report.SetDBLogonForSubreports(v_ConnectionInfo, v_CRRepDoc)
            v_Report.SetDBLogonForReport(v_ConnectionInfo, v_CRRepDoc)
            v_CRRepDoc.SetParameterValue(0, g_CurrentCompanyID)
            For i As Integer = 0 To s_Parameter.GetUpperBound(0)
                v_CRRepDoc.SetParameterValue(i, s_Parameter(i))
            Next
            v_crvCR.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
            v_crvCR.ReportSource = v_CRRepDoc
            v_Controls.Add(v_crvCR)

        Catch ex As Exception
            ' On failure the error is shown, and the document is closed and disposed so that the
            ' loaded report is released.
            MessageBox.Show(ex.Message, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            If v_CRRepDoc IsNot Nothing Then
                v_CRRepDoc.Close()
                v_CRRepDoc.Dispose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Returns Nothing only when SqlValue itself is Nothing. Otherwise it returns the value's own
    ''' ToString text.
    ''' </summary>
    Friend Function ConvertAllObj(v_sObjParam As SqlParameter) As String
        If v_sObjParam.SqlValue Is Nothing Then
            Return Nothing
        Else
            Return v_sObjParam.SqlValue.ToString
        End If
    End Function
    Friend Function GetControlByName(v_sName As String, v_CtrlParent As Control) As Control
        For Each Ctrl In v_CtrlParent.Controls
            ' The names are compared case-insensitively. Only direct children are searched, and the
            ' first match wins.
            If UCase(Ctrl.name) = UCase(v_sName) Then
                Return Ctrl
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Copies the columns by name, type and expression into a new table with the given name, then
    ''' copies the rows by position. Keys, constraints and other column settings are not copied.
    ''' </summary>
    Public Function ConvertTableSerialization(v_TableName As String, v_DT As DataTable) As DataTable
        Dim vnewDT As DataTable = New DataTable(v_TableName)
        Dim col, col1 As Integer
        For col = 0 To v_DT.Columns.Count - 1
            vnewDT.Columns.Add(v_DT.Columns(col).ColumnName, v_DT.Columns(col).DataType, v_DT.Columns(col).Expression)
        Next
        For col = 0 To v_DT.Rows.Count - 1
            Dim newRow As DataRow = vnewDT.NewRow()
            For col1 = 0 To v_DT.Columns.Count - 1
                ' A computed (expression) column is read-only; the copy works its value out again.
                If v_DT.Columns(col1).Expression = "" Then newRow(col1) = v_DT(col)(col1)
            Next
            vnewDT.Rows.Add(newRow)
        Next

        Return vnewDT
    End Function

    ''' <summary>
    ''' Builds a DevExpress tooltip with a title line and a body text from the two arguments.
    ''' </summary>
    Public Function GetSuperTips(v_sTitle As String, v_sContent As String) As DevExpress.Utils.SuperToolTip
        Dim superToolTip1 As New DevExpress.Utils.SuperToolTip()
        Dim args1 As New DevExpress.Utils.SuperToolTipSetupArgs()
        args1.Title.Text = v_sTitle
        args1.Contents.Text = v_sContent
        superToolTip1.Setup(args1)
        Return superToolTip1
    End Function
End Module
