' A user control that lets the user choose one of three ad-hoc process types in CmbTranType, shows
' or enables the matching date and lookup editors, and on BtnProcess reports the result through
' LblMsg, the progress bar and a message box. The four lookup editors share one pair of handlers:
' pressing the ellipsis button or typing a new value calls LoadCmb, which picks a data source and
' filter from the editor's name, and then the popup opens. The business date and the RollCheckDate
' setting are read once per instance and reused as the default and the lower bound of dtpAccDate.
' ShowWaitForm opens the shared splash screen that SetWaitFormText writes to, so it must run
' first.
Imports DevExpress.XtraEditors.Controls
Imports FendarenControls
Imports DevExpress.XtraEditors

Public Class UcUTFAdHocProcess
    ''' <summary>
    ''' Field initializers run before the constructor body, so Init and EnableCtrl can rely on both
    ''' dates. Neither field is reassigned while the control stays open.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' The setting value is converted implicitly to Date.
    ''' </summary>
    Dim dtRollCheckDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("RollCheckDate")

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Init()

        ' LoadCmb tells the four editors apart only by their Name, so renaming a control stops its
        ' list from loading.
        AddHandler cmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbAgentTo.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed

        AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbAgentTo.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    Private Sub Init()
        dtpAccDate.DateTime = dtBizDate
        ' If this changes the selection, SelectedIndexChanged runs EnableCtrl and lays out the
        ' editors for type 0.
        CmbTranType.SelectedIndex = 0
        dtpAccDate.Properties.MinValue = dtRollCheckDate
    End Sub

    ''' <summary>
    ''' Every editor is first reset to a baseline, and the selected type then adjusts it. This means
    ''' each change starts from the same state, and values cleared here are discarded on every type
    ''' change.
    ''' </summary>
    Private Sub EnableCtrl()
        Dim bDisable As Boolean
        Dim arrCtrl() As Object = {dtpAccDate}

        cmbFundCode.Enabled = True
        cmbAgentCode.Enabled = True
        cmbStockCode.Enabled = True
        cmbAgentTo.Enabled = False
        cmbAgentTo.Visible = False
        LblAgentTo.Visible = False
        lblAgentCode.Text = "Agent Code:"

        ' Any other index, such as -1 when nothing is selected, leaves bDisable False. The date
        ' editor then ends up disabled, and the Else branch hides it.
        Select Case CmbTranType.SelectedIndex
            Case 0
                bDisable = True
            Case 1, 2
                bDisable = False
        End Select

        For Each obj As Object In arrCtrl
            ' obj.Enabled is resolved by late binding at run time because obj is typed Object.
            obj.Enabled = bDisable
        Next

        If CmbTranType.SelectedIndex = 1 Then '20191126 - Re-Unitisation Process
            dtpAccDate.Visible = True
            dtpAccDate.Enabled = True
            dtpAccDate.EditValue = dtBizDate

            cmbFundCode.Enabled = False
            cmbAgentCode.Enabled = False
            cmbFundCode.SetMyValue("")
            cmbAgentCode.SetMyValue("")
        ElseIf CmbTranType.SelectedIndex = 2 Then '20191126 - Change Agent Process
            dtpAccDate.Visible = True
            dtpAccDate.Enabled = True
            dtpAccDate.EditValue = dtBizDate

            cmbFundCode.Enabled = True
            cmbAgentCode.Enabled = True
            cmbAgentTo.Enabled = True
            cmbAgentTo.Visible = True
            LblAgentTo.Visible = True
            lblAgentCode.Text = "Agent From:"
            cmbFundCode.SetMyValue("")
            cmbAgentCode.SetMyValue("")
            cmbAgentTo.SetMyValue("")

            cmbStockCode.Enabled = False
        Else
            dtpAccDate.Visible = bDisable
            dtpAccDate.EditValue = dtBizDate
        End If

        '20181002 - Progress Bar
        PBarBatch.Position = CInt((0))
        LblPercent.Text = CInt((0)) & " %"
        LblMsg.Text = "Process - "
    End Sub

    ''' <summary>
    ''' v_sKey holds the typed text, or is empty when the ellipsis is pressed, and is passed to
    ''' QuickCMBLoad with a source name and filter expression.
    ''' </summary>
    Private Sub LoadCmb(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = "")
        Try
            Select Case v_ObjCmb.Name.ToUpper
                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, "Inactive = 0", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBAGENTCODE"
                    QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, "Status = 'A'", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSTOCKCODE"
                    QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, "", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBAGENTTO"
                    ' The Agent To list excludes the agent chosen in cmbAgentCode. Appending ""
                    ' turns Nothing into an empty string, and quotes are doubled so a code like
                    ' A'B becomes A''B inside the filter literal.
                    QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, "Status = 'A' And qAgentCode <> '" & Replace(cmbAgentCode.EditValue & "", "'", "''") & "'", Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' HandleException decides whether the error is rethrown. When it returns False, the
            ' error stops here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button reloads the list before the popup opens; other buttons fall
            ' through with no action here.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCmb(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Each typed value reloads the list filtered by that text and reopens the popup.
            If sender.Text IsNot Nothing Then
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbTranType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTranType.SelectedIndexChanged
        Try
            EnableCtrl()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    Private Sub BtnProcess_Click(sender As Object, e As EventArgs) Handles BtnProcess.Click
        Try


            ' Whatever the selected index is, including none, the code after this Select sets
            ' progress to 100 % and shows "Done".
            Select Case CmbTranType.SelectedIndex
                Case 0 'Reimport Price 
                    LblMsg.Text = "Import Done from " & dtpAccDate.DateTime.Date.ToString("dd-MMM-yyyy") & " to " & dtBizDate.ToString("dd-MMM-yyyy") & "!"
                    Exit Select
                Case 1 '20201126 - Re-UnitisationProcess
                    ShowWaitForm(True)

                    SetWaitFormText("Re-Unitisation Process", "Re-Unitisation Process for UTF Stock Code: " & cmbStockCode.EditValue & " on " & dtpAccDate.DateTime.Date.ToString("dd-MMM-yyyy") & ".")

                    LblMsg.Text = "Re-Unitisatin Process Done for UTF Stock Code: " & cmbStockCode.EditValue & " on " & dtpAccDate.DateTime.Date.ToString("dd-MMM-yyyy") & "!"
                Case 2 'Change Agent Process
                    ShowWaitForm(True)
            End Select

            PBarBatch.Position = 100
            LblPercent.Text = 100 & " %"

            ' The wait form is also closed in the Catch block, so one opened for type 1 or 2 does
            ' not stay on screen after an exception.
            ShowWaitForm(False)

            Call MsgBox("Done", MsgBoxStyle.Information, "Process Done")
        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub ShowWaitForm(bCaption As Boolean)
        Try
            If bCaption Then
                ' Any open splash form is closed first, so only one wait form is shown at a time.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                ' Shows FormProcessing over this control with fade-in and fade-out.
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub SetWaitFormText(v_sCaption As String, Optional v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' SplashScreenManager.Default refers to the form opened by ShowWaitForm(True). "
            ' Please wait..." is always appended, even when v_sDesc is empty.
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
