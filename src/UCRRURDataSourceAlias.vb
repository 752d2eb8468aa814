' Lets the user pick a report procedure name from a lookup and lists the columns produced by that
' procedure's settings in a grid, with a second column for aliases. Init hands cmbDataSource to
' ClsFendarenLookUp, with this control set as its owner. LoadCMB fills that editor from lookup
' data keyed on qProcName. A change of its value rebuilds the grid through LoadGrid, and the New
' button clears both. Each event handler passes exceptions to the "PresentationPolicy" handler and
' rethrows only when that handler asks for it.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef

Public Class UCRRURDataSourceAlias

#Region "Init"

    Friend Sub Init()

        Try

            Dim objLookup As New ClsFendarenLookUp
            objLookup.owner = Me
            objLookup.Init(New FendarenControls.FendarenLookUpEdit() {cmbDataSource})

        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

#End Region

#Region "Load"

    Private Sub LoadGrid()
        Dim sProcName As String = CStr(cmbDataSource.EditValue)
        Dim col_Settings As New FendarenServiceRef.RS_RadarReport.dsClReportWizard.aaAAARptUserRptProcSettingDataTable
        Dim dt As New DataTable
        col_Settings = FendarenServices.RadarReportService.GetProcSetting(sProcName)
        Dim RptStandardSetting As New RptStandardSetting
        ' PrepareDT fills dt from the procedure's settings, and only dt's columns are used here,
        ' never its rows.
        RptStandardSetting.PrepareDT(col_Settings, Nothing, dt, Nothing, Nothing, False, False, 0)
        Dim dtAlias As New DataTable
        dtAlias.Columns.Add(GridColumn1.FieldName)
        dtAlias.Columns.Add(GridColumn2.FieldName)
        For i As Integer = 0 To dt.Columns.Count - 1
            ' Only the first field of each row is given a value, so every alias cell starts empty;
            ' a dt with three columns gives three rows.
            dtAlias.Rows.Add(dt.Columns(i).ColumnName)
        Next
        grd.DataSource = dtAlias
    End Sub

#End Region

#Region "Process"

    Private Sub Save()

    End Sub

#End Region

#Region "New/Cancel"

    Private Sub Clear()
        ' Unbinding the grid as well leaves no rows from the previous procedure on screen.
        cmbDataSource.SetMyValue("")
        grd.DataSource = Nothing

    End Sub

#End Region

#Region "Load CMB"

    Public Sub LoadCMB(ByVal v_Obj As Object, Optional ByVal ov_sKey As String = Nothing)
        Dim oCol As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        '*DataSource
        If v_Obj Is cmbDataSource Then
            Dim sQKey As String = "qProcName"
            oCol = FendarenServices.UtilityService.GetLookUpData(sQKey, "aaAAARptUserRptProcSetting",
                                                                ov_sKey, Nothing, "qProcName", Nothing)
            SetCMB(v_Obj, oCol, sQKey, MYLanguage.Col_DataSource, "100 ", 0, 1)
        End If

    End Sub

#End Region

#Region "Events"

    Private Sub combobox_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDataSource.EditValueChanged

        Try
            If sender Is cmbDataSource Then
                ' Len returns 0 for both Nothing and an empty string, so a cleared selection never
                ' triggers a service call.
                If Len(cmbDataSource.EditValue) > 0 Then
                    LoadGrid()
                End If
            End If
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnClick(ByVal sender As Object, ByVal e As EventArgs) Handles BtnNew.Click, BtnSave.Click
        Try
            ' Select Case True runs the first branch whose comparison with sender is true.
            Select Case True
                Case sender Is BtnNew
                    Call Clear()
                Case sender Is BtnSave
                    Call Save()
            End Select
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        LabelControl1.Text = MYLanguage.Lbl_DataSource
        GridColumn1.Caption = MYLanguage.Col_ColumnName
        GridColumn2.Caption = MYLanguage.Col_Alias
        BtnNew.Text = MYLanguage.Btn_New
        BtnSave.Text = MYLanguage.Btn_Save
        BtnNew.SuperTip = GetSuperTips(MYLanguage.Stt_AddNew, MYLanguage.Stc_AddNew)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub
End Class
