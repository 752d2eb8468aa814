' Edits a collate task: a grid of standard parameters shared by the task, plus one tab page per
' report that maps each visible report parameter to one of those standard parameters. Init loads
' stored data; in "Add" mode PopulateReport fills the task name, the mail group, the parameter
' grid and one tab per stored report. Every grid change rebinds the shared RepParam lookup, so the
' Mapping dropdowns on all report tabs list the current parameters. btnSave joins the grid columns
' and each tab's Mapping column into pipe-separated strings and saves them once per report tab, in
' tab order.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Public Class FormCollateParam
    ''' <summary>
    ''' sFunction is cleared after the initial population so later additions follow the non-"Add"
    ''' paths, while sFunct keeps the mode Init received for btnSave.
    ''' </summary>
    Private sTask_ID, sFunction, sFunct As String
    ''' <summary>
    ''' DT_Grid backs grd and holds the standard parameters; DT_Report lists the reports already
    ''' stored for the task and is used by AddReport to skip them.
    ''' </summary>
    Private DT_Task, DT_Report, DT_Grid, DT_Param As New DataTable
    ''' <summary>
    ''' A single lookup editor shared by the Mapping column of every report tab, so rebinding it
    ''' here updates all of them at once.
    ''' </summary>
    Private RepParam As New Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' The arrays and joined strings are rebuilt on every save from the lists below; sOriTaskName
    ''' keeps the task name as loaded from storage.
    ''' </summary>
    Private sArrStandardParam(), sArrType(), sArrSubSearch(), sArrDefValue(), sArrCaption(), sArrParam() As String
    Private sStandardParam, sType, sSubSearch, sDefValue, sCaption, sParam, sOriTaskName As String
    ''' <summary>
    ''' One list per grid column, cleared at the start of each save and filled row by row in grid
    ''' order.
    ''' </summary>
    Private StandardParamList As New ArrayList
    Private TypeList As New ArrayList
    Private DefValueList As New ArrayList
    Private CaptionList As New ArrayList
    Private SubSearchList As New ArrayList
    Private ParamList As New ArrayList
    Private DR_Task As DataRow

    ''' <summary>
    ''' Must run after New and before the form is used, because it sets the task ID and mode that
    ''' every later step reads.
    ''' </summary>
    Friend Sub Init(ByVal v_sTaskID As String, v_sFunction As String)
        Try
            ' The current user's ID has its single quotes doubled so the filter stays a
            ' well-formed string literal.
            sTask_ID = v_sTaskID
            '1 Get Task
            DT_Task = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("Task_ID|TaskName|Parameter|Type|SubSearchInfo|DefValue|ArrCaption|MailGroup", "_CollateParamSetting", sTask_ID, "User_ID='" & Replace(FendarenServiceRef.SecurityManager.CurrentUser.U_ID, "'", "''") & "'", "Task_ID", Nothing)
            '2 Get All Report Of Task
            DT_Report = FendarenServiceRef.FendarenServices.RadarReportService.GetDynamicReportData(1, "_CollateParam A Inner Join aaAAARepWizSDF B On A.Report_ID=B.qRepID ",
                                                                                                 "*", "A.Task_ID", sTask_ID, "=", Nothing, "A.Sequence")

            'initilize Param Grid
            DT_Grid = QuickDTColumn(DT_Grid, "Parameter|Caption|Type|DefValue|SubSearchInfo")
            ' The parameter grid is bound to DT_Grid here, so later edits go straight into that
            ' table.
            grd.DataSource = DT_Grid
            'initialize mapping
            DT_Param = QuickDTColumn(DT_Param, "Parameter|Type|Mapping")

            ' RepParam is first bound to the empty DT_Param; AlterParamGrid later rebinds it to
            ' the grid's own rows.
            SetCMB(RepParam, DT_Param, "Parameter|Caption", _
                   MYLanguage.Col_Parameter & "|" & MYLanguage.Col_Caption, "0|0", 0, 0)
            sFunction = v_sFunction
            sFunct = v_sFunction
            ' In "Add" mode the stored task is loaded. sFunction is then cleared, so reports added
            ' later go through the duplicate check and get empty mappings.
            If v_sFunction = "Add" Then 'Populate All Report
                PopulateReport(CInt(sTask_ID))
                sFunction = ""
            End If

        Catch ex As Exception
            ' The presentation policy decides whether the error propagates; a True result rethrows
            ' it with its original stack, and every handler in this form follows this pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Only cmbMailGroup is filled here; other controls are left untouched. The optional key is
    ''' passed on to the lookup query.
    ''' </summary>
    Public Sub LoadCMB(ByVal v_Obj As FendarenControls.FendarenLookUpEdit, _
                      Optional ByVal ov_sKey As String = Nothing)
        Try
            If v_Obj Is cmbMailGroup Then
                SetCMB(v_Obj, FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("MailGroup|vaDesc", "_RptMailList", ov_sKey, Nothing, "MailGroup", Nothing), _
                   "MailGroup|vaDesc", MYLanguage.Col_Name & "|" & MYLanguage.Col_Description, "0|0", 0, 0)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Captions are applied before the lookups are wired up.
            ApplyUIText()
            ' Add any initialization after the InitializeComponent() call.
            Dim Ref As New RptStandardSetting
            ' The sub-search and parameter-type editors of the grid are configured by
            ' RptStandardSetting.
            Ref.ReferralTable(RepSubSearch)
            Ref.ReferalDataTypeObj(RepParamType)
            Dim ClsLookup As New ClsFendarenLookUp With {.owner = Me}
            ' Registers cmbMailGroup with the lookup helper, with this form as its owner.
            ClsLookup.Init(New FendarenControls.FendarenLookUpEdit() {cmbMailGroup})
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub ApplyUIText()

        LblTaskName.Text = MYLanguage.Lbl_TaskName
        LabelControl1.Text = MYLanguage.Lbl_MailGroup
        cmbMailGroup.SuperTip = GetSuperTips(MYLanguage.Stt_MailGroup, MYLanguage.Stc_MailGroup)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        btnSave.Text = MYLanguage.Btn_Save
        Me.Text = MYLanguage.Hdr_CollateParameters

        'Init executed query grid
        GridColumn1.Caption = MYLanguage.Col_Parameter
        GridColumn5.Caption = MYLanguage.Col_Caption
        GridColumn2.Caption = MYLanguage.Col_Type
        GridColumn3.Caption = MYLanguage.Col_DefaultValue
        GridColumn4.Caption = MYLanguage.Col_SubSearch

        'Sample Tab
        GridColumn6.Caption = MYLanguage.Col_Parameter
        GridColumn7.Caption = MYLanguage.Col_Type
        GridColumn8.Caption = MYLanguage.Col_Mapping
    End Sub

    ''' <summary>
    ''' Works on whatever table grd is bound to, which is DT_Grid. Any other value of v_sType, as
    ''' sent for Enter, changes no rows and only rebinds the lookup.
    ''' </summary>
    Private Sub AlterParamGrid(ByVal v_sType As String)
        Try
            Dim DrNew As DataRow
            Dim dt As DataTable = grd.DataSource
            Select Case UCase(v_sType)
                Case "INSERT"
                    DrNew = dt.NewRow
                    dt.Rows.Add(DrNew)
                    ' In "Add" mode the row is removed straight away, so the row count stays the
                    ' same. PopulateReport relies on this to rebind the lookup without adding
                    ' blank parameters.
                    If sFunction = "Add" Then dt.Rows.Remove(DrNew)  'change, add dr first then remove, this is only the technique to have last 
                    'empty row for database, but when displaying you remove it, next time when user change the grid row, the function add again
                Case "DELETE"
                    'remove Selection Data row
                    Dim iRow As Integer = grdV.FocusedRowHandle
                    ' GetDataRow returns Nothing for a handle without a data row, such as the
                    ' new-item row, and in that case nothing is removed.
                    Dim drDel As DataRow = grdV.GetDataRow(iRow)
                    If drDel IsNot Nothing Then dt.Rows.Remove(drDel)
                Case Else
            End Select

            ' After any change, RepParam is rebound to the current parameter rows so every report
            ' tab's Mapping dropdown offers the edited list.
            SetCMB(RepParam, dt, "Parameter|Caption", _
                   MYLanguage.Col_Parameter & "|" & MYLanguage.Col_Caption, "0|0", 0, 0)
            grd.RefreshDataSource()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Friend Sub AddReport(ByVal v_sRepID As String)
        Try
            ' While the stored task is being populated, every report is added without checking;
            ' afterwards a report already stored for the task is skipped. For example, with "12"
            ' in DT_Report, AddReport("12") adds no tab.
            If sFunction = "Add" Then

                AddReportDetail(v_sRepID)
            Else
                If DT_Report.Select("Report_ID='" & v_sRepID & "' ").Length = 0 Then
                    AddReportDetail(v_sRepID)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub AddReportDetail(ByVal v_sRepID As String)
        Try
            Dim DT As New FendarenServiceRef.RS_RadarReport.dsSDFGeneral.aaAAARepWizSdfDataTable
            DT = FendarenServiceRef.FendarenServices.RadarReportService.GetReportWizardRecord(v_sRepID)
            ' The tab is named and captioned with the report ID. DT and RepMap are set in the
            ' initializer because Init reads both.
            Dim TabPage As New TabPageCust With {.Name = v_sRepID, .DT = DT, .RepMap = RepParam, .Text = v_sRepID}
            TabPage.Init(sFunction, sTask_ID)
            TabRpt.TabPages.Add(TabPage)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Public Sub ComboAdd(ByVal sender As Object, ByVal e As EventArgs, Optional ByVal ov_sEdit As String = Nothing)
        Try
            Dim frmMail As New FormRRMailList

            ' With no edit flag the mail list dialog opens empty; otherwise it opens on the
            ' currently shown mail group in "Edit" mode.
            If IsNothing(ov_sEdit) Then
                frmMail.init(False, Nothing, Nothing)
            Else

                frmMail.init(True, cmbMailGroup.Text, "Edit")
            End If

            frmMail.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            frmMail.Dispose()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' The order matters: the header comes first, then the standard parameters, then the tabs, so
    ''' each lookup rebind sees the grid rows.
    ''' </summary>
    Private Sub PopulateReport(ByVal v_iTaskID As Integer)
        Try 'Populate Report
            Dim dt As FendarenServiceRef.RS_RadarReport.dsSDFGeneral._CollateParamDataTable
            Dim dtTask As New FendarenServiceRef.RS_RadarReport.dsSDFGeneral._CollateParamSettingDataTable

            dtTask = FendarenServiceRef.FendarenServices.RadarReportService.GetCollateParamSettingbyTaskID(v_iTaskID)
            ' If no setting row exists, the name and mail group fields are left as they are.
            If dtTask.Rows.Count <> 0 Then
                Dim dr As FendarenServiceRef.RS_RadarReport.dsSDFGeneral._CollateParamSettingRow = dtTask(0)

                Dim sTask As String = dr.TaskName
                Dim sMailGroup As String = dr.MailGroup

                txtTaskName.Text = sTask
                ' The loaded name is kept separately because the user may change txtTaskName
                ' before saving.
                sOriTaskName = sTask

                cmbMailGroup.SetMyValue(sMailGroup)

            End If

            dt = FendarenServiceRef.FendarenServices.RadarReportService.GetCollateParambyTaskID(v_iTaskID)

            ShowStandardParameter(v_iTaskID)
            Dim sRepID As String

            ' One tab is added per stored report, in the order the service returns them. Each
            ' INSERT adds no row while sFunction is still "Add" and only refreshes RepParam.
            For i As Integer = 0 To dt.Rows.Count - 1
                sRepID = dt(i).Report_ID
                AddReport(sRepID)
                AlterParamGrid("INSERT")
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The setting row stores parallel pipe-separated lists; position i of each list describes the
    ''' same parameter.
    ''' </summary>
    Private Sub ShowStandardParameter(ByVal v_iTaskID As Integer)
        Try

            Dim dr As FendarenServiceRef.RS_RadarReport.dsSDFGeneral._CollateParamSettingRow
            dr = FendarenServiceRef.FendarenServices.RadarReportService.GetCollateParamSettingbyTaskID(v_iTaskID)(0)

            sStandardParam = dr.Parameter
            sCaption = dr.ArrCaption
            sType = dr.Type
            sDefValue = dr.DefValue
            sSubSearch = dr.SubSearchInfo

            Dim drNewRow As DataRow
            Dim arrParam() As String = sStandardParam.Split("|")
            Dim arrCaption() As String = sCaption.Split("|")
            Dim arrType() As String = sType.Split("|")
            Dim arrDefValue() As String = sDefValue.Split("|")
            Dim arrSubSearch() As String = sSubSearch.Split("|")

            ' Rows follow the Parameter list, so each other list must have at least as many
            ' entries. For example, Parameter "From|To" with ArrCaption "Start|End" gives rows
            ' (From, Start) and (To, End). An empty Parameter splits to one empty entry and yields
            ' one blank row.
            For i As Integer = 0 To arrParam.Length - 1
                drNewRow = DT_Grid.NewRow
                drNewRow.Item("Parameter") = arrParam(i)
                drNewRow.Item("Caption") = arrCaption(i)
                drNewRow.Item("Type") = arrType(i)
                drNewRow.Item("DefValue") = arrDefValue(i)
                drNewRow.Item("SubSearchInfo") = arrSubSearch(i)
                ' Rows are appended to DT_Grid without clearing it first.
                DT_Grid.Rows.Add(drNewRow)
            Next
            grd.DataSource = DT_Grid
            grd.RefreshDataSource()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub grd_ProcessGridKey(sender As Object, e As KeyEventArgs) Handles grd.ProcessGridKey
        Try
            ' Insert adds a parameter row and Delete removes the focused one. Enter changes no
            ' rows but pushes edited values into the Mapping dropdowns.
            Select Case e.KeyData
                Case Keys.Insert
                    AlterParamGrid("INSERT")
                Case Keys.Delete
                    AlterParamGrid("DELETE")
                Case Keys.Enter
                    AlterParamGrid("")
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            StandardParamList.Clear()
            CaptionList.Clear()
            TypeList.Clear()
            DefValueList.Clear()
            SubSearchList.Clear()
            ParamList.Clear()

            ' Both a task name and a mail group are required; otherwise nothing is saved and a
            ' message is shown.
            If txtTaskName.Text <> "" And cmbMailGroup.Text <> "" Then
                'start populate from the grid 
                For iRow As Integer = 0 To DT_Grid.Rows.Count - 1
                    ' ElementAtOrDefault(iRow) gives the same row as Rows(iRow) here, because rows
                    ' leave DT_Grid only through Remove.
                    StandardParamList.Add(DT_Grid.AsEnumerable.ElementAtOrDefault(iRow)("Parameter").ToString)
                    CaptionList.Add(DT_Grid.AsEnumerable.ElementAtOrDefault(iRow)("Caption").ToString)
                    TypeList.Add(DT_Grid.AsEnumerable.ElementAtOrDefault(iRow)("Type").ToString)
                    DefValueList.Add(DT_Grid.AsEnumerable.ElementAtOrDefault(iRow)("DefValue").ToString)
                    SubSearchList.Add(DT_Grid.AsEnumerable.ElementAtOrDefault(iRow)("SubSearchInfo").ToString)

                Next
                sArrStandardParam = StandardParamList.ToArray(GetType(String))
                sArrCaption = CaptionList.ToArray(GetType(String))
                sArrType = TypeList.ToArray(GetType(String))
                sArrDefValue = DefValueList.ToArray(GetType(String))
                sArrSubSearch = SubSearchList.ToArray(GetType(String))
                ' For example, rows (From, Start) and (To, End) give sStandardParam "From|To" and
                ' sCaption "Start|End". Every report saved below shares these strings.
                sStandardParam = String.Join("|", sArrStandardParam)
                sCaption = String.Join("|", sArrCaption)
                sType = String.Join("|", sArrType)
                sDefValue = String.Join("|", sArrDefValue)
                sSubSearch = String.Join("|", sArrSubSearch)

                'End populate from the grid, now populate other report by pages other than sample page
                Dim dtgrid As New DevExpress.XtraGrid.GridControl
                Dim i As Integer = 0
                Dim j As Integer = 0
                Dim iTaskID As Integer = sTask_ID
                ' Tabs are visited in display order, so rearranging them with MoveTabPage changes
                ' the sequence number i sent for each report.
                For Each TabPage As XtraTabPage In TabRpt.TabPages  'start looping by TabPage
                    If TabPage.Name <> "pgSample" Then
                        ' Depends on the grid being the page's first control, which
                        ' TabPageCust.Init ensures by adding only that grid.
                        dtgrid = TabPage.Controls(0) 'grd.DataSource is datatable
                        Dim dtSource As DataTable
                        dtSource = dtgrid.DataSource
                        For row As Integer = 0 To dtSource.Rows.Count - 1
                            For col As Integer = 0 To dtSource.Columns.Count - 1
                                ' The grid columns are named by QuickDTColumn
                                ' ("Parameter|Type|Mapping"), so this matches the column
                                ' name "Mapping" whatever the UI language.
                                If dtSource.Columns(col).ColumnName = "Mapping" Then
                                    ' Mapping values are collected in row order; an empty cell
                                    ' stays as an empty entry, so mappings From, empty, To join to
                                    ' "From||To".
                                    ParamList.Add(dtSource.AsEnumerable.ElementAtOrDefault(row)(col).ToString)
                                End If
                            Next
                        Next
                        sArrParam = ParamList.ToArray(GetType(String))
                        sParam = String.Join("|", sArrParam)
                        ' sRepName is computed here, but TabPage.Text is what gets sent.
                        Dim sRepName As String = TabPage.Text.Replace(".rpt", "")

                        ' In "Add" mode, i is the one-based report sequence and j is a zero-based
                        ' counter passed with the loaded name sOriTaskName. In the other mode
                        ' "New" is sent with 0 and Nothing.
                        If sFunct = "Add" Then
                            i = i + 1
                            FendarenServiceRef.FendarenServices.RadarReportService.CollateParamUpdateInsert(iTaskID, txtTaskName.Text, sStandardParam, sType, _
                                                                                 sSubSearch, sDefValue, sCaption, cmbMailGroup.Text, FendarenServiceRef.SecurityManager.CurrentUser.U_ID, TabPage.Text, sParam, _
                                                                                  i, "Add", j, sOriTaskName)
                            j = j + 1
                            ' Without clearing, the next report's mappings would be appended to
                            ' this report's list.
                            ParamList.Clear() 'important to clear paramList after insert

                        Else
                            i = i + 1
                            FendarenServiceRef.FendarenServices.RadarReportService.CollateParamUpdateInsert(iTaskID, txtTaskName.Text, sStandardParam, sType,
                                                                                sSubSearch, sDefValue, sCaption, cmbMailGroup.Text, FendarenServiceRef.SecurityManager.CurrentUser.U_ID, TabPage.Text, sParam, _
                                                                                 i, "New", 0, Nothing)
                            ParamList.Clear()
                        End If
                    End If
                Next

                ' After every report is saved, the form is reset: the name and mail group are
                ' emptied, the parameter grid is cleared and the tabs are hidden.
                MsgBox(MYLanguage.Str_SuccessfullySaved, MsgBoxStyle.Information, MYLanguage.Str_Saved)
                txtTaskName.Text = ""
                cmbMailGroup.Text = ""

                DT_Grid.Clear()
                dtgrid.DataSource = DT_Grid
                dtgrid.RefreshDataSource()

                TabRpt.Visible = False

            Else
                MsgBox(MYLanguage.Str_FillInInformation, MsgBoxStyle.Information, MYLanguage.Str_MissingInformation)

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#Region "TABPAGECUST"
    ''' <summary>
    ''' A tab page holding one report's visible parameters in its own grid, with a Mapping column
    ''' edited through the shared lookup.
    ''' </summary>
    Private Class TabPageCust
        Inherits XtraTabPage
        Private pageName As String
        ''' <summary>
        ''' Only row 0 of this wizard record is read, in ReadReportDetail.
        ''' </summary>
        Friend DT As New FendarenServiceRef.RS_RadarReport.dsSDFGeneral.aaAAARepWizSdfDataTable
        Friend RepMap As Repository.RepositoryItemLookUpEdit


        ''' <summary>
        ''' v_sFunction decides whether stored mappings are loaded into the grid; v_sTaskID selects
        ''' which task's mappings are read.
        ''' </summary>
        Friend Sub Init(ByVal v_sFunction As String, ByVal v_sTaskID As String)
            Try

                Dim gv As New DevExpress.XtraGrid.GridControl
                Dim gcv As New DevExpress.XtraGrid.Views.Grid.GridView
                Dim dtDetail As DataTable
                dtDetail = ReadReportDetail(v_sFunction, v_sTaskID)


                pageName = pageName
                With gv
                    .Dock = DockStyle.Fill
                    .MainView = gcv
                    .ViewCollection.Add(gcv)

                    With gcv
                        .OptionsView.ShowGroupPanel = False
                        .OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways

                        ' One visible column is created per detail column, named and captioned the
                        ' same. Only the column captioned "Mapping" gets the lookup editor.
                        For i = 0 To dtDetail.Columns.Count - 1
                            Dim colAdd As DevExpress.XtraGrid.Columns.GridColumn
                            colAdd = .Columns.AddVisible(dtDetail.Columns(i).ColumnName, dtDetail.Columns(i).ColumnName)
                            If colAdd.Caption = "Mapping" Then
                                colAdd.ColumnEdit = RepMap
                            End If
                        Next
                    End With
                    ' The data source is set after the columns exist, so the view uses the columns
                    ' defined above.
                    .DataSource = dtDetail
                End With
                ' The grid is the only control added, so btnSave can read it as Controls(0).
                Me.Controls.Add(gv)
            Catch ex As Exception
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                    Throw
                End If

            End Try
        End Sub

        ''' <summary>
        ''' ArrParamName, ArrCtlType and Visible are parallel pipe-separated lists. Only entries
        ''' whose Visible value is "TRUE", in any case, become rows.
        ''' </summary>
        Private Function ReadReportDetail(ByVal v_sFunction As String, ByVal v_sTaskID As String) As DataTable
            Dim dtResult As New DataTable

            Dim sRepID As String = DT(0).qRepID
            Dim ArrParam() As String = Split(DT(0).ArrParamName, "|")
            Dim ArrType() As String = Split(DT(0).ArrCtlType, "|")
            Dim ArrVisible() As String = Split(DT(0).Visible, "|")
            Dim k As Integer = 0
            Dim sMapping() As String = {}

            QuickDTColumn(dtResult, "Parameter|Type|Mapping")
            Dim drNewRow As DataRow
            If v_sFunction = "Add" Then
                Dim dtV As FendarenServiceRef.RS_RadarReport.dsSDFGeneral._CollateParamDataTable = FendarenServiceRef.FendarenServices.RadarReportService.GetCollateParambyTaskID(v_sTaskID)

                ' If several stored rows have this report's ID, the last one's mappings are kept.
                For j As Integer = 0 To dtV.Rows.Count - 1
                    Dim dr As FendarenServiceRef.RS_RadarReport.dsSDFGeneral._CollateParamRow
                    dr = dtV(j)
                    If dr.Report_ID = sRepID Then
                        sMapping = dr.Parameter.Split("|")
                    End If

                Next
                ' Stored mappings are taken in order, one per visible parameter, so the stored
                ' list needs an entry for each visible one. For example, ArrParamName "A|B|C" with
                ' Visible "True|False|True" and stored Parameter "From|To" gives rows (A, From)
                ' and (C, To).
                For i As Integer = 0 To ArrParam.Length - 1
                    If UCase(ArrVisible(i)) = "TRUE" Then
                        dtResult.Rows.Add(ArrParam(i), ArrType(i), sMapping(k))
                        k = k + 1
                    End If
                Next
            Else
                ' Outside "Add" mode the Mapping cell is left empty for the user to fill.
                For i As Integer = 0 To ArrParam.Length - 1
                    If UCase(ArrVisible(i)) = "TRUE" Then
                        dtResult.Rows.Add(ArrParam(i), ArrType(i))
                    End If
                Next
            End If

            Return dtResult
        End Function
    End Class

#End Region

    ''' <summary>
    ''' The Left and Right keys move the selected report tab one place, which changes the order in
    ''' which btnSave saves reports.
    ''' </summary>
    Private Sub MoveTabPage(sender As Object, e As KeyEventArgs) Handles TabRpt.KeyDown
        Try
            Dim SelectedIndex As Integer = TabRpt.SelectedTabPageIndex
            Dim SelectedPageIndex As Integer
            Dim objTab As XtraTabPage

            If e.KeyCode = Keys.Left Then
                ' Index 0 is pgSample. A tab at index 1 is not moved left, so no report goes in
                ' front of the sample page. For example, with [pgSample, R1, R2] and R2 selected,
                ' Left gives [pgSample, R2, R1].
                If TabRpt.SelectedTabPageIndex <> 1 Then  'if user select sample tab and press left button, index would = 0 and this is equal to pgSample, not supported
                    SelectedPageIndex = SelectedIndex - 1
                    objTab = TabRpt.SelectedTabPage
                    TabRpt.TabPages.Remove(objTab)
                    TabRpt.TabPages.Insert(SelectedPageIndex, objTab)
                End If
                TabRpt.SelectedTabPageIndex = SelectedPageIndex + 1
            ElseIf e.KeyCode = Keys.Right Then

                ' The last tab is not moved right, since no position exists beyond it.
                If TabRpt.SelectedTabPageIndex < TabRpt.TabPages.Count - 1 Then
                    SelectedPageIndex = SelectedIndex + 1
                    objTab = TabRpt.SelectedTabPage
                    TabRpt.TabPages.Remove(objTab)
                    TabRpt.TabPages.Insert(SelectedPageIndex, objTab)
                End If
                TabRpt.SelectedTabPageIndex = SelectedPageIndex - 1
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' A double-click opens the mail list dialog in edit mode for the mail group shown.
    ''' </summary>
    Private Sub CmbMailGroup_DoubleClick(sender As Object, e As EventArgs) Handles cmbMailGroup.DoubleClick
        Try
            ComboAdd(sender, e, "Edit")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A right click only opens the context menu at the mouse position; the removal itself happens
    ''' in RemoveToolStripMenuItem_Click.
    ''' </summary>
    Private Sub RemoveReport(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabRpt.Click
        Try

            If e.Button = Windows.Forms.MouseButtons.Right Then
                TabRpt.SelectedTabPage.ContextMenuStrip = ContextMenuStrip1
                TabRpt.SelectedTabPage.ContextMenuStrip.Show(e.X, e.Y)

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub RemoveToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        Try
            Dim objTab As XtraTabPage = TabRpt.SelectedTabPage
            ' A removed tab is no longer visited by btnSave, so its report is left out of the
            ' save.
            TabRpt.TabPages.Remove(objTab)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolTip(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabRpt.MouseHover, grd.MouseHover
        Try
            ' The sender is read late-bound. The grid shows the add or remove parameter hint, and
            ' any other sender, the tab control, shows the rearrange hint.
            If sender.productname = "DevExpress.XtraGrid" Then
                ToolTip1.Show(MYLanguage.Str_AddRemoveParameter, grd)
            Else
                ToolTip1.Show(MYLanguage.Str_RearrangeReport, TabRpt)

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
