''' <summary>
''' Lets the user view and edit price change limit percentages for a corporate event type. Picking a
''' combo entry maps it to "AC" or "BC", fetches that limit table and binds it to the grid. Saving
''' sends each grid row's values to the update service one row at a time, then clears the combo,
''' which unbinds the grid through the change handler.
''' </summary>
Public Class FormChangeLimit
    Private Sub CmbCorpEvt_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCorpEvt.EditValueChanged
        ' VB compares a String with Nothing as an empty string, so a cleared combo takes the Else
        ' branch and unbinds the grid.
        If Not cmbCorpEvt.Text = Nothing Then
            Dim value As String
            Dim DtData As FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.pGetLimitPercentageDataTable
            ' Any text other than the localized "after" entry, "before" included, maps to "BC".
            If cmbCorpEvt.Text = MYLanguage.Str_After Then
                value = "AC"
            Else
                value = "BC"
            End If
            DtData = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetPriceChangeLimitByCorpEvtType(value)
            GridControl1.DataSource = DtData
            GridControl1.ForceInitialize()
            GridView1.BestFitColumns()
        Else
            GridControl1.DataSource = Nothing
        End If
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        For I As Integer = 0 To GridView1.RowCount - 1
            Dim ABFCorpEvent As String
            Dim LimitPercentage As Double
            Dim LimitType As String

            LimitType = GridView1.GetRowCellValue(I, "LimitType")
            LimitPercentage = GridView1.GetRowCellValue(I, "LimitPercentage")
            ABFCorpEvent = GridView1.GetRowCellValue(I, "ABFCorpEvent")
            FendarenServiceRef.FendarenServices.SDFGeneralService.UpdateaaAAAPriceChangeLimitSdf(LimitType, ABFCorpEvent, LimitPercentage)
        Next
        MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Str_Successful, MessageBoxButtons.OK)
        cmbCorpEvt.EditValue = ""
    End Sub

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Str_ChangeLimit

        LblCorpEvt.Text = MYLanguage.Lbl_AfterBeforeCorpEvent
        LblTitle.Text = MYLanguage.Btn_EditLimit

        btnSave.Text = MYLanguage.Btn_Save
        ' Items 0 and 1 are overwritten in place, so the combo must already hold two items, and
        ' the change handler expects item 0 to match Str_After.
        cmbCorpEvt.Properties.Items(0) = MYLanguage.Str_After
        cmbCorpEvt.Properties.Items(1) = MYLanguage.Str_Before


        LimitType.Caption = MYLanguage.Col_LimitType
        LimitPercentage.Caption = MYLanguage.Col_LimitPercentage


        btnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

    End Sub

End Class
