' Builds PDF statements for one or more principals picked from a grid, either packed into a zip
' file the user chooses or written into a shared monthly folder. The constructor turns the
' caller's parameter controls into a name-to-value dictionary, finds which entry holds the
' principal, and fills the grid with the principals that qualify. Each click handler reads a
' Crystal connection from the report service. It then reloads the report file from the passed
' document's path and, for each selected row, overwrites the principal parameter, reapplies every
' parameter and the table logons, and exports one PDF.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraExport
Imports DevExpress.XtraGrid.Columns

Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral
Imports FendarenControls.Verifications.VerifyDate
Imports System.Transactions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Imports System.Text.RegularExpressions

Public Class FormExportByPrincipal
    Private v_principalCode, v_product, v_Manager, v_COID, v_UserID, v_Consolidate As String
    Private spath As String
    ''' <summary>
    ''' The caller's parameter objects, kept so SetValueForParameter can copy their names and values
    ''' onto another report document later.
    ''' </summary>
    Dim v_arrObj() As Object
    Private v_gReportName As String

    ''' <summary>
    ''' Filled once in Init. The click handlers overwrite only the principal entry for each selected
    ''' row and resend every entry to the report.
    ''' </summary>
    Dim reportParams As Dictionary(Of String, String)  ' Store report parameters
    ''' <summary>
    ''' Of these names, only principalParamName is set in the shown code. It stays Nothing unless
    ''' some parameter name contains "principal".
    ''' </summary>
    Private principalParamName, ProductParamName, ManagerParamName, COIDParamName, UserParamName, ConsolidateParamName As String
    Private isParamAccountCode As Boolean
    Private _reportId As String
    Private _reportDocument As ReportDocument

    Private emailAttachmentPassworPrefix As String
    Private sBody As String
    Private sDueDate As String = ""

    ''' <summary>
    ''' Init runs before _reportDocument is assigned, which is safe because Init never reads it. The
    ''' handlers use only the document's FilePath and load their own fresh copy from it.
    ''' </summary>
    Public Sub New(arrObj() As Object, v_sReportName As String, ByVal reportDocument As ReportDocument, ByVal sRptID As String)
        InitializeComponent()
        _reportId = sRptID
        Call Init(arrObj, v_sReportName)
        _reportDocument = reportDocument
    End Sub

    ''' <summary>
    ''' Each element of arrObj must expose name and editvalue, which are resolved at run time. A
    ''' duplicate name makes Dictionary.Add throw, and a null editvalue fails on ToString.
    ''' </summary>
    Private Sub Init(arrObj() As Object, v_sReportName As String)
        Dim v_sUpdDate As String = ""

        reportParams = New Dictionary(Of String, String)()
        For i As Integer = 0 To UBound(arrObj)

            reportParams.Add(arrObj(i).name.ToString, arrObj(i).editvalue.ToString())

            ' Names are classified by case-insensitive substring. A name containing "date" or
            ' "end", but not "consolidate", counts as a date. "duedate" goes to sDueDate and any
            ' other date name goes to v_sUpdDate. A name with both "date" and "principal" is
            ' treated as a date, so it never becomes the principal parameter.
            If (arrObj(i).name.ToString.ToLower.Contains("date") Or arrObj(i).name.ToString.ToLower.Contains("end")) And Not arrObj(i).name.ToString.ToLower.Contains("consolidate") Then
                If arrObj(i).name.ToString.ToLower.Contains("duedate") Then
                    sDueDate = arrObj(i).editvalue
                Else
                    v_sUpdDate = arrObj(i).editvalue
                End If

            ElseIf arrObj(i).name.ToString.ToLower.Contains("principal") Then
                principalParamName = arrObj(i).name.ToString()
                v_principalCode = arrObj(i).editvalue
            End If

        Next


        Dim oData As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        ' Checks that at least one principal matches the code, with quotes doubled for the LIKE
        ' filter. The grid is filled only when this check succeeds, and the grid's own query adds
        ' stricter conditions.
        Dim dt As DataTable = FendarenServices.UtilityService.GetLookUpData("Principal|Firstname", "aaAAAAmlaPrincipalSdf", "", "Principal like '" & Replace(v_principalCode, "'", "''") & "'", Nothing, Nothing)


        If dt.Rows.Count >= 1 Then

            gcClients.DataSource = GetDataSourceForAll_UWClients(v_principalCode)
        End If

        Dim dtEndDate As Date = Date.Now
        ' If v_sUpdDate does not parse, TryParse sets dtEndDate to the default date and not to
        ' Date.Now.
        Date.TryParse(v_sUpdDate, dtEndDate)

        Me.v_arrObj = arrObj
        Me.v_gReportName = v_sReportName

    End Sub


    ''' <summary>
    ''' Builds up to four alphanumeric characters. A registration number that is not empty and not
    ''' "N/A" gives its last four characters. Otherwise, a nationality containing "malaysia" gives
    ''' the last four of the IC number, and any other nationality gives the first four of the
    ''' uppercased first name. For example, "AB-12345" becomes "AB12345" and then "2345", while the
    ''' first name "ab c-de" becomes "ABCDE" and then "ABCD". Shorter results are returned whole.
    ''' </summary>
    Private Function GenerateICNumberPasswordPrefix_ALRORA(comRegNo As String, Nationality As String, ICNumber As String, FirstName As String) As [String]
        Dim PasswordPrefix As String = comRegNo
        If String.IsNullOrEmpty(comRegNo) OrElse comRegNo.ToUpper().Equals("N/A") Then
            ' Nationality and FirstName are only touched on this branch, and a null value throws
            ' here.
            If Nationality.ToString().ToLower().Contains("malaysia") Then
                PasswordPrefix = ICNumber
                PasswordPrefix = Regex.Replace(PasswordPrefix, "[^a-zA-Z0-9]", "")
                If PasswordPrefix.Length > 4 Then
                    PasswordPrefix = PasswordPrefix.Substring(PasswordPrefix.Length - 4)
                Else
                    PasswordPrefix = PasswordPrefix
                End If
            Else
                PasswordPrefix = FirstName.ToString().ToUpper()
                PasswordPrefix = Regex.Replace(PasswordPrefix, "[^a-zA-Z0-9]", "")
                If PasswordPrefix.Length > 4 Then
                    PasswordPrefix = PasswordPrefix.Substring(0, 4)
                Else
                    PasswordPrefix = PasswordPrefix
                End If
            End If

        Else
            PasswordPrefix = Regex.Replace(PasswordPrefix, "[^a-zA-Z0-9]", "")
            If PasswordPrefix.Length > 4 Then
                PasswordPrefix = PasswordPrefix.Substring(PasswordPrefix.Length - 4)
            Else
                PasswordPrefix = PasswordPrefix
            End If
        End If
        Return PasswordPrefix
    End Function

    ''' <summary>
    ''' Loads the report from the given path, throwing if the file is missing. It then sets all
    ''' params and applies the database logon to the main report and its subreports.
    ''' </summary>
    Private Sub ConfigureCrystalReports(ByVal ov_ReportDocument As ReportDocument, ByVal params As Dictionary(Of String, String), ByVal reportFullPath As String)
        Dim ovTable As Table
        Dim CrConnectionInfo As New ConnectionInfo

        Dim connParam() As String = FendarenServices.RadarReportService.GetConnectionInfo()
        Dim conn As String() = Nothing
        Dim value As String = ""
        If Not File.Exists(reportFullPath) Then
            Throw New Exception("Error! The Report Not Exists.")
        End If

        ov_ReportDocument.Load(reportFullPath)

        ' A sibling file ending in "_ar.rpt" replaces the report that was just loaded. The first
        ' document is closed before the second is loaded.
        If File.Exists(reportFullPath.Replace(".rpt", "_ar.rpt")) Then
            ov_ReportDocument.Close()
            ov_ReportDocument.Load(reportFullPath.Replace(".rpt", "_ar.rpt"))
        End If

        With CrConnectionInfo
            .IntegratedSecurity = False
            ' Each entry is split at its first "=" only, so a value that itself contains "=" stays
            ' whole. For example, "Initial Catalog = Sales" sets DatabaseName to "Sales". Empty
            ' entries and unknown keys are skipped, and keys are matched without regard to case.
            For i As Integer = 0 To connParam.Length - 1
                If Len(connParam(i)) > 0 Then

                    conn = Split(connParam(i), "=", 2)

                    Dim key As String = Trim(conn(0))
                    If UBound(conn) >= 1 Then
                        value = Trim(conn(1))
                    Else
                        value = ""
                    End If

                    Select Case UCase(key)
                        Case "DATA SOURCE"
                            .ServerName = value
                        Case "INITIAL CATALOG", "DATABASE"
                            .DatabaseName = value
                        Case "USER ID"
                            .UserID = value
                        Case "PASSWORD"
                            .Password = value
                    End Select
                End If
            Next
        End With

        For Each kvp In params
            ov_ReportDocument.SetParameterValue(kvp.Key, kvp.Value)
        Next

        SetDBLogonForSubreports(CrConnectionInfo, ov_ReportDocument)
        SetDBLogonForReport(CrConnectionInfo, ov_ReportDocument)

    End Sub

    ''' <summary>
    ''' Every table's logon info is copied, its ConnectionInfo is replaced, and the result is
    ''' applied back. A table only uses the change once ApplyLogOnInfo is called.
    ''' </summary>
    Private Sub SetDBLogonForReport(ByVal myConnectionInfo As ConnectionInfo, ByVal myReportDocument As ReportDocument)

        Dim myTables As Tables = myReportDocument.Database.Tables

        For Each myTable As Table In myTables
            Dim myTableLogonInfo As TableLogOnInfo = myTable.LogOnInfo
            myTableLogonInfo.ConnectionInfo = myConnectionInfo
            myTable.ApplyLogOnInfo(myTableLogonInfo)

        Next

    End Sub

    ''' <summary>
    ''' Visits every object in every section and opens each subreport by name, so its tables get the
    ''' same logon as the main report. Subreport tables are not covered by SetDBLogonForReport on
    ''' the main document.
    ''' </summary>
    Private Sub SetDBLogonForSubreports(ByVal myConnectionInfo As ConnectionInfo, ByVal myReportDocument As ReportDocument)

        Dim mySections As Sections = myReportDocument.ReportDefinition.Sections
        Dim mySection As Section
        Dim myreportObjects As ReportObjects
        Dim myReportObject As ReportObject
        Dim mySubReportObject As SubreportObject
        Dim mySubReportDocument As ReportDocument
        For Each mySection In mySections
            myreportObjects = mySection.ReportObjects
            For Each myReportObject In myreportObjects
                If myReportObject.Kind = ReportObjectKind.SubreportObject Then
                    mySubReportObject = CType(myReportObject, SubreportObject)
                    mySubReportDocument = mySubReportObject.OpenSubreport(mySubReportObject.SubreportName)
                    SetDBLogonForReport(myConnectionInfo, mySubReportDocument)
                End If
            Next
        Next

    End Sub


    Private Sub btnDownloadReport_Click(sender As Object, e As EventArgs) Handles btnDownloadReport.Click
        Try

            ' Selected rows drive the export loop below, so with none selected there is nothing to
            ' generate.
            If gvClients.SelectedRowsCount <= 0 Then
                MsgBox("Please check at least one clients to generate the report", MsgBoxStyle.Information, "Download")
                Return
            End If

            Dim CrConnectionInfo As New ConnectionInfo

            ' This parsing matches the parsing in ConfigureCrystalReports. A change to one should
            ' also be made in the others.
            Dim connParam() As String = FendarenServices.RadarReportService.GetConnectionInfo()
            Dim conn As String() = Nothing
            Dim value As String = ""

            With CrConnectionInfo
                .IntegratedSecurity = False
                For i = 0 To connParam.Length - 1
                    If Len(connParam(i)) > 0 Then

                        conn = Split(connParam(i), "=", 2)

                        Dim key As String = Trim(conn(0))
                        If UBound(conn) >= 1 Then
                            value = Trim(conn(1))
                        Else
                            value = ""
                        End If

                        Select Case UCase(key)
                            Case "DATA SOURCE"
                                .ServerName = value
                            Case "INITIAL CATALOG", "DATABASE"
                                .DatabaseName = value
                            Case "USER ID"
                                .UserID = value
                            Case "PASSWORD"
                                .Password = value
                        End Select
                    End If
                Next
            End With

            ' In this handler the progress bar is set only to 0 here and to 100 after the zip is
            ' written. There is no per-row progress.
            Me.ProgressBar.Properties.PercentView = True
            Me.ProgressBar.EditValue = 0

            Me.LabelProgress.Text = "Begin generating pdf report..."

            Me.ProgressBar.Refresh()
            Me.LabelProgress.Refresh()

            Dim selectFolderDialog As New SaveFileDialog()
            selectFolderDialog.Filter = "Zip file|*.zip"

            selectFolderDialog.Title = "Save reports zip file"
            selectFolderDialog.FileName = "clientReports.zip"


            ' Cancelling the dialog falls through the Select with no message and no file.
            Select Case selectFolderDialog.ShowDialog()
                Case DialogResult.Yes, DialogResult.OK


                    ' FileMode.CreateNew fails when the file already exists. Any earlier file is
                    ' therefore made writable and deleted first.
                    If File.Exists(selectFolderDialog.FileName) Then
                        File.SetAttributes(selectFolderDialog.FileName, FileAttributes.Normal)
                        File.Delete(selectFolderDialog.FileName)
                    End If
                    Using zipToOpen As FileStream = New FileStream(selectFolderDialog.FileName, FileMode.CreateNew)
                        Using archive As New System.IO.Compression.ZipArchive(zipToOpen, System.IO.Compression.ZipArchiveMode.Create, True)

                            Using reportDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
                            ' One document is loaded from the path and reused for every principal.
                            ' Each pass overwrites the parameters and reapplies the logon before
                            ' exporting.
                            reportDocument.Load(_reportDocument.FilePath)

                            For Each rowHandle As Integer In Me.gvClients.GetSelectedRows

                                Dim principal As String = Me.gvClients.GetDataRow(rowHandle)("Principal").ToString()

                                ' The principal value from the selected row replaces the caller's
                                ' value. Every other parameter keeps the value it had in Init.
                                reportParams(principalParamName) = principal

                                For Each kvp In reportParams
                                    reportDocument.SetParameterValue(kvp.Key, kvp.Value)
                                Next
                                SetDBLogonForSubreports(CrConnectionInfo, reportDocument)
                                SetDBLogonForReport(CrConnectionInfo, reportDocument)

                                Dim reportName As String = v_gReportName & " - " & principal
                                Dim stream As System.IO.Stream = reportDocument.ExportToStream(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat)

                                ' Each PDF becomes a zip entry named "<report name> -
                                ' <principal>.pdf".
                                Using entryStream = archive.CreateEntry(reportName & ".pdf", System.IO.Compression.CompressionLevel.Fastest).Open()
                                    stream.CopyTo(entryStream)
                                End Using

                            Next
                            End Using
                        End Using

                    End Using
                    MsgBox($"File downloaded to {selectFolderDialog.FileName} successfully", MsgBoxStyle.Information, "Download Success")

                    Me.ProgressBar.EditValue = 100
                    Me.ProgressBar.Update()
                    Me.ProgressBar.Refresh()
                    ' The count shown is the number of selected rows, read again after the zip is
                    ' closed.
                    Me.LabelProgress.Text = "Report has been generated [" + Me.gvClients.GetSelectedRows.Length.ToString + "]"
                    Me.LabelProgress.Refresh()
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, MainMdl.MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click
        Try

            If gvClients.SelectedRowsCount <= 0 Then
                MsgBox("Please check at least one clients to generate the report", MsgBoxStyle.Information, "Download")
                Return
            End If

            Dim CrConnectionInfo As New ConnectionInfo
            With CrConnectionInfo
                .IntegratedSecurity = False
                Dim connParam() As String = FendarenServices.RadarReportService.GetConnectionInfo()
                Dim conn As String() = Nothing
                Dim value As String = ""
                For i = 0 To connParam.Length - 1
                    If Len(connParam(i)) > 0 Then

                        conn = Split(connParam(i), "=", 2)

                        Dim key As String = Trim(conn(0))
                        If UBound(conn) >= 1 Then
                            value = Trim(conn(1))
                        Else
                            value = ""
                        End If

                        Select Case UCase(key)
                            Case "DATA SOURCE"
                                .ServerName = value
                            Case "INITIAL CATALOG", "DATABASE"
                                .DatabaseName = value
                            Case "USER ID"
                                .UserID = value
                            Case "PASSWORD"
                                .Password = value
                        End Select
                    End If
                Next
            End With

            Me.ProgressBar.Properties.PercentView = True
            Me.ProgressBar.EditValue = 0

            Me.LabelProgress.Text = "Begin generating pdf report..."

            Me.ProgressBar.Refresh()
            Me.LabelProgress.Refresh()

            ' Only this report ID is supported. Any other ID shows an error and writes nothing.
            If Me._reportId = "crMIDENOClientStatement_FundGrp" Then
                Dim shareFolder As String = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "MIDENOOutputPath", "").ToString()
                ' A missing "@dtDate" key throws KeyNotFoundException, which the outer Catch shows
                ' as a message.
                Dim outputFolderDate As String = reportParams("@dtDate")
                Try
                    ' A parsed date gives a folder name of the four-digit year followed by the
                    ' abbreviated month name. If parsing fails, today's date is used in yyyyMMdd
                    ' form, so that folder name has a different shape.
                    outputFolderDate = DateTime.Parse(outputFolderDate).ToString("yyyyMMM")
                Catch ex As Exception
                    outputFolderDate = Date.Now.ToString("yyyyMMdd")
                End Try
                shareFolder = Path.Combine(shareFolder, "MonthlyClientStatement", outputFolderDate)
                If Not Directory.Exists(shareFolder) Then
                    Directory.CreateDirectory(shareFolder)
                End If

                Using reportDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
                reportDocument.Load(_reportDocument.FilePath)
                Dim processIndex As Integer = 1
                ' to find out are there more than one branch code for the same principal
                Dim principalDt = FendarenServices.UtilityService.GetLookUpData("DISTINCT A.Principal, C.qBranchCode", "aaAAAAmlaTaggingSdf A JOIN aaAAAFundSdf B ON B.qFundCode = A.qFundCode JOIN _AgentSdf C ON B.AgentCode = C.qAgentCode", "", "", Nothing, Nothing)

                For Each rowHandle As Integer In Me.gvClients.GetSelectedRows

                    Dim principal As String = Me.gvClients.GetDataRow(rowHandle)("Principal").ToString()

                    reportParams(principalParamName) = principal

                    For Each kvp In reportParams
                        reportDocument.SetParameterValue(kvp.Key, kvp.Value)
                    Next

                    ' Progress is set before the export for that row, so it reaches 100 when the
                    ' last export starts. With 8 rows, row 1 gives 12.5, which CInt rounds to 12
                    ' because VB rounds halves to even, and row 3 gives 37.5, which rounds to 38.
                    Me.ProgressBar.EditValue = CInt(((processIndex * 100) / Me.gvClients.GetSelectedRows.Length))
                    Me.LabelProgress.Text = "Generating pdf report (" + processIndex.ToString + "/" + Me.gvClients.GetSelectedRows.Length.ToString + ") ..."
                    Me.ProgressBar.Refresh()
                    Me.LabelProgress.Refresh()

                    SetDBLogonForSubreports(CrConnectionInfo, reportDocument)
                    SetDBLogonForReport(CrConnectionInfo, reportDocument)


                    ' The file name is the principal appended directly to "ConsoClient_Statement",
                    ' with no separator.
                    Dim fileName As String = "ConsoClient_Statement" + principal + ".pdf"
                    Dim stream As System.IO.Stream = reportDocument.ExportToStream(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat)
                    Dim filePath = Path.Combine(shareFolder, fileName)

                    ' Single quotes are doubled because DataTable.Select parses the filter as an
                    ' expression.
                    Dim principalRows = principalDt.Select("Principal = '" & principal.Replace("'", "''") & "'")

                    ' A principal with branch rows gets one copy of the PDF in a subfolder for
                    ' each branch code. A principal with no branch rows gets one copy in the month
                    ' folder.
                    If principalRows.Length > 0 Then
                        For Each principalRow In principalRows
                            Dim branchCode As String = principalRow("qBranchCode").ToString()

                            filePath = Path.Combine(shareFolder, branchCode, fileName)

                            If Not Directory.Exists(Path.Combine(shareFolder, branchCode)) Then
                                Directory.CreateDirectory(Path.Combine(shareFolder, branchCode))
                            End If

                            If File.Exists(filePath) Then
                                File.SetAttributes(filePath, FileAttributes.Normal)
                                File.Delete(filePath)
                            End If

                            ' The same export stream is copied once per branch, so it must be
                            ' rewound before each copy. Otherwise every copy after the first would
                            ' be empty.
                            stream.Position = 0
                            Using outFile As New FileStream(filePath, FileMode.CreateNew, FileAccess.ReadWrite)
                                stream.CopyTo(outFile)
                            End Using
                        Next

                    Else
                        If File.Exists(filePath) Then
                            File.SetAttributes(filePath, FileAttributes.Normal)
                            File.Delete(filePath)
                        End If

                        ' On this branch the stream has just been exported and is still at
                        ' position 0, so no rewind is needed.
                        Using outFile As New FileStream(filePath, FileMode.CreateNew, FileAccess.ReadWrite)
                            stream.CopyTo(outFile)
                        End Using
                    End If
                    processIndex += 1

                Next
                End Using
                MsgBox($"File downloaded to {shareFolder} successfully", MsgBoxStyle.Information, "Download Success")
            Else
                MessageBox.Show($"Unsupported Report - {Me._reportId}", MainMdl.MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, MainMdl.MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub SetValueForParameter(myReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' Entries with an empty name are skipped. All other entries are sent with their raw
        ' editValue, not the string copy kept in reportParams.
        Dim intparamCount As Integer = v_arrObj.Count - 1
        For i As Integer = 0 To intparamCount
            If v_arrObj(i).name.ToString() = "" Then
                Continue For
            End If

            myReportDocument.SetParameterValue(v_arrObj(i).name, v_arrObj(i).editValue)
        Next
    End Sub

    ''' <summary>
    ''' Returns principals that match the code with LIKE, so wildcards in the code can match several
    ''' principals. A principal is kept only if it is not of type 'ControlPerson', has a tagging row
    ''' on a fund whose company ID is 'UK', and also appears as a fund group code.
    ''' </summary>
    Private Function GetDataSourceForAll_UWClients(v_PrincipalCode As String) As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Dim sql As String = "aaAAAAmlaPrincipalSdf A"
        Dim safeCode As String = Replace(v_PrincipalCode, "'", "''")
        Dim criteria As String = $"A.Principal like '{safeCode}' AND A.PrincipalType <> 'ControlPerson' AND EXISTS(SELECT 1 FROM aaAAAAmlaTaggingSdf X JOIN aaAAAFundSdf Y ON Y.qFundCode = X.qFundCode WHERE A.Principal = X.Principal AND Y.qCompanyID = 'UK') AND EXISTS(SELECT 1 FROM aaAAAFundGrpSdf X WHERE X.qFundGrpCode = A.Principal)"
        Return FendarenServices.UtilityService.GetLookUpData("Principal|Firstname", sql, "", criteria, Nothing, Nothing)
    End Function

    Private Sub gvClients_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles gvClients.SelectionChanged
        ' Updates the label on every selection change, so it always shows the count the click
        ' handlers will process.
        lblTotalSelected.Text = "Client Selected : " & gvClients.SelectedRowsCount.ToString
    End Sub
End Class
