' This form edits which users may edit or view a user-defined report. Picking a report in the
' lookup loads the user list and ticks Edit and View from the report template's pipe-separated
' EditorList and ViewerList. Saving joins the ticked user IDs back into pipe-separated strings and
' sends them through an asynchronous service call. The constructor subscribes to that call's
' completion event and the Disposed handler unsubscribes it. bDone is cleared before each save and
' set on completion, so the success message shows once per save.
Imports FendarenCommonLib.ExceptionPolicy
Imports FendarenCommonLib
Imports System.Data
Imports FendarenServiceRef

Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports System.ComponentModel

Public Class FormRRUSSecuritySetting

    ''' <summary>
    ''' Save clears this before the async call and AsyncCompleted sets it after the first
    ''' completion, so a repeated completion event for the same save shows no second message.
    ''' </summary>
    Private bDone As Boolean = False

    ''' <summary>
    ''' Reads only the first template row. If the report has none, Item(0) throws and the handler in
    ''' cmbRptName_EditValueChanged deals with it. Example: EditorList "U1|U3" and a user row with
    ''' ID "U3" gives that row Edit = True.
    ''' </summary>
    Private Sub LoadGrid()
        Dim Grid As New DataTable
        Dim dtReportSec As RS_RadarReport.dsSDFGeneral.aaAAARptWizardTemplateSaveDataTable

        dtReportSec = FendarenServices.RadarReportService.GetReportTemplateByName(cmbRptName.EditValue)
        Grid = FendarenServices.RadarReportService.GetUserList

        ' The columns are added only when absent, so a user list that already carries them is kept
        ' as it is.
        If Grid.Columns.Contains("Edit") = False Then
            Grid.Columns.Add("Edit", GetType(Boolean))
        End If
        If Grid.Columns.Contains("View") = False Then
            Grid.Columns.Add("View", GetType(Boolean))
        End If

        ' Setting DefaultValue after the column was added applies to rows added later. Rows that
        ' match no ID are left unticked, and Save's "Edit=True" filter skips them.
        Grid.Columns("Edit").DefaultValue = False
        Grid.Columns("View").DefaultValue = False

        ' Binding happens before the loop, so the ticks are written into the very table the grid
        ' shows.
        grdMain.DataSource = Grid
        Dim sEditor() As String = Split(dtReportSec.Item(0).EditorList, "|")
        Dim sViewer() As String = Split(dtReportSec.Item(0).ViewerList, "|")
        Dim sCode As String = ""

        ' Matching is an exact string compare of ID.ToString against each split entry.
        For i As Integer = 0 To Grid.Rows.Count - 1
            sCode = Grid(i).Item("ID").ToString
            If Array.IndexOf(sEditor, sCode) > -1 Then Grid(i).Item("Edit") = True
            If Array.IndexOf(sViewer, sCode) > -1 Then Grid(i).Item("View") = True
        Next

    End Sub

    ''' <summary>
    ''' Builds the strings in the same format LoadGrid reads. Example: Edit ticked on IDs A and C
    ''' gives "|A|C", trimmed to "A|C". No ticks leaves an empty string.
    ''' </summary>
    Private Sub Save()
        Dim dtMain As DataTable = grdMain.DataSource
        Dim sEditors, sViewers As String  ''user_id that have right of edit and view
        Dim row() As DataRow
        sEditors = "" : sViewers = ""

        row = dtMain.Select("Edit=True")
        If row.Length > 0 Then
            For i As Integer = 0 To row.Length - 1
                sEditors = sEditors & "|" & row(i).Item("ID").ToString
            Next
        End If

        row = dtMain.Select("View=True")
        If row.Length > 0 Then
            For i As Integer = 0 To row.Length - 1
                sViewers = sViewers & "|" & row(i).Item("ID").ToString
            Next
        End If

        If Len(sViewers) > 0 Then sViewers = sViewers.Substring(1)
        If Len(sEditors) > 0 Then sEditors = sEditors.Substring(1)

        bDone = False

        ' The call returns at once and the outcome arrives in AsyncCompleted. Save itself does not
        ' disable btnSave; AsyncCompleted only re-enables it if something else did.
        FendarenServices.RadarReportService.UserReportSecurityAssignAsync(cmbRptName.EditValue, sEditors, sViewers)

    End Sub

    ''' <summary>
    ''' With no name, the form starts empty and the lookup unfilled. With a name, the lookup holds
    ''' only that report, which is selected and locked.
    ''' </summary>
    Public Sub Init(Optional ByVal v_sRptName As String = Nothing)

        cmbRptName.Properties.DataSource = Nothing
        cmbRptName.EditValue = ""
        grdMain.DataSource = Nothing

        If Not IsNothing(v_sRptName) Then
            ' The single quote is doubled so the name stays valid inside the DataTable filter
            ' expression.
            LoadCMB(cmbRptName, Nothing, "vaRptName='" & Replace(v_sRptName, "'", "''") & "' ")
            ' Selecting the first item changes EditValue, which loads the grid through
            ' cmbRptName_EditValueChanged.
            cmbRptName.ItemIndex = 0
            cmbRptName.Enabled = False

        End If


    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()

        Dim ctrls() As FendarenControls.FendarenLookUpEdit = {cmbRptName}

        If Not IsNothing(ctrls) AndAlso ctrls.Length > 0 Then
            For Each ctrl In ctrls
                AddHandler ctrl.ButtonPressed, AddressOf comboControl_ButtonPressed
                AddHandler DirectCast(ctrl, LookUpEditBase).ProcessNewValue, AddressOf comboControl_ProcessNewValue
            Next
        End If

        ' Paired with the RemoveHandler in ReleaseServiceHandler. Without it, the service would
        ' keep calling into a disposed form.
        AddHandler FendarenServices.RadarReportService.UserReportSecurityAssignCompleted, AddressOf AsyncCompleted

        Call Init()

    End Sub

    Private Sub ReleaseServiceHandler(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler FendarenServices.RadarReportService.UserReportSecurityAssignCompleted, AddressOf AsyncCompleted
    End Sub

    Private Sub ApplyUIText()
        ' Label
        Me.LabelControl1.Text = MYLanguage.Lbl_ReportName

        ' Button
        Me.btnSave.Text = MYLanguage.Btn_Save
        Me.btnCancel.Text = MYLanguage.Btn_Clear
        Me.Text = MYLanguage.Hdr_UserReportSecuritySetting
        'Grid Column
        Me.User.Caption = MYLanguage.Col_User
        Me.Edit.Caption = MYLanguage.Col_Edit
        Me.View.Caption = MYLanguage.Col_View

        ' SuperToolTip
        btnCancel.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_ClearAllFields)
        btnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub

    ''' <summary>
    ''' Rethrowing e.Error sends service failures through the same exception policy as the button
    ''' handlers. The Finally re-enables saving whatever the outcome.
    ''' </summary>
    Sub AsyncCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)
        Try
            ' Handle any exceptions that occurred during the asynchronous call.
            If (Not IsNothing(e.Error)) Then
                Throw e.Error
            End If

            If Not bDone Then

                MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            bDone = True
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            If Not btnSave.Enabled Then
                btnSave.Enabled = True
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Dispatches on the control's Name, or on Properties.Name when that is empty. Only
    ''' "CMBRPTNAME" is handled; any other name leaves the control unchanged. The list is requested
    ''' with "EDIT".
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing, Optional ByVal ov_sCriteria As String = Nothing)
        Dim dt As DataTable = New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable()
        Dim sName As String = v_ObjCmb.name
        If Len(sName) = 0 Then sName = v_ObjCmb.properties.name

        Select Case UCase(sName)
            Case "CMBRPTNAME"
                Dim sFields As String = "vaRptName|vaRptTitle"
                dt = FendarenServices.RadarReportService.GetUserDefinedReportList("EDIT")
                Dim dt2 As DataTable = New DataTable
                If Not IsNothing(ov_sCriteria) Then
                    ' Clone copies only the structure, so dt2 holds just the rows that match the
                    ' criteria.
                    dt2 = dt.Clone

                    Dim FilterRow() As DataRow = dt.Select(ov_sCriteria)

                    For Each ri As DataRow In FilterRow
                        dt2.ImportRow(ri)
                    Next
                Else
                    dt2 = dt.Copy
                End If

                ModClientUtility.SetCMB(v_ObjCmb, dt2, sFields, MYLanguage.Col_ReportName & " | " & MYLanguage.Col_Description, "0|0", 0, 0)

        End Select

    End Sub

    ''' <summary>
    ''' The Ellipsis button reloads the full list before opening the popup. The Left button opens
    ''' FormStockWizard instead.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try

            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()

            ElseIf e.Button.Kind = ButtonPredefines.Left Then
                Dim frm As New FormStockWizard
                frm.Show()
            End If

        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Typing a value that is not in the list reloads the lookup and reopens its popup.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try

            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If

        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If DX.Validate = False Then Exit Sub

            ' Only Yes proceeds; No and Cancel both abort without saving.
            If MessageBox.Show(MYLanguage.Str_ConfirmToSave, MYLanguage.Str_ActionConfirmation, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information) <> DialogResult.Yes Then Exit Sub

            Call Save()

        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Clears the ticks only in the bound table. The stored rights change only when Save runs.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            If grdVMain.RowCount > 0 Then
                Dim dt As DataTable = grdMain.DataSource

                For i As Integer = 0 To dt.Rows.Count - 1
                    dt(i).Item("Edit") = False
                    dt(i).Item("View") = False
                Next
            End If

            MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Private Sub cmbRptName_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRptName.EditValueChanged
        Try
            ' An empty EditValue, which Init sets, skips loading, so clearing the form does not
            ' query the service.
            If Me.cmbRptName.EditValue <> "" Then
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
End Class
