' Sets the veto wizard's display text from MYLanguage strings: the form title, each page's
' heading, the labels, the mode combo's items and the grid column captions. It covers the
' mode-choice page, the fund, stock and veto-setting pages, and the completion page, and it only
' writes text without reading any control state.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Partial Public Class FormVetoWizard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' It only assigns text, so it must run after the designer has created the controls; calling it
    ''' again re-applies the current MYLanguage strings.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_VetoWizard
        VetoPage.Text = MYLanguage.Hdr_SelectVeto
        VetoPage.DescriptionText = MYLanguage.Str_VetoPgDesc
        grpVeto.Text = MYLanguage.Hdr_PleaseChoose
        lblStep1.Text = MYLanguage.Str_StockSecWizardStep1
        ' Items are replaced by index, so the combo must already hold at least two items, with
        ' create-new at 0 and edit-existing at 1; fewer items would throw.
        CmbVetoMode.Properties.Items(0) = MYLanguage.Str_CreateNewVeto
        CmbVetoMode.Properties.Items(1) = MYLanguage.Str_EditExistingVeto
        PgVetoFund.Text = MYLanguage.Str_SelectFund
        LblAvailableFund.Text = MYLanguage.Str_AvailableFund
        LblCurrentSelectedFund.Text = MYLanguage.Str_CurrentSelectedFund
        gvColFundCode.Caption = MYLanguage.Col_FundCode
        gvColFundName.Caption = MYLanguage.Col_FundName
        gvColFundAdded.Caption = MYLanguage.Col_FundCode
        gvColVetoAdded.Caption = MYLanguage.Col_Veto
        gcFundVetoValue.Caption = MYLanguage.Col_VetoValue
        PgVetoStock.Text = MYLanguage.Str_PleaseSelectStocks
        LblAvailableStock.Text = MYLanguage.Str_AvailableStock
        LblCurrentSelectedStock.Text = MYLanguage.Str_CurrentSelectedStock
        gvColStockCode.Caption = MYLanguage.Col_StockCode
        gvColStockName.Caption = MYLanguage.Col_StockName
        gvColStockCodeAdded.Caption = MYLanguage.Col_StockCode
        gvColVetoStock.Caption = MYLanguage.Col_Veto
        gcVetoValue.Caption = MYLanguage.Col_VetoValue
        pgVetoSetting.Text = MYLanguage.Str_SelectVeto
        LblAvailableVeto.Text = MYLanguage.Str_AvailableVeto
        LblCurrentSelectedVeto.Text = MYLanguage.Str_CurrentSelectedVeto
        gvColVeto.Caption = MYLanguage.Col_Veto
        gvColVetoDescription.Caption = MYLanguage.Col_Description
        gvColVetoType.Caption = MYLanguage.Col_VetoType
        gcKeyCol.Caption = MYLanguage.Col_FundCode
        gcVetoCol.Caption = MYLanguage.Col_Veto
        gcVetoValueCol.Caption = MYLanguage.Col_Value
        ' The completion page gets its title plus the finish and proceed prompts.
        CompletionWizardPage.Text = MYLanguage.Hdr_CompletionWizardPage
        CompletionWizardPage.FinishText = MYLanguage.Str_VetoCompletionFinishTxt
        CompletionWizardPage.ProceedText = MYLanguage.Str_Tosavethechangesclickfinish
    End Sub
End Class
