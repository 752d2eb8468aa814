''' <summary>
''' Dialog that collects two radio-group choices and returns them to the caller as strings. Init
''' fills captions and tooltips from MYLanguage and preselects defaults. BtnOK_Click copies the
''' selected values into vLocal and vPurchase and closes the form, while BtnCancel_Click blanks
''' them. The caller reads the result through returnLocalnPurchase, which gives the choices only
''' after OK has stored them.
''' </summary>
Public Class FormRadarStockPrintConfirmation
    Dim vLocal As String = ""
    Dim vPurchase As String = ""
    Public Sub New()
        InitializeComponent()
        Init()
    End Sub
    Sub Init()
        Me.Text = MYLanguage.Stt_PrintConfirmation
        LblTitle.Text = MYLanguage.Stt_PrintConfirmation

        lblLocal.Text = MYLanguage.Lbl_LocalOrForeign
        lblPurchase.Text = MYLanguage.Lbl_PurchaseOrSale

        BtnOK.Text = MYLanguage.Btn_OK
        BtnOK.SuperTip = GetSuperTips(MYLanguage.Stt_OK, MYLanguage.Stc_OK)

        BtnCancel.Text = MYLanguage.Btn_Cancel
        BtnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_Cancel)

        ' These defaults let OK succeed without any click.
        rgLocal.SelectedIndex = 0
        rgPurchase.SelectedIndex = 2

    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click


        If rgLocal.EditValue = 0 Or rgLocal.EditValue = 1 Or rgLocal.EditValue = 2 Then
            ' Value 2 skips the purchase check that values 0 and 1 need.
            If rgLocal.EditValue = 2 Then
                vLocal = rgLocal.EditValue.ToString
                vPurchase = rgPurchase.EditValue.ToString
                Me.Close()
            Else
                If rgPurchase.EditValue = Nothing Then
                    MessageBox.Show("Please do the selection before click the button.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    vLocal = rgLocal.EditValue.ToString
                    vPurchase = rgPurchase.EditValue.ToString
                    Me.Close()
                End If
            End If
        Else
            MessageBox.Show("Please do the selection before click the button.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)


        End If

    End Sub
    ''' <summary>
    ''' Both values come back blank unless both were set, so cancel and any other close look the
    ''' same.
    ''' </summary>
    Sub returnLocalnPurchase(ByRef pLocal As String, ByRef pPurchase As String)
        If vLocal <> "" And vPurchase <> "" Then
            pLocal = vLocal
            pPurchase = vPurchase
        Else
            pLocal = ""
            pPurchase = ""
        End If

    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        vLocal = ""
        vPurchase = ""
        Me.Close()
    End Sub

End Class
