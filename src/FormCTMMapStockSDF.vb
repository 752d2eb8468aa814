' Edit form that maps an external stock code to a local stock code and a source type. A caller may
' pass an existing external code through SetExtCode before the form loads. Load then fetches that
' mapping, fills the fields and locks the external code. The stock lookup fills its list only when
' its ellipsis button is pressed or new text is typed. Save reads the mapping again by the shown
' external code, then updates the first row or adds a new one, writes the table back and closes.
Imports FendarenServiceRef

Public Class FormCTMMapStockSDF

    ''' <summary>
    ''' Empty means a new mapping, so Load skips the fetch; it is set only through SetExtCode.
    ''' </summary>
    Private m_sExtCode As String = ""
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_CTMStockMap
        LblSubTitle.Text = MYLanguage.Str_CTMStockMap

        LblLocalCode.Text = MYLanguage.Lbl_LocalStockCode
        LblExtCode.Text = MYLanguage.Lbl_ExtStockCode
        LblSource.Text = MYLanguage.Lbl_Source
        BtnSave.Text = MYLanguage.Btn_Save

        GrpContain.Text = MYLanguage.Str_MappingInformation

        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        TxtExtCode.SuperTip = GetSuperTips(MYLanguage.Stt_CTMExtFundCode, MYLanguage.Stc_CTMExtFundCode)
        TxtSource.SuperTip = GetSuperTips(MYLanguage.Stt_Source, MYLanguage.Stc_Source)
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' These handlers are attached here rather than with Handles, and they load the lookup's
        ' list only when it is asked for, not when the form opens.
        AddHandler Me.CmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.CmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' The upper-cased control name picks the data set, so any lookup other than
            ' CmbStockCode loads nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSTOCKCODE"
                    ' v_sKey is Nothing from a button press, or the typed text when called from
                    ' ProcessNewValue.
                    QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True; otherwise it is
            ' absorbed and the form stays as it was.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button reloads the list before opening the popup; other buttons
            ' keep their default behaviour.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                Call LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Empty text loads nothing; otherwise the typed text is passed as the key before the
            ' popup opens.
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
    ''' <summary>
    ''' Must be called before the form is shown, because Load reads the code only once.
    ''' </summary>
    Public Sub SetExtCode(ByVal v_sExtCode As String)
        m_sExtCode = v_sExtCode
    End Sub
    Private Sub FormEFMMapFundSDF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If m_sExtCode.Length > 0 Then
                Dim v_d_CTMMapStock = FendarenServices.MatchingEngineService.GetFoCTMMapStockByExtCode(m_sExtCode)
                If v_d_CTMMapStock.Rows.Count > 0 Then
                    Me.TxtExtCode.Text = m_sExtCode
                    Me.CmbStockCode.SetMyValue(v_d_CTMMapStock.Item(0).qLocalCode)
                    Me.TxtSource.Text = v_d_CTMMapStock.Item(0).SourceType
                    ' Locking the external code keeps Save looking up the same row that was loaded
                    ' here.
                    Me.TxtExtCode.Enabled = False
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If dvpSave.Validate Then
                ' Querying again by the text box value decides between updating an existing
                ' mapping and inserting a new one.
                Dim v_d_CTMMapStock = FendarenServices.MatchingEngineService.GetFoCTMMapStockByExtCode(Me.TxtExtCode.Text)

                If v_d_CTMMapStock.Rows.Count > 0 Then
                    ' Only the first returned row is changed, and the lookup's display text is
                    ' stored as the local code.
                    v_d_CTMMapStock.Item(0).qLocalCode = Me.CmbStockCode.Text
                    v_d_CTMMapStock.Item(0).SourceType = Me.TxtSource.Text
                    v_d_CTMMapStock.Item(0).KeyInDate = DateTime.Now
                    v_d_CTMMapStock.Item(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                Else
                    Dim v_dr As RS_MatchingEngine.DsProGenFo.FoCTMMapStockPdfRow = v_d_CTMMapStock.NewFoCTMMapStockPdfRow
                    v_dr.qExtCode = Me.TxtExtCode.Text
                    v_dr.qLocalCode = Me.CmbStockCode.Text
                    v_dr.SourceType = Me.TxtSource.Text
                    v_dr.KeyInDate = DateTime.Now
                    v_dr.KeyInBy = SecurityManager.CurrentUser.U_ID
                    v_d_CTMMapStock.Rows.Add(v_dr)
                End If

                ' One call sends the table with either the modified row or the added row.
                FendarenServices.MatchingEngineService.UpdateFoCTMMapStockPdf(v_d_CTMMapStock)
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The form closes only after the update succeeds; an exception skips this and
                ' leaves it open.
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
