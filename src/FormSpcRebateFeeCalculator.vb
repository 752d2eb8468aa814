''' <summary>
''' A form that shows special rebate fee figures for one fund on one valuation date. The constructor
''' sets the localized captions, then fills in the fund code and date. Clicking Calculate sends
''' those values and the override box to the unit pricing service. The eight local variables passed
''' to that call are then shown in the matching text boxes.
''' </summary>
Public Class FormSpcRebateFeeCalculator
    Public Sub New(ByVal v_sFundCode As String, ByVal v_dtValDate As Date)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        Me.txtFundCode.Text = v_sFundCode
        ' The Date becomes text by implicit conversion in the current culture's format, and that
        ' text is what the calculate call sends back.
        Me.txtValueDate.Text = v_dtValDate

    End Sub

    Private Sub ApplyUIText()
        Dim mylang As FendarenMultilingual.Class_EN_US = MYLanguage

        LblFundCode.Text = mylang.Lbl_FundCode
        LblValueDate.Text = mylang.Lbl_ValueDate
        LblOvrMngFeeRebateAccrSC.Text = mylang.Lbl_OvrMngFeeRebateAccrSC
        LblMngFeeRebateAccrFC.Text = mylang.Lbl_MngFeeRebateAccrFC
        LblMngFeeRebateAccrSC.Text = mylang.Lbl_MngFeeRebateAccrSC
        LblMngFeeRabateCFFC.Text = mylang.Lbl_MngFeeRabateCFFC
        LblMngFeeRabateCFSC.Text = mylang.Lbl_MngFeeRabateCFSC
        LblTodayExchgRate.Text = mylang.Lbl_TodayExchgRate
        LblLastExchgRate.Text = mylang.Lbl_LastExchgRate
        LblTodayRebateFC.Text = mylang.Lbl_TodayRebateFC
        LblTodayRebateSC.Text = mylang.Lbl_TodayRebateSC
        BtnCalculate.Text = mylang.Btn_Calculate
        Me.Text = mylang.Hdr_SpecialRebateFeeCalc

        mylang = Nothing
    End Sub

    Private Sub BtnCalculate_Click(sender As Object, e As EventArgs) Handles BtnCalculate.Click
        Dim dFeeRebateAccrFC As Double = 0
        Dim dFeeRebateAccrSC As Double = 0
        Dim dTodayRebateFC As Double = 0
        Dim dTodayRebateSC As Double = 0
        Dim dMngFeeRebateCFFC As Double = 0
        Dim dMngFeeRebateCFSC As Double = 0
        Dim dTExchgRate As Double = 0
        Dim dLExchgRate As Double = 0

        ' A blank override becomes 0, so the service always gets a numeric string for that
        ' argument.
        If Trim(Me.txtOvr.Text) = "" Then
            Me.txtOvr.Text = 0
        End If
        ' All eight outputs start at zero, so any the service leaves unset are shown as 0.
        FendarenServiceRef.FendarenServices.UnitPricingService.GetSpecialRebateCalculator(Me.txtFundCode.Text, Me.txtValueDate.Text, Me.txtOvr.Text, dFeeRebateAccrFC, dFeeRebateAccrSC, dTodayRebateFC, dTodayRebateSC, dMngFeeRebateCFFC, dMngFeeRebateCFSC, dTExchgRate, dLExchgRate)

        ' Each Double is converted to text without rounding or number formatting.
        Me.txtFeeRebateAccrFC.Text = dFeeRebateAccrFC
        Me.txtFeeRebateAccrSC.Text = dFeeRebateAccrSC

        Me.txtMngFeeRebateCFFC.Text = dMngFeeRebateCFFC
        Me.txtMngFeeRebateCFSC.Text = dMngFeeRebateCFSC

        Me.txtTodayRebateFC.Text = dTodayRebateFC
        Me.txtTodayRebateSC.Text = dTodayRebateSC

        Me.txtTExchgRate.Text = dTExchgRate
        Me.txtLExchgRate.Text = dLExchgRate

    End Sub
End Class
