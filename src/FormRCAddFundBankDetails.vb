' A dialog where the user picks a fund code for a currency set by the caller, and the chosen code
' is handed back. The caller should call set_CurrencyCode before the form loads, because the Load
' handler puts that value into the currency box. After the form closes, Get_NewFundCode returns
' the fund text, or Nothing if Add never passed validation. The fund lookup is filled on demand: a
' button press or newly typed text calls LoadCMB, then opens the popup. Every handler passes its
' exceptions to the "PresentationPolicy" policy and rethrows them when the policy says to.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Class FormRCAddFundBankDetails
    ''' <summary>
    ''' It is read only in the Load handler, so setting it after the form is shown has no effect.
    ''' </summary>
    Private m_CurrencyCode As String
    ''' <summary>
    ''' It stays Nothing unless btnAdd_Click passes validation.
    ''' </summary>
    Private m_NewFundCode As String
    ''' <summary>
    ''' It must run after InitializeComponent, because it writes to the designer-created controls.
    ''' </summary>
    Private Sub ApplyUIText()
        With MainMdl.MYLanguage
            Me.lblFund.Text = .Lbl_FundCode
            Me.lblCurrency.Text = .Lbl_Currency
            Me.btnAdd.Text = .Btn_AddNew

            Me.GcAddFundBank.Text = .Hdr_AddFundBankInfo

            Me.Text = .Hdr_CashAddFundBankDetail
            Me.LbTitle.Text = .Hdr_CashAddFundBankDetail

            Me.cmbFundCode.SuperTip = GetSuperTips(.Stt_FundCode, .Stc_FundCode)
            Me.CmbCurrency.SuperTip = GetSuperTips(.Stt_CurrencyCode, .Stc_CurrencyCode)
            Me.btnAdd.SuperTip = GetSuperTips(.Stt_AddNew, .Stc_AddNewCashFlow)
        End With

    End Sub
    Public Sub set_CurrencyCode(v_sCurrencyCode As String)
        m_CurrencyCode = v_sCurrencyCode
    End Sub
    Public Function Get_NewFundCode() As String

        Return m_NewFundCode

    End Function
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            ApplyUIText()

            ' These handlers are attached here rather than with Handles, so these lines are what
            ' connect them.
            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only a control named cmbFundCode is loaded, compared without regard to case; any other
    ''' lookup is left unchanged.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)

        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFUNDCODE"
                ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

        End Select
    End Sub

    ''' <summary>
    ''' Both branches do the same thing, so any button kind reloads the list before the popup opens.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            'Data loading before opening is a new value
            If e.Button.Kind = ButtonPredefines.Plus Then
                LoadCMB(sender)
                sender.ShowPopup()
            Else
                LoadCMB(sender)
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
            ' In VB an empty string equals Nothing, so empty text skips the reload.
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
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            ' The fund code is captured and the form closed only when dvpAdd validation succeeds.
            If Me.dvpAdd.Validate Then
                m_NewFundCode = Me.cmbFundCode.Text
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub FormRCAddFundBankDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Me.CmbCurrency.SetMyValue(m_CurrencyCode)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
