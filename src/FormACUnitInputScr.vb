' A Windows form for viewing and saving new units and capital per asset class for one pool and
' value date. The constructor copies its pool and date arguments into the controls, then loads
' pricing rows from the asset class pricing service into the grid. Browse reloads using whatever
' pool and date the controls show at that moment. Save sends the grid's bound table back to the
' service and, when the service reports success, shows its message and reloads. The pool combo
' fills its dropdown from the service, and every handler passes errors to the presentation
' exception policy, which decides whether to rethrow.
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef

Public Class FormACUnitInputScr

    Dim sPoolID As String
    Dim sMesg As String = ""
    Dim dtValDate As Date
    ''' <summary>
    ''' Holds the table last loaded by ImportData; btnSave overwrites it with the grid's current
    ''' DataSource before saving.
    ''' </summary>
    Dim DT As New FendarenServiceRef.RS_AssetClassPricingService.DsProGenAc.BoAAAACUnitPricingTrnDataTable

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        ImportData()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Reads the table back from the grid, so the rows sent are the ones the grid is bound to
        ' and edited through.
        DT = gcACInput.DataSource

        If DT Is Nothing Then
            MessageBox.Show(MYLanguage.Str_NoDataToSave, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' An empty table, or an update that returns False, ends here with no message and leaves
        ' the grid unchanged.
        If DT.Rows.Count > 0 Then
            If AssetClassPricingService.UpdateUnitNCapital(DT, sMesg) = True Then
                MessageBox.Show(String.Concat(MYLanguage.Str_Saved, "!"), MYLanguage.Hdr_RecordSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reloading after the message replaces the grid with freshly fetched rows.
                MemoEditRemarks.Text = sMesg
                ImportData()
            End If
        End If
    End Sub

    Private Sub gvACInput_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvACInput.CellValueChanged
    End Sub

    Private Sub ApplyUIText()
        LblTitle.Text = MYLanguage.Str_MACNewUnitNCapitalInput
        lblPoolID.Text = MYLanguage.Lbl_PoolID
        lblValueDate.Text = MYLanguage.Lbl_ValueDate

        gccuFundCode.Caption = MYLanguage.Col_uFundCode
        gccValueDate.Caption = MYLanguage.Col_ValueDate
        gccBuyPrice.Caption = MYLanguage.Col_BuyPrice
        gccNewUnits.Caption = MYLanguage.Col_NewUnits
        gccNewCapital.Caption = MYLanguage.Col_NewCapital

        btnBrowse.Text = MYLanguage.Btn_Browse
        btnCancel.Text = MYLanguage.Btn_Cancel
        btnSave.Text = MYLanguage.Btn_Save
        gcProcessUpdate.Text = MYLanguage.Hdr_ProcessUpdate

        Me.Text = MYLanguage.Hdr_MACNewUnitsNCapitalInput

        cmbPoolID.SuperTip = GetSuperTips(MYLanguage.Str_PoolID, MYLanguage.Str_SelectPoolID)
        dtpValDate.SuperTip = GetSuperTips(MYLanguage.Col_ValueDate, MYLanguage.Stc_ValueDate)

        btnBrowse.SuperTip = GetSuperTips(MYLanguage.Stt_Browse, MYLanguage.Stc_MACViewUnitsNCapital)
        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_Reset)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_MACSaveUnitsNCapital)
    End Sub

    ''' <summary>
    ''' The order matters: controls must exist before captions are set, and the fields must be set
    ''' before Initialize copies them into the controls that ImportData then reads.
    ''' </summary>
    Public Sub New(v_sPoolID As String, v_dtValDate As Date)

        ' This call is required by the designer.
        InitializeComponent()
        ApplyUIText()
        ' Add any initialization after the InitializeComponent() call.
        sPoolID = v_sPoolID
        dtValDate = v_dtValDate

        AddHandler Me.cmbPoolID.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler Me.cmbPoolID.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        Initialize()

        ImportData()

    End Sub

    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            ' Other buttons on the combo are ignored; a Nothing key makes LoadCMB send the pattern
            ' "%%".
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                ' Present a dropdown when the ellipsis button is clicked.
                LoadCMB(sender, Nothing)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Try
            ' Handle the processing of a new value entered by an end user.
            If sender.Text <> Nothing Then
                ' Reload the list filtered by the entered text.
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)

        Try

            ' Dispatches on the control's name in upper case, so only a control named cmbPoolID in
            ' any casing is filled; any other control is left as is.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBPOOLID"
                    Dim m_DtPoolID As New DataTable
                    ' The key is wrapped in percent signs on both ends, so typing "AB" sends
                    ' "%AB%".
                    m_DtPoolID = FendarenServices.AssetClassPricingService.GetPoolID("%" & v_sKey & "%")

                    ' Columns, captions and widths are pipe-separated in matching order: qPoolID
                    ' at width 100 and PoolIDName at 250.
                    SetCMB(v_ObjCmb, m_DtPoolID, "qPoolID|PoolIDName",
                   MYLanguage.Str_PoolID & "|" & MYLanguage.Str_PoolIDName,
                   "100|250", 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub Initialize()

        ' Unbinding the grid first means Cancel leaves it empty until the next Browse.
        Me.gcACInput.DataSource = Nothing

        dtpValDate.EditValue = dtValDate
        cmbPoolID.SetMyValue(sPoolID)
    End Sub

    Private Sub ImportData()

        Try

            ' Rebinding replaces the table, so any unsaved grid edits are discarded.
            DT = FendarenServices.AssetClassPricingService.GetACPricingTrn("%%", CDate(dtpValDate.EditValue), CStr(cmbPoolID.EditValue))
            Me.gcACInput.DataSource = DT


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Restores the constructor's pool and date but does not reload rows.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Initialize()
    End Sub
End Class
