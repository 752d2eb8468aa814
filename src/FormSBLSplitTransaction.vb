' A dialog for splitting one securities borrowing and lending transaction into two legs. Set_ID
' stores an event ID, and the Load handler then uses it to fetch the transaction and prefill both
' legs with its dates, lending rate and units. The two unit editors are linked so that they split
' the original quantity between them. Save currently only shows a stop message.
Imports FendarenCommonLib
Imports FendarenServiceRef
Imports FendarenMultilingual.MyLanguageStr


Public Class FormSBLSplitTransaction
    ''' <summary>
    ''' Event ID read by the Load handler, so Set_ID must be called before the form is shown.
    ''' </summary>
    Dim m_sID As String = ""
    ''' <summary>
    ''' Absolute unit quantity of the original transaction; zero until a transaction is loaded, and
    ''' the unit handlers do nothing while it is zero.
    ''' </summary>
    Dim m_dDefaultUnit As Double = 0
    Dim m_sFundCode As String = ""
    Dim m_sStockCode As String = ""
    Dim m_sTrnCode As String = ""
    Dim m_sCLA As String = ""
    ''' <summary>
    ''' Back-office business date, used as the earliest allowed end date for both legs.
    ''' </summary>
    Dim m_dtBoBizDate As Date

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ApplyUIText()
    End Sub

    Public Sub Set_ID(ByVal v_sID As String)
        m_sID = v_sID
    End Sub
    Private Sub FormSBLSplitTransaction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim v_BSBLTrnTable As RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable
        Try
            LbTitle.Text = m_sID

            v_BSBLTrnTable = New RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable
            ' The service result replaces the empty table created above.
            v_BSBLTrnTable = FendarenServices.TransactionService.GetTranByEventID(m_sID)

            ' Only the first row is used; an empty result leaves the controls at their defaults
            ' and the unit linking off.
            If v_BSBLTrnTable.Rows.Count > 0 Then
                'Variable
                m_sFundCode = v_BSBLTrnTable(0).qFundCode
                m_sStockCode = v_BSBLTrnTable(0).qStockCode
                ' The business date is looked up from the close cycle of the fund and stock, with
                ' an offset of 0.
                m_dtBoBizDate = FendarenServices.UtilityService.GetBoBizDate(FendarenServices.UtilityService.GetCloseCycle(m_sFundCode, m_sStockCode), 0)
                m_sTrnCode = v_BSBLTrnTable(0).qTrnCode
                m_sCLA = v_BSBLTrnTable(0).qCPCode


                'first Trn
                dtStartDate.DateTime = v_BSBLTrnTable(0).TradeDate
                ' Start dates cannot fall before the original trade date.
                dtStartDate.Properties.MinValue = v_BSBLTrnTable(0).TradeDate

                dtEndDate.DateTime = v_BSBLTrnTable(0).MaturityDate
                dtEndDate.Properties.MinValue = m_dtBoBizDate


                txtUnit.EditValue = Math.Abs(v_BSBLTrnTable(0).UnitFaceValue)
                ' Abs strips the sign, so the split and its limits work on magnitudes.
                m_dDefaultUnit = Math.Abs(v_BSBLTrnTable(0).UnitFaceValue)

                'Unit Validation
                Dim UnitValidation As New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
                ' One rule covers both editors; with an original of 1000 units, each leg must lie
                ' between 0 and 1000.
                UnitValidation.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Between
                UnitValidation.ErrorText = "Split Unit cannot more than Original Transaction Unit"
                UnitValidation.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                UnitValidation.Value1 = 0
                UnitValidation.Value2 = m_dDefaultUnit
                dvpUnit.SetValidationRule(txtUnit, UnitValidation)
                dvpUnit.SetValidationRule(txtUnit2, UnitValidation)

                txtLendingRate.EditValue = v_BSBLTrnTable(0).TranYTM

                'second trn
                dtStartDate2.DateTime = v_BSBLTrnTable(0).TradeDate
                dtStartDate2.Properties.MinValue = v_BSBLTrnTable(0).TradeDate

                dtEndDate2.DateTime = v_BSBLTrnTable(0).MaturityDate
                dtEndDate2.Properties.MinValue = m_dtBoBizDate

                txtLendingRate2.EditValue = v_BSBLTrnTable(0).TranYTM
                ' The second leg starts at zero so the first leg holds the whole quantity.
                txtUnit2.EditValue = 0
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ApplyUIText()
        Text = "SBL - Split Transaction"
        lblStartDate.Text = MYLanguage.Lbl_StartDate
        lblStartDate2.Text = MYLanguage.Lbl_StartDate
        lblEndDate.Text = MYLanguage.Lbl_EndDate
        lblEndDate2.Text = MYLanguage.Lbl_EndDate
        lblUnit.Text = MYLanguage.Lbl_Units
        lblUnit2.Text = MYLanguage.Lbl_Units
        lblLendingRate.Text = MYLanguage.Lbl_LendingFeeRate
        lblLendingRate2.Text = MYLanguage.Lbl_LendingFeeRate
        btnSave.Text = MYLanguage.Btn_Save



    End Sub


    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' No split is saved; the user only sees a stop message.
            MessageBox.Show("Split Transaction are NOT allowed at this version", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub txtUnit_EditValueChanged(sender As Object, e As EventArgs) Handles txtUnit.EditValueChanged
        Try
            ' Skipped until a transaction is loaded.
            If Not m_dDefaultUnit = 0 Then
                ' Writes the remainder into the other leg: entering 300 of 1000 sets the second
                ' leg to 700.
                txtUnit2.EditValue = m_dDefaultUnit - CDbl(txtUnit.EditValue)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub txtUnit2_EditValueChanged(sender As Object, e As EventArgs) Handles txtUnit2.EditValueChanged
        Try
            If Not m_dDefaultUnit = 0 Then
                ' Mirrors the first handler, so an edit on either side recomputes the other.
                txtUnit.EditValue = m_dDefaultUnit - CDbl(txtUnit2.EditValue)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
