' Lets a user pick or create a report group, edit its description, and choose which reports belong
' to it by moving them between an ungrouped list and a group list. Picking a group in cmbRepID
' fills the description and calls LoadListBox, which fetches ungrouped reports from
' RadarReportService and the group's member rows from the _ReportWizardTree lookup. The Add and
' Remove buttons move rows between the two bound DataTables in memory. Nothing is stored until
' Save sends the group row and the group's list table to SaveReportGroup. Save and Delete then
' refresh report permissions through SecurityService.
Imports FendarenControls
Imports FendarenServiceRef
Imports System.ComponentModel

Public Class UCRRReportListSetting
    Public Sub Init()
        ' Registers cmbRepID with a lookup helper whose owner is this control; Load calls this
        ' once.
        Dim ls = New ClsFendarenLookUp With {.owner = Me}
        ls.Init(New FendarenLookUpEdit() {cmbRepID})
    End Sub

    ''' <summary>
    ''' Only a control named cmbRepID (any letter case) is handled; other names fall through and do
    ''' nothing. Group rows are those whose AWT_AWT_ID is zero or below.
    ''' </summary>
    Public Sub LoadCMB(v_Obj As Object, Optional ov_sKey As String = Nothing)
        Try
            Dim sSQL As String
            Dim dtTmp As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

            Select Case UCase(v_Obj.name)
                Case "CMBREPID"
                    sSQL = "AWT_ID|AWT_Title|AWT_ToolTip|AWT_Icon|AWT_AWT_ID|AWT_AW_ID"
                    dtTmp = FendarenServices.UtilityService.GetLookUpData(sSQL, "_ReportWizardTree", ov_sKey, "AWT_AWT_ID<=0", Nothing, Nothing)
                    ' When the typed key matches nothing and the user answers Yes, a placeholder
                    ' row with AWT_ID 0 is added so a new group can be saved. For example, typing
                    ' Sales adds the row (0, Sales, Sales, 2, 0, 0), and Save then sends AWT_ID 0
                    ' for it.
                    If dtTmp.Rows.Count = 0 AndAlso MsgBox(MYLanguage.Str_RecordNotFound & "! " & MYLanguage.Str_CreateNew, MsgBoxStyle.YesNoCancel, MYLanguage.Str_RecordNotFound) = MsgBoxResult.Yes Then
                        dtTmp.Rows.Add(0, ov_sKey, ov_sKey, 2, 0, 0)
                    End If
                    SetCMB(v_Obj, dtTmp, sSQL, MYLanguage.Col_ReportID + "|" + MYLanguage.Col_ReportDescription, "100|100", 0, 1)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' With the default of 0, the group list is an empty table built to the same column layout. Any
    ''' other id loads the rows whose AWT_AWT_ID equals that id.
    ''' </summary>
    Private Sub LoadListBox(Optional ov_iRepID As Integer = 0)
        Dim dt As New RS_RadarReport.dsSDFGeneral.paaAAARepWizSDFSelectUngroupReportIDDataTable
        Dim dtTmp As New DataTable
        dt = FendarenServices.RadarReportService.GetUnGroupedReport()
        ListUnGroup.DataSource = dt
        ListUnGroup.ValueMember = dt.Columns(0).ColumnName
        ListUnGroup.DisplayMember = dt.Columns(0).ColumnName
        ' The column order AWT_ID, AWT_AW_ID, AWT_Title matters because BtnAdd_Click adds rows to
        ' this table by position.
        dtTmp = QuickDTColumn(dtTmp, "AWT_ID,INT,-1|AWT_AW_ID|AWT_Title")
        If Not ov_iRepID = 0 Then
            dtTmp = New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable()
            dtTmp = FendarenServices.UtilityService.GetLookUpData("AWT_ID|AWT_AW_ID|AWT_Title", "_ReportWizardTree", Nothing, "AWT_AWT_ID=" & ov_iRepID, Nothing, Nothing)
        End If

        ListGroup.DataSource = dtTmp
        ListGroup.ValueMember = dtTmp.Columns(0).ColumnName
        ' The group list shows AWT_AW_ID (column 1), not the title.
        ListGroup.DisplayMember = dtTmp.Columns(1).ColumnName

    End Sub

    Private Sub cmbRepID_EditValueChanged(sender As Object, e As EventArgs) Handles cmbRepID.EditValueChanged
        Dim dt As DataTable = sender.properties.datasource
        ' An ItemIndex of -1 means there is no matching row, so the description and lists are left
        ' as they are.
        Dim iIndex As Integer = sender.iTemIndex
        If iIndex > -1 Then
            txtDesc.Text = dt(iIndex).Item("AWT_ToolTip")

            LoadListBox(dt(iIndex).Item("AWT_ID"))
        End If
    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        Try
            If ListUnGroup.SelectedIndex < 0 Then
                MsgBox(MYLanguage.Str_SelectReportFromLeft, MsgBoxStyle.Information, MYLanguage.Str_NoReportSelected)
                Exit Sub
            End If
            Dim dtTmp As DataTable = ListGroup.DataSource
            Dim dt As DataTable = ListUnGroup.DataSource
            ' Moves the selected report to the group table with -1 in the AWT_ID column. qRepID
            ' and RepDesc map to AWT_AW_ID and AWT_Title. The row is then removed from the
            ' ungrouped table.
            dtTmp.Rows.Add("-1", dt(ListUnGroup.SelectedIndex).Item("qRepID").ToString, dt(ListUnGroup.SelectedIndex).Item("RepDesc").ToString)
            dt.Rows.RemoveAt(ListUnGroup.SelectedIndex)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRemove_Click(sender As Object, e As EventArgs) Handles BtnRemove.Click
        Try
            If ListGroup.SelectedIndex < 0 Then
                MsgBox(MYLanguage.Str_SelectReportFromRight, MsgBoxStyle.Information, MYLanguage.Str_NoReportSelected)
                Exit Sub
            End If
            Dim dtTmp As DataTable = ListGroup.DataSource
            Dim dt As DataTable = ListUnGroup.DataSource
            ' Does the reverse of BtnAdd_Click. The values are added by position, so the ungrouped
            ' table's first two columns must be the report id and the description.
            dt.Rows.Add(dtTmp(ListGroup.SelectedIndex).Item("AWT_AW_ID").ToString, dtTmp(ListGroup.SelectedIndex).Item("AWT_Title").ToString)
            dtTmp.Rows.RemoveAt(ListGroup.SelectedIndex)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            ' The EditValue is converted to Integer. An empty or non-numeric value throws and goes
            ' to the exception policy.
            Dim iID As Integer = cmbRepID.EditValue
            If MsgBox(MYLanguage.Str_RemoveReportGrp, MsgBoxStyle.YesNoCancel, MYLanguage.Str_ActionConfirmation) = MsgBoxResult.Yes Then
                If FendarenServices.RadarReportService.RemoveReportGroup(iID) Then
                    FendarenServices.SecurityService.User_Role_ReportPermission_RefreshData()
                    ' On success the form is cleared by reusing the New handler, so the deleted
                    ' group is no longer shown.
                    btnNew_Click(sender, e)
                    MessageBox.Show(MYLanguage.Str_GroupDeleted, MYLanguage.Str_DeletionComplete, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If MsgBox(MYLanguage.Str_ConfirmToSave, MsgBoxStyle.YesNoCancel, MYLanguage.Str_ActionConfirmation) = MsgBoxResult.Yes Then
                Dim dtGroup As New RS_RadarReport.dsSDFGeneral._ReportWizardTreeDataTable
                ' A combo row must be selected, because ItemIndex is used below to read the parent
                ' id of the selected row.
                Dim iID As Integer = cmbRepID.EditValue
                Dim drGroup As RS_RadarReport.dsSDFGeneral._ReportWizardTreeRow = dtGroup.New_ReportWizardTreeRow()
                Dim dtList As DataTable
                With drGroup
                    .AWT_ID = iID
                    .AWT_Title = txtDesc.Text
                    .AWT_Icon = 2
                    .AWT_ToolTip = txtDesc.Text
                    ' Copies the parent id from the selected combo row, which is 0 for a
                    ' placeholder row added in LoadCMB.
                    .AWT_AWT_ID = cmbRepID.Properties.DataSource(cmbRepID.ItemIndex)("AWT_AWT_ID")
                    .AWT_AW_ID = 0
                End With
                dtGroup.Rows.Add(drGroup)
                dtList = ListGroup.DataSource
                ' The table names are set just before both tables are passed together to
                ' SaveReportGroup.
                dtGroup.TableName = "DT"
                dtList.TableName = "ReportList"
                FendarenServices.RadarReportService.SaveReportGroup(dtGroup, dtList)

                FendarenServices.SecurityService.User_Role_ReportPermission_RefreshData()
                MessageBox.Show(MYLanguage.Str_GroupSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ' Clearing the combo data source and the group list comes before LoadListBox, which
        ' rebinds the ungrouped list from the server and binds a new empty group table.
        cmbRepID.Properties.DataSource = Nothing
        cmbRepID.EditValue = ""
        txtDesc.Text = ""
        ListGroup.DataSource = Nothing
        LoadListBox()
    End Sub

    Private Sub UCRRReportListSetting_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            If MessageBox.Show(MYLanguage.Str_UnsavedDataReplaced, MYLanguage.Str_RefreshConfirmation, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Called without a group id, so the group list is reset to an empty table and any
                ' unsaved moves are discarded.
                LoadListBox()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Runs after InitializeComponent because it sets text on controls that the designer
        ' creates.
        ApplyUIText()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ApplyUIText()
        LabelControl1.Text = MYLanguage.Lbl_Title
        LabelControl2.Text = MYLanguage.Lbl_Description

        btnNew.Text = MYLanguage.Btn_AddNew
        btnSave.Text = MYLanguage.Btn_SaveGroup
        btnDelete.Text = MYLanguage.Btn_RemoveGroup

        GroupControl1.Text = MYLanguage.Hdr_TreeList
        GroupControl2.Text = MYLanguage.Hdr_AvailableReports
        GroupControl3.Text = MYLanguage.Hdr_SelectedReports

        btnNew.SuperTip = GetSuperTips(MYLanguage.Stt_AddNew, MYLanguage.Stc_AddNew)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_SaveGroup, MYLanguage.Stc_SaveGroup)
        btnDelete.SuperTip = GetSuperTips(MYLanguage.Stt_RemoveGroup, MYLanguage.Stc_RemoveGroup)
    End Sub

End Class
