' Handles face-value entry and a few related controls on the bond transaction control. The key
' filter admits digits, a decimal point and k/m/b suffixes, validation accepts that shorthand, and
' leaving the box converts it with ConvertTXTtoDecimal and rewrites it as a formatted number.
' Toggling cross trade refreshes the limit grid, a nonzero frequency recalculates price and yield,
' and the increase-limit button opens a limit request dialog. Each handler passes exceptions to
' ExceptionPolicy under "PresentationPolicy" and rethrows only when the policy says to.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports FendarenCommonLib
Imports FendarenMultilingual.Multilingual
Imports FendarenServiceRef

Partial Public Class UcRBBondTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub TxtTotalFaceValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTotalFaceValue.KeyPress
        Try
            Select Case e.KeyChar
                ' Suffix letters pass so shorthand such as "5k" can be typed, and Back and Enter
                ' pass so editing still works.
                Case "k", "K", "m", "M", "b", "B", ChrW(Keys.Back), ChrW(Keys.Enter), "."
                    e.Handled = False
                Case Else
                    If Not IsNumeric(e.KeyChar) Then
                        e.Handled = True
                        Exit Sub
                    End If
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    Private Sub TxtTotalFaceValue_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTotalFaceValue.LostFocus
        Try
            Dim dblValue As Double

            ' Text that begins with a comma gets an error message and is left unformatted. Empty
            ' text is left as it is.
            If TxtTotalFaceValue.Text.StartsWith(",") Then
                MsgBox(MYLanguage.Str_InvalidUFV, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MYLanguage.Str_Invalid)
                Exit Sub
            End If
            If TxtTotalFaceValue.Text = "" Then Exit Sub

            Dim StrTotalValue As String = TxtTotalFaceValue.Text
            dblValue = ConvertTXTtoDecimal(StrTotalValue)
            ' Two decimals with grouping and no leading zero, so 1234.5 shows as "1,234.50" and
            ' 0.5 shows as ".50".
            TxtTotalFaceValue.Text = FormatNumber(dblValue, 2, TriState.False, TriState.True)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub TxtTotalFaceValue_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles TxtTotalFaceValue.Validating
        Try
            Dim Str As String
            If TxtTotalFaceValue.Text = "" Then Exit Sub
            ' A number of digits and commas with an optional decimal part and an optional suffix
            ' passes, so the suffix check below only sees other text, such as a lone "k".
            If Regex.IsMatch(TxtTotalFaceValue.Text, "^(?=.*[0-9])[0-9,]*\.?[0-9]*[kKmMbB]?$") Then
                e.Cancel = False
            Else
                ' The text is known to be non-empty here, so taking the last character cannot
                ' fail.
                Str = TxtTotalFaceValue.Text.Substring(TxtTotalFaceValue.Text.Length - 1)
                If Str = "k" OrElse Str = "K" OrElse Str = "M" OrElse Str = "m" OrElse Str = "b" OrElse Str = "B" Then
                    e.Cancel = False
                Else
                    ' Cancelling keeps focus in the box until the text is acceptable.
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub chkCrossTrade_CheckedChanged(sender As Object, e As EventArgs) Handles chkCrossTrade.CheckedChanged
        Try
            RefreshGridLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub txtFrequency_EditValueChanged(sender As Object, e As EventArgs) Handles txtFrequency.EditValueChanged
        Try
            ' Blank or zero frequency skips the recalculation. Non-numeric text makes CDbl throw,
            ' which lands in the handler below.
            If (txtFrequency.Text = "" OrElse CDbl(txtFrequency.Text) = 0) Then
                Exit Sub
            End If
            RecalcPriceYield()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnIncreaseLimit_Click(sender As Object, e As EventArgs) Handles BtnIncreaseLimit.Click
        Try
            Dim frm As New FormLimitAdditionalLimitRequest
            ' The asset class is looked up from the stock code typed in cmbBndStock and sent with
            ' the current user's ID.
            frm.Set_Para(SecurityManager.CurrentUser.U_ID, FendarenServices.UtilityService.GetDesc("ComplianceAssetClass", "aaAAASecuritySdf", "qStockCode", Me.cmbBndStock.Text, ""))
            ' Shown modally, so this handler waits until the dialog closes.
            frm.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
