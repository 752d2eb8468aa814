' Edits one processing cycle's settings. The user picks or types a cycle number, the form loads
' that cycle's business dates, sequence option, current sequence and end-of-day lock from the
' setting service, and Save writes them back through UpdateCycleSequence. The shared bNew flag
' starts False and becomes True only when a lookup finds no cycle and the user agrees to create
' one, which switches Save into add mode. The constructor localizes the captions, loads default
' business dates through Init, then hides the three date rows and keeps the original positions of
' the lower rows so that Ctrl+S on the cycle box can restore them. Both lookup editors are filled
' through LoadCmbCtrl.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports FendarenServiceRef

Public Class FormCycleSequence

#Region "Controls' Declaration"
    ''' <summary>
    ''' Decides whether Init clears the cycle text, whether leaving the cycle box loads its details,
    ''' and whether Save sends an add or an update message and description.
    ''' </summary>
    Private bNew As Boolean = False
    ''' <summary>
    ''' Designer top positions of the three lower labels, captured by HideBizDateInfo before they
    ''' move up, so that CmbCycle_KeyDown can put them back.
    ''' </summary>
    Dim YSequenceOption, YCurrentSequence, YLockEndDay As Integer
    ''' <summary>
    ''' The matching designer top positions of the three editors beside those labels.
    ''' </summary>
    Dim YcboSequence, YcmbCurrSequence, YcboEODLock As Integer
#End Region

#Region "Form Triggered"

    ''' <summary>
    ''' Items.Item(index) replaces an existing slot, so both combos must already hold at least two
    ''' items. The Str_True and Str_False captions written here are also what BtnSave_Click compares
    ''' against when it turns the lock text into a Boolean.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_CycleSequence
        LblTitle.Text = MYLanguage.Hdr_CycleSequence
        GcCycleInformation.Text = MYLanguage.Hdr_CycleInformation

        LblCycle.Text = MYLanguage.Lbl_Cycle
        LblBusinessDate.Text = MYLanguage.Lbl_BusinessDate
        LblLastBusinessDate.Text = MYLanguage.Lbl_LastBusinessDate
        LblLLastBusinessDate.Text = MYLanguage.Lbl_LastLastBusinessDate
        LblSequenceOption.Text = MYLanguage.Lbl_SequenceOption
        LblCurrentSequence.Text = MYLanguage.Lbl_CurrentSequence
        LblLockEndDay.Text = MYLanguage.Lbl_LockEndOfDay
        btnSave.Text = MYLanguage.Btn_Save

        cboSequence.Properties.Items.Item(0) = MYLanguage.Str_Sequence1
        cboSequence.Properties.Items.Item(1) = MYLanguage.Str_Sequence2
        cboEODLock.Properties.Items.Item(0) = MYLanguage.Str_True
        cboEODLock.Properties.Items.Item(1) = MYLanguage.Str_False

        cboEODLock.SuperTip = GetSuperTips(MYLanguage.Stt_LockEOD, MYLanguage.Stc_LockEOD)
        cmbCurrSequence.SuperTip = GetSuperTips(MYLanguage.Stt_CurrentSequence, MYLanguage.Stc_CurrentSequence)
        dtpBizDate.SuperTip = GetSuperTips(MYLanguage.Stt_BusinessDate, MYLanguage.Stc_BusinessDate)
        dtpLstBizDate.SuperTip = GetSuperTips(MYLanguage.Stt_LastBusinessDate, MYLanguage.Stc_LastBusinessDate)
        dtpLstLstBizDate.SuperTip = GetSuperTips(MYLanguage.Stt_LastLastBusinessDate, MYLanguage.Stc_LastLastBusinessDate)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveCycleSequence)
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call ApplyUIText()

        ' Init runs after ApplyUIText and sets the localized Save button caption again.
        Call Init()         'Initialize Default Values
        ' HideBizDateInfo must run only once, because each call shrinks the form again and records
        ' the already moved positions as the originals.
        Call HideBizDateInfo()
    End Sub

    ''' <summary>
    ''' When bNew is True the cycle text is kept, so a newly confirmed cycle number survives the
    ''' reset that LoadCmbCtrl triggers through this method.
    ''' </summary>
    Private Sub Init()
        Try
            If bNew = False Then
                CmbCycle.Text = ""
            End If

            ' The second argument goes 0, -1 and -2 to fill the business, last and last-last date
            ' editors in that order.
            dtpBizDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            dtpLstBizDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, -1)
            dtpLstLstBizDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, -2)

            cboSequence.Text = ""
            cmbCurrSequence.Text = ""
            cboEODLock.Text = ""
            btnSave.Text = MYLanguage.Btn_Save

        Catch ex As Exception
            ' The policy's True result asks for a rethrow. Otherwise the exception is swallowed
            ' and the form stays open, which is the same handling every method here uses.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub HideBizDateInfo()
        Try
            ' Shrinks the form to 80% of its height, and CmbCycle_KeyDown undoes this with 1.25.
            ' For example, 400 becomes 320 and then 400 again, although CInt rounding can be off
            ' by a pixel for other heights.
            Me.Height = CInt(Me.Height * 0.8)
            LblBusinessDate.Visible = False
            dtpBizDate.Visible = False
            LblLastBusinessDate.Visible = False
            dtpLstBizDate.Visible = False
            LblLLastBusinessDate.Visible = False
            dtpLstLstBizDate.Visible = False

            ' These positions must be read before the rows are moved below, or the restore would
            ' only get the moved values back.
            YSequenceOption = LblSequenceOption.Location.Y
            YCurrentSequence = LblCurrentSequence.Location.Y
            YLockEndDay = LblLockEndDay.Location.Y
            YcboSequence = cboSequence.Location.Y
            YcmbCurrSequence = cmbCurrSequence.Location.Y
            YcboEODLock = cboEODLock.Location.Y

            ' Each lower row takes the slot of the hidden date row of the same rank, which closes
            ' the gap left by the hidden dates.
            LblSequenceOption.Top = LblBusinessDate.Location.Y
            LblCurrentSequence.Top = LblLastBusinessDate.Location.Y
            LblLockEndDay.Top = LblLLastBusinessDate.Location.Y
            cboSequence.Top = dtpBizDate.Location.Y
            cmbCurrSequence.Top = dtpLstBizDate.Location.Y
            cboEODLock.Top = dtpLstLstBizDate.Location.Y

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Controls Triggered"

    ''' <summary>
    ''' The ellipsis button loads the full list with no key or condition and opens it. Other buttons
    ''' just show whatever list is already bound.
    ''' </summary>
    Private Sub ComboControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbCurrSequence.ButtonPressed, CmbCycle.ButtonPressed
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                Call LoadCmbCtrl(sender, Nothing, Nothing)
                ' sender is typed Object, so this call is resolved at run time and works for
                ' either lookup editor.
                sender.showpopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbCycle_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbCycle.KeyDown
        Try
            ' Checking the label's visibility makes the reveal happen once, so repeated Ctrl+S
            ' presses do not keep enlarging the form.
            If e.Control And e.KeyCode = Keys.S And LblBusinessDate.Visible = False Then
                Me.Height = CInt(Me.Height * 1.25)
                LblBusinessDate.Visible = True
                dtpBizDate.Visible = True
                LblLastBusinessDate.Visible = True
                dtpLstBizDate.Visible = True
                LblLLastBusinessDate.Visible = True
                dtpLstLstBizDate.Visible = True

                LblSequenceOption.Top = YSequenceOption
                LblCurrentSequence.Top = YCurrentSequence
                LblLockEndDay.Top = YLockEndDay
                cboSequence.Top = YcboSequence
                cmbCurrSequence.Top = YcmbCurrSequence
                cboEODLock.Top = YcboEODLock
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Details load only in update mode with a bound value. A new cycle keeps the defaults that
    ''' Init set.
    ''' </summary>
    Private Sub CmbCycle_LostFocus(sender As System.Object, e As System.EventArgs) Handles CmbCycle.LostFocus
        Try

            If CmbCycle.Text = "" Then
                Exit Sub
            End If

            If bNew = False AndAlso CmbCycle.EditValue IsNot Nothing Then
                Call LoadDetails()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ComboControl_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles cmbCurrSequence.ProcessNewValue, CmbCycle.ProcessNewValue

        Try
            ' For the cycle box the typed text must be a whole number: "3" passes, while "abc"
            ' clears the box, shows a warning and re-validates dvpCyc so that its error mark
            ' matches the now empty box.
            If sender.name = "CmbCycle" Then
                Dim iCycle As Integer

                If Integer.TryParse(CmbCycle.Text, iCycle) = False Then

                    CmbCycle.Text = ""
                    MsgBox(MYLanguage.Str_InvalidCycle, MsgBoxStyle.Information, MYLanguage.Str_Error)

                    dvpCyc.Validate()
                    Exit Sub
                End If
            End If

            If sender.text <> Nothing Then
                ' The trailing number of the cycle text counts, so "3" gives " qCycle =2". The
                ' cycle text is used even when the sender is the current-sequence box. An empty
                ' cycle text makes the conversion throw, which goes to the policy handler.
                LoadCmbCtrl(sender, sender.text, " qCycle =" & CStr(GetCycleIndex(CmbCycle.Text)))
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Methods Area"

    ''' <summary>
    ''' Dispatches on the control's name. v_sKey narrows the lookup to the typed text, but only the
    ''' cycle branch uses v_sCondition, since the sequence branch builds its own filter from the
    ''' sequence option.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing _
                                   , Optional ByVal v_sCondition As String = Nothing)
        Try
            Select Case v_ObjCmb.Name
                Case "CmbCycle"
                    Dim strField = "Description"
                    Dim strHeader = "Description"
                    Dim strWidth = "80"
                    Dim dt As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

                    dt = FendarenServices.UtilityService.GetLookUpData(strField, "_aaAAACycleSdf", v_sKey, v_sCondition, Nothing, Nothing)

                    ' A matching row means the cycle exists, so the form goes to update mode. With
                    ' no rows the user is offered to create it.
                    If dt.Rows.Count > 0 Then
                        Call SetCMB(v_ObjCmb, dt, strField, strHeader, strWidth, 0, 0)
                        bNew = False
                        btnSave.Text = "&Update"
                    Else
                        Dim result As MsgBoxResult = (MsgBox(MYLanguage.Str_NewCycleContent, MsgBoxStyle.OkCancel, MYLanguage.Str_NewCycle))

                        If result = MsgBoxResult.Ok Then
                            ' The typed number becomes the value, and Init with bNew True keeps it
                            ' while resetting the other editors. If the user types 4, Save later
                            ' writes the description "Cycle 4" to row index 3.
                            CmbCycle.SetMyValue(CmbCycle.Text)
                            bNew = True
                            btnSave.Text = "&Save"
                            Call Init()
                        Else
                            CmbCycle.Text = ""
                        End If

                        Exit Select
                    End If

                Case "cmbCurrSequence"
                    ' Validation runs first so an empty sequence option shows its error. Without
                    ' an option there is no column to query, so nothing is loaded.
                    dvpCycle.Validate()

                    If cboSequence.Text = "" Then
                        Exit Sub
                    End If

                    ' The option text with its spaces removed names the sequence column. For
                    ' example, "Seq A" gives the fields "SeqA|ScriptDesc", where the pipe
                    ' separates the columns, headers and widths, and the filter "SeqA<>0" keeps
                    ' only rows where that column is nonzero.
                    Dim strField = Trim(cboSequence.Text.Replace(" ", String.Empty)) & "|" & "ScriptDesc"
                    Dim strHeader = "Sequence No." & "|" & "Sequence Desc"
                    Dim strWidth = "50" & "|" & "300"
                    Dim dt As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

                    dt = FendarenServices.UtilityService.GetLookUpData(strField, "BoAAASODEODSdf", v_sKey, cboSequence.Text.Replace(" ", String.Empty) & "<>0", Nothing, cboSequence.Text.Replace(" ", String.Empty))

                    Call SetCMB(v_ObjCmb, dt, strField, strHeader, strWidth, 0, 0)

            End Select


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Walks back from the end over digits and returns the trailing number minus one. For "Cycle
    ''' 12" the walk stops at index 6, "12" is converted, and the result is 11. Text without
    ''' trailing digits leaves an empty substring, and CInt throws on it.
    ''' </summary>
    Private Function GetCycleIndex(ByVal v_sText As String) As Integer
        Dim iStart As Integer = v_sText.Length
        Do While iStart > 0 AndAlso Char.IsDigit(v_sText(iStart - 1))
            iStart -= 1
        Loop
        Return CInt(v_sText.Substring(iStart)) - 1
    End Function

    Private Sub LoadDetails()
        Try
            Dim dt As RS_Setting.dsClSetting._aaAAACycleSdfDataTable
            Dim iRowNo As Integer

            dvpCyc.Validate()

            ' The row index is the trailing number minus 1, so "Cycle 3" gives 2.
            iRowNo = GetCycleIndex(CmbCycle.EditValue.ToString)

            dt = FendarenServices.SettingService.GetCycleDetails(iRowNo)

            ' With no row at that index, every editor keeps its current value.
            If dt.Rows.Count < 1 Then
                Exit Sub
            End If

            With dt.Item(0)
                dtpBizDate.DateTime = .BoBizDate
                dtpLstBizDate.DateTime = .BoLstBizDate
                dtpLstLstBizDate.DateTime = .BoLstLstBizDate
                cboSequence.Text = .OptSeq
                cmbCurrSequence.SetMyValue(CStr(.CurSeq))
                ' The lock is shown as the Boolean's own text, which BtnSave_Click parses with
                ' CBool whenever it matches neither localized caption.
                cboEODLock.Text = CStr(.EODLock)
            End With

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Try

            ' Nothing is saved unless dvpCycle passes, and the user must also confirm below.
            If dvpCycle.Validate = True Then
                Dim strString, strMsg, strDesc As String
                Dim iRowNo As Integer

                strString = CmbCycle.EditValue.ToString
                ' This uses the same trailing-number index as LoadDetails, so an update writes
                ' back to the row that was loaded.
                iRowNo = GetCycleIndex(strString)

                If bNew = True Then
                    strMsg = MYLanguage.Str_AddCycle
                    strDesc = "Cycle " & CmbCycle.EditValue
                Else
                    strMsg = MYLanguage.Str_UpdateCycle
                    strDesc = CmbCycle.EditValue
                End If

                If MessageBox.Show(strMsg, MYLanguage.Str_Confirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' CInt on the current sequence throws for empty or non-numeric text, and the
                    ' policy handler deals with it. The lock becomes True when its text equals
                    ' Str_True, False when it equals Str_False, and otherwise comes from CBool, so
                    ' a raw "True" loaded by LoadDetails also counts.
                    FendarenServices.SettingService.UpdateCycleSequence(iRowNo, strDesc, dtpBizDate.DateTime, dtpLstBizDate.DateTime _
                                                           , dtpLstLstBizDate.DateTime, cboSequence.Text, CInt(cmbCurrSequence.Text) _
                                                           , (cboEODLock.Text = MYLanguage.Str_True OrElse (cboEODLock.Text <> MYLanguage.Str_False AndAlso CBool(cboEODLock.Text))))

                    MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Resets add mode before the form closes after a successful save.
                    bNew = False

                    MyBase.Close()
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
