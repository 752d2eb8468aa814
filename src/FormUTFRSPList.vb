' Edits one RSP record fetched by its RSP number. A caller sets the number through SetRSPNo before
' the form loads, because the Load handler reads it to fetch the record and fill the controls. The
' two code combos share one pair of handlers that fill their lists on demand through LoadCMB. Save
' copies the termination date, the inactive flag and a key-in stamp into row 0 of the loaded
' table, sends the whole table back through UpdateRSPSdf, then closes the form.
Imports DevExpress.Data.Utils
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports System.Linq
Public Class FormUTFRSPList

    ''' <summary>
    ''' Captions and SuperTips all come from MYLanguage; each SuperTip pairs a title string with a
    ''' content string through GetSuperTips.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_RSPList.ToUpper
        LblTitle.Text = MYLanguage.Str_RSPList.ToUpper
        GrpRSPList.Text = MYLanguage.Str_RSPList
        lblFundCode.Text = MYLanguage.Lbl_FundCode
        ChkDeclareInactive.Text = MYLanguage.Str_Inactive
        lblStockCode.Text = MYLanguage.Lbl_StockCode
        lblRSPNo.Text = MYLanguage.Lbl_GSTNo
        lblPayRefNo.Text = MYLanguage.Lbl_PaymentReference
        lblAccNo.Text = MYLanguage.Lbl_AccNo
        lblFrequency.Text = MYLanguage.Lbl_Frequency
        lblTerminationDate.Text = MYLanguage.Lbl_Date
        BtnSave.Text = MYLanguage.Btn_Save
        lblInactive.Text = MYLanguage.Lbl_InActive

        CmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        TxtRSPNo.SuperTip = GetSuperTips(MYLanguage.Stt_GSTNo, MYLanguage.Stc_GSTNo)
        TxtPayRefNo.SuperTip = GetSuperTips(MYLanguage.Stt_ReferenceNo, MYLanguage.Stc_ReferenceNo)
        TxtFrequency.SuperTip = GetSuperTips(MYLanguage.Stt_Frequency, MYLanguage.Stc_Frequency)
        dtInactiveDate.SuperTip = GetSuperTips(MYLanguage.Stt_IDate, MYLanguage.Stc_InactiveDate)
        TxtAccNo.SuperTip = GetSuperTips(MYLanguage.Stt_AccNo, MYLanguage.Stc_AccNo)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first, because ApplyUIText and the AddHandler calls both touch
    ''' designer-created controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        AddHandler Me.CmbStockCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler Me.CmbFundCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler Me.CmbStockCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
        AddHandler Me.CmbFundCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub

    ''' <summary>
    ''' Only the drop-down (Combo) button reloads the list, and other button kinds are ignored;
    ''' sender is a late-bound Object, so ShowPopup is resolved at run time.
    ''' </summary>
    Private Sub ComboControl_ButtonPressed(ByVal sender As Object, ByVal e As Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            ' The exception is rethrown only when HandleException returns True under
            ' "PresentationPolicy"; otherwise it is swallowed here, as in every handler in this
            ' form.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub ComboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB a string compared with Nothing is compared as "", so both empty and null text
            ' skip the reload.
            If sender.Text <> Nothing Then
                ' The typed text becomes the filter key, and the popup is reopened on the filtered
                ' list.
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            ' The source is chosen by upper-cased control name, "CMBFUNDCODE" to "FUNDSDF" and
            ' "CMBSTOCKCODE" to "STOCKSDF"; any other name loads nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSTOCKCODE"
                    ModClientUtility.QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' These hold whatever the setters received and stay "" until a setter runs.
    ''' </summary>
    Dim m_strStockCode As String = ""
    Dim m_strFundCode As String = ""
    Dim m_strRSPNo As String = ""
    Public Sub SetStockCode(ByVal v_strStockCode As String)
        Try
            m_strStockCode = v_strStockCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Public Sub SetFundCode(ByVal v_strFundCode As String)
        Try
            m_strFundCode = v_strFundCode
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Public Sub SetRSPNo(ByVal v_strRSPNo As String)
        Try
            m_strRSPNo = v_strRSPNo
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Starts as an empty table and is replaced by the fetched one; BtnSave_Click edits its row 0.
    ''' </summary>
    Dim DTRSPList As New FendarenServiceRef.RS_RadarUTF.DsProUTFFo.aaUTFRSPSdfDataTable
    Private Sub FormRSPList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' With no RSP number the text boxes are cleared; when the fetch returns zero rows the
            ' controls keep their designer values.
            If m_strRSPNo <> "" Then
                DTRSPList = FendarenServices.RadarUTFService.GetDataByRSPNo(m_strRSPNo)
                If DTRSPList.Rows.Count > 0 Then
                    CmbStockCode.SetMyValue(DTRSPList(0).qUTFStockCode)
                    CmbFundCode.SetMyValue(DTRSPList(0).qFundPortfolioCode)
                    TxtAccNo.Text = DTRSPList(0).qBankAccNo
                    TxtRSPNo.Text = DTRSPList(0).RSPNo
                    TxtPayRefNo.Text = DTRSPList(0).PayRefNo
                    dtInactiveDate.DateTime = DTRSPList(0).TerminationDate
                    TxtFrequency.Text = DTRSPList(0).Frequency
                    ' Inactive is stored as 1 or 0; If treats any nonzero value as True, so 1
                    ' checks the box.
                    ChkDeclareInactive.Checked = If(DTRSPList(0).Inactive, True, False)
                End If
            Else
                TxtAccNo.Text = ""
                TxtRSPNo.Text = ""
                TxtPayRefNo.Text = ""
                TxtFrequency.Text = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs only after dvpRSPList validation passes and the user answers Yes.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If dvpRSPList.Validate() Then
                If MessageBox.Show(MYLanguage.Str_ConfirmSave, MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' .Date drops the time, so 14:30 on a day is saved as midnight of that day.
                    DTRSPList(0).TerminationDate = dtInactiveDate.DateTime.Date
                    If ChkDeclareInactive.Checked Then
                        ' The checkbox maps back to the same 1/0 encoding that the Load handler
                        ' reads.
                        DTRSPList(0).Inactive = 1
                    Else
                        DTRSPList(0).Inactive = 0
                    End If
                    ' The key-in date comes from the service clock, and the key-in user from the
                    ' current security user.
                    DTRSPList(0).KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    DTRSPList(0).KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                    ' Only the fields set above change before the update; the other text boxes are
                    ' never written back to the row.
                    FendarenServices.RadarUTFService.UpdateRSPSdf(DTRSPList)
                    MessageBox.Show(MYLanguage.Str_Saved, MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The form closes only after a successful update, because any exception skips
                    ' the success message and the Close call.
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
