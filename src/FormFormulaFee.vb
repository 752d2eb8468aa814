' Shows and edits the eight fee formula strings stored for one fund code and date. The constructor
' keeps that key, applies localized captions and loads the current formulas into the text boxes.
' The user builds formulas by double-clicking items in the function and parameter lists, which
' append text to the box whose radio button is checked. Save sends all eight texts back under the
' same key. Each handler passes exceptions to the "PresentationPolicy" handler and rethrows only
' when it returns True.
Imports FendarenServiceRef.RS_UnitPricing.DsProGenUp
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraDialogs
Imports FendarenMultilingual
Imports DevExpress.XtraEditors

Public Class FormFormulaFee


    ''' <summary>
    ''' The fund code and date are set once in the constructor and serve as the key for both
    ''' GetFeeFormula and UpdateFeeFormula.
    ''' </summary>
    Private sFundCode As String
    Private dtDate As Date


    Sub New(ByVal v_sFundCode As String, ByVal v_dtDate As Date)
        Try
            ' This call is required by the designer.
            sFundCode = v_sFundCode
            ' Both key fields are assigned before InitializeComponent, so they are ready when
            ' GetFormula runs below.
            dtDate = v_dtDate
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            ApplyUIText()
            ' Loading runs after ApplyUIText, so the form opens already filled with the stored
            ' formulas.
            GetFormula()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        Try
            ' Only blanks the eight text boxes; nothing is saved or reloaded, and the radio
            ' selection stays as it was.
            init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            Dim FeeFormType As New FendarenServiceRef.RS_UnitPricing.DsProGenUp.BoAAAUPricingInputTrnDataTable

            ' The texts are sent exactly as typed, in a fixed order. TxtMngRebate goes in the slot
            ' that GetFormula fills from OthCharges1Rate.
            UnitPricingService.UpdateFeeFormula(sFundCode, dtDate, TxtMngFee.Text, TxtTrusFee.Text, TxtCustFee.Text, TxtBroFee.Text, TxtMngRebate.Text, TxtLicFee.Text, TxtAUM1.Text, TxtAUM2.Text)
            ' Reached only if the update call did not throw, because an exception jumps straight
            ' to the handler.
            MessageBox.Show("Formula Saved Successfully.", "Formula Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub GetFormula()
        Try
            Dim FeeFormType As New FendarenServiceRef.RS_UnitPricing.DsProGenUp.BoAAAUPricingTrnDataTable
            Dim FeeFormTypeRow As FendarenServiceRef.RS_UnitPricing.DsProGenUp.BoAAAUPricingTrnRow

            FeeFormType = UnitPricingService.GetFeeFormula(sFundCode, dtDate)
            ' Only the first row is read. If the service returns no rows, this indexing throws and
            ' the policy handler decides what happens.
            FeeFormTypeRow = FeeFormType.Rows(0)

            TxtMngFee.Text = FeeFormTypeRow("MngFeeRate").ToString
            TxtTrusFee.Text = FeeFormTypeRow("TrusteeFeeRate").ToString
            TxtCustFee.Text = FeeFormTypeRow("CustodianFeeRate").ToString
            TxtBroFee.Text = FeeFormTypeRow("BrokerageFeeRate").ToString
            ' The rebate box holds the OthCharges1Rate column, and the RdOthCharges1 radio button
            ' targets it.
            TxtMngRebate.Text = FeeFormTypeRow("OthCharges1Rate").ToString
            TxtLicFee.Text = FeeFormTypeRow("LicenseFeeRate").ToString
            TxtAUM1.Text = FeeFormTypeRow("AUMCharges1Rate").ToString
            TxtAUM2.Text = FeeFormTypeRow("AUMCharges2Rate").ToString
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub init()
        Try
            TxtBroFee.Text = ""
            TxtCustFee.Text = ""
            TxtLicFee.Text = ""
            TxtMngFee.Text = ""
            TxtMngRebate.Text = ""
            TxtTrusFee.Text = ""
            TxtAUM1.Text = ""
            TxtAUM2.Text = ""
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ApplyUIText()
        ' Captions come from the language object cast to Class_EN_US. Setting RM to Nothing at the
        ' end only drops this local reference.
        Dim RM As Class_EN_US = MYLanguage
        Me.Text = RM.Hdr_FeeFormula
        Me.BtnSave.Text = RM.Btn_Save
        Me.BtnClear.Text = RM.Btn_Clear
        Me.RdBroFee.Text = RM.Lbl_BroFee
        Me.RdCustFee.Text = RM.Lbl_CustFee
        Me.RdLicFee.Text = RM.Lbl_LicFee
        Me.RdMngFee.Text = RM.Lbl_MngFee
        Me.RdOthCharges1.Text = RM.Lbl_OthCharges1
        Me.RdTrusFee.Text = RM.Lbl_TrusFee
        Me.LblFunction.Text = RM.Col_Function
        Me.LblParam.Text = RM.Col_Parameter

        Me.RdAUM1.Text = RM.Lbl_AUMCharges1
        Me.RdAUM2.Text = RM.Lbl_AUMCharges2

        RM = Nothing
    End Sub

    Private Sub ListParam_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListParam.DoubleClick
        Try
            Dim sValue As String
            Dim sFee As String
            ' Only the first checked radio button in this chain receives text. If none is checked,
            ' nothing changes.
            If RdBroFee.Checked = True Then
                sFee = TxtBroFee.Text
                sValue = ListParam.SelectedValue
                ' The value is appended with no separator. For example, "Max(" followed by a
                ' parameter "X" gives "Max(X".
                TxtBroFee.Text = sFee + sValue
            ElseIf RdCustFee.Checked = True Then
                sFee = TxtCustFee.Text
                sValue = ListParam.SelectedValue
                TxtCustFee.Text = sFee + sValue
            ElseIf RdLicFee.Checked Then
                sFee = TxtLicFee.Text
                sValue = ListParam.SelectedValue
                TxtLicFee.Text = sFee + sValue
            ElseIf RdMngFee.Checked Then
                sFee = TxtMngFee.Text
                sValue = ListParam.SelectedValue
                TxtMngFee.Text = sFee + sValue
            ElseIf RdOthCharges1.Checked Then
                sFee = TxtMngRebate.Text
                sValue = ListParam.SelectedValue
                TxtMngRebate.Text = sFee + sValue
            ElseIf RdTrusFee.Checked Then
                sFee = TxtTrusFee.Text
                sValue = ListParam.SelectedValue
                TxtTrusFee.Text = sFee + sValue
            ElseIf RdAUM1.Checked Then
                sFee = TxtAUM1.Text
                sValue = ListParam.SelectedValue
                TxtAUM1.Text = sFee + sValue
            ElseIf RdAUM2.Checked Then
                sFee = TxtAUM2.Text
                sValue = ListParam.SelectedValue
                TxtAUM2.Text = sFee + sValue
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub ListFunction_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListFunction.DoubleClick
        Try
            Dim sValue As String
            Dim sFee As String
            Dim sFunction As String
            ' Only the opening token is appended. For example, selecting "Max(a,b)" adds just
            ' "Max(", and the user completes the arguments.
            If ListFunction.SelectedValue Like "Min(*" Then
                sFunction = "Min("
            ElseIf ListFunction.SelectedValue Like "Max(*" Then
                sFunction = "Max("
            ElseIf ListFunction.SelectedValue Like "IF(*" Then
                sFunction = "IF("
            End If
            If RdBroFee.Checked = True Then
                sFee = TxtBroFee.Text
                ' The same radio-to-box mapping as in ListParam_DoubleClick is used, so a function
                ' and its parameters land in the same formula.
                TxtBroFee.Text = sFee + sFunction
            ElseIf RdCustFee.Checked = True Then
                sFee = TxtCustFee.Text
                TxtCustFee.Text = sFee + sFunction
            ElseIf RdLicFee.Checked Then
                sFee = TxtLicFee.Text
                TxtLicFee.Text = sFee + sFunction
            ElseIf RdMngFee.Checked Then
                sFee = TxtMngFee.Text
                TxtMngFee.Text = sFee + sFunction
            ElseIf RdOthCharges1.Checked Then
                sFee = TxtMngRebate.Text
                TxtMngRebate.Text = sFee + sFunction
            ElseIf RdTrusFee.Checked Then
                sFee = TxtTrusFee.Text
                TxtTrusFee.Text = sFee + sFunction
            ElseIf RdAUM1.Checked Then
                sFee = TxtAUM1.Text
                TxtAUM1.Text = sFee + sFunction
            ElseIf RdAUM2.Checked Then
                sFee = TxtAUM2.Text
                TxtAUM2.Text = sFee + sFunction
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
