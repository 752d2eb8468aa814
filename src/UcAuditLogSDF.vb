' A user control for browsing audit log records, filtered by user, table and date range, in a grid
' that can be print-previewed. On load the date range defaults to the last three days. Both lookup
' combos share two handlers that fill their lists on demand through LoadCMB, which picks the list
' by the control's name. LoadGrid calls one of four service queries, depending on which filters
' are set, and rebinds the grid to the result. Each handler passes exceptions to the presentation
' exception policy and rethrows only when the policy returns True.
Imports FendarenServiceRef
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Public Class UcAuditLogSDF

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        ApplyUIText()

        ' Both combos share the same two handlers, so LoadCMB must tell them apart by the
        ' control's Name.
        AddHandler CmbUser.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbUser.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbTable.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbTable.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_UserAuthenticationLog

        GrpFilterCriteria.Text = MYLanguage.Hdr_FilterCriteria
        LblUser.Text = MYLanguage.Lbl_UserID
        LblDataRange.Text = MYLanguage.Lbl_DateRange
        LblTable.Text = MYLanguage.Lbl_TableName

        GvColEventID.Caption = MYLanguage.Col_EventID
        GvColActionDate.Caption = MYLanguage.Col_EventTime
        GvColActionType.Caption = MYLanguage.Col_EventType
        GvColStatementQuery.Caption = MYLanguage.Col_StatementQuery
        GvColStatementValues.Caption = MYLanguage.Col_StatementValues
        GvColTableName.Caption = MYLanguage.Col_Table
        GvColUserID.Caption = MYLanguage.Col_User
        GvColIPAddress.Caption = MYLanguage.Col_IPAddress

        BtnLoad.Text = MYLanguage.Btn_Load
        BtnPrintPreview.Text = MYLanguage.Btn_PrintPreview

        CmbUser.SuperTip = GetSuperTips(MYLanguage.Stt_UserID, MYLanguage.Stc_UserID)
        CmbTable.SuperTip = GetSuperTips(MYLanguage.Stt_Table, MYLanguage.Stc_Table)
    End Sub

#Region "Own Codes"

#Region "Combo Box Manipulation"

    ''' <summary>
    ''' Dispatches on the upper-cased Name, so renaming either combo in the designer stops its list
    ''' from loading, and any other name does nothing. v_sKey is the typed text, or Nothing when the
    ''' list is opened with the button.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case v_ObjCmb.Name.ToUpper
                Case "CMBUSER"
                    ModClientUtility.QuickCMBLoad("USERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBTABLE"
                    ModClientUtility.QuickCMBLoad("AUDITLOGTABLE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' HandleException decides whether the error is rethrown or handled here; the same
            ' pattern is repeated in every handler below.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the predefined drop-down button reloads the list, and it does so with no key.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                ' sender is typed as Object, so ShowPopup and Text are resolved by late binding at
                ' run time.
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Empty text does not reload, so clearing a combo leaves its previous list in place.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#End Region

#Region "Button Event"

    Private Sub BtnPrintPreview_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnPrintPreview.Click
        Try
            GridData.ShowPrintPreview()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub UcAuditLogSDF_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            DtEnd.DateTime = Date.Now
            ' The start keeps the current time of day, but LoadGrid uses only the date part. For
            ' example, at 14:00 on the 10th the range is the 7th through the 10th, counted as
            ' whole days.
            DtStart.DateTime = DateAdd(DateInterval.Day, -3, Date.Now)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnLoad_Click(sender As Object, e As EventArgs) Handles BtnLoad.Click
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadGrid()
        Try
            Dim DT As New RS_Setting.dsSDFGeneral.aaAAAAuditLogDataTable

            ' The branches are tested in order. If none matches, for example because a date is
            ' empty, DT stays the empty table created above and the grid is cleared.
            If CmbUser.Text.Length > 0 AndAlso CmbTable.Text.Length > 0 AndAlso DtStart.EditValue <> Nothing AndAlso DtEnd.EditValue <> Nothing Then
                ' The end bound is midnight of the day after the end date minus one tick. For an
                ' end date of the 10th that is 23:59:59.9999999 on the 10th, so the whole end day
                ' is included.
                DT = FendarenServices.SettingService.GetaaAAAAuditLogByDateRangeUserTable(DtStart.DateTime.Date, DtEnd.DateTime.Date.AddDays(1).AddTicks(-1), CmbUser.Text, CmbTable.Text)
            ElseIf CmbUser.Text.Length > 0 AndAlso CmbTable.EditValue = Nothing AndAlso DtStart.EditValue <> Nothing AndAlso DtEnd.EditValue <> Nothing Then
                DT = FendarenServices.SettingService.GetaaAAAAuditLogByDateRangeUser(DtStart.DateTime.Date, DtEnd.DateTime.Date.AddDays(1).AddTicks(-1), CmbUser.Text)
            ElseIf CmbUser.EditValue = Nothing AndAlso CmbTable.Text.Length > 0 AndAlso DtStart.EditValue <> Nothing AndAlso DtEnd.EditValue <> Nothing Then
                DT = FendarenServices.SettingService.GetaaAAAAuditLogByDateRangeTable(DtStart.DateTime.Date, DtEnd.DateTime.Date.AddDays(1).AddTicks(-1), CmbTable.Text)
            ElseIf CmbUser.EditValue = Nothing AndAlso CmbTable.EditValue = Nothing AndAlso DtStart.EditValue <> Nothing AndAlso DtEnd.EditValue <> Nothing Then
                DT = FendarenServices.SettingService.GetaaAAAAuditLogByDateRange(DtStart.DateTime.Date, DtEnd.DateTime.Date.AddDays(1).AddTicks(-1))
            End If

            ' The grid is unbound first and then bound to the new table.
            GridData.DataSource = Nothing
            GridData.DataSource = DT
            ' Column widths are refitted to the newly loaded rows.
            GridViewData.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

End Class
