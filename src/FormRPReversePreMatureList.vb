' Lists upliftment records for a chosen fund and premature date, and reverses the focused record
' on request. The fund lookup is filled only when its button is pressed or text is typed. Changing
' either the date or the fund reloads the grid once both hold text. Selecting rows enables the
' reverse button, and reversing asks for confirmation, shows a wait form around the service call
' and then closes the form. Each handler passes errors to the "PresentationPolicy" exception
' policy and rethrows only when the policy says so.
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef
Public Class FormRPReversePreMatureList

    ''' <summary>
    ''' Set when the instance is created, before the constructor body runs, so an open form keeps
    ''' the business date it started with; Init copies it into the date editor.
    ''' </summary>
    Private dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    Public Sub New()
        Try
            InitializeComponent()
            ApplyUIText()

            ' These handlers are attached by hand rather than through Handles, and both lead to
            ' LoadCMB.
            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Picks the loader by the control's upper-cased name; only the fund lookup matches, so any
    ''' other control is left unchanged. The optional key is passed to QuickCMBLoad unchanged.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFUNDCODE"
                QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
        End Select
    End Sub
#Region "CMB Command"

    ''' <summary>
    ''' The Glyph button and every other button kind except Delete load the list and open the popup.
    ''' Delete does neither. The sender is late-bound, so ShowPopup is resolved at run time.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Glyph Then

                LoadCMB(sender) 'CMB Load
                sender.ShowPopup()

            ElseIf e.Button.Kind <> ButtonPredefines.Delete Then

                LoadCMB(sender) 'CMB Load
                sender.ShowPopup()

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try

            ' In VB, comparing a string with Nothing treats Nothing as an empty string, so empty
            ' text skips the load. Typed text becomes the load key.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Stt_RevPreMature
        LbTitle.Text = MYLanguage.Stt_RevPreMature
        lblOriginalPlacement.Text = MYLanguage.Lbl_OriginalPlacement
        btnReverse.Text = MYLanguage.Btn_ReverseS
        lblPreMatureDate.Text = MYLanguage.Lbl_PreMatureDate
        lblFund.Text = MYLanguage.Lbl_Fund

        gcqMasterID.Caption = MYLanguage.Col_MasterID
        gcqStockCode.Caption = MYLanguage.Col_StockCode
        gcUnitFaceValue.Caption = MYLanguage.Col_TotalPlacement
        gcRate.Caption = MYLanguage.col_InterestRate
        gcTradeDate.Caption = MYLanguage.Col_TradeDate
        gcMaturityDate.Caption = MYLanguage.Col_MaturityDate
    End Sub
    Private Sub FormRPReversePreMatureList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Setting the date fires its change handler, but the fund is set to empty, so no grid load
    ''' happens during start-up.
    ''' </summary>
    Private Sub Init()
        btnReverse.Enabled = False
        dePreMatureDate.EditValue = dtBoBizDate
        cmbFundCode.EditValue = ""
        GridControl1.DataSource = Nothing
        GridControl1.Refresh()
    End Sub

    Private Sub dePreMatureDate_EditValueChanged(sender As Object, e As EventArgs) Handles dePreMatureDate.EditValueChanged
        ' Clearing either field leaves the previous rows in the grid, because only a non-empty
        ' pair reloads it.
        If dePreMatureDate.Text <> "" And cmbFundCode.Text <> "" Then
            showGrid()
        End If
    End Sub

    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        If dePreMatureDate.Text <> "" And cmbFundCode.Text <> "" Then
            showGrid()
        End If
    End Sub

    Private Sub showGrid()
        Try
            ' Clearing the grid and disabling the button first means an empty result or an
            ' exception leaves no stale rows that could be reversed.
            GridControl1.DataSource = Nothing
            btnReverse.Enabled = False
            Dim dt As New DataTable
            ' The date goes through its text form into CDate. The third argument is derived from
            ' the same date through GetWeekDay with -1.
            dt = FendarenServices.CashService.GetUpliftmentListing(cmbFundCode.Text, CDate(dePreMatureDate.EditValue.ToString), FendarenServices.UtilityService.GetWeekDay(CDate(dePreMatureDate.EditValue.ToString), -1))
            If dt.Rows.Count > 0 Then
                GridControl1.DataSource = dt
                GridView1.BestFitColumns()
            Else
                ' An empty result only shows a message, and the grid stays empty.
                MessageBox.Show(MYLanguage.Str_NoDataFound)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub GridView1_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView1.SelectionChanged
        ' The button follows the selection, so clearing it disables the button again.
        btnReverse.Enabled = GridView1.SelectedRowsCount > 0
    End Sub
    Private Sub btnReverse_Click(sender As Object, e As EventArgs) Handles btnReverse.Click
        If MessageBox.Show("Are you sure to reverse related upliftment record?", MYLanguage.Str_AreYouSure, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Try
                Call ShowWaitForm(True)

                ' Only the focused row's qMasterID is reversed, even when several rows are
                ' selected.
                FendarenServices.ProcessingService.ReverseUpliftment(CStr(GridView1.GetFocusedRowCellValue("qMasterID")))

                Call ShowWaitForm(False)

                XtraMessageBox.Show("Reverse Upliftment Done.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                ' The wait form is closed on failure as well, so it never stays open over the
                ' policy's handling.
                Call ShowWaitForm(False)
                If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                    Throw
                End If
            End Try
            ' Runs after success and after an exception the policy does not rethrow.
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Any open splash form is closed first. With True, FormProcessing is then shown, owned by this
    ''' form; with False, nothing is reopened.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)

        Try
            If bCaption = True Then
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True, False)
            Else
                SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Acts on the default splash manager, so a wait form must already be showing. " Please
    ''' wait..." is always appended, so the default empty description yields text that starts with a
    ''' space.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
