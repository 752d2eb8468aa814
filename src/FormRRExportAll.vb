' Builds parameter strings from the caller's controls and asks a remote report service to split
' the report by key and export each piece in the format picked in the combo box. Both buttons call
' ExportReport with a save method: "Local" asks for a folder and passes its path, while
' "ShareFolder" passes an empty path. An export-configuration query with the same parameters runs
' first, and the export stops if it returns nothing. A DevExpress wait form covers the export and
' is closed on both the normal and the exception path. Errors go to the "PresentationPolicy"
' exception policy, which decides whether they are rethrown.
Imports System.Windows.Forms
Imports FendarenCommonLib.CommonLibrary
Imports FendarenCommonLib.CommonLibrary.BETS_RR_RPT
Public Class FormRRExportAll

    Dim sPath As String
    Dim sRptID As String
    ''' <summary>
    ''' Elements are read late-bound. Each must expose Name, and also DateTime when the name
    ''' contains "date", or EditValue otherwise.
    ''' </summary>
    Dim arrObj() As Object
    Dim sReportName As String
    Dim reportParams As Dictionary(Of String, String)

    Public Sub New(ByVal v_arrObj() As Object, v_sReportName As String, ByVal v_sRptID As String)
        MyBase.New()
        Me.StartPosition = FormStartPosition.CenterScreen
        InitializeComponent()

        sRptID = v_sRptID
        sReportName = v_sReportName
        arrObj = v_arrObj

        ' Runs after InitializeComponent because it touches the form's controls.
        Initialise()
    End Sub

    Private Sub Initialise()

        Me.Text = "Split and Export " & sReportName
        ' Selecting the first item keeps the combo's EditValue, which is passed as the export
        ' format, from being empty.
        cmbExportFormat.SelectedIndex = 0 ' First combo box item

    End Sub

    Private Sub ExportReport(saveMethod As String)

        Try
            Dim sParam As String = String.Empty
            Dim sParamVal As String = String.Empty
            ' Parameters become parallel pipe-separated lists. For example, controls "StartDate"
            ' and "Region" give sParam "StartDate|Region" and sParamVal "<date as
            ' dd-MMM-yyyy>|North". A value that itself contains "|" would shift the pairing. An
            ' empty array leaves both strings empty.
            For iinc = 0 To UBound(arrObj)
                ' The match ignores case and looks anywhere in the name, so "UpdatedBy" would also
                ' be read as a date.
                If arrObj(iinc).Name.ToString.ToLower.Contains("date") Then
                    If sParam = String.Empty Then
                        sParam = arrObj(iinc).Name.ToString
                        sParamVal = CType(arrObj(iinc).DateTime, Date).ToString("dd-MMM-yyyy")
                    Else
                        sParam = sParam & "|" & arrObj(iinc).Name.ToString
                        sParamVal = sParamVal & "|" & CType(arrObj(iinc).DateTime, Date).ToString("dd-MMM-yyyy")
                    End If
                Else
                    If sParam = String.Empty Then
                        sParam = arrObj(iinc).Name.ToString
                        sParamVal = arrObj(iinc).EditValue.ToString
                    Else
                        sParam = sParam & "|" & arrObj(iinc).Name.ToString
                        sParamVal = sParamVal & "|" & arrObj(iinc).EditValue.ToString
                    End If
                End If
            Next

            ' Fetch export configuration for the specified report
            Dim dsDtlGenExportDt As New FendarenServiceRef.RS_SDFGeneral.dsSDFGeneral.spGetCRExportDistinctValueDataTable
            dsDtlGenExportDt = FendarenServiceRef.FendarenServices.SDFGeneralService.GetspGetCRExportDistinctValue(sRptID, sParam, sParamVal, 0)

            ' Check if there's data to export
            If dsDtlGenExportDt Is Nothing OrElse dsDtlGenExportDt.Rows.Count = 0 Then
                ' Raised before the wait form opens. The Catch below passes it to the policy.
                Throw New ArgumentException("No data or export configuration found for Report ID: " & sRptID)
            End If

            ' To show wait form
            ShowWaitForm(True)

            SetWaitFormText("Generating " & sReportName & ".", "This process may take a few moments to complete." & vbCrLf)

            ' Perform the export based on the user's choice
            Select Case saveMethod
                Case "Local"
                    ' Show the folder browser dialog
                    Using folderBrowserDialog As New FolderBrowserDialog()
                    ' Cancelling exports nothing, but the form still closes below.
                    If folderBrowserDialog.ShowDialog() = DialogResult.OK Then
                        ' User selected a folder
                        Dim exportPath As String = folderBrowserDialog.SelectedPath
                        Dim exportedCount As Integer = FendarenServiceRef.FendarenServices.RadarReportService.SplitReportPreviewByKeyAndExport(sRptID, sParam, sParamVal, exportPath, CType(cmbExportFormat.EditValue, String))
                        ShowWaitForm(False)
                        MessageBox.Show(exportedCount.ToString() & " report(s) exported to local folder: " & exportPath, "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    End Using
                Case "ShareFolder"
                    ' Save to Share Folder logic
                    Dim exportedCount As Integer = FendarenServiceRef.FendarenServices.RadarReportService.SplitReportPreviewByKeyAndExport(sRptID, sParam, sParamVal, String.Empty, CType(cmbExportFormat.EditValue, String))
                    ShowWaitForm(False)
                    MessageBox.Show(exportedCount.ToString() & " report(s) exported to shared folder.", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select

            ' Close the form after exporting
            Me.Close()
            ' Needed for the cancelled-dialog path, where no earlier close ran.
            ShowWaitForm(False)
        Catch ex As Exception
            ShowWaitForm(False)
            ' When the policy asks for a rethrow, the button handler receives the exception and
            ' runs it through the same policy again.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub SaveLocalBtn_Click(sender As Object, e As EventArgs) Handles SaveLocalBtn.Click
        Try
            ExportReport("Local")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    Private Sub SaveShareFolderBtn_Click(sender As Object, e As EventArgs) Handles SaveShareFolderBtn.Click
        Try
            ExportReport("ShareFolder")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ' Wait form to get the feeling to the user that the report is been generated
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                ' Closes any wait form already showing before opening a new one.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

                ' Show the wait form
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' " Please wait..." is always appended, so an empty description still shows that text.
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
