' Adds or edits one manual corporate-event declaration for a stock (stock code, exercise date, pay
' date, description) and saves it through the radar stock service. A new form is in add mode,
' holding an empty table and a detached row. Calling ImportManualData swaps in the stored event's
' table, which turns saving into an update of that row. Stock codes are loaded into the combo only
' when its ellipsis button is pressed or new text is typed. Each handler passes exceptions to the
' presentation exception policy and rethrows only when the policy says so.
Imports DevExpress.XtraEditors.Controls
Imports ObreRo.MainMdl
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarStock
Imports System.ServiceModel
Public Class FormRadarStockCorpEx
    ''' <summary>
    ''' Stays empty until the first save in add mode, so a row count of zero is what marks add mode
    ''' in BtnSave_Click.
    ''' </summary>
    Dim DT As New DsProEqtBo.BoEqtEvtDeclareManualTrnDataTable
    ''' <summary>
    ''' Built from DT's schema but not yet part of DT; BtnSave_Click fills it and adds it only when
    ''' DT has no rows.
    ''' </summary>
    Dim DR As DsProEqtBo.BoEqtEvtDeclareManualTrnRow = DT.NewRow
    ''' <summary>
    ''' Read once when the form is built and used as the default exercise date.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        Call Initialize()
    End Sub

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_EventDeclarationForm
        LblTitle.Text = MYLanguage.Hdr_EventAdd
        lblStockCode.Text = MYLanguage.Lbl_StockCode
        lblExDate.Text = MYLanguage.Lbl_ExerciseDate
        lblPayDate.Text = MYLanguage.Lbl_PayDate
        lblDesc.Text = MYLanguage.Lbl_Description
        BtnSave.Text = MYLanguage.Btn_Save

        dtpExDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ExerciseDate, MYLanguage.Stc_ExerciseDate)
        dtpPayDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_PaymentDate, MYLanguage.Stc_PaymentDate)
        meDesc.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_Description)

        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

    End Sub

    Private Sub Initialize()
        Try
            CmbStockCode.EditValue = Nothing
            CmbStockCode.Enabled = True
            dtpExDate.DateTime = dtBoBizDate
            ' Far-future default pay date, matching the fallback value that BtnSave_Click writes
            ' when the pay date is empty.
            dtpPayDate.DateTime = #1/1/3000#

            AddHandler CmbStockCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
            ' Lets typed text that is not in the list trigger a filtered reload instead of being
            ' accepted as is.
            AddHandler CmbStockCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub ComboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbStockCode.ButtonPressed
        Try
            ' Only the ellipsis button loads the list; other buttons keep their normal behaviour.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ComboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Empty text skips the lookup; otherwise the typed text is passed to LoadCMB as the
            ' search key.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub LoadCMB(v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Picks the source by the upper-cased control name; any name other than CMBSTOCKCODE
            ' loads nothing. Only stocks with Inactive = 0 are offered.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSTOCKCODE"
                    Call ModClientUtility.QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, "Inactive = 0", Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' A failed validation stops the save before the confirmation prompt.
            If dvpManualEvtDec.Validate = False Then Exit Sub

            ' Answering No closes the form without saving.
            If MessageBox.Show(MYLanguage.Str_AreYouSureSave, MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                If DT.Rows.Count = 0 Then
                    DR("qEvtID") = FendarenServices.UtilityService.GetFendarenRunNo("TID")
                    DR("qStockCode") = CmbStockCode.EditValue
                    DR("ExDate") = dtpExDate.DateTime
                    ' An empty date editor holds Date's default value, so a cleared pay date is
                    ' stored as the far-future date.
                    If dtpPayDate.DateTime <> Nothing Then
                        DR("PayDate") = dtpPayDate.DateTime
                    Else
                        DR("PayDate") = "3000-Jan-01"
                    End If
                    DR("Description") = meDesc.Text
                    DR("ManualFlag") = 1
                    ' UploadDate keeps only the short-date text of the system time, while
                    ' KeyInDate keeps the full time.
                    DR("UploadDate") = FormatDateTime(FendarenServices.UtilityService.g_dtSysNow, DateFormat.ShortDate)
                    DR("KeyInDate") = FendarenServices.UtilityService.g_dtSysNow()
                    DR("KeyInBy") = SecurityManager.CurrentUser.U_ID
                    DT.Rows.Add(DR)
                Else
                    ' Edit mode leaves the event ID and stock code unchanged and updates only the
                    ' dates, description and key-in fields.
                    DT(0).ExDate = dtpExDate.DateTime
                    If dtpPayDate.DateTime <> Nothing Then
                        DT(0).PayDate = dtpPayDate.DateTime
                    Else
                        DT(0).PayDate = "3000-Jan-01"
                    End If
                    DT(0).Description = meDesc.Text
                    DT(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                    DT(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                End If
                FendarenServices.RadarStockService.UpdateBoEqtEvtDeclareManualTrn(DT)
                MessageBox.Show(MYLanguage.Str_SuccessfulSaved, MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Switches the form to edit mode by replacing DT with the stored event and locking the stock
    ''' code. Row 0 is read without a check, so the ID must match an existing event.
    ''' </summary>
    Public Sub ImportManualData(ByVal qEvtID As String)
        Try
            LblTitle.Text = MYLanguage.Hdr_EventEdit
            DT = FendarenServices.RadarStockService.GetManualByEventID(qEvtID)
            CmbStockCode.SetMyValue(DT(0).qStockCode)
            CmbStockCode.Enabled = False
            dtpExDate.DateTime = DT(0).ExDate
            dtpPayDate.DateTime = DT(0).PayDate
            meDesc.Text = DT(0).Description
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
