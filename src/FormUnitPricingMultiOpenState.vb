Imports FendarenMultilingual
Imports FendarenServiceRef
Imports DevExpress.XtraEditors

''' <summary>
''' Lists the funds with more than one open pricing state; any close by the user triggers removal of
''' the extra open states.
''' </summary>
Public Class FormUnitPricingMultiOpenState

#Region "Construction"
    ''' <summary>
    ''' Create the form and show the given open state records
    ''' </summary>
    ''' <param name="v_DT"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal v_DT As DataTable)
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Call ApplyUIText()
            Call FillGrid(v_DT)

        Catch ex As Exception
            Dim rethrow As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            If rethrow Then
                ' A bare Throw keeps the original stack trace.
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Private Method"
    ''' <summary>
    ''' Init Translated String
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ApplyUIText()

        Dim lang As Class_EN_US = MYLanguage

        '-- Set Translated String 
        qFundCode.Caption = lang.Col_FundCode
        PricingDate.Caption = lang.Col_PricingDate

        '- Header of the form
        Me.Text = lang.Hdr_MultiOpenState
        LblTitle.Text = lang.Hdr_MultiOpenState

        '- Button of the Form.
        BtnClear.Text = lang.Btn_Clear

        '-- Label of the Form
        LblNotice.Text = lang.Str_UPDetectMultipleOpenState
        LblAction.Text = lang.Str_ClickToClearOpenState

        '- Super Tip

        BtnClear.SuperTip = GetSuperTips(lang.Stt_Clear, lang.Stc_ClearUPMultiOpenState)

        lang = Nothing

    End Sub

    ''' <summary>
    ''' Display Data into Grid Form
    ''' </summary>
    ''' <param name="v_DT"></param>
    ''' <remarks></remarks>
    Private Sub FillGrid(ByVal v_DT As DataTable)
        Try

            '* Grid Form
            GridControlMultiOpenState.DataSource = v_DT
            ' Runs after binding so the columns are sized to the loaded rows, not to empty
            ' columns.
            GridViewMultiOpenState.BestFitColumns()
        Catch ex As Exception
            Dim rethrow As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            If rethrow Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Catch perform when user manually close the form via Exit button.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FormClose(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If (e.CloseReason = CloseReason.UserClosing) Then
            If MessageBox.Show(MYLanguage.Str_SystemPerformCorrection, MYLanguage.Hdr_Exit, MessageBoxButtons.OK, MessageBoxIcon.Question) = MsgBoxResult.Cancel Then
                e.Cancel = True
            Else
                Call DeleteMultiOpenState()
            End If
        Else
            ' Any close not started by the user, such as Windows shutdown or an owner closing,
            ' ends the whole application without deleting.
            System.Windows.Forms.Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Catch Button Ok pressed event and clode the form 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnClear.Click
        ' Close raises FormClosing with CloseReason.UserClosing, so this button goes through the
        ' same message and delete as the window's close box.
        Me.Close()
    End Sub
    ''' <summary>
    ''' This method perform the multi open state delete operation, show type of message based on the result.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DeleteMultiOpenState()
        Try

            ' No grid rows are passed, so what gets removed does not depend on the rows shown or
            ' selected.
            If FendarenServices.UnitPricingService.DeleteMultipleOpenStateUnitPricing() Then

                MsgBox(MYLanguage.Str_OpenStateRecRemoved, vbInformation, MYLanguage.Hdr_RemovedOpenStateUP)

            Else

                MsgBox(MYLanguage.Str_FailToRemoveOpenState, vbInformation, MYLanguage.Hdr_ErrorRemoveOpenState)

            End If

        Catch ex As Exception
            Dim rethrow As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            If rethrow Then
                Throw
            End If
        End Try

    End Sub
#End Region

End Class
