' Loads repo event rows for a chosen fund and placement date into a grid, lets the user edit the
' threshold percentage on those rows, and sends the thresholds of the selected rows back to the
' cash service. Load sets the defaults and fixes the mode to REPO. Refresh calls FillGridview.
' Update builds a two-column table from the selected rows, posts it behind a wait form, then
' reloads the grid. The fund lookup list is filled on demand when the ellipsis button is pressed
' or a value is typed. Every handler passes exceptions to the presentation exception policy.
Imports FendarenServiceRef
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Public Class FormRPReverseRepoThreshold

    ''' <summary>
    ''' The back-office business date is fetched once, when the form is constructed. It serves as
    ''' both the default placement date and the latest date that can be picked, so a form left open
    ''' past a day change keeps the old date.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    Public Sub New()
        InitializeComponent()
        ' These handlers are wired in code rather than with Handles. The ellipsis button loads the
        ' fund list, and the delete button clears the choice.
        AddHandler Me.cmbFundCode.ButtonClick, New ButtonPressedEventHandler(AddressOf cmbControl_ButtonPressed)
        AddHandler Me.cmbFundCode.ProcessNewValue, New ProcessNewValueEventHandler(AddressOf CmbControl_ProcessNewValue)
    End Sub
    Private Sub FormRPReverseRepoThreshold_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.lblFund.Text = MYLanguage.Lbl_FundCode
        Me.lblPlacementDate.Text = MYLanguage.Lbl_PlacementDate & ":"
        Me.btnRefresh.Text = "Load/" & MYLanguage.Btn_Refresh
        Me.btnUpdate.Text = MYLanguage.Btn_Update

        dePlacementDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Lbl_PlacementDate, MYLanguage.Stc_PlacementDateSelect)
        cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        btnRefresh.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Refresh, MYLanguage.Stc_Refresh)
        btnUpdate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Update, MYLanguage.Stc_Update)

        ' The fund starts blank, so a refresh before any choice sends an empty fund code to the
        ' service.
        Me.cmbFundCode.EditValue = ""

        ' The mode is forced to REPO and its radio group is disabled below, so FillGridview always
        ' takes the REPO branch.
        Me.rgRROD.EditValue = "REPO"
        Me.dePlacementDate.Text = dtBoBizDate.ToString("dd-MMM-yyyy")
        ' Capping MaxValue at the business date stops the user from picking a later placement
        ' date.
        dePlacementDate.Properties.MaxValue = dtBoBizDate
        Me.rgRROD.Enabled = False
    End Sub
    ''' <summary>
    ''' Dispatches on the control's name, compared in upper case, so "cmbFundCode" matches
    ''' CMBFUNDCODE. Any other name falls through without loading anything. v_sKey is passed on as
    ''' the key argument, and it is Nothing when called from the ellipsis button.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True; otherwise it is
            ' absorbed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            ' The list is reloaded on every ellipsis press, so it reflects the service's current
            ' data each time the popup opens.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(CType(sender, LookUpEdit))
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Delete Then
                ' Clearing uses "" instead of Nothing, matching the blank value set in Load.
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Typed text is passed as the lookup key, so the list is reloaded for that text before the
    ''' popup reopens.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(CType(sender, LookUpEdit), sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The columns are cleared so that binding the new table rebuilds them from its schema. Every
    ''' column named below must exist in the returned table, because Columns(name) is dereferenced
    ''' directly.
    ''' </summary>
    Public Sub FillGridview()
        gvRecord.Columns.Clear()
        ' The placement date editor must hold a date for this implicit conversion to Date; Load
        ' sets one.
        Dim sPlacementDate As Date = Me.dePlacementDate.EditValue
        Dim sFundCode As String = cmbFundCode.Text
        Select Case Me.rgRROD.Text
            Case "REPO"
                Dim sTrxType As String = "RE"
                Dim dtRepoINData As New RS_RadarBond.DsProBndBo.ReverseRepoREListingDataDataTable
                dtRepoINData = FendarenServices.RadarBondService.GetReverseRepoREdata(sPlacementDate, sFundCode, sTrxType)
                ' With no rows, the grid is disabled and unbound, and the message names the mode,
                ' fund and date that produced nothing.
                If dtRepoINData.Rows.Count > 0 Then
                    Me.gcRecord.Enabled = True
                    Me.gcRecord.DataSource = dtRepoINData

                    Me.gvRecord.Columns("qEventTrxID").Caption = "Event Code"
                    Me.gvRecord.Columns("qEventTrxID").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                    Me.gvRecord.Columns("qEventTrxID").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                    Me.gvRecord.Columns("qEventTrxID").OptionsColumn.AllowEdit = False
                    Me.gvRecord.Columns("qEventTrxID").VisibleIndex = 0

                    Me.gvRecord.Columns("qCPCode").Caption = "Financial Institute"
                    Me.gvRecord.Columns("qCPCode").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                    Me.gvRecord.Columns("qCPCode").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                    Me.gvRecord.Columns("qCPCode").OptionsColumn.AllowEdit = False
                    Me.gvRecord.Columns("qCPCode").VisibleIndex = 1

                    Me.gvRecord.Columns("SettCurrency").Caption = "Currency"
                    Me.gvRecord.Columns("SettCurrency").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                    Me.gvRecord.Columns("SettCurrency").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                    Me.gvRecord.Columns("SettCurrency").OptionsColumn.AllowEdit = False
                    Me.gvRecord.Columns("SettCurrency").VisibleIndex = 2

                    Me.gvRecord.Columns("Rate").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                    Me.gvRecord.Columns("Rate").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                    ' N4 shows four decimals, for example 3.5 as 3.5000.
                    Me.gvRecord.Columns("Rate").DisplayFormat.FormatType = FormatType.Numeric
                    Me.gvRecord.Columns("Rate").DisplayFormat.FormatString = "N4"
                    Me.gvRecord.Columns("Rate").OptionsColumn.AllowEdit = False
                    Me.gvRecord.Columns("Rate").VisibleIndex = 3

                    Me.gvRecord.Columns("Amount").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                    Me.gvRecord.Columns("Amount").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                    Me.gvRecord.Columns("Amount").DisplayFormat.FormatType = FormatType.Numeric
                    ' N2 adds group separators and two decimals, for example 1234567.891 as
                    ' 1,234,567.89.
                    Me.gvRecord.Columns("Amount").DisplayFormat.FormatString = "N2"
                    Me.gvRecord.Columns("Amount").OptionsColumn.AllowEdit = False
                    Me.gvRecord.Columns("Amount").VisibleIndex = 4

                    ' These columns stay in the data source but are not shown.
                    Me.gvRecord.Columns("TotalNetMarginValue").Visible = False
                    Me.gvRecord.Columns("TotalCollateralValue").Visible = False
                    Me.gvRecord.Columns("NewMarketValue").Visible = False

                    Me.gvRecord.Columns("MaturityDate").Caption = "Maturity Date"
                    Me.gvRecord.Columns("MaturityDate").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                    Me.gvRecord.Columns("MaturityDate").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                    Me.gvRecord.Columns("MaturityDate").DisplayFormat.FormatType = FormatType.DateTime
                    Me.gvRecord.Columns("MaturityDate").OptionsColumn.AllowEdit = False
                    Me.gvRecord.Columns("MaturityDate").VisibleIndex = 5

                    Me.gvRecord.Columns("qFacilityID").Caption = "Facility ID"
                    Me.gvRecord.Columns("qFacilityID").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                    Me.gvRecord.Columns("qFacilityID").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                    Me.gvRecord.Columns("qFacilityID").OptionsColumn.AllowEdit = False
                    Me.gvRecord.Columns("qFacilityID").VisibleIndex = 6

                    ' Threshold is the only editable column here and is tinted so it stands out.
                    ' It is the value btnUpdate reads back; with N2, an entry of 5 shows as 5.00.
                    Me.gvRecord.Columns("Threshold").Caption = "Threshold (%)"
                    Me.gvRecord.Columns("Threshold").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
                    Me.gvRecord.Columns("Threshold").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                    Me.gvRecord.Columns("Threshold").DisplayFormat.FormatType = FormatType.Numeric
                    Me.gvRecord.Columns("Threshold").DisplayFormat.FormatString = "N2"
                    Me.gvRecord.Columns("Threshold").VisibleIndex = 7
                    Me.gvRecord.Columns("Threshold").OptionsColumn.AllowEdit = True
                    Me.gvRecord.Columns("Threshold").AppearanceCell.BackColor = Color.LightGoldenrodYellow
                    Me.gvRecord.Columns("Threshold").Visible = True

                Else
                    Me.gcRecord.Enabled = False
                    Me.gcRecord.DataSource = Nothing
                    MessageBox.Show(String.Format("There are no any records with {0} - {1} - {2}", Me.rgRROD.Text, sFundCode, Me.dePlacementDate.Text))
                End If
                ' This runs after both the filled and the empty outcome.
                gvRecord.BestFitColumns()

            Case "REVERSEREPO"
        End Select
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            FillGridview()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only selected rows are sent. Threshold edits on unselected rows are dropped when the grid is
    ''' reloaded after the call.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        Try
            Dim selectedRows As Integer() = gvRecord.GetSelectedRows()
            If selectedRows.Length > 0 Then
                ' The table name and the two column names define what the service receives. Each
                ' row pairs an event code with the grid's current threshold value.
                Dim DTCollateral As New DataTable
                DTCollateral.TableName = "DTCollateral"
                DTCollateral.Columns.Add("qEventTrxID", GetType(String))
                DTCollateral.Columns.Add("Threshold", GetType(Double))
                For Each rowhandle As Integer In selectedRows
                    Dim dr As DataRow = DTCollateral.NewRow
                    dr("qEventTrxID") = gvRecord.GetRowCellValue(rowhandle, "qEventTrxID")
                    dr("Threshold") = gvRecord.GetRowCellValue(rowhandle, "Threshold")
                    DTCollateral.Rows.Add(dr)
                Next
                If DTCollateral.Rows.Count > 0 Then
                    ' The wait form is closed in each result branch and again in Catch, so a
                    ' failed call does not leave it open.
                    ShowWaitForm(True)
                    If FendarenServices.CashService.ReverseRepoUpdateThreshold(DTCollateral) Then
                        ShowWaitForm(False)
                        MessageBox.Show("Done", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                        MessageBox.Show("Failed", "Failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                    ' The grid is reloaded after both success and failure, so it shows the
                    ' thresholds as the service now returns them.
                    FillGridview()
                End If
            End If
        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' True closes any open splash form before showing FormProcessing, so a new wait form never
    ''' stacks on an old one. False only closes it. The False argument to CloseForm keeps it from
    ''' throwing when nothing is open.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption = True Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' " Please wait..." is appended to the description, so "Saving" becomes "Saving Please
    ''' wait...". This acts on the default splash manager, so a wait form must already be showing.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
