' Edits one GST client record in a form. The constructor runs in new mode when it gets no client
' code. Given a code, it locks the client-code combo and fills the fields from the first row the
' portfolio service returns. The combo fills its list on demand through LoadCMB, either when the
' ellipsis button is pressed or when typed text is not in the list. Save either edits the loaded
' row or builds a new one in the same table, sends the table to UpdateGSTClient and closes the
' form. Exceptions go to the "PresentationPolicy" handler and are rethrown only when it returns
' True.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports FendarenCommonLib.ExceptionManagement
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.HR_AdminPortal
Imports FendarenServiceRef.RS_RadarPortFolio
Public Class FormGSTclientEdit

    ' Class-level variables
    Dim M_bNewRecord As Boolean = True  ' Flag to track if this is a new record

    ''' <summary>
    ''' Shared by the constructor and Save, which read and write only row 0.
    ''' </summary>
    Dim DT As New DsProGenGST.aaAAAGSTClientSdfDataTable


#Region "Apply RESX"
    ''' <summary>
    ''' Relies on InitializeComponent having already created the labels and editors it sets.
    ''' </summary>
    Private Sub ApplyUIText()

        Me.LblGSTNo.Text = MYLanguage.Lbl_GSTNo
        Me.LblClientCode.Text = MYLanguage.Lbl_ClientCode
        Me.LblClientType.Text = MYLanguage.Lbl_ClientType
        Me.LblGSTRegoDate.Text = MYLanguage.Lbl_GSTRegoDate
        Me.LblContactPerson.Text = MYLanguage.Lbl_ContactPerson

        ' Form Text
        Me.Text = MYLanguage.Hdr_GSTClientWizard
        Me.LblTitle.Text = MYLanguage.Str_GSTClientWizard
        GSTInformation.Text = MYLanguage.Hdr_GSTClientInformation

        Me.BtnSave.Text = MYLanguage.Btn_Save

        'SuperTips
        Me.txtClientType.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_GSTClientType, MYLanguage.Stc_GSTClientType)
        Me.CmbClientCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_GSTClientCode, MYLanguage.Stc_GSTClientCode)
        Me.TxtGSTNo.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_GSTNo, MYLanguage.Stc_GSTNo)
        Me.BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

    End Sub
#End Region

    ''' <summary>
    ''' The default empty string means a new record, and any other value opens that client for
    ''' editing.
    ''' </summary>
    Public Sub New(Optional ByVal v_sClientCode As String = "")

        Try

            InitializeComponent()

            ApplyUIText()

            'Initialize ComboxEdit Event Handlers
            AddHandler CmbClientCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
            AddHandler CmbClientCode.ButtonPressed, AddressOf comboControl_ButtonPressed

            If v_sClientCode <> "" Then

                M_bNewRecord = False

            End If

            If v_sClientCode <> "" Then

                CmbClientCode.SetMyValue(v_sClientCode)
                ' Disabling the combo stops the key of an existing record from being changed.
                CmbClientCode.Enabled = False

            End If

            If Not M_bNewRecord Then

                ' If no rows come back, the fields stay blank. Save then takes the add branch
                ' because DT is empty, using this locked client code.
                DT = FendarenServices.RadarPortFolioService.GetGSTClientSdfByClientCode(v_sClientCode)

                If DT.Rows.Count > 0 Then

                    TxtGSTNo.EditValue = DT.Item(0).GSTNo
                    txtClientType.EditValue = DT.Item(0).qClientType
                    txtContactPerson.EditValue = DT.Item(0).ContactPerson
                    dtGSTRegoDate.EditValue = DT.Item(0).GSTRegoDate

                End If

            End If

        Catch ex As Exception

            ' When the handler returns False the exception is swallowed and the form still opens
            ' with whatever was loaded so far.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If

        End Try

    End Sub

#Region "LoadCMB"
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)

        Try

            ' Only the ellipsis button reloads the list, and other button kinds do nothing.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then

                LoadCMB(sender)
                ' The sender is typed Object, so ShowPopup and Name are resolved late-bound at run
                ' time.
                sender.ShowPopup()

            End If

        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If

        End Try

    End Sub
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)

        Try

            ' The typed text is passed as the search key, so the reloaded list is built around
            ' what the user entered.
            If sender.Text <> Nothing Then

                LoadCMB(sender, sender.text)
                sender.ShowPopup()

            End If

        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If

        End Try

    End Sub
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try

            ' Matching the upper-cased control name lets this one loader serve several combos,
            ' though only CmbClientCode is handled here.
            Select Case UCase(v_ObjCmb.Name)

                Case "CMBCLIENTCODE"

                    ModClientUtility.QuickCMBLoad("BROKERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Else

            End Select

        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then

                Throw

            End If

        End Try

    End Sub

#End Region

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try

            ' ✅ Update existing record
            If Not M_bNewRecord AndAlso DT.Rows.Count > 0 Then

                ' Edit mode with a row already in DT updates that row in place.
                DT.Item(0).GSTNo = Me.TxtGSTNo.EditValue
                ' These assignments mark row 0 as Modified, so the service receives a changed row
                ' rather than a new one.
                DT.Item(0).GSTRegoDate = Me.dtGSTRegoDate.EditValue
                DT.Item(0).qClientType = Me.txtClientType.EditValue
                DT.Item(0).ContactPerson = Me.txtContactPerson.EditValue
                ' Each save stamps the service's current time and the logged-in user, in both
                ' branches.
                DT.Item(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                DT.Item(0).KeyInBy = SecurityManager.CurrentUser.U_ID

            Else

                ' ✅ Add new record
                DT.Clear()
                ' The Clear above drops any rows already in DT, so the table sent to the service
                ' holds only this new row.
                Dim newRow As DsProGenGST.aaAAAGSTClientSdfRow = DT.NewaaAAAGSTClientSdfRow()

                newRow.qClientCode = Me.CmbClientCode.EditValue.ToString
                newRow.GSTNo = Me.TxtGSTNo.EditValue.ToString
                newRow.GSTRegoDate = Me.dtGSTRegoDate.EditValue
                newRow.qClientType = Me.txtClientType.EditValue.ToString
                newRow.ContactPerson = Me.txtContactPerson.Text.ToString
                newRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                newRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                ' The row enters the table in the Added state, unlike the Modified row of the edit
                ' branch.
                DT.Rows.Add(newRow)

            End If

            ' ✅ Send database update request
            FendarenServiceRef.FendarenServices.RadarPortFolioService.UpdateGSTClient(DT)

            ' ✅ Close form after saving
            Me.Close()

        Catch ex As Exception
            ' A failed save skips Me.Close, so the form stays open with the user's input intact.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
