' Lists loan transactions from the loan service, filtered by loan account code, trade date and
' transaction code, and runs in one of two modes. With type "E" it is a picker: the user
' highlights a row, the form closes, and the caller reads the row's parcel and event IDs through
' ReturnSelectedMethod. With any other type the user ticks rows and submits them for reversal with
' an accounting date and a reversal date. DT holds the last loaded table and is shared by the
' listing, reversal and return paths. Both combos fill their lookups only when the user opens them
' or types into them.
Imports DevExpress.XtraEditors.Controls
Imports FendarenCommonLib
Imports FendarenServiceRef

Public Class FormRLTransactionList

    Private DT As New DataTable
    Private sParcelID, sEventID As String
    ''' <summary>
    ''' Fetched once, when the form instance is created, and reused as the default for all three
    ''' date pickers on every call to Initialise.
    ''' </summary>
    Private dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private sTrnType As String

    Private Sub ApplyUIText()
        With MYLanguage
            'Label
            lblLoanAccCode.Text = .Lbl_LoanAccCode
            lblTranCode.Text = "Tran Code:"
            lblTradeDate.Text = .Lbl_TradeDate
            lblRevAccDate.Text = .Lbl_ReversalDate
            lblRevDate.Text = .Lbl_ReversalDate

            'Button
            btnList.Text = .Btn_ListOnly
            btnSelect.Text = MYLanguage.Btn_Select
            btnReverse.Text = "Reverse"

            'Form
            Me.Text = "Loan Transaction List"

            'Group
            grpLoanFilter.Text = .Hdr_FilterCriteria
            grpReversal.Text = .Hdr_ReversalInformation

            'Col
            gccFundCode.Caption = .Col_FundCode
            gccSelect.Caption = .Col_Select
            gccLoanAccCode.Caption = .Stt_LoanAccCode
            gccTrnCode.Caption = .Col_TranCode
            gccPrincipalAmt.Caption = .Col_PrincipalAmt
            gccPrincipalOS.Caption = "O/S Principal Amount"
            gccInterestAmt.Caption = "Interest Amount"
            gccExpenses.Caption = "Handling Fee"
            gccExRate.Caption = .Col_ExchangeRate
            gccSCNetProceed.Caption = .Col_SCNetProceed
            gccEventTrxID.Caption = .Col_EventTrxID
            gccParcelID.Caption = .Col_ParcelID
            gccMasterID.Caption = .Col_MasterID
            gccPenaltyAmt.Caption = "Penalty Amount"
        End With
    End Sub

    ''' <summary>
    ''' Both combos share the same two handlers; LoadCMB tells them apart by the control's name.
    ''' </summary>
    Public Sub New(v_sTrnType As String)
        InitializeComponent()
        ApplyUIText()

        AddHandler cmbLoanAccCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbLoanAccCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbTranCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbTranCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        sTrnType = v_sTrnType
        Initialise()

        Me.CenterToScreen()
    End Sub

    ''' <summary>
    ''' Called from the constructor and again after a successful reversal. It resets the filters,
    ''' and it sets DT to Nothing so that ReturnSelectedMethod yields Nothing until a list is loaded
    ''' again.
    ''' </summary>
    Private Sub Initialise()

        ' "%%" matches the wildcard row that LoadCMB puts at the top of the unfiltered account
        ' list.
        cmbLoanAccCode.SetMyValue("%%")
        cmbTranCode.SetMyValue("")

        dtpTradeDate.EditValue = dtBizDate
        dtpRevAccDate.EditValue = dtBizDate
        dtpRevDate.EditValue = dtBizDate

        DT = Nothing
        gcLoanTran.DataSource = Nothing

        ' Only the exact value "E" selects picker mode. A VisibleIndex of -1 hides the checkbox
        ' column that reversal mode depends on.
        If sTrnType = "E" Then
            grpReversal.Visible = False
            gccSelect.VisibleIndex = -1
            btnReverse.Visible = False
            btnSelect.Visible = True
        Else
            grpReversal.Visible = True
            gccSelect.VisibleIndex = 0
            btnReverse.Visible = True
            btnSelect.Visible = False
        End If

    End Sub

    Private Sub LoadLoanTran()

        DT = FendarenServices.RadarLoanService.GetLoanTrn(cmbLoanAccCode.EditValue, dtpTradeDate.EditValue, "%%", cmbTranCode.EditValue)
        ' The unbound "Select" column backs the checkbox column gccSelect, and btnReverse_Click
        ' filters on it. It is added only when the service's table lacks it.
        If DT.Columns.Contains("Select") = False Then
            DT.Columns.Add("Select", GetType(Boolean))
            DT.Columns("Select").DefaultValue = False
        End If

        gcLoanTran.DataSource = DT

        gvLoanTran.BestFitColumns()
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        Try
            ' When several rows are highlighted, only the first handle returned is used.
            If gvLoanTran.SelectedRowsCount = 0 Then Return

            Dim rowHandles() As Integer = gvLoanTran.GetSelectedRows
            ' These fields are read back by the caller through ReturnSelectedMethod after the form
            ' closes.
            sParcelID = gvLoanTran.GetRowCellValue(rowHandles(0), "ParcelID")
            sEventID = gvLoanTran.GetRowCellValue(rowHandles(0), "qEventTrxID")

            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' A key of Nothing means a full list, as on a dropdown press. Typed text is passed as the key
    ''' to narrow the lookup.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)

        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBLOANACCCODE"
                    Dim dt As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qLoanAccCode|qBorrowerCode", "BoLonApplicationSdf", v_sKey, "Status = 'A'", Nothing, Nothing)

                    ' VB's = treats Nothing and "" as equal, so an empty key also gets the
                    ' wildcard row inserted at index 0.
                    If v_sKey = Nothing Then
                        Dim dr As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = dt.NewGeneralLookUpRow
                        dr("qLoanAccCode") = "%%"
                        dr("qBorrowerCode") = "%%"
                        dt.Rows.InsertAt(dr, 0)
                    End If

                    SetCMB(v_ObjCmb, dt, "qLoanAccCode|qBorrowerCode", MYLanguage.Stt_LoanAccCode & "|" & MYLanguage.Stt_BorrowerCode, "100|250", 0, 0)

                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, "Fund Code|Fund Name", Nothing, 0, 0)
                Case "CMBTRANCODE"
                    Dim dt As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qTrnCode|TrnDesc", "aaAAATransactionSdf", v_sKey, " qProductType = 'LON'", Nothing, Nothing)
                    SetCMB(v_ObjCmb, dt, "qTrnCode|TrnDesc", "Tran Code|Transaction Description", "100|250", 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' Only the dropdown arrow reloads the list; other button kinds fall through and do
            ' nothing.
            If e.Button.Kind = ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Empty text compares equal to Nothing, so clearing the box triggers no lookup.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' r_iType is always 0. r_sTrnCode is the combo's current filter value, not a value taken from
    ''' the selected row.
    ''' </summary>
    Public Function ReturnSelectedMethod(ByRef r_sParcelID As String, ByRef r_sEventID As String, ByRef r_iType As Integer, ByRef r_sTrnCode As String) As DataTable

        r_sEventID = sEventID
        r_sParcelID = sParcelID
        r_iType = 0
        r_sTrnCode = cmbTranCode.EditValue

        Return DT
    End Function

    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click
        Try
            ' If the validation provider rejects the filter inputs, the grid keeps whatever it
            ' showed before.
            If dvpLoanTrn.Validate = False Then Exit Sub

            LoadLoanTran()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnReverse_Click(sender As Object, e As EventArgs) Handles btnReverse.Click
        Try
            Dim dt As New DataTable

            dt = gcLoanTran.DataSource
            ' The filter exposes only the ticked rows, ToTable copies them into a separate table,
            ' and the filter is then cleared so the grid shows every row again. For example, 5
            ' listed rows with 2 ticked give dtSelected 2 rows, while the grid still shows all 5.
            dt.DefaultView.RowFilter = "Select = True"
            Dim dtSelected As DataTable = dt.DefaultView.ToTable
            dt.DefaultView.RowFilter = ""

            ' Only a True result reports success and resets the form. On False the grid and its
            ' ticks are left as they were.
            If (FendarenServices.RadarLoanService.ReverseLoanEvent(dtSelected, dtpRevAccDate.EditValue, dtpRevDate.EditValue)) Then
                Call MessageBox.Show("Reversal Done!", "Loan Transaction Reversal", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Initialise()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
