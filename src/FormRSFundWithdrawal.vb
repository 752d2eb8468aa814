''' <summary>
''' A Windows Forms screen that generates withdrawal orders for one fund through the RadarStock
''' service. The fund combo fills its choices only when its drop-down button is pressed or new text
''' is typed, and both paths go through LoadCMB. The withdraw button makes full orders for the fund,
''' or one negative order per selected holding row. If orders already exist, it first deletes them
''' once the user confirms. The list button opens a second dialog and uses its result to restore the
''' fund, grid and withdrawal type, while Initial resets the form on load and after each successful
''' generation.
''' </summary>
Public Class FormRSFundWithdrawal
    ''' <summary>
    ''' These three fields are written only by Initial and by the list dialog's result; m_sType is
    ''' compared against "FULL" and "PARTIAL".
    ''' </summary>
    Private m_sFundCode As String = ""
    Private m_sType As String = ""
    Private m_dAmount As Double = 0

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Both handlers are attached here rather than with Handles, and both end in LoadCMB
        ' followed by ShowPopup.
        AddHandler CmbFundCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbFundCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue
    End Sub
    Private Sub ComboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the predefined drop-down button reloads the list. sender is a plain Object, so
            ' ShowPopup is late-bound and resolved at run time.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub ComboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' VB compares a string with Nothing as if it were "", so empty text is skipped and any
            ' typed text becomes the lookup key.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing, Optional ByVal v_sCriteria As String = Nothing)
        Try
            Dim dsCombo As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            Dim sTargetCmb As String
            Dim sCmbName As String
            ' The combo is identified by its name, with a fallback to the name under its
            ' properties.
            sCmbName = v_ObjCmb.name
            If Len(sCmbName) = 0 Then sCmbName = v_ObjCmb.properties.name


            ' Upper-casing makes the match case-insensitive; any name other than CMBFUNDCODE loads
            ' nothing.
            sTargetCmb = UCase(sCmbName)
            Select Case sTargetCmb
                Case "CMBFUNDCODE"
                    ' Fills the combo from the "FUND_RTC" lookup, filtered by the key when one is
                    ' given, with the two columns captioned by the pipe-separated string.
                    Call QuickCMBLoad("FUND_RTC", v_ObjCmb, v_sKey, Nothing, Nothing, "Fund Code|Fund Name", Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub FillGrid()
        Try
            Dim dtTable = New FendarenServiceRef.RS_RadarStock.DsProEqtFo.PoolRTCFundViewDataTable
            ' The grid shows the service's pool view for whatever fund code the combo currently
            ' holds.
            dtTable = FendarenServiceRef.FendarenServices.RadarStockService.GetPoolRTCFundView(CmbFundCode.Text)
            GridHolding.DataSource = Nothing
            GridHolding.DataSource = dtTable
            GvHolding.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub Initial()
        Try
            m_sFundCode = ""
            m_sType = ""
            m_dAmount = 0
            GridHolding.DataSource = ""

            ' Index 0 is the full-withdrawal option, so the partial amount controls are hidden.
            RgWithdrawal.SelectedIndex = 0
            LblPartialAmount.Visible = False
            TxtAmount.Visible = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnWithdraw_Click(sender As Object, e As EventArgs) Handles BtnWithdraw.Click
        Try
            If CmbFundCode.Text.Length > 0 Then
                ' Selection matters only for index 1 (partial), which needs at least one
                ' non-negative row handle. For example, selected handles {-1} give False and {-1,
                ' 4} give True.
                Dim bProceed As Boolean = RgWithdrawal.SelectedIndex <> 1 OrElse Array.Exists(GvHolding.GetSelectedRows(), Function(h) h > -1)
                ' The existence check runs only if the selection test passed. Answering Yes
                ' deletes the old orders before new ones are made, while No stops everything.
                If bProceed AndAlso FendarenServiceRef.FendarenServices.RadarStockService.CheckExistWithdrawalOrder(CmbFundCode.Text) Then
                    Dim nRes As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(
                    "Withdrawal Orders for Fund: " & CmbFundCode.Text & " has been generated, do you want to overwrite it?" & vbCrLf &
                    "This will reset all allocation details.", "Record Exist Detected", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                    If nRes = Windows.Forms.DialogResult.No Then
                        bProceed = False
                    Else
                        FendarenServiceRef.FendarenServices.RadarStockService.DeleteWithdrawalOrders(CmbFundCode.Text)
                    End If
                End If

                If bProceed Then
                    If RgWithdrawal.SelectedIndex = 0 Then
                        FendarenServiceRef.FendarenServices.RadarStockService.GenerateFullWithdrawalOrders(CmbFundCode.Text)

                        DevExpress.XtraEditors.XtraMessageBox.Show("Withdrawal Order(s) Generated.", MYLanguage.Str_Done,
                                 MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' Resetting clears the chosen type and the grid so the next run starts
                        ' from full withdrawal.
                        Initial()
                    ElseIf RgWithdrawal.SelectedIndex = 1 Then
                        ' Each selected data row becomes one order for its stock, with
                        ' UnitFaceValue negated. For example, 1000 units become -1000 at the row's
                        ' PriceCurr.
                        For Each itemHandle In GvHolding.GetSelectedRows()
                            If itemHandle > -1 Then
                                FendarenServiceRef.FendarenServices.RadarStockService.AddRTCOrder(CmbFundCode.Text,
                               GvHolding.GetRowCellValue(itemHandle, "qStockCode").ToString,
                               CDbl(GvHolding.GetRowCellValue(itemHandle, "UnitFaceValue").ToString) * -1,
                                CDbl(GvHolding.GetRowCellValue(itemHandle, "PriceCurr").ToString), True)
                            End If
                        Next
                        DevExpress.XtraEditors.XtraMessageBox.Show("Withdrawal Order(s) Generated.", MYLanguage.Str_Done,
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Initial()
                    End If
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnList_Click(sender As Object, e As EventArgs) Handles BtnList.Click
        Try
            Dim fwList As New FormRSFundWithdrawalList
            fwList.ShowDialog()
            ' The three fields are read right after the dialog closes, as the chosen result.
            fwList.GetResult(m_sFundCode, m_sType, m_dAmount)
            fwList.Dispose()

            ' An empty fund code means nothing was picked in the list, so the form is left
            ' unchanged.
            If m_sFundCode.Length > 0 Then
                Me.CmbFundCode.SetMyValue(m_sFundCode)
                ' FillGrid reads the combo text, so it must run after the combo value is set.
                Call FillGrid()

                If m_sType = "FULL" Then
                    RgWithdrawal.SelectedIndex = 0
                    LblPartialAmount.Visible = False
                    TxtAmount.Visible = False
                    ' For a full withdrawal the grid is disabled, because rows are not chosen.
                    GridHolding.Enabled = False
                ElseIf m_sType = "PARTIAL" Then
                    RgWithdrawal.SelectedIndex = 1
                    GridHolding.Enabled = True
                    LblPartialAmount.Visible = True
                    TxtAmount.Visible = True
                    ' Two decimals, digit grouping and no leading zero: 1234.5 shows as "1,234.50"
                    ' and 0.5 as ".50".
                    TxtAmount.Text = FormatNumber(m_dAmount, 2, TriState.False, TriState.UseDefault, TriState.True)
                End If
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormRSFundWithdrawal_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' The form starts in the same reset state used after each generation.
            Call Initial()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
