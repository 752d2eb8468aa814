' A user control for registering report definitions. The user picks an existing report ID or types
' a new one, then chooses a Crystal (.rpt), Excel (.xls/.xlsx/.xlsm) or DevExpress (.repx) file.
' The control reads that file's parameters or queries into GridMain for editing, and saving goes
' through the report service. Per-parameter settings live in two forms: pipe-delimited strings
' (sCaption, sCtlType, ...) and parallel arrays that share one index. ConvertToArray turns strings
' into arrays, ArrayToTable shows the arrays in the grid, and TableToString copies grid rows back
' into the arrays and re-joins them. sFileType is set both when a stored record loads and when a
' file is picked; it chooses the save branch and the grid layout that ApplyUIText applies.
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarReport
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.DataAccess.Sql
Imports FendarenControls

Public Class UCRRWizard
    Private _pReportName As String

    Dim DT As dsSDFGeneral.aaAAARepWizSdfDataTable
    Dim DR As dsSDFGeneral.aaAAARepWizSdfRow

    ''' <summary>
    ''' Parallel arrays: index i in each one describes the same Crystal parameter or repx query, so
    ''' they must be kept the same length.
    ''' </summary>
    Dim sArrayCaption() As String
    Dim sArrayCtlType() As String
    Dim sArrayDefValue() As String
    Dim sArrayParamName() As String
    Dim sArrayParamVisible() As String
    Dim sArraySubSearch() As String
    Dim sArrayParamType() As String

    ''' <summary>
    ''' Filled only in GetParamName from the stored record's fields, so saved settings can be
    ''' matched to the file's Crystal parameters by name.
    ''' </summary>
    Dim sNewArrayCaption() As String
    Dim sNewArrayCtlType() As String
    Dim sNewArrayDefValue() As String
    Dim sNewArrayParamName() As String
    Dim sNewArrayParamVisible() As String
    Dim sNewArraySubSearch() As String
    Dim sNewArrayParamType() As String

    ''' <summary>
    ''' Joined forms of the arrays, as stored in the ArrCaption, ArrCtlType, ArrDefValue,
    ''' ArrParamName, Visible and SubSearchInfo fields, e.g. "From|To".
    ''' </summary>
    Dim sCaption As String
    Dim sCtlType As String
    Dim sDefValue As String
    Dim sParamName As String
    Dim sParamVisible As String
    Dim sSubSearch As String
    Dim sRptPath As String
    Dim sRptDescription As String
    Dim sRptID As String
    ''' <summary>
    ''' Text after the last dot of the file name, e.g. "Sales.Monthly.rpt" gives "rpt". The Select
    ''' Case blocks compare its upper-cased form, while the Like "repx" and = "repx" checks compare
    ''' it as stored.
    ''' </summary>
    Dim sFileType As String

    ''' <summary>
    ''' Holds the layout loaded by GetParamName; its DataSource is read as a SqlDataSource to list
    ''' query names.
    ''' </summary>
    Dim dxReport As New DevExpress.XtraReports.UI.XtraReport()
    Dim dsReportSource As New DataSet
    Private sType As String
    ''' <summary>
    ''' Fills cmbSubSearch with the referral choices used for non-repx files.
    ''' </summary>
    Dim cls As New RptStandardSetting
