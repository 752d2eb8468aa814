' Provides a user control for building, saving, previewing, designing and deleting user-defined
' report templates through the radar report web service. Choosing a report name loads its template
' row into DT_Template and fills the form fields, while choosing a table or view loads its
' procedure settings into DT_Proc and rebuilds both field lists. Fields are moved from ListOri to
' ListNew by drag and drop, and ListNew's order becomes both the pipe-joined field list that is
' saved and the comma-joined select list of the generated query. Create and delete calls run
' asynchronously, and both completions go through AsyncCompleted, which confirms success and
' resets the form with Init.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarReport
Imports FendarenControls
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports System.ComponentModel

Public Class UCRRReportWiz
    Public Property pReportName As String
    ''' <summary>
    ''' Replaced on each table change with the settings returned by GetProcSetting; GenSQL,
    ''' PreviewData and LoadList read its first row, so they need that row to exist.
    ''' </summary>
    Dim DT_Proc As New dsClReportWizard.aaAAARptUserRptProcSettingDataTable
    ''' <summary>
    ''' Replaced on each report-name change with the result of GetReportTemplateByName; an empty
    ''' table means the chosen name has no saved template yet.
    ''' </summary>
    Dim DT_Template As New dsSDFGeneral.aaAAARptWizardTemplateSaveDataTable
    ''' <summary>
    ''' Shared by LoadList to build the column list; PreviewData declares its own local instance
    ''' instead.
    ''' </summary>
    Dim cls As New RptStandardSetting
    Dim report As New XtraReport1

    ''' <summary>
    ''' Sends the current form values to CreateRptTemplateAsync and returns at once; the result
    ''' arrives later in AsyncCompleted.
    ''' </summary>
    Private Sub Save()
        Dim sField() As String = New String(ListNew.Items.Count - 1) {}
        ListNew.Items.CopyTo(sField, 0)
        Dim sValue As String = ""
        Dim sNameOth As String = ""
        Dim sValueOth As String = ""
        Dim snRow As String = ""
        Dim sqPrintSpecial As String = ""
        ' Fields are pipe-joined in ListNew order, the same delimiter LoadList splits nvDisplay
        ' on, so items "Code" and "Name" give "Code|Name".
        sValue = Join(sField, "|")
        sValue = IIf(IsNothing(sValue), "", sValue)
        ' Called for its side effect: it rewrites MemoQuery, whose value is sent as the query on
        ' the next line, so the saved query always matches the current field selection.
        GenSQL(True)
        FendarenServices.RadarReportService.CreateRptTemplateAsync(CStr(cmbRptName.EditValue), CStr(cmbRptType.EditValue), CStr(txtDesc.EditValue), CStr(cmbRptTable.EditValue), CStr(MemoQuery.EditValue), sNameOth, sValue, sValueOth, snRow, sqPrintSpecial, "")
    End Sub
    Private Sub Delete()
        FendarenServices.RadarReportService.DeleteRptTemplateAsync(CStr(cmbRptName.EditValue))
    End Sub

    ''' <summary>
    ''' Builds the query text for the current table and writes it to MemoQuery; the returned string
    ''' omits the leading "Select" that the memo gets.
    ''' </summary>
    Private Function GenSQL(Optional ByVal ov_bPreview As Boolean = True) As String
        Dim sDynSQL As String
        Dim sFrom As String
        Dim sSelect As String

        ' Needs DT_Proc to hold at least one row, which cmbRptTable_EditValueChanged loads.
        sFrom = DT_Proc(0).vaExternalLink

        sSelect = Nothing
        ' With ov_bPreview False, sSelect stays Nothing and becomes "*" below, selecting every
        ' column.
        If ov_bPreview = True Then
            Dim sField(ListNew.Items.Count - 1) As String

            ListNew.Items.CopyTo(sField, 0)
            sSelect = Join(sField, ",")

        End If

        sSelect = IIf(IsNothing(sSelect), "*", sSelect)

        ' Wraps the stored source in a derived table so the select list can name its columns. For
        ' items "Code","Name" the non-procedure branch yields "Code,Name From (source) TempTable
        ' Where 0=0 ".
        sFrom = "(" & sFrom & ") TempTable "

        sDynSQL = ""

        Select Case DT_Proc(0).Type
            ' For type "P" the memo shows only the chosen table value itself rather than a
            ' generated select.
            Case "P"
                sDynSQL = cmbRptTable.EditValue
                MemoQuery.EditValue = sDynSQL
            Case Else
                ' The Where clause holds an always-true condition, so every row of the derived
                ' table is returned.
                sDynSQL = sSelect & " From " & sFrom & " Where 0=0 "
                MemoQuery.EditValue = "Select " & sDynSQL
        End Select

        GenSQL = sDynSQL

    End Function


    Private Sub Design()
        Dim oAA As New ReportDesigner
        Dim TempDs(0) As DataTable
        ' A row still in Added state exists only on the client, so the designer is opened only for
        ' a saved template. A name with no row in the lookup list is treated as unsaved.
        Dim dtName As DataTable = TryCast(cmbRptName.Properties.DataSource, DataTable)
        Dim drName As DataRow = If(dtName Is Nothing, Nothing, dtName.AsEnumerable().ElementAtOrDefault(cmbRptName.ItemIndex))
        If drName IsNot Nothing AndAlso drName.RowState <> DataRowState.Added Then
            oAA.OpenDesigner(CStr(cmbRptName.EditValue))
        Else
            MessageBox.Show(MYLanguage.Str_SaveBeforeDesign, MYLanguage.Str_SaveToProceed, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub


    ''' <summary>
    ''' Returns the preview rows for btnGen_Click, or Nothing when no template is saved for the
    ''' chosen name.
    ''' </summary>
    Private Function PreviewData() As DataTable
        Dim cls As New RptStandardSetting
        Dim arr() As String = New String(Split(DT_Proc(0).Param, "|").Length) {}
        Dim Result As New DataTable

        ' With no saved template the user may save now, but Nothing is still returned, so the
        ' caller shows no preview on this click.
        If DT_Template.Rows.Count = 0 Then
            Dim sRptName As String = cmbRptName.EditValue
            If MessageBox.Show(MYLanguage.Str_SaveBeforePreview, MYLanguage.Str_SaveToPreview, MessageBoxButtons.YesNo) = DialogResult.Yes Then
                btnSave_Click(btnSave, Nothing)
            End If
            Return Nothing
        End If

        cls.PrepareDT(DT_Proc, DT_Template, Result, Nothing, Nothing, True, True, 10)
        Return Result
    End Function


    ''' <summary>
    ''' Fills one of the two lists, choosing the behaviour from the list's control name, so the same
    ''' routine serves ListOri and ListNew.
    ''' </summary>
    Private Sub LoadList(ByVal v_Obj As ListBox)
        Dim i As Integer
        Dim dt As New DataTable
        Dim sType As String = DT_Proc(0).Type
        dt.TableName = "MyTable"
        Try
            With v_Obj
                ' Clearing first keeps a repeat call from appending duplicates.
                .Items.Clear()
                Select Case UCase(.Name)
                    Case "LISTORI"
                        .Tag = sType
                        ' ListOri is filled with the column names of the table that PrepareDT
                        ' fills, giving every available field.
                        cls.PrepareDT(DT_Proc, DT_Template, dt, Nothing, Nothing, False, False, 0)

                        For i = 0 To dt.Columns.Count - 1
                            .Items.Add(dt.Columns(i).ColumnName)
                        Next

                    Case "LISTNEW"
                        If DT_Template.Rows.Count > 0 Then
                            ' The saved selection is restored only when the template was built on
                            ' the table now chosen; otherwise ListNew stays empty.
                            If DT_Template(0).nvTableName = DT_Proc(0).qProcName Then
                                Dim arrfld() As String
                                arrfld = Split(DT_Template(0).nvDisplay, "|")
                                Dim r As Integer

                                For r = 0 To arrfld.Length - 1
                                    .Items.Add(arrfld(r))
                                    ' Each restored field is taken out of ListOri so it appears in
                                    ' one list only; this relies on ListOri having been loaded
                                    ' first. For nvDisplay "A|B", ListNew gets A and B and ListOri
                                    ' loses both.
                                    ListOri.Items.Remove(arrfld(r))
                                Next
                            End If
                        End If


                End Select
            End With

        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Try
            If MessageBox.Show(MYLanguage.Str_ConfirmToSave, MYLanguage.Str_ActionConfirmation, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information) = DialogResult.Yes Then
                ' Disabled while the save is being started; the Finally block turns it back on as
                ' soon as Save returns, since the service call is asynchronous.
                btnSave.Enabled = False
                Save()
            End If

        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            btnSave.Enabled = True
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Try
            ' Clearing resets every lookup and list without calling the service, because the
            ' change handlers ignore empty values.
            Init()
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnDesign_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDesign.Click
        Try
            Design()

        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbRptTable_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbRptTable.EditValueChanged
        Try
            ' An empty value, such as the one Init sets, skips the reload.
            If cmbRptTable.EditValue <> "" Then
                DT_Proc = FendarenServices.RadarReportService.GetProcSetting(cmbRptTable.EditValue)
                ' ListOri must be loaded before ListNew, because loading ListNew removes the
                ' restored fields from ListOri.
                LoadList(ListOri)
                LoadList(ListNew)
            End If
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


    Private Sub cmbRptName_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbRptName.EditValueChanged
        Try
            If cmbRptName.EditValue <> "" Then
                DT_Template = FendarenServices.RadarReportService.GetReportTemplateByName(cmbRptName.EditValue)

                With DT_Template
                    ' The column check guards against a returned table that lacks the template
                    ' columns; with no row, the fields keep their current values.
                    If .Columns.Contains("vaRptTitle") Then
                        If .Rows.Count > 0 Then
                            txtDesc.EditValue = DT_Template(0).vaRptTitle
                            cmbRptType.SetMyValue(DT_Template(0).qRptType)
                            cmbRptTable.SetMyValue(DT_Template(0).nvTableName)
                            MemoQuery.EditValue = DT_Template(0).nvProcedure
                            ' Records the chosen name in pReportName, the control's public
                            ' property.
                            pReportName = sender.EditValue
                        End If
                    End If
                End With
            End If
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub btnGen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGen.Click
        Try
            Dim dt As DataTable = PreviewData()
            If Not IsNothing(dt) Then
                ' Shows the preview rows in a temporary modal form with a docked grid, disposed
                ' once the dialog closes.
                Dim form As New Form
                Dim gOBJ As New GridControl
                gOBJ.Dock = DockStyle.Fill
                gOBJ.Name = "grdPreview"
                gOBJ.DataSource = dt
                gOBJ.RefreshDataSource()
                form.Controls.Add(gOBJ)
                form.ShowDialog()
                form.Dispose()
            End If

        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        Try
            ' An empty name skips the action; only a Yes answer deletes, and the reset happens
            ' later in AsyncCompleted.
            If cmbRptName.EditValue <> "" Then
                If MessageBox.Show(MYLanguage.Str_DeletedRecordCannotRetrieved, MYLanguage.Str_ActionConfirmation, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information) = DialogResult.Yes Then
                    Delete()
                End If
            End If
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnSetSecurity_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSetSecurity.Click
        Try
            If cmbRptName.EditValue <> "" Then
                ' Opens the security settings form for the chosen report modally and disposes it
                ' afterwards.
                Dim frmRptSecSetting As New FormRRUSSecuritySetting
                frmRptSecSetting.Init(cmbRptName.EditValue)
                frmRptSecSetting.ShowDialog()
                frmRptSecSetting.Dispose()
            End If
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub



    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Return MyBase.ProcessCmdKey(msg, keyData)


    End Function

    ''' <summary>
    ''' Clears data sources before values, so each lookup reloads its list the next time it is
    ''' opened.
    ''' </summary>
    Public Sub Init()
        cmbRptName.Properties.DataSource = Nothing
        cmbRptType.Properties.DataSource = Nothing
        cmbRptTable.Properties.DataSource = Nothing
        cmbRptName.EditValue = ""
        cmbRptType.EditValue = ""
        cmbRptTable.EditValue = ""
        MemoQuery.EditValue = ""
        txtDesc.EditValue = ""
        ListOri.Items.Clear()
        ListNew.Items.Clear()
    End Sub
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        ' Create and delete completions share one handler, so both end with the same confirmation
        ' and reset.
        AddHandler FendarenServices.RadarReportService.CreateRptTemplateCompleted, AddressOf AsyncCompleted
        AddHandler FendarenServices.RadarReportService.DeleteRptTemplateCompleted, AddressOf AsyncCompleted
        Dim cmbArray() As FendarenLookUpEdit = New FendarenLookUpEdit() {cmbRptType, cmbRptName, cmbRptTable}
        If Not IsNothing(cmbArray) Then
            If cmbArray.Length > 0 Then
                For Each ctl As FendarenLookUpEdit In cmbArray
                    ' Each lookup loads its data only when its buttons are pressed or an unlisted
                    ' value is typed, through the shared handlers below.
                    AddHandler DirectCast(ctl, ButtonEdit).ButtonPressed, AddressOf comboControl_ButtonPressed
                    AddHandler DirectCast(ctl, LookUpEditBase).ProcessNewValue, AddressOf comboControl_ProcessNewValue
                Next
            End If
        End If

        Dim mDragDrop As New ObjDragDrop
        ' Both list boxes are passed to ObjDragDrop, which gives the field lists their
        ' drag-and-drop handling.
        mDragDrop.Init(New Control() {ListOri, ListNew})
    End Sub

    Private Sub ApplyUIText()
        LabelControl1.Text = MYLanguage.Lbl_ReportName
        LabelControl2.Text = MYLanguage.Lbl_ReportTitle
        LabelControl3.Text = MYLanguage.Lbl_ReportType
        LabelControl4.Text = MYLanguage.Lbl_TableView

        btnSave.Text = MYLanguage.Btn_Save
        btnCancel.Text = MYLanguage.Btn_Clear
        btnDelete.Text = MYLanguage.Btn_Delete
        btnSetSecurity.Text = MYLanguage.Btn_SetSecurity
        btnDesign.Text = MYLanguage.Btn_Design
        btnGen.Text = MYLanguage.Btn_Preview

        GroupControl1.Text = MYLanguage.Hdr_ReportWizard
        GroupControl2.Text = MYLanguage.Hdr_Fields
        GroupControl3.Text = MYLanguage.Hdr_Selected

        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_ClearAllFields)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        btnDelete.SuperTip = GetSuperTips(MYLanguage.Stt_Delete, MYLanguage.Stc_Delete)
        btnGen.SuperTip = GetSuperTips(MYLanguage.Stt_Preview, MYLanguage.Stc_PreviewReport)
        btnDesign.SuperTip = GetSuperTips(MYLanguage.Stt_Design, MYLanguage.Stc_Design)
        btnSetSecurity.SuperTip = GetSuperTips(MYLanguage.Stt_SetSecurity, MYLanguage.Stc_SetSecurity)
    End Sub

    ''' <summary>
    ''' Rethrows a service error inside the Try so it goes through the same exception policy as the
    ''' button handlers; on success it shows a message and resets the form.
    ''' </summary>
    Public Sub AsyncCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        Try
            If Not IsNothing(e.Error) Then
                Throw e.Error
            Else
                MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Init()
            End If
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            ' Also re-enables Save here, in case the button is still disabled when the completion
            ' arrives.
            If btnSave.Enabled = False Then
                btnSave.Enabled = True
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads the list for one lookup, chosen by the control's name, with the editor's properties
    ''' name as a fallback when the control has none.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing, Optional ByVal ov_sCriteria As String = Nothing)
        Dim dt As DataTable = New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Dim Name As String
        Dim fld As String
        Name = v_ObjCmb.name
        If Len(Name) = 0 Then Name = v_ObjCmb.properties.name
        Select Case UCase(Name)
            Case "CMBRPTTYPE"
                fld = "qRptType|vaDesc"
                dt = FendarenServices.UtilityService.GetLookUpData(fld, "aaAAARptTypeSDF", v_sKey, ov_sCriteria, Nothing, Nothing)
                SetCMB(v_ObjCmb, dt, fld, MYLanguage.Hdr_ReportType & " | " & MYLanguage.Col_Description, "0|0", 0, 0)
            Case "CMBRPTTABLE"
                fld = "TableName"
                ' The table list depends on the report type currently chosen, so a type must be
                ' picked before tables are loaded.
                dt = FendarenServices.RadarReportService.GetReportType(cmbRptType.EditValue)
                SetCMB(v_ObjCmb, dt, fld, MYLanguage.Col_Table, "0", 0, 0)
            Case "CMBRPTNAME"
                fld = "vaRptName|vaRptTitle|qRptType|vaDesc"
                dt = FendarenServices.RadarReportService.GetUserDefinedReportList("EDIT")
                ' Matches names by prefix, with quotes doubled, so key "Q'1" gives "vaRptName Like
                ' 'Q''1%'". With no key, as from the ellipsis button, the pattern becomes '%',
                ' which matches any name.
                If dt.Select("vaRptName Like '" & Replace(v_sKey, "'", "''") & "%'").Length = 0 Then
                    If MessageBox.Show(MYLanguage.Str_RecordNotFound & "! " & MYLanguage.Str_CreateNew, MYLanguage.Str_RecordNotFound, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ' With no match, answering Yes keeps the typed text as a new report name
                        ' and marks the editor modified; any other answer binds the full list.
                        cmbRptName.SetMyValue(v_sKey)
                        cmbRptName.IsModified = True
                    Else
                        SetCMB(v_ObjCmb, dt, fld, MYLanguage.Col_ReportName & " | " & MYLanguage.Col_Description, "0|0", 0, 0)
                    End If
                Else
                    SetCMB(v_ObjCmb, dt, fld, MYLanguage.Col_ReportName & " | " & MYLanguage.Col_Description, "0|0", 0, 0)
                End If
        End Select
    End Sub

    Private Sub comboControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The ellipsis button loads the lookup's data and opens its list; the close button
            ' opens the report-type control in its own non-modal form, sized to that control.
            Select Case e.Button.Kind
                Case DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
                    LoadCMB(sender)
                    sender.ShowPopup()
                Case DevExpress.XtraEditors.Controls.ButtonPredefines.Close
                    Dim frm As New Form
                    Dim ctl As New UCRRReportType
                    With ctl
                        .Dock = DockStyle.Fill
                        frm.Size = .Size
                    End With
                    frm.Controls.Add(ctl)
                    frm.Show()

            End Select
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Typed text that is not in the list reloads that lookup, filtered by the text, and reopens
    ''' its list; for report names this can offer to create a new report.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch Ex As Exception
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
