' Shows cash projection rows in a grid as a modal dialog, with column captions and the form title
' taken from MYLanguage. The data-taking constructor sets the captions, binds the table, sizes the
' columns and then opens the dialog itself. The lookup-edit handlers pass the sending control to
' LoadCMB and open its popup.
Imports FendarenServiceRef.RS_RadarCash
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports FendarenMultilingual

Public Class FormRCCashProjectionDrillDown
    Private Sub ApplyUIText()
        Try
            GcFund.Caption = MYLanguage.Col_FundCode
            GcFundName.Caption = MYLanguage.Col_FundName
            GcType.Caption = MYLanguage.Col_Type
            GcTotal.Caption = MYLanguage.Col_Total
            GcStockCurrency.Caption = MYLanguage.Col_StockCurrency
            GcTranCode.Caption = MYLanguage.Col_TranCode
            GcSetDate.Caption = MYLanguage.Col_SettlementDate
            GcTranID.Caption = MYLanguage.Col_TransactionID
            GcCPCode.Caption = MYLanguage.Col_CounterPartyCode
            Me.Text = MYLanguage.Str_CashProjectionDrillDown
        Catch ex As Exception
            ' HandleException decides by the "PresentationPolicy" policy; the error is rethrown
            ' only when it returns True, otherwise it is swallowed and any captions not yet set
            ' keep their designer text.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub New()
        Try
            InitializeComponent()
            ApplyUIText()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#Region "Load Controls"

    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Dim sName As String = UCase(v_ObjCmb.Name)

    End Sub

    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        Try
            If e.Button.Kind = 1 Then ' User clicks drop down button
                'load combo data
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = 4 Then 'user pressed the search button

            Else
                LoadCMB(sender)
                sender.ShowPopup()


            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            ' In VB an empty string equals Nothing, so blank text is skipped as well.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "Constructors"

    Public Sub New(ByRef DTCashFlow As DsProCshFo.sp_GenCashProjectionDataTable)

        ' This call is required by the designer.
        InitializeComponent()
        ApplyUIText()
        GridControl1.DataSource = DTCashFlow
        GridView1.BestFitColumns()
        ' ShowDialog blocks, so New returns only after the user closes the form.
        Me.ShowDialog()

    End Sub

#End Region

End Class
