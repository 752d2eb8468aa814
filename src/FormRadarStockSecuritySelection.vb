' Runs a dialog where the user picks an exchange and then a security code, and hands the chosen
' code back to the caller. Both lookup combos share one set of event handlers, and their lists are
' filled only when the dropdown button is pressed or text is typed, through LoadCMB. The security
' list is filtered by the exchange text, so the exchange should be chosen first. Validating the
' code fills in the name and currency fields, and Add stores the code and closes the form, after
' which Get_SelectedSecCode returns it.
Imports FendarenControls
Imports FendarenServiceRef
Public Class FormRadarStockSecuritySelection
    ''' <summary>
    ''' Stays empty unless BtnAdd is clicked, so a caller can treat an empty result as no selection.
    ''' </summary>
    Dim M_SecCode As String = ""
    Private Sub ApplyUIText()
        lblExchange.Text = MYLanguage.Lbl_Exchange
        lblSecCode.Text = MYLanguage.Lbl_SecCode
        lblSecName.Text = MYLanguage.Lbl_SecName
        lblSecCurrency.Text = MYLanguage.Lbl_Currency

        Me.Text = MYLanguage.Hdr_SecuritySelection
        LbTitle.Text = MYLanguage.Hdr_SecuritySelection
        LbSubTitle.Text = MYLanguage.Str_SelectSecurityToPurchase
        GrpStockSelection.Text = MYLanguage.Hdr_SecurityInformation

        BtnAdd.Text = MYLanguage.Btn_Add

        CmbExchange.SuperTip = GetSuperTips(MYLanguage.Stt_Exchange, MYLanguage.Stc_Exchange)
        CmbSecCode.SuperTip = GetSuperTips(MYLanguage.Stt_Security, MYLanguage.Stc_Security)
    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call ApplyUIText()

        ' Both combos get the same three handlers, and LoadCMB tells them apart by control name.
        AddHandler CmbExchange.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbExchange.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbExchange.Spin, AddressOf CmbControl_Spin
        AddHandler CmbSecCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbSecCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbSecCode.Spin, AddressOf CmbControl_Spin
    End Sub
#Region "Control Event Handling"
    'Handles the show dropdown and clear buttons
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        'Shows the dropdown when the dropdown button is clicked
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                ' The list is reloaded on every dropdown click before the popup opens, so the
                ' security list follows the current exchange text.
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = -10 Then
                ' For the other button kind checked here, the value is reset to an empty string.
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    'Handles searching of combobox
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Only non-empty typed text triggers a reload, passing that text as the search key so
            ' the popup shows matching entries.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    'Disable the ability to spin the value of the combobox when scrolling
    Private Sub CmbControl_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        ' Marking the event handled stops the mouse wheel from stepping through values.
        e.Handled = True
    End Sub
#End Region
    Private Sub LoadCMB(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = Nothing)
        Try
            ' The control names must stay CmbExchange and CmbSecCode in any letter case; any other
            ' name matches no case and nothing is loaded.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBEXCHANGE"
                    QuickCMBLoad("EXCHANGESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSECCODE"
                    ' The current CmbExchange text is passed as the filter, as it stands, even
                    ' when it is empty.
                    QuickCMBLoad("EQTSECURITYPDFBYEXCHANGE", v_ObjCmb, v_sKey, CmbExchange.Text, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbSecCode_Validated(sender As Object, e As EventArgs) Handles CmbSecCode.Validated
        Try
            ' Two separate lookups keyed on the typed code fill the name and the currency, and
            ' they run each time the combo is validated.
            TxtSecName.Text = FendarenServices.UtilityService.GetDesc("StockName",
                                                                   "aaAAASecuritySdf",
                                                                   "qStockCode",
                                                                   CmbSecCode.Text,
                                                                   "")
            TxtSecCurrency.Text = FendarenServices.UtilityService.GetDesc("StockCurrency",
                                                                       "aaAAASecuritySdf",
                                                                       "qStockCode",
                                                                       CmbSecCode.Text,
                                                                       "")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        Try
            ' The text is read here rather than on validation, so it is whatever the combo shows
            ' at the moment Add is clicked.
            M_SecCode = CmbSecCode.Text
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Meant to be called after the form closes; it returns an empty string if the form was closed
    ''' without Add.
    ''' </summary>
    Public Function Get_SelectedSecCode() As String
        Return M_SecCode
    End Function
End Class
