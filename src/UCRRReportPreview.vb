' Hosts a Crystal Reports viewer that gathers parameter values, loads the report file from a
' configured base folder, points every table of the main report and its subreports at one database
' login, and displays the result. The parameter form's controls are kept in arrObj. That array is
' shared state: it feeds SetValueForParameter, the fund-code lookup behind PDF passwords, and the
' email, download and export-all forms. SetRptID must be set first. SetParameter then calls
' ConfigureCrystalReports, which fills RptPath, reportFileName and reportDocument. The export and
' send handlers read those fields afterwards. For reports listed as protected, a PDF export takes
' a password built from fund data read over SQL and encrypts the file with PdfSharp; .xlsx output
' is made by exporting .xls to a temp file and converting it with the DevExpress spreadsheet
' engine.
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Text.RegularExpressions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports Newtonsoft.Json.Linq
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO
Imports PdfSharp.Pdf.Security
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports System.IO
Imports System.Threading
Imports CrystalDecisions.Windows.Forms

Public Class UCRRReportPreview
    ''' <summary>
    ''' Report file name relative to baseRptPath, taken from the parameter form or from ov_SRptPath.
    ''' It is also the report key (with ".rpt" removed) that dependency tracking sends to the report
    ''' service.
    ''' </summary>
    Dim RptPath As String
	''' <summary>
	''' Read once when the control is created. It is joined to RptPath with plain string
	''' concatenation and no separator, so a base ending in a backslash plus "Sales.rpt" is needed
	''' to form a valid path.
	''' </summary>
	Private baseRptPath As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath")
    ''' <summary>
    ''' Parameter input controls returned by the parameter form, read and written by reflection
    ''' through their Name, EditValue and Text properties. Each control's Name doubles as the
    ''' Crystal parameter name in SetValueForParameter, and position i lines up with the i-th
    ''' pipe-separated value in SetParameter.
    ''' </summary>
    Public arrObj() As Object
    ''' <summary>
    ''' sRptID is set through SetRptID. sRptDesc is refilled from the report wizard record each time
    ''' one of the email, download or export-all buttons is clicked.
    ''' </summary>
    Private sRptID, sRptDesc As String
    ''' <summary>
    ''' Holds the same value as RptPath at the moment ConfigureCrystalReports runs. The export
    ''' handlers use it for the default file name and for the protected-report lookup.
    ''' </summary>
    Private reportFileName As String
    ''' <summary>
    ''' Nothing until ConfigureCrystalReports assigns it. Every export and send handler uses it
    ''' directly, so those buttons only work after a report has been configured.
    ''' </summary>
    Friend reportDocument As ReportDocument

    ''' <summary>
    ''' Report identifier passed to the parameter form, the protected-report check and the report
    ''' wizard lookup. It has to be assigned before SetParameter is called.
    ''' </summary>
    Public Property SetRptID As String
        Get
            Return sRptID
        End Get
        Set(ByVal value As String)
            sRptID = value
        End Set
    End Property

    ''' <summary>
    ''' Runs the full parameter-to-display path. The parameter form is prepared for sRptID (and for
    ''' an existing document when one is given), and everything below runs only if
    ''' ov_ReportAvailable is True once that call returns. Without ov_sParam the user fills the
    ''' form; with ov_sParam the values are pushed into the controls in code. The report path is
    ''' then read, a "CANCEL" exception is thrown when the dialog was cancelled, and the report is
    ''' configured and shown. CRViewer_ReportRefresh recognises that exception by its message text.
    ''' </summary>
    Public Sub SetParameter(Optional ov_ReportDocument As ReportDocument = Nothing, Optional ov_sParam As String = Nothing, Optional ByRef ov_ReportAvailable As Boolean = False)
        Dim FC = New FormRRAutoParam(), sParams() As String
        FC.GetParamCrystalReport(sRptID, ov_ReportDocument, ov_ReportAvailable)
        If ov_ReportAvailable Then
            If ov_sParam Is Nothing Then
                ' Interactive case only. The DialogResult checked further down comes from this
                ' modal dialog.
                FC.ShowDialog()
            End If
            ' arrObj is reassigned on every call, and every later step reads the controls from
            ' here.
            arrObj = FC.GetParamObj
            If Not IsNothing(ov_sParam) Then
                ' Values are positional: "A01|X" sends "A01" to arrObj(0) and "X" to arrObj(1). An
                ' empty ov_sParam still yields one empty value, which clears the first control.
                sParams = Split(ov_sParam, "|")

                ' Collects a text trace of how each incoming value was applied and what the
                ' control held afterwards.
                Dim debugLog As New Text.StringBuilder()
                debugLog.AppendLine($"[SetParameter] Report={sRptID}, ov_sParam='{ov_sParam}'")

                If arrObj IsNot Nothing Then
                    ' Only pairs that exist on both sides are applied. With 3 controls and 2
                    ' values, limit is 1, so indexes 0 and 1 are set. With no controls, limit is
                    ' -1 and the loop does not run.
                    Dim limit As Integer = Math.Min(arrObj.Length, sParams.Length) - 1
                    debugLog.AppendLine($"arrObj length={arrObj.Length}, values length={sParams.Length}, upper={limit}")

                    For i As Integer = 0 To limit
                        Dim incoming As String = sParams(i)
                        Dim control = arrObj(i)

                        ' A null slot still uses up its value's position, so the values after it
                        ' stay aligned with their controls.
                        If control Is Nothing Then
                            debugLog.AppendLine($"    [{i}] control is Nothing; incoming value='{incoming}'")
                            Continue For
                        End If

                        Dim targetType = control.GetType()

                        ' Apply the value so downstream logic/UI stays in sync
                        Try
                            ' SetMyValue is tried first, then EditValue, and Text only when
                            ' EditValue is missing or read-only. A control that has both
                            ' SetMyValue and EditValue receives the value twice. Values are always
                            ' passed as strings, so converting them is left to the control. An
                            ' overloaded SetMyValue makes GetMethod throw, and that lands in the
                            ' Catch below.
                            Dim setMyValue = targetType.GetMethod("SetMyValue")
                            If setMyValue IsNot Nothing Then
                                setMyValue.Invoke(control, New Object() {incoming})
                            End If

                            Dim editValueProp = targetType.GetProperty("EditValue")
                            If editValueProp IsNot Nothing AndAlso editValueProp.CanWrite Then
                                editValueProp.SetValue(control, incoming, Nothing)
                            Else
                                Dim textProp = targetType.GetProperty("Text")
                                If textProp IsNot Nothing AndAlso textProp.CanWrite Then
                                    textProp.SetValue(control, incoming, Nothing)
                                End If
                            End If
                        Catch exControl As Exception
                            ' A failure on one control is recorded and the loop moves on to the
                            ' next index.
                            debugLog.AppendLine($"    [{i}] error applying value '{incoming}' to {targetType.FullName}: {exControl.Message}")
                        End Try

                        ' Gather debug info after set attempt
                        Dim controlName = FormatDebugValue(SafeGetPropertyValue(control, "Name"))

                        Dim currentVal As String = SafeGetPropertyValue(control, "EditValue")
                        ' Text is used when EditValue is null or empty, matching how the value was
                        ' written above.
                        If String.IsNullOrEmpty(currentVal) Then currentVal = SafeGetPropertyValue(control, "Text")
                        currentVal = FormatDebugValue(currentVal)

                        debugLog.AppendLine($"    [{i}] {controlName} <= '{incoming}' (Type={targetType.FullName}, Final='{currentVal}')")
                    Next

                    ' Controls beyond the supplied values keep whatever value the form gave them.
                    If limit < arrObj.Length - 1 Then
                        For extraIndex As Integer = limit + 1 To arrObj.Length - 1
                            Dim extraControl = arrObj(extraIndex)
                            Dim extraName As String = If(extraControl Is Nothing, "(null)", FormatDebugValue(SafeGetPropertyValue(extraControl, "Name")))
                            debugLog.AppendLine($"    [{extraIndex}] {extraName} (no incoming value)")
                        Next
                    End If

                    ' Surplus values have no control to go to and are dropped after being noted.
                    If sParams.Length > arrObj.Length Then
                        For extraValueIndex As Integer = arrObj.Length To sParams.Length - 1
                            debugLog.AppendLine($"    [value {extraValueIndex}] extra incoming value '{sParams(extraValueIndex)}' not mapped to any control")
                        Next
                    End If
                Else
                    debugLog.AppendLine("arrObj is Nothing (no controls returned from FormRRAutoParam).")
                End If
            Else
                ' Interactive path: nothing is written to the controls; the trace only records the
                ' values the user entered.
                Dim debugSnapshot As New Text.StringBuilder()
                debugSnapshot.AppendLine($"[SetParameter] Report={sRptID} ov_sParam is Nothing (values entered in FormRRAutoParam).")
                If arrObj IsNot Nothing Then
                    debugSnapshot.AppendLine($"arrObj length={arrObj.Length}")
                    For i As Integer = 0 To arrObj.Length - 1
                        Dim control = arrObj(i)
                        If control Is Nothing Then
                            debugSnapshot.AppendLine($"    [{i}] <null>")
                            Continue For
                        End If

                        Dim name = FormatDebugValue(SafeGetPropertyValue(control, "Name"))
                        Dim val = SafeGetPropertyValue(control, "EditValue")
                        If String.IsNullOrEmpty(val) Then val = SafeGetPropertyValue(control, "Text")
                        val = FormatDebugValue(val)
                        debugSnapshot.AppendLine($"    [{i}] {name} = '{val}' (Type={control.GetType().FullName})")
                    Next
                Else
                    debugSnapshot.AppendLine("arrObj is Nothing.")
                End If
            End If

            ' Read after the values are applied. ConfigureCrystalReports (called below without
            ' ov_SRptPath) loads the file named by this field.
            RptPath = FC.GetRptPath
            If FC.DialogResult = Windows.Forms.DialogResult.Cancel Then
                ' Callers detect a cancel by comparing the exception message with "CANCEL", so
                ' this text must not change.
                Throw New Exception("CANCEL")
            End If
            ' The document is passed through so a refresh reuses it instead of reloading it.
            ' ov_bShowReport keeps its default of True, so the viewer displays the result.
            ConfigureCrystalReports(ov_ReportDocument, , , ov_ReportAvailable)
        End If
    End Sub
    ''' <summary>
    ''' Returns the same identifier as the SetRptID getter.
    ''' </summary>
    Public Function CheckRepID() As String
        Return sRptID

    End Function

    ''' <summary>
    ''' Opens the wait form, resolves the report path, and stops early (with ov_ReportAvailable set
    ''' to False) when the file is missing. It then builds the login from the service's key=value
    ''' entries, loads the document or reuses the given one, applies parameters and then logins, and
    ''' finally binds the viewer. Every exception is shown in a message box and swallowed, so
    ''' callers see a normal return. The Finally block closes the wait form on every path, including
    ''' the early Exit Sub.
    ''' </summary>
    Friend Sub ConfigureCrystalReports(Optional ov_ReportDocument As ReportDocument = Nothing, Optional ov_bShowReport As Boolean = True, Optional ov_SRptPath As String = Nothing, Optional ByRef ov_ReportAvailable As Boolean = False)
        Dim crConnectionInfo As New CrystalDecisions.Shared.ConnectionInfo
        Dim asSystemDsnConnection() As String
        Dim asConnElem() As String, sVal As String, sKey As String

        Try

            ShowWaitForm(True)
            ' A supplied path replaces the RptPath field itself, so later refreshes and dependency
            ' tracking use it too.
            If Not IsNothing(ov_SRptPath) Then
                RptPath = ov_SRptPath
            End If

            asSystemDsnConnection = FendarenServices.RadarReportService.GetConnectionInfo
            ' The file must exist even when a ready document is passed in, because the check runs
            ' before ov_ReportDocument is looked at.
            Dim pathWhole = baseRptPath & RptPath
            ' Assigned before the existence check, so the export name follows the requested path
            ' even when the file turns out to be missing.
            reportFileName = RptPath
            If Not File.Exists(pathWhole) Then
                MessageBox.Show("Error! The Report Does Not Exists.", "Report Not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ov_ReportAvailable = False
                Exit Sub
            End If

            With crConnectionInfo
                .IntegratedSecurity = False

                ' Entries look like "Data Source=SRV". Splitting with a limit of 2 keeps any later
                ' '=' inside the value, so a password "a=b" stays whole. Keys are trimmed and
                ' uppercased before matching, blank entries are skipped, and unrecognised keys are
                ' ignored.
                For i As Integer = 0 To asSystemDsnConnection.Length - 1
                    If Len(asSystemDsnConnection(i)) > 0 Then
                        asConnElem = Split(asSystemDsnConnection(i), "=", 2)
                        sKey = Trim(asConnElem(0))
                        ' An entry with no '=' at all gives an empty value for its key.
                        If UBound(asConnElem) >= 1 Then
                            sVal = Trim(asConnElem(1))
                        Else
                            sVal = ""
                        End If
                        Select Case UCase(sKey)
                            Case "DATA SOURCE"
                                .ServerName = sVal
                            Case "INITIAL CATALOG", "DATABASE"
                                .DatabaseName = sVal
                            Case "USER ID"
                                .UserID = sVal
                            Case "PASSWORD"
                                .Password = sVal
                        End Select
                    End If
                Next
            End With

            'REPORT
            If IsNothing(ov_ReportDocument) Then
                ' A new document is loaded from disk whenever none is supplied. The refresh path
                ' supplies the viewer's current document, so it is not reloaded.
                reportDocument = New ReportDocument()
                reportDocument.Load(pathWhole)
            Else
                reportDocument = ov_ReportDocument
            End If

            ' Parameter values are pushed before the logins are applied and before the viewer is
            ' bound.
            SetValueForParameter(reportDocument)

            ' Subreports go first, then the main report. SetDBLogonForReport also records
            ' stored-procedure tables under RptPath, so subreport procedures are tracked under the
            ' main report's name.
            SetDBLogonForSubreports(crConnectionInfo, reportDocument)
            SetDBLogonForReport(crConnectionInfo, reportDocument)

            If ov_bShowReport = True Then
                ' Binding ReportSource is what makes the viewer run the report. Hiding the group
                ' tree button and jumping to the first page happen afterwards.
                CRViewer.ReportSource = reportDocument
                Me.Cursor = Cursors.WaitCursor
                With CRViewer
                    .ShowGroupTreeButton = False
                    .ShowFirstPage()
                    .Show()
                End With
                Me.Cursor = Cursors.Default 'back to normal
            End If

        Catch ex As Exception
            ' Only the message is shown. ov_ReportAvailable keeps its incoming value when an
            ' exception ends the method.
            MessageBox.Show(ex.Message.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ShowWaitForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Each table's login is applied by taking its LogOnInfo, setting the connection, and applying
    ''' it back; changing the copy alone does not reach the table. Tables whose names start with
    ''' "sp" that the service has no record of yet for this report are gathered and sent in one
    ''' ReportTrackAsync "EDIT" call. Example: RptPath "Sales.rpt" and table "spGetSales;1" give the
    ''' pair "Sales", "spGetSales".
    ''' </summary>
    Public Sub SetDBLogonForReport(ByVal myConnectionInfo As CrystalDecisions.Shared.ConnectionInfo, ByVal myReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Dim myTables As CrystalDecisions.CrystalReports.Engine.Tables = myReportDocument.Database.Tables
        Dim dsRadarRep As New FendarenServiceRef.RS_RadarReport.dsSDFGeneral.aaAAARptDataDependencyListDataTable
        Dim dsReportDepedent As New FendarenServiceRef.RS_RadarReport.dsSDFGeneral.aaAAARptDataDependencyListDataTable
        For Each myTable As CrystalDecisions.CrystalReports.Engine.Table In myTables

            Dim myTableLogonInfo As TableLogOnInfo = myTable.LogOnInfo
            myTableLogonInfo.ConnectionInfo = myConnectionInfo
            myTable.ApplyLogOnInfo(myTableLogonInfo)

            'Add UDF Tracking
            If Not IsNothing(RptPath) Then
                ' The Like pattern matches names that begin with "sp" followed by anything.
                If myTable.Name Like "sp*" Then
                    ' Replace without a compare argument is case-sensitive, so "Sales.RPT" keeps
                    ' its extension in the key. Each matching table costs one service lookup, and
                    ' a pair is added only when the lookup returns no rows.
                    If FendarenServices.RadarReportService.GetRptDataDependencyList(Replace(RptPath, ".rpt", ""), Replace(myTable.Name, ";1", "")).Count < 1 Then
                        dsRadarRep.AddaaAAARptDataDependencyListRow(Replace(RptPath, ".rpt", ""), Replace(myTable.Name, ";1", ""))
                    End If
                End If
            End If
        Next
        ' Nothing is sent when every procedure was already known. The asynchronous call is not
        ' awaited here.
        If dsRadarRep.Rows.Count > 0 Then
            FendarenServices.RadarReportService.ReportTrackAsync("EDIT", dsRadarRep)
        End If
    End Sub

    ''' <summary>
    ''' Every object of every section is visited. Each subreport is opened as its own document and
    ''' passed to SetDBLogonForReport, which applies the same login and the same dependency
    ''' tracking.
    ''' </summary>
    Public Sub SetDBLogonForSubreports(ByVal myConnectionInfo As CrystalDecisions.Shared.ConnectionInfo, ByVal myReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        'This function uses a single ConnectionInfo object to set the logon properties of a subreport's tables.
        Dim mySections As CrystalDecisions.CrystalReports.Engine.Sections = myReportDocument.ReportDefinition.Sections
        For Each mySection As CrystalDecisions.CrystalReports.Engine.Section In mySections
            Dim myReportObjects As CrystalDecisions.CrystalReports.Engine.ReportObjects = mySection.ReportObjects
            For Each myReportObject As CrystalDecisions.CrystalReports.Engine.ReportObject In myReportObjects
                If myReportObject.Kind = ReportObjectKind.SubreportObject Then
                    Dim mySubreportObject As CrystalDecisions.CrystalReports.Engine.SubreportObject = CType(myReportObject, CrystalDecisions.CrystalReports.Engine.SubreportObject)
                    ' OpenSubreport returns the subreport's own ReportDocument, whose tables are
                    ' separate from the main report's tables.
                    Dim mySubRepDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument = mySubreportObject.OpenSubreport(mySubreportObject.SubreportName)
                    SetDBLogonForReport(myConnectionInfo, mySubRepDoc)
                End If
            Next
        Next
    End Sub


    ''' <summary>
    ''' Each control's value is sent to the main report parameter whose name equals the control's
    ''' trimmed Name. Control names therefore have to match Crystal parameter names. Nothing happens
    ''' when the document or arrObj is Nothing.
    ''' </summary>
    Public Sub SetValueForParameter(ByVal myReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument)


        If myReportDocument Is Nothing OrElse arrObj Is Nothing Then
            Return
        End If

        Dim paramLog As New Text.StringBuilder()
        paramLog.AppendLine($"[SetValueForParameter] Report={myReportDocument.Name}")

        ' arrObj.Count is the LINQ count of the array, which is the same as its Length.
        For i As Integer = 0 To arrObj.Count - 1
            Dim PN = arrObj(i)

            If PN Is Nothing Then
                paramLog.AppendLine($"    [{i}] (null control)")
                Continue For
            End If

            ' Controls with no readable Name property produce Nothing here and are skipped.
            Dim paramName As String = Convert.ToString(GetPropertyValue(PN, "Name"))
            If String.IsNullOrEmpty(paramName) Then
                paramLog.AppendLine($"    [{i}] (control without name {PN.GetType().FullName})")
                Continue For
            End If
            ' The name is trimmed, and a name that is blank after trimming is skipped below.
            paramName = paramName.Trim()

            If paramName.Length = 0 Then
                paramLog.AppendLine($"    [{i}] (control with blank name {PN.GetType().FullName})")
                Continue For
            End If

            ' Text is read only when EditValue is Nothing. Unlike SetParameter, an empty EditValue
            ' of "" is sent as "" without looking at Text.
            Dim paramValue As Object = GetPropertyValue(PN, "EditValue")
            If paramValue Is Nothing Then
                paramValue = GetPropertyValue(PN, "Text")
            End If

            Dim valueDebug As String = FormatDebugValue(Convert.ToString(paramValue))
            paramLog.AppendLine($"    [{i}] {paramName} <= '{valueDebug}'")

            Try
                ' The raw object is passed on, so a typed EditValue such as a DateTime arrives
                ' with its own type. An unknown name or a type mismatch fails only this parameter,
                ' and the loop continues.
                myReportDocument.SetParameterValue(paramName, paramValue)
                paramLog.AppendLine("        -> OK")
            Catch ex As Exception
                paramLog.AppendLine($"        -> FAILED: {ex.Message}")
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Returns the property's raw object, or Nothing when the object, the name or the property is
    ''' missing, unreadable, or throws. SafeGetPropertyValue, by contrast, returns a string and puts
    ''' error text in it.
    ''' </summary>
    Private Function GetPropertyValue(obj As Object, propertyName As String) As Object
        If obj Is Nothing OrElse String.IsNullOrEmpty(propertyName) Then
            Return Nothing
        End If

        Try
            Dim prop = obj.GetType().GetProperty(propertyName)
            If prop Is Nothing OrElse Not prop.CanRead Then
                Return Nothing
            End If
            Return prop.GetValue(obj, Nothing)
        Catch
            Return Nothing
        End Try
    End Function

    Private Sub CRViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CRViewer.Load

    End Sub

    ''' <summary>
    ''' The event is marked handled so the viewer does not run its own refresh. SetParameter is then
    ''' re-run on the document already shown, which opens the parameter form again and reuses the
    ''' document instead of reloading it. A "CANCEL" is dropped silently; any other error goes to
    ''' the presentation policy and is rethrown when the policy asks for it.
    ''' </summary>
    Private Sub CRViewer_ReportRefresh(ByVal source As Object, ByVal e As ViewerEventArgs) Handles CRViewer.ReportRefresh
        Try
            If Not IsNothing(e) Then
                e.Handled = True
            End If

            ' DirectCast throws when ReportSource is not a ReportDocument, and that exception goes
            ' to the policy branch below.
            Dim doc As ReportDocument = DirectCast(CRViewer.ReportSource, ReportDocument)
            ' Prompt again for parameters when user clicks refresh
            SetParameter(doc)
        Catch ex As Exception
            If ex.Message = "CANCEL" Then
                Exit Sub
            ElseIf (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Maps the combo's display text to a Crystal export format and appends the matching extension
    ''' to the name chosen in the save dialog. A PDF of a protected report is first written to a
    ''' temp file, so encryption can write the final file. .xlsx goes through a temp .xls and a
    ''' conversion step. The finished file is then opened with its associated program.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExport.Click
        ' The placeholder entry means no format has been chosen yet.
        If cmbExport.Text = "--- Export Format ---" Then
            MsgBox(MainMdl.MYLanguage.Str_SelectFormat)
            Exit Sub
        End If
        Dim myExportOptions As New ExportOptions()
        Dim myDiskFileDestinationOptions As DiskFileDestinationOptions = ExportOptions.CreateDiskFileDestinationOptions()

        ' The save dialog starts in the user's Documents folder.
        Dim defaultPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        SaveFile.InitialDirectory = defaultPath

        ' Use the exact name of the report RPT file
        Dim referenceFileName As String = Path.GetFileNameWithoutExtension(reportFileName)

        SaveFile.FileName = referenceFileName

        If SaveFile.ShowDialog() <> System.Windows.Forms.DialogResult.OK OrElse String.IsNullOrEmpty(SaveFile.FileName) Then
            Exit Sub
        End If

        Dim selectedFormat As String = CType(cmbExport.SelectedItem, String)
        Dim isPdfExport As Boolean = selectedFormat = "PDF File (*.pdf)"
        ' The protected-report check runs on every export, before the format is known. It opens a
        ' database connection each time.
        Dim isProtectedReport As Boolean = IsReportPasswordProtected(sRptID, Path.GetFileName(reportFileName))
        Dim finalPdfPath As String = Nothing
        Dim tempPdfPath As String = Nothing
        Dim tempXlsPath As String = Nothing

        Select Case selectedFormat
            Case "Text File (*.txt)"
                myExportOptions.ExportFormatType = ExportFormatType.Text
                myDiskFileDestinationOptions.DiskFileName = SaveFile.FileName & ".txt"
            Case "CSV File (*.csv)"
                myExportOptions.ExportFormatType = ExportFormatType.CharacterSeparatedValues
                myDiskFileDestinationOptions.DiskFileName = SaveFile.FileName & ".csv"
            Case "PDF File (*.pdf)"
                myExportOptions.ExportFormatType = ExportFormatType.PortableDocFormat
                finalPdfPath = SaveFile.FileName & ".pdf"
                If isProtectedReport Then
                    ' The "N" format gives a 32-digit hex GUID with no hyphens, so repeated
                    ' exports of the same report never share a temp name.
                    tempPdfPath = Path.Combine(Path.GetTempPath(), $"{referenceFileName}_{Guid.NewGuid():N}.pdf")
                    myDiskFileDestinationOptions.DiskFileName = tempPdfPath
                Else
                    myDiskFileDestinationOptions.DiskFileName = finalPdfPath
                End If
            Case "MS Word (*.doc)"
                myExportOptions.ExportFormatType = ExportFormatType.WordForWindows
                myDiskFileDestinationOptions.DiskFileName = SaveFile.FileName & ".doc"
            Case "MS Excel 97-2003 (*.xls)"
                myExportOptions.ExportFormatType = ExportFormatType.Excel

                myDiskFileDestinationOptions.DiskFileName = SaveFile.FileName & ".xls"

                ' One page break and one set of headers and footers for every report page.
                Dim objEFO As ExcelFormatOptions = New ExcelFormatOptions()
                objEFO.ExportPageBreaksForEachPage = True
                objEFO.ExportPageHeadersAndFooters = ExportPageAreaKind.ForEachPage
                myExportOptions.ExportFormatOptions = objEFO
            Case "MS Excel (*.xlsx)"
                ' Crystal cannot write .xlsx here, so it writes .xls to a temp file. finalPdfPath
                ' is reused to hold the .xlsx target path.
                tempXlsPath = Path.Combine(Path.GetTempPath(), $"{referenceFileName}_{Guid.NewGuid():N}.xls")
                myExportOptions.ExportFormatType = ExportFormatType.Excel
                myDiskFileDestinationOptions.DiskFileName = tempXlsPath

                Dim objEFO As ExcelFormatOptions = New ExcelFormatOptions()
                objEFO.ExportPageBreaksForEachPage = True
                objEFO.ExportPageHeadersAndFooters = ExportPageAreaKind.ForEachPage
                myExportOptions.ExportFormatOptions = objEFO

                finalPdfPath = SaveFile.FileName & ".xlsx"
            Case "Rich Text (*.rtf)"
                myExportOptions.ExportFormatType = ExportFormatType.RichText
                myDiskFileDestinationOptions.DiskFileName = SaveFile.FileName & ".rtf"
            Case "XML File (*.xml)"
                myExportOptions.ExportFormatType = ExportFormatType.Xml
                myDiskFileDestinationOptions.DiskFileName = SaveFile.FileName & ".xml"
            Case Else
                ' Any text not listed above leaves the handler without exporting.
                Exit Sub
        End Select

        myExportOptions.ExportDestinationType = ExportDestinationType.DiskFile
        myExportOptions.ExportDestinationOptions = myDiskFileDestinationOptions

        ' Protected PDF path: make the password, ask whether to use it, export to the temp file,
        ' then either encrypt or copy to the final path.
        If isPdfExport AndAlso isProtectedReport Then
            Dim tokenOverride As String = Nothing
            Dim tokenRequiresAttention As Boolean = False
            Dim generatedPassword As String
            Try
                ' Errors such as a failed SQL lookup stop the export before anything is written.
                ' When no fund code is found, the method returns "0000" and sets
                ' tokenRequiresAttention instead of throwing.
                generatedPassword = GeneratePassword(tokenOverride, tokenRequiresAttention)
            Catch ex As Exception
                MessageBox.Show($"Failed to generate PDF password: {ex.Message}", "Export Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            ' tokenRequiresAttention is True whenever the token is "0000". The debug text goes to
            ' the clipboard before it is shown, and a clipboard failure is ignored.
            If tokenRequiresAttention AndAlso MessageBox.Show("Password generation needs attention (token likely '0000' or missing qFundCode). View debug details?", "Password Debug", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                Try
                    If Not String.IsNullOrEmpty(tokenOverride) Then
                        My.Computer.Clipboard.SetText(tokenOverride)
                    End If
                Catch
                End Try
                MessageBox.Show(If(tokenOverride, "(no debug info)"), "Password Debug Details", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' The user is asked before exporting. Answering No still exports, but the result is an
            ' unencrypted copy.
            Dim usePasswordDialog As DialogResult = MessageBox.Show($"Do you want to set '{generatedPassword}' as password?", "Set PDF Password", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Export errors here are shown to the user, and any partial temp file is removed.
            Try
                ' Writes to tempPdfPath, because DiskFileName was set to the temp path above.
                reportDocument.Export(myExportOptions)
            Catch ex As Exception
                MessageBox.Show($"Failed to export PDF: {ex.Message}", "Export Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Try
                    If File.Exists(tempPdfPath) Then
                        File.SetAttributes(tempPdfPath, FileAttributes.Normal)
                        File.Delete(tempPdfPath)
                    End If
                Catch
                End Try
                Exit Sub
            End Try

            Try
                If usePasswordDialog = DialogResult.Yes Then
                    ' Printing is allowed and copying is blocked. The same password opens the file
                    ' and unlocks its permissions.
                    ProtectPdf(tempPdfPath, finalPdfPath, generatedPassword, True, False)
                Else
                    ' The final file is overwritten if it already exists.
                    File.Copy(tempPdfPath, finalPdfPath, True)
                End If
                ' Opens the file with the program registered for its extension.
                Process.Start(finalPdfPath)
            Catch ex As Exception
                MessageBox.Show($"Failed to finalize PDF: {ex.Message}", "Export Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Try
                    ' If encryption fails, the unencrypted temp file is copied to the final path
                    ' so the user still gets output. A failed plain copy on the No path is not
                    ' retried.
                    If usePasswordDialog = DialogResult.Yes Then
                        File.Copy(tempPdfPath, finalPdfPath, True)
                    End If
                Catch copyEx As Exception
                    MessageBox.Show($"Failed to copy unencrypted PDF: {copyEx.Message}", "Export Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Finally
                ' Runs on every outcome. The read-only attribute is cleared first so that it
                ' cannot stop File.Delete.
                Try
                    If File.Exists(tempPdfPath) Then
                        File.SetAttributes(tempPdfPath, FileAttributes.Normal)
                        File.Delete(tempPdfPath)
                    End If
                Catch
                    ' ignore cleanup errors
                End Try
            End Try
        Else
            If selectedFormat = "MS Excel (*.xlsx)" Then
                Try
                    ' Export, load the .xls, save it as .xlsx, then remove the temp file. The temp
                    ' .xls is deleted only after a successful save, and any failure along the way
                    ' is reported in one message.
                    reportDocument.Export(myExportOptions)
                    ' Convert .xls to .xlsx
                    Dim workbook As New DevExpress.Spreadsheet.Workbook()
                    workbook.LoadDocument(tempXlsPath, DevExpress.Spreadsheet.DocumentFormat.Xls) ' Load the .xls file
                    workbook.SaveDocument(finalPdfPath, DevExpress.Spreadsheet.DocumentFormat.Xlsx) ' Save as .xlsx
                    If File.Exists(tempXlsPath) Then
                        File.Delete(tempXlsPath)
                    End If
                    Process.Start(finalPdfPath)
                Catch ex As Exception
                    MessageBox.Show($"Failed to convert to .xlsx: {ex.Message}", "Export Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Else
                ' Other formats are exported straight to the chosen path and opened from there.
                reportDocument.Export(myExportOptions)
                Process.Start(myDiskFileDestinationOptions.DiskFileName)
            End If
        End If
    End Sub


    Private Function NormalizeParamName(name As String) As String
        If String.IsNullOrEmpty(name) Then
            Return String.Empty
        End If

        Dim trimmed As String = name.Trim()
        If trimmed.StartsWith("@") AndAlso trimmed.Length > 1 Then
            Return trimmed.Substring(1)
        End If

        Return trimmed
    End Function


    ''' <summary>
    ''' Try to get a parameter value from one Crystal report document,
    ''' using both the original name and the normalized name.
    ''' </summary>
    Private Function TryGetParamFromReport(doc As ReportDocument,
                                           requestedName As String,
                                           normalizedRequested As String,
                                           ByRef valueOut As String) As Boolean

        If doc Is Nothing Then Return False

        ' Candidates are tried in this order: the name as given, "@" plus the normalized name,
        ' then the normalized name. Repeats are skipped without regard to case. Example:
        ' "qFundCode" gives ["qFundCode", "@qFundCode"]; "@qFundCode" gives ["@qFundCode",
        ' "qFundCode"].
        Dim namesToTry As New List(Of String)()

        ' 1. Original name passed in (for example: "qFundCode", or "@qFundCode")
        If Not String.IsNullOrEmpty(requestedName) Then
            namesToTry.Add(requestedName)
        End If

        ' 2. Also try "@" + normalized name (e.g. "@qFundCode") and the normalized name itself.
        Dim atVersion As String = Nothing

        If Not String.IsNullOrEmpty(normalizedRequested) Then
            atVersion = "@" & normalizedRequested
        End If

        If Not String.IsNullOrEmpty(atVersion) AndAlso namesToTry.TrueForAll(Function(n) Not String.Equals(n, atVersion, StringComparison.OrdinalIgnoreCase)) Then
            namesToTry.Add(atVersion)
        End If

        If Not String.IsNullOrEmpty(normalizedRequested) AndAlso namesToTry.TrueForAll(Function(n) Not String.Equals(n, normalizedRequested, StringComparison.OrdinalIgnoreCase)) Then
            namesToTry.Add(normalizedRequested)
        End If

        ' Now try all candidate names on this doc
        For Each paramNameCandidate In namesToTry
            ' A candidate that exists but has an empty value returns False, so the next candidate
            ' is tried. valueOut is overwritten by each attempt.
            If Not String.IsNullOrEmpty(paramNameCandidate) AndAlso GetParamFromReport(doc, paramNameCandidate, valueOut) Then
                Return True
            End If
        Next

        Return False
    End Function

    Private Function TryGetParamValueByName(paramName As String, ByRef valueOut As String) As Boolean
        valueOut = Nothing

        If String.IsNullOrEmpty(paramName) Then
            Return False
        End If

        Dim normalizedTarget As String = NormalizeParamName(paramName)

        ' STEP 1: look at arrObj first.
        If arrObj IsNot Nothing Then
            For i As Integer = 0 To arrObj.Length - 1
                Dim item = arrObj(i)
                If item Is Nothing Then
                    Continue For
                End If

                Dim itemName As String = Convert.ToString(GetPropertyValue(item, "Name"))
                If String.IsNullOrEmpty(itemName) Then
                    Continue For
                End If

                Dim normalizedItemName As String = NormalizeParamName(itemName)
                If normalizedItemName.Equals(normalizedTarget, StringComparison.OrdinalIgnoreCase) Then
                    Dim rawValue As Object = GetPropertyValue(item, "EditValue")
                    ' Text is read only when EditValue is Nothing. An empty EditValue makes the
                    ' match count as blank.
                    If rawValue Is Nothing Then
                        rawValue = GetPropertyValue(item, "Text")
                    End If

                    Dim normalizedValue As String = Convert.ToString(rawValue)
                    If Not String.IsNullOrEmpty(normalizedValue) Then
                        normalizedValue = normalizedValue.Trim()
                        If normalizedValue.Length > 0 Then
                            valueOut = normalizedValue
                            Return True
                        End If
                    End If
                End If
            Next
        End If

        ' STEP 2: look at Crystal parameters.
        If TryGetParamFromReport(reportDocument, paramName, normalizedTarget, valueOut) Then
            Return True
        End If

        If reportDocument IsNot Nothing Then
            For Each subDoc As ReportDocument In reportDocument.Subreports
                If TryGetParamFromReport(subDoc, paramName, normalizedTarget, valueOut) Then
                    Return True
                End If
            Next
        End If

        Return False
    End Function

    ''' <summary>
    ''' Builds the text shown in the password debug dialog. It lists each control's Name, type,
    ''' EditValue, Text, Tag and Visible, then the parameter fields of the main report and each
    ''' subreport. Each control is read inside its own Try so that one failing control does not cut
    ''' the dump short.
    ''' </summary>
    Private Function BuildParameterDebugSnapshot(targetParam As String) As String
        Dim sb As New System.Text.StringBuilder()

        sb.AppendLine("=== PARAM DEBUG SNAPSHOT ===")
        sb.AppendLine("Target parameter: " & targetParam)
        sb.AppendLine("-- arrObj --")

        If arrObj Is Nothing Then
            sb.AppendLine("(arrObj is Nothing)")
        Else
            sb.AppendLine("Count: " & arrObj.Length.ToString())
            For i As Integer = 0 To arrObj.Length - 1
                Try
                    Dim obj = arrObj(i)
                    If obj Is Nothing Then
                        sb.AppendLine("[" & i.ToString() & "] <null>")
                        Continue For
                    End If

                    Dim t = obj.GetType()
                    Dim nm As String = FormatDebugValue(SafeGetPropertyValue(obj, "Name"))
                    Dim ev As String = FormatDebugValue(SafeGetPropertyValue(obj, "EditValue"))
                    Dim tx As String = FormatDebugValue(SafeGetPropertyValue(obj, "Text"))
                    Dim tg As String = FormatDebugValue(SafeGetPropertyValue(obj, "Tag"))
                    Dim vis As String = FormatDebugValue(SafeGetPropertyValue(obj, "Visible"))

                    sb.AppendLine($"[{i}] Name={nm}, Type={t.FullName}, EditValue={ev}, Text={tx}, Tag={tg}, Visible={vis}")
                Catch exIter As Exception
                    sb.AppendLine("[" & i.ToString() & "] <error: " & exIter.Message & ">")
                End Try
            Next
        End If

        sb.AppendLine("-- ReportDocument Parameters --")
        AppendParameterFields(reportDocument, sb, "Main report")

        If reportDocument IsNot Nothing Then
            For Each subDoc As ReportDocument In reportDocument.Subreports
                AppendParameterFields(subDoc, sb, "Subreport: " & subDoc.Name)
            Next
        End If

        Return sb.ToString()
    End Function

    Private Function IsFundCodeName(name As String) As Boolean
        ' For "Fund Code" in report param field (maybe "@qFundCode")
        If String.IsNullOrEmpty(name) Then Return False

        Dim s = name.Trim()

        If s.StartsWith("@") AndAlso s.Length > 1 Then
            s = s.Substring(1)
        End If

        s = s.ToUpperInvariant()

        If s.Contains("FUNDCODE") Then Return True
        If s.Contains("FUNDGRPCODE") Then Return True   ' Fund Group Code
        If s.Contains("FUNDGROUPCODE") Then Return True ' in case naming changes
        If s.Contains("FUNDGRP") Then Return True

        Return False
    End Function


    ''' <summary>
    ''' Tries these sources in order: the exact name "qFundCode" (controls, then reports), any
    ''' control with a fund-code-like name, the main report's fund-code-like parameters, then each
    ''' subreport's. At every stage a blank value or the literal "%%" is rejected, and the search
    ''' moves on to the next source. Both results stay Nothing when no source yields a value.
    ''' </summary>
    Private Function TryResolveFundCode(ByRef fundCode As String, ByRef matchedParamName As String) As Boolean
        fundCode = Nothing
        matchedParamName = Nothing

        ' TryGetParamValueByName already trims its result. The "%%" test compares the exact
        ' string.
        If TryGetParamValueByName("qFundCode", fundCode) AndAlso Not String.IsNullOrWhiteSpace(fundCode) AndAlso Not fundCode.Equals("%%") Then
            matchedParamName = "qFundCode"
            Return True
        End If

        If arrObj IsNot Nothing Then
            For i As Integer = 0 To arrObj.Length - 1
                Dim obj = arrObj(i)
                If obj Is Nothing Then Continue For

                Dim pName As String = SafeGetPropertyValue(obj, "Name")
                If IsFundCodeName(pName) Then
                    Dim pVal As String = SafeGetPropertyValue(obj, "EditValue")
                    If String.IsNullOrEmpty(pVal) Then
                        pVal = SafeGetPropertyValue(obj, "Text")
                    End If

                    ' "%%" is compared before trimming, and the value is trimmed only once it is
                    ' accepted.
                    If Not String.IsNullOrWhiteSpace(pVal) AndAlso Not pVal.Equals("%%") Then
                        fundCode = pVal.Trim()
                        matchedParamName = pName
                        Return True
                    End If
                End If
            Next
        End If

        If reportDocument IsNot Nothing Then
            ' Only the first current value of each parameter is read, through GetParamFromReport.
            For Each param As ParameterFieldDefinition In reportDocument.DataDefinition.ParameterFields
                If IsFundCodeName(param.Name) Then
                    Dim val As String = Nothing
                    If GetParamFromReport(reportDocument, param.Name, val) AndAlso Not String.IsNullOrWhiteSpace(val) AndAlso Not val.Equals("%%") Then
                        fundCode = val.Trim()
                        matchedParamName = param.Name
                        Return True
                    End If
                End If
            Next

            ' Subreports are searched in collection order, and the first usable value wins.
            For Each subDoc As ReportDocument In reportDocument.Subreports
                For Each param As ParameterFieldDefinition In subDoc.DataDefinition.ParameterFields
                    If IsFundCodeName(param.Name) Then
                        Dim val As String = Nothing
                        If GetParamFromReport(subDoc, param.Name, val) AndAlso Not String.IsNullOrWhiteSpace(val) AndAlso Not val.Equals("%%") Then
                            fundCode = val.Trim()
                            matchedParamName = param.Name
                            Return True
                        End If
                    End If
                Next
            Next
        End If

        Return False
    End Function

    ''' <summary>
    ''' Writes one line per parameter in the form "name (type) = value". An error while reading the
    ''' parameters is written into the text instead of being thrown.
    ''' </summary>
    Private Sub AppendParameterFields(doc As ReportDocument, sb As Text.StringBuilder, label As String)
        If sb Is Nothing Then Return

        If doc Is Nothing Then
            sb.AppendLine(label & ": (report is Nothing)")
            Return
        End If

        sb.AppendLine(label & " (" & doc.Name & ")")
        Try
            For Each pf As ParameterFieldDefinition In doc.DataDefinition.ParameterFields
                Dim paramDesc = DescribeParameterField(pf)
                Dim t = SafeGetParameterType(pf)
                sb.AppendLine("    " & pf.Name & " (" & t & ") = " & paramDesc)
            Next
        Catch ex As Exception
            sb.AppendLine("    <error reading parameters: " & ex.Message & ">")
        End Try
    End Sub

    ''' <summary>
    ''' Describes only the first current value. A discrete value is shown as text, a range as
    ''' "Range[start - end]", and anything else by its ToString. The extra values of a multi-value
    ''' parameter are not shown.
    ''' </summary>
    Private Function DescribeParameterField(pf As ParameterFieldDefinition) As String
        If pf Is Nothing Then Return "(null field)"

        Try
            Dim pVals As ParameterValues = pf.CurrentValues
            If pVals Is Nothing OrElse pVals.Count = 0 Then
                Return "(no current value)"
            End If

            Dim pv As ParameterValue = pVals(0)
            If TypeOf pv Is ParameterDiscreteValue Then
                Dim rawValue As Object = DirectCast(pv, ParameterDiscreteValue).Value
                Dim valueText As String = Nothing
                If rawValue IsNot Nothing Then
                    valueText = rawValue.ToString()
                End If
                Return FormatDebugValue(valueText)
            ElseIf TypeOf pv Is ParameterRangeValue Then
                Dim pr As ParameterRangeValue = DirectCast(pv, ParameterRangeValue)
                Dim startT As String = If(pr.StartValue Is Nothing, "", pr.StartValue.ToString())
                Dim endT As String = If(pr.EndValue Is Nothing, "", pr.EndValue.ToString())
                Return "Range[" & startT & " - " & endT & "]"
            End If

            Return FormatDebugValue(pv.ToString())
        Catch ex As Exception
            Return "(error: " & ex.Message & ")"
        End Try
    End Function

    ''' <summary>
    ''' String form of a property. Returns Nothing when the property is missing, unreadable or null.
    ''' An exception comes back as "(error: ...)" text instead of being thrown, so callers receive
    ''' that text as an ordinary value.
    ''' </summary>
    Private Function SafeGetPropertyValue(obj As Object, propName As String) As String
        If obj Is Nothing OrElse String.IsNullOrEmpty(propName) Then Return Nothing
        Try
            Dim pi = obj.GetType().GetProperty(propName)
            If pi Is Nothing OrElse Not pi.CanRead Then Return Nothing

            Dim v = pi.GetValue(obj, Nothing)
            If v Is Nothing Then Return Nothing

            Return v.ToString()
        Catch ex As Exception
            Return "(error: " & ex.Message & ")"
        End Try
    End Function

    ''' <summary>
    ''' Tries the ParameterValueType property, then ValueType, and finally the runtime type name, so
    ''' a name is produced even when neither property exists.
    ''' </summary>
    Private Function SafeGetParameterType(pf As ParameterFieldDefinition) As String
        If pf Is Nothing Then
            Return "(unknown)"
        End If

        Dim typeName As String = SafeGetPropertyValue(pf, "ParameterValueType")
        If String.IsNullOrEmpty(typeName) Then
            typeName = SafeGetPropertyValue(pf, "ValueType")
        End If
        If String.IsNullOrEmpty(typeName) Then
            typeName = pf.GetType().Name
        End If

        Return typeName
    End Function

    ''' <summary>
    ''' Keeps null and empty apart in the logs: Nothing gives "(null)" and "" gives "(empty)".
    ''' </summary>
    Private Function FormatDebugValue(value As String) As String
        If value Is Nothing Then
            Return "(null)"
        End If

        If value.Length = 0 Then
            Return "(empty)"
        End If

        Return value
    End Function

    ''' <summary>
    ''' Finds the first parameter whose name matches without regard to case and reads its first
    ''' current value. For a range it reads the start value. It returns True only when the trimmed
    ''' value is non-empty. A matching parameter with no values returns False at once, and any
    ''' exception also gives False.
    ''' </summary>
    Private Function GetParamFromReport(doc As ReportDocument, paramName As String, ByRef valueOut As String) As Boolean
        valueOut = Nothing

        If doc Is Nothing Then
            Return False
        End If

        Try
            For Each param As ParameterFieldDefinition In doc.DataDefinition.ParameterFields
                If param.Name.Equals(paramName, StringComparison.OrdinalIgnoreCase) Then
                    Dim pValues As ParameterValues = param.CurrentValues
                    If pValues Is Nothing OrElse pValues.Count = 0 Then
                        Return False
                    End If

                    Dim pv As ParameterValue = pValues(0)

                    If TypeOf pv Is ParameterDiscreteValue Then
                        Dim dpv As ParameterDiscreteValue = CType(pv, ParameterDiscreteValue)
                        valueOut = Convert.ToString(dpv.Value).Trim()
                    ElseIf TypeOf pv Is ParameterRangeValue Then
                        Dim rpv As ParameterRangeValue = CType(pv, ParameterRangeValue)
                        Dim start As String = If(rpv.StartValue IsNot Nothing, rpv.StartValue.ToString(), "")
                        valueOut = start.Trim()
                    Else
                        valueOut = pv.ToString().Trim()
                    End If

                    Return Not String.IsNullOrEmpty(valueOut)
                End If
            Next
        Catch
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Reads the same service entries as ConfigureCrystalReports but splits at the first '=' and
    ''' accepts more key aliases (SERVER, SERVERNAME, UID, PWD). Entries with no '=' or with '='
    ''' first are skipped. Missing keys leave empty strings in the builder. The result uses SQL
    ''' authentication, MARS, and TrustServerCertificate set to True.
    ''' </summary>
    Private Function GetAppConnectionString() As String
        Dim serverName As String = ""
        Dim catalog As String = ""
        Dim userId As String = ""
        Dim password As String = ""
        Dim connection = FendarenServices.RadarReportService.GetConnectionInfo

        For Each part In connection
            If String.IsNullOrWhiteSpace(part) Then Continue For

            Dim idx = part.IndexOf("="c)
            If idx <= 0 Then Continue For

            Dim key = part.Substring(0, idx).Trim().ToUpperInvariant()
            Dim val = part.Substring(idx + 1).Trim()

            Select Case key
                Case "DATA SOURCE", "SERVER", "SERVERNAME"
                    serverName = val
                Case "INITIAL CATALOG", "DATABASE"
                    catalog = val
                Case "USER ID", "UID"
                    userId = val
                Case "PASSWORD", "PWD"
                    password = val
            End Select
        Next

        Dim builder As New SqlConnectionStringBuilder() With {
            .DataSource = serverName,
            .InitialCatalog = catalog,
            .UserID = userId,
            .Password = password,
            .IntegratedSecurity = False,
            .MultipleActiveResultSets = True,
            .TrustServerCertificate = True
        }

        Return builder.ConnectionString
    End Function

    ''' <summary>
    ''' Opens the exported file for modification, sets the same user and owner password, sets the
    ''' print and content-extraction permissions, and saves to destPath. The Using block releases
    ''' the source before the caller deletes it.
    ''' </summary>
    Private Sub ProtectPdf(sourcePath As String, destPath As String, password As String,
                           Optional allowPrinting As Boolean = True, Optional allowCopying As Boolean = False)
        Using doc As PdfDocument = PdfReader.Open(sourcePath, PdfDocumentOpenMode.Modify)
            Dim sec = doc.SecuritySettings
            sec.UserPassword = password
            sec.OwnerPassword = password
            sec.PermitPrint = allowPrinting
            sec.PermitExtractContent = allowCopying
            doc.Save(destPath)
        End Using
    End Sub

    ''' <summary>
    ''' Builds the PDF password from the resolved fund code. When no code is found, it returns
    ''' "0000" unformatted, with forceShow set and a parameter dump as debugInfo. Otherwise it reads
    ''' the format string, identity type, fund name and IC from SQL, falling back to treating the
    ''' code as a group code. It then makes a four-character token and puts it into the format.
    ''' debugInfo lists every intermediate value.
    ''' </summary>
    Private Function GeneratePassword(Optional ByRef debugInfo As String = Nothing,
                                      Optional ByRef forceShow As Boolean = False) As String
        Dim sb As New Text.StringBuilder()

        Dim fundCode As String = Nothing
        Dim matchedParamName As String = Nothing

        If Not TryResolveFundCode(fundCode, matchedParamName) Then
            forceShow = True
            Dim snapshot = BuildParameterDebugSnapshot("qFundCode or (FundCode/FundGrpCode)")
            debugInfo = "ERROR: Fund code not found on arrObj or report. Looked for names containing 'FundCode' or 'FundGrpCode'." & Environment.NewLine & snapshot
            Return "0000"
        End If

        Dim appConnStr As String = GetAppConnectionString()
        ' Default format, used when the attribute table has no row for the group. Each
        ' "{ICNumber}" in it is replaced by the token.
        Dim formatString As String = "Alrora1{ICNumber}+"

        Dim identityType As String = ""
        Dim fundName As String = ""
        Dim rawIC As String = ""

        Dim fundCodeForPrinting As String = fundCode

        ' One connection serves every lookup. Errors in the first three queries are not caught
        ' here and reach the export handler's message box.
        Using conn As New SqlConnection(appConnStr)
            conn.Open()

            ' 1. Get format string from CompanySDF
            Using cmdFmt As New SqlCommand("
            SELECT TOP 1 [Value]
            FROM dbo.aaAAARptAttributeSdf
            WHERE qRptAttGrp = 'FCAMPASSWORD'
        ", conn)
                ' A database value replaces the default only when a non-null row comes back.
                Dim valObj = cmdFmt.ExecuteScalar()
                If valObj IsNot Nothing AndAlso Not Convert.IsDBNull(valObj) Then
                    formatString = Convert.ToString(valObj)
                End If
            End Using

            ' --- Try FundCode directly first ---
            Using cmdIdentityType As New SqlCommand("
            SELECT TOP 1 IdentityType
            FROM dbo.aaAAAFundSdfExt
            WHERE qFundCode = @qFundCode
        ", conn)
                ' The identity type decides below whether the token comes from the fund name or
                ' from the IC.
                cmdIdentityType.Parameters.AddWithValue("@qFundCode", fundCode)
                Dim idObj = cmdIdentityType.ExecuteScalar()
                If idObj IsNot Nothing AndAlso Not Convert.IsDBNull(idObj) Then
                    identityType = Convert.ToString(idObj)
                End If
            End Using

            Using cmdFund As New SqlCommand("
            SELECT TOP 1 FundName, IC
            FROM dbo.aaAAAFundSdf
            WHERE qFundCode = @qFundCode
        ", conn)
                cmdFund.Parameters.AddWithValue("@qFundCode", fundCodeForPrinting)
                ' GetString requires both columns to hold strings. Null columns leave the defaults
                ' of "".
                Using r = cmdFund.ExecuteReader()
                    If r.Read() Then
                        If Not r.IsDBNull(0) Then fundName = r.GetString(0)
                        If Not r.IsDBNull(1) Then rawIC = r.GetString(1)
                    End If
                End Using
            End Using

            ' --- Fallback: treat fundCode as FundGrpCode, get first FundCode ---
            If String.IsNullOrEmpty(identityType) AndAlso
           String.IsNullOrEmpty(fundName) AndAlso
           String.IsNullOrEmpty(rawIC) Then

                ' Runs only when all three lookups came back empty. The code is treated as a fund
                ' group code, one fund from that group is taken, and both lookups are repeated for
                ' it. Any error in this stage is swallowed, so a password (possibly with token
                ' "0000") is still produced. fundCodeForPrinting shows in the debug text which
                ' code was used.
                Try
                    Using cmdFundByGroup As New SqlCommand("
                    SELECT TOP 1 qFundCode
                    FROM dbo.aaAAAFundSdf
                    WHERE qFundGrpCode = @grp
                ", conn)
                        cmdFundByGroup.Parameters.AddWithValue("@grp", fundCode)
                        Dim obj = cmdFundByGroup.ExecuteScalar()
                        If obj IsNot Nothing AndAlso Not Convert.IsDBNull(obj) Then
                            fundCodeForPrinting = Convert.ToString(obj)

                            ' Re-run lookups with the real qFundCode
                            Using cmdIdentityType As New SqlCommand("SELECT TOP 1 IdentityType FROM dbo.aaAAAFundSdfExt WHERE qFundCode = @code", conn)
                                cmdIdentityType.Parameters.AddWithValue("@code", fundCodeForPrinting)
                                Dim idObj = cmdIdentityType.ExecuteScalar()
                                If idObj IsNot Nothing AndAlso Not Convert.IsDBNull(idObj) Then
                                    identityType = Convert.ToString(idObj)
                                End If
                            End Using

                            Using cmdFund As New SqlCommand("SELECT TOP 1 FundName, IC FROM dbo.aaAAAFundSdf WHERE qFundCode = @code", conn)
                                cmdFund.Parameters.AddWithValue("@code", fundCodeForPrinting)
                                Using r = cmdFund.ExecuteReader()
                                    If r.Read() Then
                                        If Not r.IsDBNull(0) Then fundName = r.GetString(0)
                                        If Not r.IsDBNull(1) Then rawIC = r.GetString(1)
                                    End If
                                End Using
                            End Using
                        End If
                    End Using
                Catch
                    ' DB/SP issues should not leave user with no password.
                End Try
            End If
        End Using

        ' Example: with IdentityType "Passport" and FundName "Al Amin Fund", the letters
        ' "AlAminFund" give "ALAM", and 1 to 3 letters are used as they are. Otherwise an IC of
        ' "AB-12-3456" is cleaned to "AB123456", and its last four, "3456", are used. An IC
        ' shorter than four characters gives "0000".
        Dim token As String = "0000"
        ' If() turns a null IC or name into "" before the regex strips everything except letters
        ' and digits, or letters only.
        Dim cleanedIC As String = System.Text.RegularExpressions.Regex.Replace(If(rawIC, ""), "[^A-Za-z0-9]", "")
        Dim fundNameLetters As String = System.Text.RegularExpressions.Regex.Replace(If(fundName, ""), "[^A-Za-z]", "")

        If Not String.IsNullOrWhiteSpace(identityType) AndAlso identityType.Trim().Equals("Passport", System.StringComparison.OrdinalIgnoreCase) Then
            ' Passport: use 1st 4 letters of fund name (no spaces), uppercase.
            If fundNameLetters.Length >= 4 Then
                token = fundNameLetters.Substring(0, 4).ToUpperInvariant()
            ElseIf fundNameLetters.Length > 0 Then
                token = fundNameLetters.ToUpperInvariant()
            Else
                token = "0000"
            End If
        ElseIf cleanedIC.Length >= 4 Then
            ' All other cases: last 4 chars of cleaned IC.
            token = cleanedIC.Substring(cleanedIC.Length - 4)
        Else
            ' Default tokens.
            token = "0000"
        End If

        ' Every "{ICNumber}" is replaced. With the format "P{ICNumber}!" and token "3456", the
        ' password is "P3456!". A format without the placeholder is returned as it is.
        Dim finalPassword As String = formatString.Replace("{ICNumber}", token)

        ' Debug info for the UI
        sb.AppendLine("UsedParamName : " & If(String.IsNullOrEmpty(matchedParamName), "(unknown)", matchedParamName))
        sb.AppendLine("qFundCode     : " & fundCode)
        sb.AppendLine("DB FundCode   : " & If(String.IsNullOrEmpty(fundCodeForPrinting), "(empty)", fundCodeForPrinting))
        sb.AppendLine("IdentityType  : " & If(String.IsNullOrEmpty(identityType), "(empty)", identityType))
        sb.AppendLine("FundName      : " & If(String.IsNullOrEmpty(fundName), "(empty)", fundName))
        sb.AppendLine("IC (raw)      : " & If(String.IsNullOrEmpty(rawIC), "(empty)", rawIC))
        sb.AppendLine("IC (cleaned)  : " & cleanedIC)
        sb.AppendLine("FundName A-Z  : " & fundNameLetters)
        sb.AppendLine("FormatString  : " & formatString)
        sb.AppendLine("Token         : " & token)
        sb.AppendLine("Final Password: " & finalPassword)

        debugInfo = sb.ToString()
        ' Set whenever the token is "0000", which includes an IC whose cleaned form ends in those
        ' four digits.
        forceShow = (token = "0000")

        Return finalPassword
    End Function

    ''' <summary>
    ''' Reads every value of the REPORTPASSWORD group and tests the trimmed file name, the name
    ''' without extension, and the report ID, all without regard to case. Example: a listed value of
    ''' "Sales" matches the file "Sales.rpt". If the query fails or returns nothing, only the fixed
    ''' file name below counts as protected.
    ''' </summary>
    Private Function IsReportPasswordProtected(currentRptId As String, currentReportFilename As String) As Boolean
        ' Normalize current report identifiers
        Dim normalizedReportFile As String = If(currentReportFilename Is Nothing, String.Empty, currentReportFilename.Trim())
        ' Example: " Sales.rpt " is trimmed to "Sales.rpt", and its name without extension is
        ' "Sales".
        Dim normalizedReportName As String = If(String.IsNullOrEmpty(normalizedReportFile), String.Empty, System.IO.Path.GetFileNameWithoutExtension(normalizedReportFile))
        Dim normalizedReportId As String = If(currentRptId Is Nothing, String.Empty, currentRptId.Trim())

        ' Load password-protected report list from CompanySDF (REPORTPASSWORD group)
        Dim protectedList As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Try
            Dim connStr As String = GetAppConnectionString()
            Using conn As New SqlClient.SqlConnection(connStr)
                conn.Open()
                Using cmd As New SqlClient.SqlCommand("SELECT [Value] FROM dbo.aaAAARptAttributeSdf WHERE qRptAttGrp = @grp", conn)
                    cmd.Parameters.AddWithValue("@grp", "REPORTPASSWORD")
                    Using reader = cmd.ExecuteReader()
                        While reader.Read()
                            If Not reader.IsDBNull(0) Then
                                Dim val As String = reader.GetString(0)
                                If Not String.IsNullOrWhiteSpace(val) Then
                                    protectedList.Add(val.Trim())
                                End If
                            End If
                        End While
                    End Using
                End Using
            End Using
        Catch
            ' Swallow DB issues; fallback logic below
        End Try

        ' An empty list, whether from a failed query or from no rows, switches to the single-file
        ' comparison.
        If protectedList.Count = 0 Then
            ' Fallback keeps existing behavior if config is missing/unavailable.
            Return String.Equals(normalizedReportFile, "CrBoAAAMstClientReport_ALRORA_new.RPT", StringComparison.OrdinalIgnoreCase)
        End If

        If Not String.IsNullOrEmpty(normalizedReportFile) AndAlso protectedList.Contains(normalizedReportFile) Then
            Return True
        End If

        If Not String.IsNullOrEmpty(normalizedReportName) AndAlso protectedList.Contains(normalizedReportName) Then
            Return True
        End If

        If Not String.IsNullOrEmpty(normalizedReportId) AndAlso protectedList.Contains(normalizedReportId) Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' When the wizard record has several rows, the last row's description wins. When it has none,
    ''' sRptDesc keeps its previous value. The email form receives the current controls, the
    ''' description, the current document and the report ID.
    ''' </summary>
    Private Sub btnEmail_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEmail.Click
        Try
            Dim Data_SdfExport As New RS_RadarReport.dsSDFGeneral.aaAAARepWizSdfDataTable

            Data_SdfExport = FendarenServices.RadarReportService.GetReportWizardRecord(sRptID)

            Dim row_SdfExport As RS_RadarReport.dsSDFGeneral.aaAAARepWizSdfRow

            For Each row_SdfExport In Data_SdfExport
                sRptDesc = row_SdfExport.RepDesc
            Next
            Dim email As New FormReportEmailDetails(arrObj, sRptDesc, reportDocument, sRptID)
            email.ShowDialog()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The description is taken the same way as for email. The download form is opened modally with
    ''' the same four values.
    ''' </summary>
    Private Sub btnDownload_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDownload.Click
        Try
            Dim Data_SdfExport As New RS_RadarReport.dsSDFGeneral.aaAAARepWizSdfDataTable

            Data_SdfExport = FendarenServices.RadarReportService.GetReportWizardRecord(sRptID)

            Dim row_SdfExport As RS_RadarReport.dsSDFGeneral.aaAAARepWizSdfRow

            For Each row_SdfExport In Data_SdfExport
                sRptDesc = row_SdfExport.RepDesc
            Next
            Dim download As New FormExportByPrincipal(arrObj, sRptDesc, reportDocument, sRptID)
            download.ShowDialog()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds every table of the main report and of each subreport to an OLE DB connection built
    ''' from the given server, database, user and password. It uses the report's
    ''' ReportClientDocument, because the plain engine API cannot change the connection type. Each
    ''' table is replaced by a copy that keeps its name, qualified name and alias. VerifyDatabase
    ''' then runs against the new location.
    ''' </summary>
    Private Sub ChangeOleDbConnectionInfo(ByVal connection As CrystalDecisions.Shared.ConnectionInfo,
                                    ByVal reportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument)

        ' Create the connection property bag
        Dim propertyBag As New CrystalDecisions.ReportAppServer.DataDefModel.PropertyBag()

        ' Create OLE DB properties
        Dim oleDbProperties As New CrystalDecisions.ReportAppServer.DataDefModel.PropertyBag()
        ' Every OLE DB logon property is passed as a string, as the property bag expects.
        oleDbProperties.Add("Application Intent", "READWRITE")
        oleDbProperties.Add("Auto Translate", "-1")
        oleDbProperties.Add("Connect Timeout", "15")
        oleDbProperties.Add("Data Source", connection.ServerName)
        oleDbProperties.Add("DataTypeCompatibility", "0")
        oleDbProperties.Add("General Timeout", "0")
        oleDbProperties.Add("Initial Catalog", connection.DatabaseName)
        oleDbProperties.Add("Integrated Security", "False")
        oleDbProperties.Add("Locale Identifier", "1033")
        oleDbProperties.Add("MARS Connection", "0")
        oleDbProperties.Add("OLE DB Services", "-5")
        oleDbProperties.Add("Provider", "MSOLEDBSQL")
        oleDbProperties.Add("Tag with column collation when possible", "0")
        oleDbProperties.Add("Trust Server Certificate", "0")
        oleDbProperties.Add("Use DSN Default Properties", "False")
        oleDbProperties.Add("Use Encryption for Data", "0")

        ' Add OLE DB properties to the property bag
        propertyBag.Add("Database DLL", "crdb_ado.dll")
        propertyBag.Add("QE_DatabaseName", connection.DatabaseName)
        propertyBag.Add("QE_DatabaseType", "ODBC (RDO)")
        propertyBag.Add("QE_LogonProperties", oleDbProperties)
        propertyBag.Add("QE_ServerDescription", connection.ServerName)
        propertyBag.Add("QE_SQLDB", "True")
        propertyBag.Add("SSO Enabled", "False")

        ' Create CrConnection Info
        Dim connectionInfo As New CrystalDecisions.ReportAppServer.DataDefModel.ConnectionInfo()
        ' The connection kind is the query-engine kind, and the user name and password are taken
        ' from the incoming ConnectionInfo.
        connectionInfo.Attributes = propertyBag
        connectionInfo.Kind = CrystalDecisions.ReportAppServer.DataDefModel.CrConnectionInfoKindEnum.crConnectionInfoKindCRQE
        connectionInfo.UserName = connection.UserID
        connectionInfo.Password = connection.Password

        ' Get report client doc from rpt
        Dim reportClientDoc As CrystalDecisions.ReportAppServer.ClientDoc.ISCDReportClientDocument = reportDocument.ReportClientDocument

        ' Change the data.
        ' Main report data changed by changing the Location of each table.
        For Each table As CrystalDecisions.ReportAppServer.DataDefModel.Table In reportClientDoc.DatabaseController.Database.Tables
            ' SetTableLocation takes a new Table object that carries the new connection. The
            ' original table stays unchanged.
            reportClientDoc.DatabaseController.SetTableLocation(table, CreateBoTableCopy(table, connectionInfo))
        Next

        ' Subreports Data changed by changing the Location table by table
        ' Get each subreport name
        For Each subreportName As String In reportDocument.Subreports.Cast(Of CrystalDecisions.CrystalReports.Engine.ReportDocument)().[Select](Function(subreport) subreport.Name)
            For Each table As CrystalDecisions.ReportAppServer.DataDefModel.Table In reportClientDoc.SubreportController.GetSubreportDatabase(subreportName).Tables
                reportClientDoc.SubreportController.SetTableLocation(subreportName, table, CreateBoTableCopy(table, connectionInfo))
            Next
        Next

        ' Checks the report against the rebound tables after all locations have been changed.
        reportDocument.VerifyDatabase()

    End Sub

    ''' <summary>
    ''' Declared without a return type, so it returns Object. Only the name, qualified name and
    ''' alias are copied, and every copy shares the same connectionInfo instance.
    ''' </summary>
    Private Function CreateBoTableCopy(ByVal originalTable As CrystalDecisions.ReportAppServer.DataDefModel.Table, ByVal connectionInfo As CrystalDecisions.ReportAppServer.DataDefModel.ConnectionInfo)
        Dim newTable As New CrystalDecisions.ReportAppServer.DataDefModel.Table()
        newTable.ConnectionInfo = connectionInfo
        newTable.Name = originalTable.Name
        newTable.QualifiedName = originalTable.QualifiedName
        newTable.Alias = originalTable.Alias
        Return newTable
    End Function

    ''' <summary>
    ''' The description is looked up the same way as for email. Unlike the email and download forms,
    ''' the export-all form receives no report document.
    ''' </summary>
    Private Sub btnDownloadAll_Click(sender As Object, e As EventArgs) Handles btnDownloadAll.Click
        Try
            Dim DsaaAAARepWizSdfVal As New RS_RadarReport.dsSDFGeneral.aaAAARepWizSdfDataTable

            DsaaAAARepWizSdfVal = FendarenServices.RadarReportService.GetReportWizardRecord(sRptID)

            Dim rowaaAAARepWiz As RS_RadarReport.dsSDFGeneral.aaAAARepWizSdfRow

            For Each rowaaAAARepWiz In DsaaAAARepWizSdfVal
                sRptDesc = rowaaAAARepWiz.RepDesc
            Next
            Dim exportAll As New FormRRExportAll(arrObj, sRptDesc, sRptID)
            exportAll.ShowDialog()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current document back out in Crystal .rpt format. reportFileName is suggested as
    ''' the default name. Any error, including a report that was never configured, is shown to the
    ''' user instead of thrown.
    ''' </summary>
    Private Sub exportCrystalReportBtn_Click(sender As Object, e As EventArgs) Handles exportCrystalReportBtn.Click
        Dim sfd As New SaveFileDialog With {
        .Title = "Export Report",
        .FileName = reportFileName,
        .Filter = "Crystal Report (*.rpt)|*.rpt"
    }

        If sfd.ShowDialog() = DialogResult.OK Then
            Try
                Dim options As New ExportOptions()
                Dim diskOptions As DiskFileDestinationOptions = ExportOptions.CreateDiskFileDestinationOptions()
                diskOptions.DiskFileName = sfd.FileName

                options.ExportFormatType = ExportFormatType.CrystalReport
                options.ExportDestinationType = ExportDestinationType.DiskFile
                options.ExportDestinationOptions = diskOptions

                reportDocument.Export(options)
                MessageBox.Show("Report exported successfully to " & sfd.FileName, "Export Successful", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("Failed to export report: " & ex.Message, "Export Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' True shows the processing form, with any form still open closed first so that two do not
    ''' stack. False only closes it. Errors go to the presentation policy.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Works on the default splash manager, so the wait form must already be open. The description
    ''' gets " Please wait..." appended: "Loading" becomes "Loading Please wait...", and the default
    ''' "" leaves a leading space.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

End Class
