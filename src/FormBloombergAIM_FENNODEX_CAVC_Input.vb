' A dialog that collects a fund group and a stock code from two lookup combos whose lists are
' filled only on demand. Pressing a combo's ellipsis button loads its full list, and typing text
' that isn't in the list reloads it using that text as a key; either way the popup then opens. On
' Generate, a passing validation copies both texts into the fields and closes the form. Callers
' read the result through GetResult after the form closes.
Imports DevExpress.XtraEditors.Controls
Public Class FormBloombergAIM_FENNODEX_CAVC_Input
    ''' <summary>
    ''' These fields stay "" unless Generate succeeds, so closing the form any other way makes
    ''' GetResult return empty strings.
    ''' </summary>
    Private m_sFundGrp As String = ""
    Private m_sStockCode As String = ""

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler CmbFundGroup.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed

        AddHandler CmbFundGroup.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    Public Sub GetResult(ByRef r_sFundGrp As String, ByRef r_sStockCode As String)
        r_sFundGrp = m_sFundGrp
        r_sStockCode = m_sStockCode
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' The list source is chosen by the control's upper-cased name, so renaming a combo in
            ' the designer makes this do nothing for it.
            Select Case UCase(CType(v_ObjCmb, DevExpress.XtraEditors.LookUpEdit).Name)
                Case "CMBFUNDGROUP"
                    QuickCMBLoad("FUNDGRPSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSTOCKCODE"
                    QuickCMBLoad("EQTSECURITYPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                ' The sender is late-bound, so ShowPopup works only because both handlers are
                ' attached to LookUpEdit controls.
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Delete Then
                sender.EditValue = ""
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB, an empty Text also equals Nothing, so clearing the text triggers no reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnGenerate_Click(sender As Object, e As EventArgs) Handles BtnGenerate.Click
        Try
            ' If validation fails, the fields keep their old values and the form stays open.
            If DvpSave.Validate Then
                m_sFundGrp = CmbFundGroup.Text
                m_sStockCode = CmbStockCode.Text
                Me.Close()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