''' <summary>
''' Set at the end of CmbRptID_EditValueChanged to the combo's current value, empty included.
''' </summary>
Public Property pReportName() As String
        Get
            Return _pReportName
        End Get
        Set(ByVal value As String)
            _pReportName = value
        End Set
    End Property
    ''' <summary>
    ''' Splits each stored string on "|", e.g. "A|B|C" gives {"A","B","C"}; the guarded splits leave
    ''' an array unchanged when its string is Nothing.
    ''' </summary>
    Public Sub ConvertToArray()
        If Not sCaption Is Nothing Then
            sArrayCaption = sCaption.Split("|")
        End If
        If Not sCtlType Is Nothing Then
            sArrayCtlType = sCtlType.Split("|")
        End If
        If Not sDefValue Is Nothing Then
            sArrayDefValue = sDefValue.Split("|")
        End If

        If Not sParamName Is Nothing Then
            sArrayParamName = sParamName.Split("|")
            sArrayParamType = sParamName.Split("|")
        End If
        If Not sParamVisible Is Nothing Then
            sArrayParamVisible = sParamVisible.Split("|")
        End If
        If Not sSubSearch Is Nothing Then
            sArraySubSearch = sSubSearch.Split("|")
        End If
        sArraySubSearch = sSubSearch.Split("|")
    End Sub
    ''' <summary>
    ''' Column order here must match the Item(0)..Item(5) reads in TableToString. Rows are counted
    ''' from sArrayParamName, so each other array needs at least that many entries. With no names,
    ''' the grid gets an empty table that still has the columns.
    ''' </summary>
    Private Sub ArrayToTable()
        Dim dt As DataTable = New DataTable()
        dt = ModClientUtility.QuickDTColumn(dt, "ArrParamName|ArrCaption|ArrCtlType|ArrDefValue|SubSearchInfo|Visible")

        If Not sArrayParamName Is Nothing Then
            For i As Integer = 0 To sArrayParamName.Count - 1
                dt.Rows.Add(sArrayParamName(i), sArrayCaption(i), sArrayCtlType(i), sArrayDefValue(i), sArraySubSearch(i), sArrayParamVisible(i))
            Next
        End If

        GridMain.DataSource = dt
        GridMain.DefaultView.RefreshData()
        ' Resizes columns to the newly bound content; this must follow the data refresh to measure
        ' the new rows.
        DirectCast(GridMain.FocusedView, GridView).BestFitColumns()
    End Sub

    ''' <summary>
    ''' An empty setting, "0" or "True" in any case selects copy-to-share mode, and the dialog opens
    ''' at baseRptPath. Any other value, e.g. "1", selects upload mode, and the dialog opens at C:\.
    ''' </summary>
    Private Sub FormRRWizard_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        Dim sCopyFromShareFolder As String = FendarenServices.UtilityService.GetCompanySetting("ExcelCopyFromShareFolder")
        If String.IsNullOrEmpty(sCopyFromShareFolder) OrElse sCopyFromShareFolder = "0" OrElse sCopyFromShareFolder.Equals("True", StringComparison.OrdinalIgnoreCase) Then
            CopyFromShareFolder = True
            OpenFileDialog1.InitialDirectory = baseRptPath
        Else
            CopyFromShareFolder = False
            OpenFileDialog1.InitialDirectory = "C:\"
        End If

        ' Loads the referral choices before any file type is known; ApplyUIText later swaps them
        ' for D/L when a repx is in use.
        cls.ReferralTable(cmbSubSearch)

        CmbRptID.Focus()
    End Sub
    ''' <summary>
    ''' Offers two codes, D and L, the same codes GetParamName assigns to repx queries (D when the
    ''' query text contains "@", otherwise L).
    ''' </summary>
    Private Sub DropDowmForType(v_obj As Object)
        Dim myTable As New DataTable
        myTable.TableName = "DT"
        ModClientUtility.QuickDTColumn(myTable, "Reference|Description")
        With myTable
            .Rows.Add("D", MYLanguage.Str_Data)
            .Rows.Add("L", MYLanguage.Str_LookUp)
        End With
        ModClientUtility.SetCMB(v_obj, myTable, "Reference|Description", MYLanguage.Col_Reference & "|" & MYLanguage.Col_Description, "10|10", 0, 0)
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        ' TxtEditReportPath is checked but sRptPath comes from BtnEditReportPath. After a file
        ' pick that holds only the file name, e.g. "Sales.rpt", while TxtEditReportPath holds the
        ' folder.
        If CmbRptID.Text <> "" And TxtEditReportDes.Text <> "" And TxtEditReportPath.Text <> "" Then
            sRptPath = Trim(BtnEditReportPath.Text)
            sRptDescription = Trim(TxtEditReportDes.EditValue)
            sRptID = Trim(CmbRptID.Text)
            ' A type matching none of the cases saves nothing, yet the form is still reset below.
            Select Case UCase(sFileType)
                Case "RPT"
                    ' Pulls the user's grid edits into the arrays and joined strings before they
                    ' are sent.
                    TableToString(DirectCast(GridMain.DataSource, DataTable))
                    FendarenServices.RadarReportService.InsertReportWizardRecord(sRptID, sRptDescription, sCaption,
                                            sCtlType, sDefValue, sParamName, sRptPath, sSubSearch, sParamVisible,
                                            Date.Now, SecurityManager.CurrentUser.U_ID)
                    MsgBox(sRptDescription & " " & MYLanguage.Str_Saved, MsgBoxStyle.Information, MYLanguage.Str_Saved)
                Case "XLS", "XLSM", "XLSX"
                    ' Excel files carry no parameters, so every parameter field is saved as an
                    ' empty string.
                    sctlType = ""
                    sDefValue = ""
                    sParamVisible = ""
                    sSubSearch = ""
                    sParamName = ""
                    sCaption = ""
                    FendarenServices.RadarReportService.InsertReportWizardRecord(sRptID, sRptDescription, sCaption,
                                            sCtlType, sDefValue, sParamName, sRptPath, sSubSearch, sParamVisible,
                                            Date.Now, SecurityManager.CurrentUser.U_ID)
                    MsgBox(sRptDescription & " " & MYLanguage.Str_Saved, MsgBoxStyle.Information, MYLanguage.Str_Saved)
                ' Each grid row becomes one table record (query name, query text, D/L type). After
                ' that, one wizard record is written with empty parameter fields and only the ID,
                ' description and path.
                Case "REPX"
                    TableToString(DirectCast(GridMain.DataSource, DataTable))

                    For i As Integer = 0 To sArrayParamName.Count - 1
                        ' For repx the caption column holds query text; a "*" in it stops the
                        ' save. Rows before the offending one have already been inserted by then.
                        If sArrayCaption(i).Contains("*") Then
                            MsgBox(MYLanguage.Str_QueryError, MsgBoxStyle.Critical, MYLanguage.Hdr_Error)
                            Exit Sub
                        End If
                        FendarenServices.RadarReportService.InsertReportTableRecord(sRptID, sArrayParamName(i), sArrayCaption(i), sArraySubSearch(i), Date.Now, SecurityManager.CurrentUser.U_ID)
                    Next i
                    TableToString(DirectCast(GridMain.DataSource, DataTable))
                    FendarenServices.RadarReportService.InsertReportWizardRecord(sRptID, sRptDescription, "", "", "", "", sRptPath, "", "",
                                        Date.Now, SecurityManager.CurrentUser.U_ID)
                    MsgBox(sRptDescription & " " & MYLanguage.Str_Saved, MsgBoxStyle.Information, MYLanguage.Str_Saved)
            End Select

            ' Runs after every branch, clearing the form for the next entry.
            BtnNew_Click(sender, e)
        Else
            MsgBox(MYLanguage.Str_EnterInfo)
            Exit Sub
        End If

    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        init()
    End Sub

    ''' <summary>
    ''' Clears the inputs and disables Save and Delete until a file is picked or a record is loaded.
    ''' sFileType and the parameter arrays are left as they were.
    ''' </summary>
    Private Sub init()
        BtnEditReportPath.Visible = True
        CmbRptID.SetMyValue("")
        BtnEditReportPath.Text = ""
        TxtEditReportPath.Text = ""
        TxtEditReportDes.Text = ""
        LblUpdateBy.Text = ""
        LblUpdateDate.Text = ""
        LblUpdateTime.Text = ""
        GridMain.DataSource = Nothing

        BtnSave.Enabled = False
        BtnDelete.Enabled = False

    End Sub
    ''' <summary>
    ''' Read once when the control is built and joined to file names by plain concatenation. The
    ''' setting must end with a path separator, so that baseRptPath &amp; "Sales.rpt" lands inside
    ''' the folder.
    ''' </summary>
    Private baseRptPath As String = FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath")
    ''' <summary>
    ''' Overwritten in the Load handler from the company setting.
    ''' </summary>
    Private CopyFromShareFolder As Boolean = True

    Private Sub BtnEditReportPath_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BtnEditReportPath.ButtonClick


        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Splits the chosen path into name and folder, e.g. "C:\Reports\Sales.rpt" gives
            ' "Sales.rpt" and "C:\Reports\".
            Me.BtnEditReportPath.Text = OpenFileDialog1.SafeFileName
            Me.TxtEditReportPath.Text = OpenFileDialog1.FileName.Replace(OpenFileDialog1.SafeFileName, "")
            Dim arrayrptpath As String() = Split(Me.BtnEditReportPath.Text, ".")
            sFileType = arrayrptpath(UBound(arrayrptpath))

            Select Case UCase(sFileType)
                Case "RPT"
                    ' In copy mode, a file not already at baseRptPath is copied there after any
                    ' same-named file is deleted. When the chosen file already is that copy,
                    ' neither branch runs. In upload mode the file is streamed to the upload
                    ' service under the "Report" category.
                    If Not String.Equals(baseRptPath & OpenFileDialog1.SafeFileName, OpenFileDialog1.FileName, StringComparison.OrdinalIgnoreCase) AndAlso CopyFromShareFolder Then
                        If (IO.File.Exists(baseRptPath & OpenFileDialog1.SafeFileName)) Then
                            IO.File.Delete(baseRptPath & OpenFileDialog1.SafeFileName)
                        End If
                        IO.File.Copy(OpenFileDialog1.FileName, baseRptPath & OpenFileDialog1.SafeFileName)
                    ElseIf Not CopyFromShareFolder Then
                        Using Crystalfilestream As IO.FileStream = System.IO.File.Open(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                            FendarenServices.UtilityService.UploadFile(IO.Path.GetFileName(OpenFileDialog1.FileName), "Report", SecurityManager.CurrentUser.U_ID, Crystalfilestream)
                        End Using
                    End If
                    ' The report ID lets GetParamName merge previously saved settings into the
                    ' Crystal parameters it reads.
                    GetParamName(sFileType, CmbRptID.Text)
                    ApplyUIText()

                    BtnSave.Enabled = True
                    BtnDelete.Enabled = True
                ' Excel files are only copied or uploaded; the grid is not rebuilt because they
                ' have no parameters.
                Case "XLS", "XLSX", "XLSM"
                    BtnSave.Enabled = True
                    BtnDelete.Enabled = True
                    If Not String.Equals(baseRptPath & OpenFileDialog1.SafeFileName, OpenFileDialog1.FileName, StringComparison.OrdinalIgnoreCase) AndAlso CopyFromShareFolder Then
                        If (IO.File.Exists(baseRptPath & OpenFileDialog1.SafeFileName)) Then
                            IO.File.Delete(baseRptPath & OpenFileDialog1.SafeFileName)
                        End If
                        IO.File.Copy(OpenFileDialog1.FileName, baseRptPath & OpenFileDialog1.SafeFileName)
                    ElseIf Not CopyFromShareFolder Then
                        Using Excelfilestream As IO.FileStream = System.IO.File.Open(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                            FendarenServices.UtilityService.UploadFile(IO.Path.GetFileName(OpenFileDialog1.FileName), "Report", SecurityManager.CurrentUser.U_ID, Excelfilestream)
                        End Using
                    End If
                Case "REPX"
                    If Not String.Equals(baseRptPath & OpenFileDialog1.SafeFileName, OpenFileDialog1.FileName, StringComparison.OrdinalIgnoreCase) AndAlso CopyFromShareFolder Then
                        If (IO.File.Exists(baseRptPath & OpenFileDialog1.SafeFileName)) Then
                            IO.File.Delete(baseRptPath & OpenFileDialog1.SafeFileName)
                        End If
                        IO.File.Copy(OpenFileDialog1.FileName, baseRptPath & OpenFileDialog1.SafeFileName)
                    ElseIf Not CopyFromShareFolder Then
                        Using DevExpressfilestream As IO.FileStream = System.IO.File.Open(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                            FendarenServices.UtilityService.UploadFile(IO.Path.GetFileName(OpenFileDialog1.FileName), "Report", SecurityManager.CurrentUser.U_ID, DevExpressfilestream)
                        End Using
                    End If
                    ' Reads the layout's query names; ApplyUIText then switches the grid to its
                    ' repx layout.
                    GetParamName(sFileType, CmbRptID.Text)

                    BtnSave.Enabled = True
                    BtnDelete.Enabled = True
                    ApplyUIText()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Grid rows are written back into the existing arrays by index, so the arrays must already
    ''' hold at least as many entries as the table has rows. If an exception occurs, its message is
    ''' shown and the exception is passed on to the caller, so no join runs.
    ''' </summary>
    Private Sub TableToString(v_DT As DataTable)
        sCaption = ""
        sCtlType = ""
        sDefValue = ""
        sParamName = ""
        sParamVisible = ""
        sSubSearch = ""
        Try
            For i As Integer = 0 To v_DT.Rows.Count - 1
                sArrayParamName(i) = v_DT(i).Item(0)
                sArrayCaption(i) = v_DT(i).Item(1)
                ' DBNull cells become "", and a missing Visible value becomes "False", so the
                ' joined strings never carry nulls.
                sArrayCtlType(i) = IIf(IsDBNull(v_DT(i).Item(2)), "", v_DT(i).Item(2))
                sArrayDefValue(i) = IIf(IsDBNull(v_DT(i).Item(3)), "", v_DT(i).Item(3))
                sArraySubSearch(i) = IIf(IsDBNull(v_DT(i).Item(4)), "", v_DT(i).Item(4))
                sArrayParamVisible(i) = IIf(IsDBNull(v_DT(i).Item(5)), "False", v_DT(i).Item(5))
            Next i
        Catch ex As Exception
            MsgBox(ex.Message)
            Throw
        End Try
        ' Joins the whole arrays, so entries beyond the grid's row count are joined too.
        If Not sArrayParamName Is Nothing Then
            Dim str As String = String.Join("|", sArrayParamName)
            sParamName = str
        End If
        If Not sArrayCaption Is Nothing Then
            Dim str As String = String.Join("|", sArrayCaption)
            sCaption = str
        End If
        If Not sArrayCtlType Is Nothing Then
            Dim str As String = String.Join("|", sArrayCtlType)
            sCtlType = str
        End If
        If Not sArrayDefValue Is Nothing Then
            Dim str As String = String.Join("|", sArrayDefValue)
            sDefValue = str
        End If
        If Not sArraySubSearch Is Nothing Then
            Dim str As String = String.Join("|", sArraySubSearch)
            sSubSearch = str
        End If
        If Not sArrayParamVisible Is Nothing Then
            Dim str As String = String.Join("|", sArrayParamVisible)
            sParamVisible = str
        End If



    End Sub

    ''' <summary>
    ''' Reads from OpenFileDialog1.FileName, not from the baseRptPath copy, and throws when that
    ''' file does not exist. Every array is reset to Nothing before being rebuilt one entry per
    ''' query (repx) or parameter (Crystal), and the grid is refreshed at the end.
    ''' </summary>
    Private Sub GetParamName(sFileType As String, sRptID As String)
        Dim cryRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument

        If IO.File.Exists(OpenFileDialog1.FileName) = True Then
            If sFileType Like "repx" Then
                dxReport.LoadLayout(OpenFileDialog1.FileName)
            Else
                cryRpt.Load(OpenFileDialog1.FileName)
                Dim dtm = cryRpt.DataDefinition.ParameterFields
            End If


            sArrayCaption = Nothing
            sArrayParamName = Nothing
            sArrayCtlType = Nothing
            sArrayDefValue = Nothing
            sArrayParamType = Nothing
            sArrayParamVisible = Nothing
            sArraySubSearch = Nothing
        Else
            Throw New Exception(MYLanguage.Str_ReportNotExist)
        End If

        If sFileType = "repx" Then
            Dim dtParameterRPX As DataTable = New DataTable
            ' Query definitions are looked up under the fixed ID "dxDefault"; each row supplies
            ' TableName and Query.
            dtParameterRPX = FendarenServices.RadarReportService.GetaaAAARptQuerySdfByRepID("dxDefault")
            ' The report's data source is read as a SqlDataSource so its Queries collection can be
            ' listed.
            Dim ds As SqlDataSource = dxReport.DataSource

            For j As Integer = 0 To ds.Queries.Count - 1
                ' ReDim Preserve grows the array by one slot per query while keeping the names
                ' already stored.
                ReDim Preserve sArrayParamName(j)
                sArrayParamName(j) = ds.Queries(j).Name

                ' A non-matching row blanks the slot and the loop continues, so a later matching
                ' row overwrites the blank. A match sets the query text and D/L type and stops.
                ' E.g. rows [Orders, Customers] for query "Customers": the first row blanks, the
                ' second fills.
                For i As Integer = 0 To dtParameterRPX.Rows.Count - 1
                    Dim tableName As String = dtParameterRPX.Rows(i)("TableName").ToString()
                    If ds.Queries(j).Name = tableName Then
                        ReDim Preserve sArrayCaption(j)
                        sArrayCaption(j) = dtParameterRPX.Rows(i)("Query").ToString()

                        ReDim Preserve sArraySubSearch(j)
                        If dtParameterRPX.Rows(i)("Query").Contains("@") Then
                            sArraySubSearch(j) = "D"
                        Else
                            sArraySubSearch(j) = "L"
                        End If
                        Exit For
                    Else
                        ReDim Preserve sArrayCaption(j)
                        sArrayCaption(j) = ""

                        ReDim Preserve sArraySubSearch(j)
                        sArraySubSearch(j) = ""
                    End If

                Next

                ' With an empty lookup table the inner loop never runs, so the blanks are set here
                ' instead.
                If dtParameterRPX.Rows.Count = 0 Then
                    ReDim Preserve sArrayCaption(j)
                    sArrayCaption(j) = ""

                    ReDim Preserve sArraySubSearch(j)
                    sArraySubSearch(j) = ""
                End If
                ' ReDim without Preserve resizes these arrays to j+1 and discards earlier entries,
                ' leaving only index 0 set; ApplyUIText hides these columns for repx.
                ReDim sArrayCtlType(j)
                sArrayCtlType(0) = ""
                ReDim sArrayDefValue(j)
                sArrayDefValue(0) = ""
                ReDim sArrayParamType(j)
                sArrayParamType(0) = ""
                ReDim sArrayParamVisible(j)
                sArrayParamVisible(0) = False

                ' After the last main query, each subreport layout is loaded from baseRptPath plus
                ' the file name after the last "\" in ReportSourceUrl. Its query names that are
                ' not yet listed are appended.
                If j = ds.Queries.Count - 1 Then
                    For Each subreport As XRSubreport In dxReport.AllControls(Of XRSubreport)()
                        Dim export1 As XtraReport = New XtraReport
                        Dim xrSubreport1 As New XRSubreport
                        Dim s1 = subreport.ReportSourceUrl.Split("\")
                        Dim BaseExportRptPath1 As String = baseRptPath & s1(s1.Length - 1).ToString
                        export1.LoadLayout(BaseExportRptPath1)
                        Dim dsSubreport As SqlDataSource = export1.DataSource
                        For dsSubReportTotalQueries As Integer = 0 To dsSubreport.Queries.Count - 1
                            ' Deduplicates by exact, case-sensitive name, so a query shared with
                            ' the main report is listed once.
                            If Not sArrayParamName.Contains(dsSubreport.Queries(dsSubReportTotalQueries).Name) Then
                                ' j is the For counter, so raising it here also ends the outer
                                ' loop after this pass. E.g. 2 main queries plus 1 new subreport
                                ' query leaves j = 2, past the loop limit of 1.
                                j = j + 1
                                ReDim Preserve sArrayParamName(j)
                                sArrayParamName(j) = dsSubreport.Queries(dsSubReportTotalQueries).Name

                                For i2 As Integer = 0 To dtParameterRPX.Rows.Count - 1
                                    Dim tableName As String = dtParameterRPX.Rows(i2)("TableName").ToString()
                                    If dsSubreport.Queries(dsSubReportTotalQueries).Name = tableName Then
                                        ReDim Preserve sArrayCaption(j)
                                        sArrayCaption(j) = dtParameterRPX.Rows(i2)("Query").ToString()

                                        ReDim Preserve sArraySubSearch(j)
                                        If dtParameterRPX.Rows(i2)("Query").Contains("@") Then
                                            sArraySubSearch(j) = "D"
                                        Else
                                            sArraySubSearch(j) = "L"
                                        End If
                                        Exit For
                                    Else
                                        ReDim Preserve sArrayCaption(j)
                                        sArrayCaption(j) = ""

                                        ReDim Preserve sArraySubSearch(j)
                                        sArraySubSearch(j) = ""
                                    End If
                                Next
                                If dtParameterRPX.Rows.Count = 0 Then
                                    ReDim Preserve sArrayCaption(j)
                                    sArrayCaption(j) = ""

                                    ReDim Preserve sArraySubSearch(j)
                                    sArraySubSearch(j) = ""
                                End If
                                ReDim sArrayCtlType(j)
                                sArrayCtlType(0) = ""
                                ReDim sArrayDefValue(j)
                                sArrayDefValue(0) = ""
                                ReDim sArrayParamType(j)
                                sArrayParamType(0) = ""
                                ReDim sArrayParamVisible(j)
                                sArrayParamVisible(0) = False
                            End If
                        Next
                    Next
                End If
            Next
        Else
            Dim dt1 As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            Dim sFields As String = "qRepID|RepDesc|ArrCaption|ArrCtlType|ArrDefValue|ArrParamName|RptPath|SubSearchInfo|Visible|KeyInDate|KeyInBy"
            ' Fetches the saved record for this report ID. Quotes are doubled for the criteria
            ' text, e.g. O'Neil becomes 'O''Neil'.
            dt1 = FendarenServices.UtilityService.GetLookUpData(sFields, "aaAAARepWizSdf", Nothing, "qRepID ='" & Replace(sRptID, "'", "''") & "'", Nothing, Nothing)

            Dim myReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = cryRpt
            For i As Integer = 0 To myReport.ParameterFields.Count - 1
                ' Keeps main-report parameters (empty ReportName) and those whose ReportName
                ' equals the file name. Skipped indexes are not filled, so their slots stay
                ' Nothing.
                If myReport.ParameterFields(i).ReportName = "" Or myReport.ParameterFields(i).ReportName = BtnEditReportPath.Text Then
                    ReDim Preserve sArrayParamName(i)
                    sArrayParamName(i) = cryRpt.ParameterFields(i).Name
                    If dt1.Rows.Count > 0 Then
                        Dim s As String = sArrayParamName(i)
                        ' The item indexes follow the sFields order: 2 caption, 3 control, 4
                        ' default, 5 name, 7 sub-search, 8 visible.
                        sNewArrayCaption = dt1(0).Item(2).Split("|"c)
                        sNewArrayCtlType = dt1(0).Item(3).Split("|"c)
                        sNewArrayDefValue = dt1(0).Item(4).Split("|"c)
                        sNewArrayParamName = dt1(0).Item(5).Split("|"c)
                        sNewArrayParamVisible = dt1(0).Item(8).Split("|"c)
                        sNewArraySubSearch = dt1(0).Item(7).Split("|"c)
                        ReDim Preserve sArrayCaption(i)
                        ReDim Preserve sArrayCtlType(i)
                        ReDim Preserve sArrayDefValue(i)
                        ReDim Preserve sArrayParamType(i)
                        ReDim Preserve sArraySubSearch(i)
                        ReDim Preserve sArrayParamVisible(i)
                        ' Saved settings are matched to the parameter by name; when a name
                        ' repeats, the last match wins.
                        For j As Integer = 0 To sNewArrayParamName.Count - 1
                            If s = sNewArrayParamName(j).ToString Then
                                sArrayCaption(i) = sNewArrayCaption(j)
                                sArrayCtlType(i) = sNewArrayCtlType(j)
                                sArrayDefValue(i) = sNewArrayDefValue(j)
                                sArrayParamType(i) = ""
                                sArraySubSearch(i) = sNewArraySubSearch(j)
                                sArrayParamVisible(i) = sNewArrayParamVisible(j)
                            End If
                        Next j

                        ' A parameter with no saved match falls back to its own name as the
                        ' caption.
                        If IsNothing(sArrayCaption(i)) Then
                            ReDim Preserve sArrayCaption(i)
                            sArrayCaption(i) = myReport.ParameterFields(i).Name
                        End If
                    Else
                        ' With no saved record, the caption is the parameter name and the other
                        ' settings start empty, with Visible set to "False".
                        ReDim Preserve sArrayCaption(i)
                        sArrayCaption(i) = myReport.ParameterFields(i).Name
                        ReDim sArrayCtlType(i)
                        sArrayCtlType(i) = ""
                        ReDim sArrayDefValue(i)
                        sArrayDefValue(i) = ""
                        ReDim sArrayParamType(i)
                        sArrayParamType(i) = ""
                        ReDim sArraySubSearch(i)
                        sArraySubSearch(i) = ""
                        ReDim sArrayParamVisible(i)
                        sArrayParamVisible(i) = False
                    End If
                End If
            Next
        End If

        ' Closed and disposed on both paths; in the repx path the document was never loaded.
        cryRpt.Close()
        cryRpt.Dispose()
        ArrayToTable()
    End Sub
    ''' <summary>
    ''' Binds the found records to CmbRptID and names the table "EXIST". When none are found and the
    ''' user agrees, it binds a one-row table named "NEW" holding the key and a placeholder
    ''' description. CmbRptID_EditValueChanged uses that table name to avoid loading settings from
    ''' the placeholder row.
    ''' </summary>
    Private Sub LoadCMB(Optional ov_sKey As String = Nothing, Optional ov_sCriteria As String = Nothing)
        Try
            Dim dtReportID As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            Dim sFields As String = "qRepID|RepDesc|ArrCaption|ArrCtlType|ArrDefValue|ArrParamName|RptPath|SubSearchInfo|Visible|KeyInDate|KeyInBy"
            dtReportID = FendarenServices.UtilityService.GetLookUpData(sFields, "aaAAARepWizSdf", ov_sKey, ov_sCriteria, Nothing, Nothing)

            If dtReportID.Rows.Count > 0 Then
                dtReportID.TableName = "EXIST"
                ModClientUtility.SetCMB(CmbRptID, dtReportID, sFields,
                                        MYLanguage.Col_ReportID & "|" & MYLanguage.Col_Description, "100|100", 0, 0)
                BtnDelete.Enabled = True
            Else

                If MsgBox(MYLanguage.Str_RecordNotFound & "! " & MYLanguage.Str_CreateNew, MsgBoxStyle.YesNo, MYLanguage.Str_RecordNotFound) = vbYes Then
                    dtReportID.TableName = "NEW"
                    ' Two values fill the first two columns, qRepID and RepDesc; the other fields
                    ' stay empty.
                    dtReportID.Rows.Add(ov_sKey, MYLanguage.Str_KeyInDescription)
                    dtReportID.AcceptChanges()
                    ModClientUtility.SetCMB(CmbRptID, dtReportID, sFields,
                                            MYLanguage.Col_ReportID & "|" & MYLanguage.Col_ReportDescription, "100|100", 0, 0)
                    CmbRptID.SelectedText = ov_sKey
                Else
                    ' Declining to create a new record resets the whole form.
                    BtnNew_Click(Nothing, Nothing)
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            ' A True result from the policy means the exception should be rethrown to the caller.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The ellipsis button loads every record and opens the list. Any button press hides the file
    ''' picker until a record is chosen, and EditValueChanged shows it again.
    ''' </summary>
    Private Sub CmbRptID_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbRptID.ButtonPressed
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB()
                CmbRptID.ShowPopup()
            End If

            BtnEditReportPath.Visible = False


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    Private Sub CmbRptID_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles CmbRptID.ProcessNewValue
        Try
            ' A newly typed ID is used as the lookup key, which either lists matching records or
            ' offers to create a new one.
            If CmbRptID.Text <> Nothing Then
                LoadCMB(sender.Text)
                CmbRptID.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    Private Sub CmbRptID_EditValueChanged(sender As Object, e As EventArgs) Handles CmbRptID.EditValueChanged
        ' Runs only for a bound, non-empty choice. Settings are copied from the selected row
        ' unless the table is the "NEW" placeholder. KeyInDate must hold a date for the label
        ' conversions.
        If CmbRptID.EditValue <> "" Then
            If Not IsNothing(sender.properties.Datasource) Then
                Dim dt As DataTable = sender.properties.Datasource
                Dim index As Integer = sender.ItemIndex

                If index > -1 And dt.TableName <> "NEW" Then
                    Dim dr As DataRow = dt(index)
                    sCaption = dr("ArrCaption")
                    sCtlType = dr("ArrCtlType")
                    sDefValue = dr("ArrDefValue")
                    sParamName = dr("ArrParamName")
                    sParamVisible = dr("Visible")
                    sSubSearch = dr("SubSearchInfo")
                    sRptPath = dr("RptPath")
                    sRptDescription = dr("RepDesc")

                    LblUpdateDate.Text = dr("KeyInDate").ToLongDateString
                    LblUpdateTime.Text = dr("KeyInDate").ToLongTimeString
                    LblUpdateBy.Text = dr("KeyInBy")

                    ' Turns the stored strings into arrays so ArrayToTable can show them.
                    ConvertToArray()

                    TxtEditReportDes.Text = sRptDescription
                    TxtEditReportPath.Text = sRptPath
                    BtnEditReportPath.Text = sRptPath
                    Dim rptpath As String() = Split(sRptPath, ".")
                    sFileType = rptpath(UBound(rptpath))

                    If BtnEditReportPath.Visible = False Then
                        BtnEditReportPath.Visible = True
                    End If
                    ArrayToTable()

                    ' For repx the grid is rebuilt from this report's own query table rows: item 1
                    ' name, item 2 query text, item 3 D/L type with DBNull read as "".
                    If sFileType Like "repx" Then
                        Dim dtParameterRPX As DataTable = New DataTable
                        dtParameterRPX = FendarenServices.RadarReportService.GetaaAAARptQuerySdfByRepID(CmbRptID.EditValue)

                        For i As Integer = 0 To dtParameterRPX.Rows.Count - 1
                            ReDim Preserve sArrayParamName(i)
                            sArrayParamName(i) = dtParameterRPX(i).Item(1)
                            ReDim Preserve sArrayCaption(i)
                            sArrayCaption(i) = dtParameterRPX(i).Item(2)
                            ReDim sArrayCtlType(i)
                            sArrayCtlType(i) = ""
                            ReDim sArrayDefValue(i)
                            sArrayDefValue(i) = ""
                            ReDim Preserve sArraySubSearch(i)
                            sArraySubSearch(i) = IIf(IsDBNull(dtParameterRPX(i).Item(3)), "", dtParameterRPX(i).Item(3))
                            ReDim sArrayParamVisible(i)
                            sArrayParamVisible(i) = ""
                        Next
                        ArrayToTable()
                    End If
                    ' A loaded record can be saved again straight away. ApplyUIText switches the
                    ' grid layout to match the stored file type.
                    BtnSave.Enabled = True
                    ApplyUIText()

                ElseIf BtnEditReportPath.Visible = False Then
                    BtnEditReportPath.Visible = True
                End If
            End If
        End If

        pReportName = CmbRptID.EditValue

    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        Try
            ' Only Yes deletes; No and Cancel both leave the record in place.
            If MessageBox.Show(MYLanguage.Str_DeleteRequest, MYLanguage.Str_DeletionComplete, MessageBoxButtons.YesNoCancel,
MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then

                If Len(CmbRptID.EditValue) > 0 Then
                    ' Removes the wizard record and then the report's query table rows, all under
                    ' the same ID.
                    FendarenServices.RadarReportService.DeleteReportWizardRecord(CmbRptID.EditValue)
                    FendarenServices.RadarReportService.DeleteReportTableRecord(CmbRptID.EditValue)
                    MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Str_ActionConfirmation, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    init()
                Else
                    MessageBox.Show(MYLanguage.Str_NoReportSelected, MYLanguage.Str_NullValue, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads only the record whose qRepID equals the given ID and selects the first row of the
    ''' result. An unknown ID goes through LoadCMB's create-new prompt.
    ''' </summary>
    Public Sub AutoOpen(v_sRepID As String)
        LoadCMB(v_sRepID, "qRepID='" & Replace(v_sRepID, "'", "''") & "'")
        CmbRptID.ItemIndex = 0
    End Sub
    Private Sub cmbSubSearch_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs) Handles cmbSubSearch.ProcessNewValue
        ' A typed value is added as both code and description. The combo's DataSource must be a
        ' DataTable with two columns.
        DirectCast(cmbSubSearch.DataSource, DataTable).Rows.Add(e.DisplayValue, e.DisplayValue)

        sender.SelectedText = e.DisplayValue

    End Sub



    ''' <summary>
    ''' ApplyUIText runs here while sFileType is still Nothing, so the control starts in the
    ''' non-repx layout.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub

    ''' <summary>
    ''' Re-run after each file pick and record load, so captions, visible columns and the sub-search
    ''' choices follow sFileType. For repx, column 2 shows query text and column 5 the D/L type, and
    ''' the control, default and visible columns are hidden.
    ''' </summary>
    Private Sub ApplyUIText()
        With MYLanguage
            LabelControl1.Text = .Lbl_ReportID
            LabelControl2.Text = .Lbl_ReportDescription
            LabelControl3.Text = .Lbl_ReportPath
            Label4.Text = .Lbl_UpdateDate
            Label5.Text = .Lbl_UpdateTime
            Label6.Text = .Lbl_UpdateBy
            BtnNew.Text = .Btn_New
            BtnDelete.Text = .Btn_Delete
            BtnSave.Text = .Btn_Save

            grpReport.Text = .Hdr_SelectReport

            GridBand1.Caption = .Hdr_ReportWizardSetting
            BandedGridColumn1.Caption = .Col_Name
            If sFileType Like "repx" Then
                BandedGridColumn2.Caption = .Col_Query
                BandedGridColumn5.Caption = .Col_Type
                DropDowmForType(cmbSubSearch)
                BandedGridColumn3.Visible = False
                BandedGridColumn4.Visible = False
                BandedGridColumn6.Visible = False
            Else
                BandedGridColumn2.Caption = .Col_Caption
                BandedGridColumn5.Caption = .Col_SubSearch
                BandedGridColumn3.Visible = True
                BandedGridColumn4.Visible = True
                BandedGridColumn6.Visible = True
                cls.ReferralTable(cmbSubSearch)

            End If
            BandedGridColumn3.Caption = .Col_Control
            BandedGridColumn4.Caption = .Col_DefaultValue
            BandedGridColumn6.Caption = .Col_Visible

            CmbRptID.SuperTip = ModClientUtility.GetSuperTips(.Stt_FundCode, .Stc_SelectFund)
            BtnNew.SuperTip = ModClientUtility.GetSuperTips(.Stt_AddNew, .Stc_AddNew)
            BtnSave.SuperTip = ModClientUtility.GetSuperTips(.Stt_Save, .Stc_Save)
            BtnDelete.SuperTip = ModClientUtility.GetSuperTips(.Stt_Delete, .Stc_Delete)
        End With

    End Sub
End Class
