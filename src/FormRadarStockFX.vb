' Converts the combined net proceeds of a set of stock rows into another currency, then splits the
' converted amount back across the rows. SetTable must be called before the form loads, because
' Load reads the shared table to show the first row's settlement currency and the sum of absolute
' NetProceed values. Validating the FX rate fills the FX net proceed as that sum divided by the
' rate. Save writes the currency, the rate and a per-row share into the caller's table in place,
' then closes the form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Class FormRadarStockFX
    ''' <summary>
    ''' Rows shared with the caller; Load reads them and Save overwrites their FX columns.
    ''' </summary>
    Private m_DT As DataTable
    ''' <summary>
    ''' Total units used as the divisor for each row's share in Save; it stays zero unless SetTable
    ''' supplies it.
    ''' </summary>
    Private m_dTotalUnitDone As Double = 0
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        AddHandler CType(CmbCurrency, ButtonEdit).ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CType(CmbCurrency, LookUpEditBase).ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CType(CmbCurrency, TextEdit).Spin, AddressOf CmbControl_Spin
    End Sub
    ''' <summary>
    ''' Keeps a reference to the caller's table, so the values written on save are visible to the
    ''' caller without any copy back.
    ''' </summary>
    Public Sub SetTable(ByRef v_DT As DataTable, v_dTotalUnitDone As Double)
        m_DT = v_DT
        m_dTotalUnitDone = v_dTotalUnitDone
    End Sub
    Private Sub ApplyUIText()
        ''--APPLY CAPTION MESSAGE
        Me.Text = MYLanguage.Str_Forex
        LblTitle.Text = MYLanguage.Str_Forex

        LblCommCurrency.Text = MYLanguage.Lbl_CommodityCcyID
        LblCommNetProceed.Text = MYLanguage.Lbl_NetProceed
        LblFXCurrency.Text = MYLanguage.Lbl_CurrencyPair
        LblFXRate.Text = MYLanguage.Lbl_FXRate
        LblFXNetProceed.Text = MYLanguage.Lbl_FXNetProceed

        BtnSave.Text = MYLanguage.Btn_Save

        ''--APPLY TOOLTIPS
        TxtCommCurrency.SuperTip = GetSuperTips(MYLanguage.Stt_ComCcyID, MYLanguage.Stc_ComCcyID)
        TxtCommNetProceed.SuperTip = GetSuperTips(MYLanguage.Stt_NetProceed, MYLanguage.Stc_NetProceed)
        CmbCurrency.SuperTip = GetSuperTips(MYLanguage.Stt_CurrencyPair, MYLanguage.Stc_CurrencyPair)
        TxtFXRate.SuperTip = GetSuperTips(MYLanguage.Stt_FXRate, MYLanguage.Stc_FXRate)
        TxtFXNetProceed.SuperTip = GetSuperTips(MYLanguage.Stt_FXNetProceed, MYLanguage.Stc_FXNetProceed)

        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
    End Sub
#Region "Control.Event"
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Matched on the upper-cased control name; any other combo name loads nothing.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBCURRENCY"
                    QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The list is loaded only when this button is pressed, so it reflects the data at that
            ' moment; the other handled button kind clears the selection.
            If e.Button.Kind = CType(1, DevExpress.XtraEditors.Controls.ButtonPredefines) Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = -10 Then
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Typed text is passed as the lookup key so the reloaded list can match it.
            If sender.Text <> Nothing Then
                ''AVOID EMPTY STRING
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        ' Marking the spin as handled stops the arrow keys and mouse wheel from stepping through
        ' values.
        e.Handled = True
    End Sub
#End Region
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Nothing is written and the form stays open unless validation passes.
            Dim bValid As Boolean = DvpSave.Validate
            Dim dTotalFXNetProceed As Double = 0
            If bValid Then
                For i = 0 To m_DT.Rows.Count - 1 Step 1
                    m_DT(i)("FXCurrency") = CmbCurrency.Text
                    m_DT(i)("FXRate") = TxtFXRate.Text
                    ' Each row gets its quantity's share of the total, converted. With total
                    ' 1,000.00, rate 4, 300 units and three rows of 100: (100/300)*1000/4 =
                    ' 83.333, rounded to 83.33.
                    m_DT(i)("FXNetProceed") = Math.Round(((m_DT(i)("Quantity") / m_dTotalUnitDone) * CDbl(TxtCommNetProceed.Text)) / TxtFXRate.Text, 2)
                    dTotalFXNetProceed = dTotalFXNetProceed + m_DT(i)("FXNetProceed")
                Next
                ' Rounding can leave the sum short. In the example the rows give 249.99 against a
                ' displayed 250.00, so the 0.01 gap goes onto the first row.
                If CDbl(TxtFXNetProceed.Text) - dTotalFXNetProceed <> 0 Then m_DT(0)("FXNetProceed") = m_DT(0)("FXNetProceed") + (CDbl(TxtFXNetProceed.Text) - dTotalFXNetProceed)

                Me.Close()

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub FormRadarStockFX_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim NetProceedTotal As Double = 0
            For i = 0 To m_DT.Rows.Count - 1 Step 1
                If i = 0 Then TxtCommCurrency.Text = m_DT(i)("SettCurrency")
                ' Absolute values keep negative proceeds from cancelling positive ones. Only the
                ' first row supplies the commodity currency.
                NetProceedTotal = NetProceedTotal + Math.Abs(m_DT(i)("NetProceed"))
            Next
            TxtCommNetProceed.Text = FormatNumber(NetProceedTotal, 2, TriState.False, TriState.UseDefault, TriState.True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub TxtFXNetProceed_Validated(sender As Object, e As EventArgs) Handles TxtFXNetProceed.Validated
        Try
            ' Non-numeric text is left as typed; only numbers are reformatted to two decimals.
            If IsNumeric(TxtFXNetProceed.Text) Then TxtFXNetProceed.Text = FormatNumber(TxtFXNetProceed.Text, 2, TriState.False, TriState.UseDefault, TriState.True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub TxtFXRate_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles TxtFXRate.Validated
        Try
            ' Runs on each rate validation and overwrites any amount typed earlier. A non-numeric
            ' rate makes CDbl throw, which goes to the exception policy.
            TxtFXNetProceed.Text = FormatNumber(Math.Round((CDbl(TxtCommNetProceed.Text) / CDbl(TxtFXRate.Text)), 2), 2, TriState.False, TriState.UseDefault, TriState.True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
