' A user control that shows user authentication log entries in a grid, filtered by a date range
' and optionally by a user picked in a lookup combo. On load the range defaults to the last 30
' days; the Load button fetches rows from the settings service and binds them, and Print Preview
' previews the grid for printing. The user combo is filled on demand: its Delete button reloads it
' with no key, and typing a new value reloads it keyed by that text. Each handler passes
' exceptions to the "PresentationPolicy" exception policy.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_Setting

Public Class UcAuditLogUser

#Region "Constructor"

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Runs after InitializeComponent because it sets text on controls that only exist once the
        ' designer code has created them.
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler CmbUser.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbUser.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_UserAuthenticationLog

        'GrpFilterCriteria
        GrpFilterCriteria.Text = MYLanguage.Hdr_FilterCriteria
        'Label text
        LblUser.Text = MYLanguage.Lbl_UserID
        LblDataRange.Text = MYLanguage.Lbl_DateRange

        ' GridView columns
        GvColEventID.Caption = MYLanguage.Col_EventID
        GvColEventTime.Caption = MYLanguage.Col_EventTime
        GvColEventType.Caption = MYLanguage.Col_EventType
        GvColEventDetail.Caption = MYLanguage.Col_EventDetails
        GvColUser.Caption = MYLanguage.Col_User
        GvColIPAddress.Caption = MYLanguage.Col_IPAddress
        GvColMachineName.Caption = MYLanguage.Col_MachineName
        'Button text
        BtnLoad.Text = MYLanguage.Btn_Load
        BtnPrintPreview.Text = MYLanguage.Btn_PrintPreview

        'Common Language UI  (Super Tips)
        CmbUser.SuperTip = GetSuperTips(MYLanguage.Stt_UserID, MYLanguage.Stc_UserID)
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Load data according to the the combo box
            Select Case v_ObjCmb.Name.ToUpper
                Case "CMBUSER"
                    ' Only a combo whose name matches "CMBUSER" in any letter case is loaded; any
                    ' other combo falls through and nothing happens.
                    QuickCMBLoad("USERSDF", v_ObjCmb, v_sKey, , , , , 0, 0)
            End Select

        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True; otherwise it is
            ' swallowed and the control carries on.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub CmbControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                ' No key is passed here, so v_sKey takes its default of Nothing. The popup is then
                ' reopened on the reloaded list.
                LoadCMB(sender)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Sender is late-bound. In Visual Basic, comparing a string to Nothing treats Nothing
            ' as an empty string, so empty text skips the reload as well.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

    Private Sub UcAuditLogUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Default value assignment
            DtEnd.DateTime = Date.Now
            ' The start is set 30 days before the current moment and keeps the current time of
            ' day.
            DtStart.DateTime = DateAdd(DateInterval.Day, -30, Date.Now)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnPrintPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPrintPreview.Click
        Try
            GridData.ShowPrintPreview()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnLoad_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnLoad.Click
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadGrid()
        Try
            Dim dt As New dsClSecurity._UserAuthenticationLogDataTable
            ' The user filter applies only when the combo has text and both dates are set. If
            ' either date is empty, dt stays a new empty table, so the grid is cleared.
            If CmbUser.Text.Length > 0 And DtStart.EditValue <> Nothing And DtEnd.EditValue <> Nothing Then
                ' The end bound is midnight of the end date plus one day minus one tick. An end of
                ' 14:00 becomes 23:59:59.9999999 on that day, so the whole end day is included.
                dt = FendarenServices.SettingService.Get_User_AUthenticationLogByU_ID_DateRange(CmbUser.Text, DtStart.DateTime.Date, DtEnd.DateTime.Date.AddDays(1).AddTicks(-1))
            ElseIf DtStart.EditValue <> Nothing And DtEnd.EditValue <> Nothing Then
                dt = FendarenServices.SettingService.Get_User_AUthenticationLogByDateRange(DtStart.DateTime.Date, DtEnd.DateTime.Date.AddDays(1).AddTicks(-1))
            End If

            ' The old binding is cleared before the new table is bound. BestFitColumns then
            ' resizes the columns to the new content.
            GridData.DataSource = Nothing
            GridData.DataSource = dt
            GridViewData.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
