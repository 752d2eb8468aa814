' Lets the user view and edit a benchmark rate curve for a chosen date and benchmark code. Search
' loads rows from the rate service into a grid and binds the same table to a chart, and Save sends
' the edited table back. Init resets the date to the business date and binds an empty, writable
' table; the constructor runs it and so does the clear button. ValidateRow blocks rows whose Bid
' or Offer is not numeric, and the Delete key removes selected grid rows. Handlers pass errors to
' the presentation exception policy, which decides whether to rethrow.
Imports FendarenServiceRef

Public Class UCRPBenchmarkRateEntry
    Inherits DevExpress.XtraEditors.XtraUserControl
    ''' <summary>
    ''' Business date set by Init and used to seed the date picker.
    ''' </summary>
    Private dtBizDate As Date

    ''' <summary>
    ''' Queries the service with the raw benchmark code, then maps that code to a display name for
    ''' the chart title only.
    ''' </summary>
    Private Sub Search()
        Dim dtDate As Date, sRateCode As String, iR As Object

        dtDate = dtpDate.EditValue
        sRateCode = RadioBenchMark.EditValue
        grdRate.DataSource = FendarenServices.SDFRateRefService.GetBenchMarkRate(dtDate, sRateCode)

        Select Case sRateCode
            Case "KLB" : sRateCode = "KLIBOR"
            Case "LIB" : sRateCode = "LIBOR"
            ' Any code other than "KLB" or "LIB" leaves the title with no benchmark prefix.
            Case Else : sRateCode = ""
        End Select

        ' For example, "LIB" gives "LIBOR" followed by the localized as-at text and the date
        ' formatted by GetFormatString("DATE", 2).
        Chart.Titles(0).Text = sRateCode & MYLanguage.Str_PriceCurveAsAt & Format(dtDate, GetFormatString("DATE", 2))
        Chart.Titles(0).Dock = DevExpress.XtraCharts.ChartTitleDockStyle.Top
        ' The chart is bound to the same table as the grid, so it plots the rows the grid shows.
        Chart.DataSource = grdRate.DataSource
        Chart.RefreshData()
        ' Columns returned by the service are made writable so the grid allows editing before
        ' Save.
        For iR = 0 To grdRate.DataSource.Columns.Count - 1
            grdRate.DataSource.Columns(iR).ReadOnly = False
        Next
        grdVRate.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Sends the whole table currently bound to the grid, with the picked date and code, to the
    ''' service.
    ''' </summary>
    Private Sub Save()
        Dim dtDate As Date, sRateCode As String, oDtRate As FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef.paaAAAFloatIndexRateSDFSelectDataTable

        Try
            dtDate = dtpDate.EditValue
            sRateCode = RadioBenchMark.EditValue
            oDtRate = grdRate.DataSource
            ' AcceptChanges marks every row unchanged and drops rows deleted in the grid, so the
            ' service gets the current full set of rows, not a change set.
            oDtRate.AcceptChanges()
            FendarenServices.SDFRateRefService.UpdateBenchMarkRate(dtDate, sRateCode, oDtRate)
            MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Catch ex As Exception
            ' HandleException returns True when the policy wants the error rethrown; Throw keeps
            ' the original stack.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' Clearing rebinds a fresh empty table, so unsaved grid edits are discarded.
            Init()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Search()
            ' The success message is shown even when the search returns no rows.
            MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Try
            ' Save runs only when this check passes and the user then answers Yes to the
            ' confirmation.
            If Dx.Validate Then
                If MessageBox.Show(MYLanguage.Str_ConfirmSaving, MYLanguage.Str_ActionConfirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Save()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' This deletes rows only when the grid has focus and no cell is being edited. The
        ' key is still passed on to the base handler afterwards.
        If keyData = Keys.Delete AndAlso grdRate.ContainsFocus AndAlso Not grdVRate.IsEditing Then
            grdVRate.DeleteSelectedRows()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Binds a new, empty table of the type the service returns, so the user can enter a curve from
    ''' scratch.
    ''' </summary>
    Public Sub Init()
        Dim dt As New FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef.paaAAAFloatIndexRateSDFSelectDataTable
        Dim i As Integer
        dtBizDate = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        dtpDate.EditValue = dtBizDate
        ' Selects the first benchmark option, whatever code that option carries.
        RadioBenchMark.SelectedIndex = 0

        ' A new typed table's columns are made writable so the grid accepts input into them.
        For i = 0 To dt.Columns.Count - 1
            dt.Columns.Item(i).ReadOnly = False
        Next

        grdRate.DataSource = dt
        Chart.DataSource = dt
        Chart.RefreshData()
    End Sub
    ''' <summary>
    ''' InitializeComponent must run first because ApplyUIText and the series setup use its
    ''' controls; Init runs last to bind data once the series are mapped.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()

        'give the order of assignment
        Dim sArr() As String = {"Bid", "Offer"}
        'Control appearance
        With Chart
            ' Series i takes its values from sArr(i): the first plots Bid and the second plots
            ' Offer, both against column "t". A third series would index past the array and throw.
            For i As Integer = 0 To .Series.Count - 1
                DirectCast(.Series.Item(i), DevExpress.XtraCharts.Series).ArgumentDataMember = "t"
                DirectCast(.Series.Item(i), DevExpress.XtraCharts.Series).ValueDataMembers(0) = sArr(i)
            Next
        End With

        Init()
    End Sub
    ''' <summary>
    ''' Sets the localized texts for labels, buttons, the control title, grid column captions and
    ''' button tooltips.
    ''' </summary>
    Private Sub ApplyUIText()
        LabelControl1.Text = MYLanguage.Lbl_Date
        LabelControl2.Text = MYLanguage.Lbl_BenchMark
        LabelControl3.Text = MYLanguage.Lbl_ToDeleteARowPressDelete

        btnCancel.Text = MYLanguage.Btn_Clear
        btnSave.Text = MYLanguage.Btn_Save
        btnSearch.Text = MYLanguage.Btn_Search
        Me.Text = MYLanguage.Hdr_PriceCurveRateEntry

        t.Caption = MYLanguage.Str_t
        Bid.Caption = MYLanguage.Str_BidPerc
        Offer.Caption = MYLanguage.Str_OfferPerc

        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_Clear)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        btnSearch.SuperTip = GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
    End Sub

    ''' <summary>
    ''' Resolves the control's name from the control, or from its properties when that name is
    ''' empty, and compares it case-insensitively.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing, Optional ByVal ov_sCriteria As String = Nothing)
        Dim SdfdDTLookUp As New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Dim sColumnsToFilter As String
        Dim sName As String

        sName = v_ObjCmb.name
        If Len(sName) = 0 Then sName = v_ObjCmb.properties.name

        Select Case UCase(sName)
            ' Only the fund-code combo is loaded: its lookup is "FUNDSDF", and the columns it
            ' passes are separated by "|". Any other name returns without loading.
            Case "CMBFUNDCODE"
                sColumnsToFilter = "qFundCode|FundName|FundCurrency|UTFlag"
                ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, ov_sCriteria, sColumnsToFilter, Nothing, Nothing, 0, 0)
            Case Else : Exit Sub
        End Select

    End Sub

    ''' <summary>
    ''' A Combo button loads the lookup and opens the popup; a Delete-kind button opens a new stock
    ''' wizard window instead.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        'Loads the lookup data to the combobox control being pressed
        'It assumes the button is the combo and the event is being set
        Dim oStockWizard As FormStockWizard
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                oStockWizard = New FormStockWizard()
                oStockWizard.Show()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        'Loads the lookup data to the combobox control being edited
        'It assumes the user is typing something
        Try
            ' Reloads using the typed text as the key, and only when there is text, then reopens
            ' the popup.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Checks Bid and Offer separately, so one row can show an error on both columns.
    ''' </summary>
    Private Sub grdVRate_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles grdVRate.ValidateRow
        Dim oView As DevExpress.XtraGrid.Views.Base.ColumnView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        Dim colt As DevExpress.XtraGrid.Columns.GridColumn = oView.Columns("t")
        Dim colBid As DevExpress.XtraGrid.Columns.GridColumn = oView.Columns("Bid")
        Dim colOffer As DevExpress.XtraGrid.Columns.GridColumn = oView.Columns("Offer")

        Try
            ' Removes errors left by an earlier attempt so cells that are now fixed do not keep
            ' stale messages.
            oView.ClearColumnErrors()
            If Not IsNumeric(grdVRate.GetRowCellValue(e.RowHandle, colBid)) Then
                e.Valid = False
                ' A DBNull cell gets the "cannot be empty" message; any other non-numeric value,
                ' such as "abc", gets "must be numeric".
                If IsDBNull(grdVRate.GetRowCellValue(e.RowHandle, colBid)) Then
                    oView.SetColumnError(colBid, colBid.Caption & " " & MYLanguage.Str_CannotBeEmpty)
                Else
                    oView.SetColumnError(colBid, colBid.Caption & " " & MYLanguage.Str_MustBeNumeric)
                End If
            End If

            If Not IsNumeric(grdVRate.GetRowCellValue(e.RowHandle, colOffer)) Then
                e.Valid = False
                If IsDBNull(grdVRate.GetRowCellValue(e.RowHandle, colOffer)) Then
                    oView.SetColumnError(colOffer, colOffer.Caption & " " & MYLanguage.Str_CannotBeEmpty)
                Else
                    oView.SetColumnError(colOffer, colOffer.Caption & " " & MYLanguage.Str_MustBeNumeric)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#Region "Define a local class"
    ''' <summary>
    ''' Plain holder whose properties share their names with editor properties. Its defaults are an
    ''' empty EditValue, index 0, Enabled True and MinimumSize 1.
    ''' </summary>
    Private Class MyObj

        Private sMyValue As String = ""
        Private iSelectedIndex As Integer = 0
        Private bEnabled As Boolean = True
        Private iMinSize As Integer = 1


        Public Property EditValue() As String
            Get
                Return sMyValue
            End Get
            Set(ByVal value As String)
                sMyValue = value
            End Set
        End Property

        Public Property SelectedIndex() As Integer
            Get
                Return iSelectedIndex
            End Get
            Set(ByVal value As Integer)
                iSelectedIndex = value
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return bEnabled
            End Get
            Set(ByVal value As Boolean)
                bEnabled = value
            End Set
        End Property

        Public Property MinimumSize() As Integer
            Get
                Return iMinSize
            End Get
            Set(ByVal value As Integer)
                iMinSize = value
            End Set
        End Property

    End Class
#End Region
End Class
