' Lets a user pick a stored export procedure setting, builds input editors for its parameters,
' then runs the setting's SQL and writes the result as an Excel, CSV or text file. Selecting a
' procedure in cmbProcName reads its setting row and rebuilds the LayOut panel from the
' "|"-separated Param, AutoValue, DefValue and CaptionValue lists, keeping the created editors in
' arObj. On export, FillSelectionWithParamter fills SqlParameters first from automatic values and
' then from editors matched by name. It puts them into the setting's SQL text as quoted literals
' and stores the query result in r_DT. GenerateFile then reads r_DT and the same setting row, so
' exporting needs a procedure selected and its editors built first.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Imports System.Data.SqlClient
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarReport.dsClReportWizard
Imports FendarenControls
Imports System.Data.OleDb

Public Class Form3rdUploadFileGeneration
    ''' <summary>
    ''' Editors created for the current procedure's parameters, in Param order; at export they are
    ''' matched to SqlParameters by their Name.
    ''' </summary>
    Dim arObj() As Object
    Dim cls As New RptStandardSetting
    Dim arObjFill() As Object = Nothing
    ''' <summary>
    ''' SQL text from the setting's vaExternalLink, rewritten with literal parameter values before
    ''' it is run.
    ''' </summary>
    Dim sSQL As String = ""
    ''' <summary>
    ''' Result of the last export query; GenerateFile writes its rows.
    ''' </summary>
    Dim r_DT As New DataTable
    Private Sub cmbProcName_EditValueChanged(sender As Object, e As EventArgs) Handles cmbProcName.EditValueChanged
        Try
            ' The output path is reset on every change so a previous procedure's folder is not
            ' reused.
            CmbPath.EditValue = ""
            If cmbProcName.EditValue <> "" Then
                Dim dtSetting As FendarenServiceRef.RS_RadarReport.dsClReportWizard.aaAAARptUserRptProcSettingDataTable = FendarenServices.RadarReportService.GetProcSetting(cmbProcName.EditValue)
                If dtSetting.Rows.Count = 0 Then Exit Sub
                ' The first "/" segment of TemplatePath is the template file path; an XLS setting
                ' with a template writes into that file, so the output-folder picker is hidden.
                Dim AFolder() As String = Split(dtSetting(0).TemplatePath, "/")
                CmbPath.Text = AFolder(0).ToString
                If AFolder(0).ToString <> "" And Trim(dtSetting(0).FileType) = "XLS" Then
                    CmbPath.Visible = False
                    LblPath.Visible = False
                Else
                    CmbPath.Visible = True
                    LblPath.Visible = True
                End If
                Dim i, n As Integer
                Dim sDataType As String
                Dim sParamName As String
                Dim arParamName() As String
                Dim arParam() As String
                Dim arCaption() As String
                Dim arType() As String
                Dim arAutoValue() As String
                Dim arDefValue() As String
                If dtSetting.Rows.Count > 0 Then
                    arParam = Split(dtSetting(0).Param, "|")
                    arAutoValue = Split(dtSetting(0).AutoValue, "|")
                    arCaption = Split(dtSetting(0).CaptionValue, "|")
                    ' Defaults are "|"-separated; a setting saved with "/" between them is still read so.
                    arDefValue = Split(dtSetting(0).DefValue, If(arParam.Length > 1 AndAlso InStr(dtSetting(0).DefValue, "|") = 0, "/", "|"))
                    If arParam.Length > 0 Then
                        For n = 0 To arParam.Length - 1
                            sDataType = "TEXTBOX"
                            sParamName = arParam(n)
                            ' Each Param entry is "name,type", e.g. "@Date,DATEPICKER" gives name
                            ' "@Date" and type "DATEPICKER"; an entry without a comma, such as
                            ' "@Code", gets type TEXTBOX.
                            If sParamName.IndexOf(",") > -1 Then
                                sDataType = Split(sParamName, ",")(1)
                                sParamName = Split(sParamName, ",")(0)
                            End If
                            ReDim Preserve arParamName(n)
                            arParamName(n) = sParamName

                            ReDim Preserve arType(n)
                            arType(n) = sDataType
                        Next
                    End If
                End If

                i = 0
                Dim ar As Object
                ' Captions are read by the same position i as the created editors, so CaptionValue
                ' needs at least as many entries as Param.
                arObj = cls.CreateControlByDataType(arParamName, arType, arAutoValue, arDefValue)
                LayOut.Controls.Clear()
                For Each ar In arObj
                    ' Each parameter gets its own top-docked row: a label at 30% of the row width
                    ' and the editor at 60%.
                    Dim laypanel As New FlowLayoutPanel() With {.Name = "panel" & ar.name, .Dock = DockStyle.Top, .Visible = True, .Width = LayOut.Width, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowOnly}
                    Dim lblParam As New LabelControl() With {.Name = "lbl" & ar.name, .Text = arCaption(i) & ":", .Width = 0.3 * laypanel.Width, .AutoSizeMode = LabelAutoSizeMode.None}
                    With ar
                        .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                        .width = CInt(laypanel.Width * 0.6)
                    End With
                    laypanel.Controls.AddRange(New Control() {lblParam, ar})
                    LayOut.Controls.Add(laypanel)
                    i = i + 1
                Next
                LayOut.Visible = True
            Else
                LayOut.Controls.Clear()
            End If
        Catch ex As Exception
            'show error and let global error handler take care of it
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        Try
            ' Nothing is exported while any editor fails validation.
            If (DxValidationProvider1.Validate() = False) Then Exit Sub

            FillSelectionWithParamter()

        Catch ex As Exception
            'show error and let global error handler take care of it
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbPath_Click(sender As Object, e As EventArgs) Handles CmbPath.Click
        Try
            FolderBrowserDialog1.ShowDialog()
            ' GenerateFile writes CSV, TXT and non-template XLS output into this folder.
            CmbPath.EditValue = FolderBrowserDialog1.SelectedPath
        Catch ex As Exception
            'show error and let global error handler take care of it
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Fills a lookup chosen by control name, or by its Properties name when Name is empty. Only
    ''' CMBPROCNAME is handled, listing settings of Type 'E'; v_sKey narrows the list to the typed
    ''' text.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing, Optional ByVal ov_sCriteria As String = Nothing)
        Dim sSQL As String
        Dim sCmbName As String
        Dim dt As DataTable
        dt = New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        sCmbName = v_ObjCmb.name
        If Len(sCmbName) = 0 Then
            sCmbName = v_ObjCmb.properties.name
        End If
        Select Case UCase(sCmbName)
            ' ********************************************************************************************
            '   COMMON LOOKUP (Sequence By Name)
            ' ********************************************************************************************
            Case "CMBPROCNAME"
                sSQL = "qProcName"
                dt = FendarenServices.UtilityService.GetLookUpData(sSQL, "aaAAARptUserRptProcSetting", v_sKey, "Type='E'", Nothing, "qProcName")
                ' When nothing matches, the user may keep the typed text: Yes adds it as a row so
                ' it can still be selected.
                If dt.Rows.Count = 0 Then
                    If MessageBox.Show(MYLanguage.Str_RecordNotFound & "! " & MYLanguage.Str_CreateNew, MYLanguage.Str_RecordNotFound, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        dt.Rows.Add(v_sKey)
                    End If
                End If
                SetCMB(v_ObjCmb, dt, sSQL, MYLanguage.Col_Name, "0", 0, 0)

        End Select
    End Sub

    ' HAND COMBO BUTTON CLICK AND VALUE CHANGED EVENT

    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The ellipsis button reloads the list before showing it; the Left button opens
            ' FormStockWizard instead.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                Call LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Left Then
                Dim frm As New FormStockWizard
                frm.Show()
            End If
        Catch ex As Exception
            'show error and let global error handler take care of it
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Text typed that is not in the list reloads the lookup filtered by that text.
            If sender.Text <> Nothing Then
                Call LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            'show error and let global error handler take care of it
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ApplyUIText()
        ' Only cmbProcName gets these handlers; they are attached here rather than through Handles
        ' clauses.
        Dim arFocus() As FendarenLookUpEdit = {cmbProcName}
        If Not IsNothing(arFocus) Then
            If arFocus.Length > 0 Then
                For Each ctrl As FendarenLookUpEdit In arFocus
                    AddHandler ctrl.ButtonPressed, AddressOf comboControl_ButtonPressed
                    AddHandler ctrl.ProcessNewValue, AddressOf comboControl_ProcessNewValue
                Next
            End If
        End If

    End Sub

    Private Sub ApplyUIText()
        LblFileName.Text = MYLanguage.Lbl_ProcedureName
        BtnExport.Text = MYLanguage.Btn_Export
        LblPath.Text = MYLanguage.Lbl_Path
        Text = MYLanguage.Hdr_ThirdPartyUploadFileGeneration
    End Sub


    ''' <summary>
    ''' Exposes the editor array built in cmbProcName_EditValueChanged; FillSelectionWithParamter
    ''' reads the editors through it.
    ''' </summary>
    Public Property GetParamObj() As Object()
        Get
            Return arObj
        End Get
        Set(ByVal value As Object())
            arObj = value
        End Set
    End Property


    Public Sub FillSelectionWithParamter()
        ' The setting is fetched again at export time, and dtSetting(0) assumes the selected
        ' procedure still has a row.
        Dim dtSetting As FendarenServiceRef.RS_RadarReport.dsClReportWizard.aaAAARptUserRptProcSettingDataTable = FendarenServices.RadarReportService.GetProcSetting(cmbProcName.EditValue)
        Dim sParamName As String = ""
        Dim ar_sParam() As String = Split(dtSetting(0).Param, "|")
        ' Sized to the parameter count; SplitParamAndType fills it and strips the ",type" suffix
        ' from ar_sParam.
        Dim ar_sType(ar_sParam.Length - 1) As String
        Dim ar_sAutoValue() As String = Split(dtSetting(0).AutoValue, "|")

        Dim objChildRptWin As XtraReport1 = Nothing
        Dim ar_sColCaption() As String
        Dim ar_sArray() As String = Split(dtSetting(0).TemplatePath, "/")
        Dim iColSize As Integer = 0


        SplitParamAndType(ar_sParam, ar_sType)
        Dim ar_SqlParam() As SqlParameter = cls.ConvertParam(ar_sParam, ar_sType)
        ' Automatic values are applied first; ReadAndFillParam reads an editor only for parameters
        ' that are still Nothing afterwards.
        FillAutoParam(ar_sParam, ar_sAutoValue, ar_SqlParam)
        arObjFill = GetParamObj
        ReadAndFillParam(ar_SqlParam, arObjFill, objChildRptWin)
        sSQL = dtSetting(0).vaExternalLink


        ' A third "/" segment of TemplatePath lists "|"-separated output file name parts. With
        ' none, iColSize is -1 and ar_sColName becomes an empty array, so GenerateFile uses its
        ' default name.
        If ar_sArray.Length > 2 Then
            ar_sColCaption = Split(ar_sArray(2), "|")
            iColSize = ar_sColCaption.Length - 1
        Else
            iColSize = -1
        End If
        Dim ar_sColName(iColSize) As String

        For i As Integer = 0 To ar_SqlParam.Length - 1
            sParamName = ar_SqlParam(i).ParameterName
            ' Every value becomes a quoted SQL literal with embedded quotes doubled, e.g. O'Neil
            ' gives 'O''Neil'; DATEPICKER values are formatted as yyyy-MMM-dd first.
            Dim sParamVal As String = "'" & Replace(CStr(IIf(ar_sType(i) Like "DATEPICKER", Format(ar_SqlParam(i).Value, "yyyy-MMM-dd"), ar_SqlParam(i).Value)), "'", "''") & "'"
            ' The lookahead stops "@From" from also replacing the start of "@FromBranch". The
            ' match evaluator inserts the value as is, so a "$" in it is not read as a
            ' substitution pattern.
            sSQL = System.Text.RegularExpressions.Regex.Replace(sSQL, System.Text.RegularExpressions.Regex.Escape(sParamName) & "(?![\w@#$])", Function(m As System.Text.RegularExpressions.Match) sParamVal)
            If iColSize >= 0 Then
                For j As Integer = 0 To iColSize
                    ' A file name part equal to the parameter name takes its value (dates as
                    ' ddMMMyyyy). With parts "Upload|@Branch" and @Branch = "B01", the name
                    ' becomes "Upload B01".
                    If sParamName = ar_sColCaption(j) Then
                        If ar_sType(i) Like "DATEPICKER" Then
                            ar_sColName(j) = Format(ar_SqlParam(i).Value, "ddMMMyyyy")
                        Else
                            ar_sColName(j) = ar_SqlParam(i).Value
                        End If
                    Else
                        ' Parts without "@" are literal text; "@" parts that match no parameter
                        ' stay Nothing and join as empty text.
                        If Not ar_sColCaption(j).Contains("@") Then
                            'manual input
                            ar_sColName(j) = ar_sColCaption(j)
                        End If
                    End If
                Next
            End If
        Next
        r_DT = FendarenServices.UtilityService.GetDynamicData(sSQL)
        'write to txt file
        GenerateFile(dtSetting(0).FileType, ar_sColName)
    End Sub

    ''' <summary>
    ''' Rewrites both arrays in place by position, so r_arType must be at least as long as
    ''' r_arParam; entries without a type get TEXTBOX.
    ''' </summary>
    Friend Sub SplitParamAndType(ByRef r_arParam() As String, ByRef r_arType() As String)
        Dim sParamName As String
        Dim sDataType As String
        For i As Integer = 0 To r_arParam.Length - 1
            sDataType = "TEXTBOX"
            Dim ar() As String = Split(r_arParam(i), ",")
            sParamName = ar(0)
            If ar.Length > 1 Then sDataType = ar(1)
            r_arParam(i) = sParamName
            r_arType(i) = sDataType
        Next
    End Sub

    ''' <summary>
    ''' Sets each parameter whose name is found in v_ar from the AutoValue entry at the same
    ''' position, converted to the parameter's SqlDbType. Returns True if any parameter is left with
    ''' no value.
    ''' </summary>
    Public Function FillAutoParam(ByVal v_ar() As String, ByVal v_arVal() As String, ByRef ov_ar_Param() As SqlClient.SqlParameter) As Boolean
        Dim iIdx As Integer
        Dim sVal As String = ""
        Dim bEmptyParam As Boolean = False
        If Not IsNothing(ov_ar_Param) Then
            iIdx = 0
            For i = 0 To ov_ar_Param.Length - 1
                iIdx = Array.IndexOf(v_ar, ov_ar_Param(i).ParameterName)
                If iIdx > -1 Then
                    ' Only the keywords handled by GetRptAutoSetting yield a value; any other
                    ' entry gives Nothing.
                    sVal = GetRptAutoSetting(v_arVal(iIdx))
                    If Not IsNothing(sVal) Then
                        Select Case ov_ar_Param(i).SqlDbType
                            Case SqlDbType.Date, SqlDbType.DateTime
                                ov_ar_Param(i).Value = CDate(sVal)
                            Case SqlDbType.Int
                                ov_ar_Param(i).Value = CInt(sVal)
                            Case SqlDbType.Decimal
                                ov_ar_Param(i).Value = CDec(sVal)
                            Case SqlDbType.Float, SqlDbType.Money
                                ov_ar_Param(i).Value = CDbl(sVal)
                            Case Else
                                ov_ar_Param(i).Value = sVal
                        End Select
                    Else
                        ' Nothing marks the parameter to be read from its editor in
                        ' ReadAndFillParam.
                        ov_ar_Param(i).Value = Nothing
                    End If
                End If
                If IsNothing(ov_ar_Param(i).Value) And Not bEmptyParam Then bEmptyParam = True
            Next
        End If
        Return bEmptyParam
    End Function

    ''' <summary>
    ''' Linear, late-bound search by Name; the first match wins, and Nothing is returned for a
    ''' Nothing array or when there is no match.
    ''' </summary>
    Friend Function GetObjByName(ByVal v_ar As Object(), ByVal v_sName As String) As Object
        If Not IsNothing(v_ar) Then
            For Each arItem As Object In v_ar
                If arItem.Name = v_sName Then Return arItem
            Next
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Keywords are matched case-insensitively; all three company keywords return the same company
    ''' id.
    ''' </summary>
    Public Function GetRptAutoSetting(ByVal v_sSetting As String) As String
        Select Case UCase(v_sSetting)
            Case "GETUSERID"
                Return SecurityManager.CurrentUser.U_ID
            Case "GETCOID", "GETCOMPANYID", "GETCOMPANYNAME"
                Return g_CurrentCompanyID
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' For each parameter, keeps a value already set by FillAutoParam, otherwise takes the
    ''' EditValue of the editor with the same name. It then converts the value to the parameter's
    ''' SqlDbType and optionally copies it into the report's parameters.
    ''' </summary>
    Public Sub ReadAndFillParam(ByRef r_arParam() As SqlParameter, Optional ByVal v_arObj() As Object = Nothing, Optional ByRef or_Report As XtraReport1 = Nothing)
        Dim oObj As Object = Nothing
        Dim sVal As String
        For i As Integer = 0 To r_arParam.Length - 1
            oObj = GetObjByName(v_arObj, r_arParam(i).ParameterName)
            ' A preset automatic value takes precedence over whatever the editor holds.
            If IsNothing(r_arParam(i).Value) Then
                If IsNothing(oObj) Then
                    sVal = Nothing
                Else
                    sVal = oObj.editValue
                End If
            Else
                sVal = r_arParam(i).Value
            End If
            Select Case r_arParam(i).SqlDbType
                Case SqlDbType.Bit, SqlDbType.Int, SqlDbType.BigInt
                    ' Missing values become defaults: 0 for numeric types, 1 Jan 1900 for dates
                    ' and an empty string otherwise.
                    r_arParam(i).Value = CInt(IIf(IsNothing(sVal), 0, sVal))
                Case SqlDbType.Money
                    r_arParam(i).Value = CDbl(IIf(IsNothing(sVal), 0, sVal))
                Case SqlDbType.Decimal, SqlDbType.Float
                    r_arParam(i).Value = CDec(IIf(IsNothing(sVal), 0, sVal))
                Case SqlDbType.DateTime, SqlDbType.Date, SqlDbType.SmallDateTime, SqlDbType.DateTime2
                    r_arParam(i).Value = (CDate(IIf(IsNothing(sVal), "1-Jan-1900", sVal))).Date
                Case Else
                    r_arParam(i).Value = CStr(IIf(IsNothing(sVal), "", sVal))
            End Select
            If Not IsNothing(or_Report) Then
                Try
                    ' Report parameters are looked up by editor name and any failure is ignored;
                    ' FillSelectionWithParamter passes no report, so this step is skipped there.
                    or_Report.Parameters.Item(oObj.name).Value = r_arParam(i).Value
                Catch ex As Exception

                End Try
            End If
        Next
    End Sub


    ''' <summary>
    ''' Maps a keyword to a date: the system date by default, the business date for CHKBIZDT, or
    ''' GetBoBizDate with -1 for CHKBIZDT(LASTBIZDT). The CHKMTHEND keywords ask
    ''' dbo.fn_GetMonthEndDate for the business date with offset 0 or -1.
    ''' </summary>
    Public Function GetDateDefaultVal(ByVal v_sDateStr As String) As DateTime
        'Date retrieval for template
        Dim d_dt As DateTime
        Dim dt As DateTime

        d_dt = FendarenServices.UtilityService.g_dtSysNow
        dt = d_dt.Date
        Dim TempString As String = UCase(v_sDateStr)

        Select Case TempString
            Case "CHKBIZDT"
                d_dt = FendarenServices.UtilityService.GetBoBizDate(0, 0)
                dt = d_dt.Date
            Case "CHKBIZDT(LASTBIZDT)"
                d_dt = FendarenServices.UtilityService.GetBoBizDate(0, -1)
                dt = d_dt.Date
            Case "CHKMTHEND(THISBIZDT)"
                Dim oTempDT As New DataTable
                oTempDT = FendarenServices.RadarReportService.GetDynamicReportData(2, "dbo.fn_GetMonthEndDate", Nothing, Nothing, FendarenServices.UtilityService.GetBoBizDate(0, 0).Date & "|0", Nothing, Nothing, Nothing)
                ' An empty result keeps the system date set above.
                If oTempDT.Rows.Count = 0 Then
                Else
                    dt = CDate(oTempDT(0)(0))
                End If
            Case "CHKMTHEND(LASTMTH)"
                Dim oTempDT As New DataTable
                oTempDT = FendarenServices.RadarReportService.GetDynamicReportData(2, "dbo.fn_GetMonthEndDate", Nothing, Nothing, FendarenServices.UtilityService.GetBoBizDate(0, 0).Date & "|-1", Nothing, Nothing, Nothing)
                If oTempDT.Rows.Count = 0 Then
                Else
                    dt = CDate(oTempDT(0)(0))
                End If
        End Select
        Return dt
    End Function

    ''' <summary>
    ''' Builds the output name from sFileName, then writes r_DT either into an Excel template, into
    ''' a new .xlsx file, or as CSV/TXT text in the CmbPath folder.
    ''' </summary>
    Public Sub GenerateFile(ByVal sFileFormat As String, ByVal sFileName() As String)
        Try

            Dim dtSetting As FendarenServiceRef.RS_RadarReport.dsClReportWizard.aaAAARptUserRptProcSettingDataTable = FendarenServices.RadarReportService.GetProcSetting(cmbProcName.EditValue)

            Dim sFile As String
            ' Name parts are joined with single spaces; an empty array gives the procedure name
            ' plus the current date as yyyyMMdd.
            If sFileName.Length > 0 Then
                Dim sTemp As String
                For i = 0 To sFileName.Length - 1
                    If i = 0 Then
                        sTemp = sFileName(i)
                    Else
                        sTemp = sTemp & " " & sFileName(i)
                    End If
                Next
                sFile = sTemp
            Else
                sFile = dtSetting(0).qProcName & " " & Format(Now, "yyyyMMdd")
            End If
            If Trim(sFileFormat) Like "XLS" Then

                ' Template "1" writes into the workbook at the first TemplatePath segment.
                If dtSetting(0).Template = "1" Then
                    Dim sFilePath As String = ""
                    Dim AFolder() As String = Split(dtSetting(0).TemplatePath, "/")
                    sFilePath = AFolder(0)

                    Dim app As New Microsoft.Office.Interop.Excel.Application
                    ' Excel is left visible with the filled template open and unsaved, for the
                    ' user to handle.
                    app.Visible = True
                    app.Workbooks.Add()
                    Dim wb1 As Microsoft.Office.Interop.Excel.Worksheet = app.Workbooks.Open(sFilePath).Worksheets(1)
                    Dim ArrIdx() As String
                    Dim iRow As Integer
                    Dim iCol As Integer
                    ' In the second segment "a,b" the first number offsets columns and the second
                    ' offsets rows. For "1,5", A5:CZ2000 is cleared and data starts at row 5,
                    ' column 1; without the segment it starts at A1.
                    If AFolder.Length > 1 Then
                        ArrIdx = Split(AFolder(1), ",")
                        iRow = CInt(ArrIdx(0))
                        iCol = CInt(ArrIdx(1))
                    Else
                        iRow = 1
                        iCol = 1
                    End If
                    wb1.Range("A" & CStr(iCol) & ":CZ2000").Clear()
                    For i = 0 To r_DT.Rows.Count - 1
                        For j = 0 To r_DT.Columns.Count - 1
                            wb1.Cells(i + iCol, j + iRow).value = r_DT(i)(j).ToString()
                        Next
                    Next

                    app.DisplayAlerts = False
                Else
                    ' Without a template, a new workbook gets the data from A1 with no header row,
                    ' is saved as .xlsx in the CmbPath folder and closed.
                    Dim app As New Microsoft.Office.Interop.Excel.Application
                    Dim wb As Microsoft.Office.Interop.Excel.Workbook
                    Dim ws As Microsoft.Office.Interop.Excel.Worksheet
                    wb = app.Workbooks.Add
                    ws = wb.Worksheets("Sheet1")

                    For i = 0 To r_DT.Rows.Count - 1
                        For j = 0 To r_DT.Columns.Count - 1
                            ws.Cells(i + 1, j + 1) = r_DT(i)(j).ToString
                        Next
                    Next
                    Dim sFileTxt As String
                    sFileTxt = CmbPath.EditValue & "\" & sFile & ".xlsx"
                    If sFileTxt IsNot Nothing AndAlso sFileTxt.Trim() <> "" Then
                        wb.SaveAs(sFileTxt)
                    End If
                    wb.Close()
                    MessageBox.Show("(" & sFile & ")" & " " & MYLanguage.Str_ExportSuccess & " " & MYLanguage.Str_to & " " & CmbPath.EditValue)
                End If
            ElseIf Trim(sFileFormat) Like "CSV" Or Trim(sFileFormat) Like "TXT" Then
                Dim sFileTxt As String
                If Trim(sFileFormat) Like "CSV" Then
                    sFileTxt = CmbPath.EditValue & "\" & sFile & ".csv"
                Else
                    sFileTxt = CmbPath.EditValue & "\" & sFile & ".txt"
                End If

                Dim strWri As IO.StreamWriter

                ' CreateText overwrites an existing file of the same name.
                strWri = IO.File.CreateText(sFileTxt)
                For i = 0 To r_DT.DefaultView.Table.Rows.Count - 1
                    For j = 0 To r_DT.DefaultView.Table.Columns.Count - 1
                        Dim sCell As String = r_DT.DefaultView(i)(j).ToString
                        ' CSV cells holding a comma, quote or line break are wrapped in quotes
                        ' with inner quotes doubled, e.g. a"b,c becomes "a""b,c".
                        If Trim(sFileFormat) Like "CSV" AndAlso sCell.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) > -1 Then sCell = """" & sCell.Replace("""", """""") & """"
                        strWri.Write(sCell)
                        If Trim(sFileFormat) Like "CSV" Then
                            If j < r_DT.DefaultView.Table.Columns.Count - 1 Then strWri.Write(",")
                        Else
                            ' TXT output separates columns with a single space and does no
                            ' quoting.
                            If j < r_DT.DefaultView.Table.Columns.Count - 1 Then strWri.Write(Chr(32))
                        End If
                    Next
                    ' One line per row; neither format writes a header row.
                    strWri.Write(strWri.NewLine)
                Next
                strWri.Close()
                MessageBox.Show("(" & sFile & ")" & " " & MYLanguage.Str_ExportSuccess & " " & MYLanguage.Str_to & " " & CmbPath.EditValue)
            End If
        Catch ex As Exception
            'show error and let global error handler take care of it
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
