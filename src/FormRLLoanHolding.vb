' Lets the user look up current loan holdings, filtered by loan account code and, for transaction
' types "LM" and "LT", by maturity date, and pick one row. Pressing List queries the loan service
' into DT and binds it to the grid. Pressing Select stores the first selected row's parcel and
' master IDs and closes the form. The caller then reads those IDs, the radio index and DT through
' ReturnSelectedMethod. The account combo fills its lookup only on demand, when its ellipsis
' button is pressed or a new value is typed.
Imports FendarenServiceRef
Imports FendarenControls.ModClientUtility
Imports ObreRo.MainMdl
Imports FendarenMultilingual

Public Class FormRLLoanHolding
#Region "Variables And theme"
    ''' <summary>
    ''' Holds the most recently listed holdings and is handed back to the caller; Initialise resets
    ''' it to Nothing, so it stays Nothing until List has been pressed.
    ''' </summary>
    Dim DT As New DataTable
    Dim sParcelID As String
    Dim sMasterID As String
    ''' <summary>
    ''' Runs at field initialisation, before the constructor body, so the business date is ready
    ''' when Initialise uses it as the picker's default and upper limit.
    ''' </summary>
    Private dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' "LM" and "LT" switch the form to the maturity query and keep the date picker visible; any
    ''' other value hides it.
    ''' </summary>
    Dim sTrnType As String
#End Region

#Region "Initialise UI"
    '********************************************
    'Name:  ApplyUIText
    'Desc:  Apply Multilingual language file to UI
    '********************************************
    Private Sub ApplyUIText()
        Dim tempText As Class_EN_US = MYLanguage
        lblLoanAccCode.Text = tempText.Lbl_LoanAccCode
        lblMaturityDate.Text = tempText.Lbl_MaturityDate
        btnList.Text = tempText.Btn_ListOnly
        btnSelect.Text = MYLanguage.Btn_Select

        ' Captions that have no language entry are set as fixed English text.
        Me.Text = "Loan Holding"
        grpLoanFilter.Text = tempText.Hdr_FilterCriteria
        gccFundCode.Caption = tempText.Col_FundCode
        gccParcelID.Caption = tempText.Col_ParcelID
        gccMasterID.Caption = tempText.Col_MasterID
        gccUFV.Caption = "Pricipal O/S"
        gccAccruedInt.Caption = tempText.Col_AccruedInterest
        gccIntRate.Caption = tempText.col_InterestRate
        gccIntCapitalise.Caption = "Interest Capitalise"
        gccIntEarned.Caption = "Interest Earned"
        gccExpensePaid.Caption = "Expense Paid"
        gccIntPaid.Caption = "Interest Paid"
        gccLPD.Caption = "LPD"
        gccNPD.Caption = "NPD"
        gccPenaltyIntPaid.Caption = "Penalty Interest Paid"
        gccStatus.Caption = tempText.Col_Status
        gccMaturityDate.Caption = tempText.Col_MaturityDate


        tempText = Nothing
    End Sub
#End Region

#Region "New init and loading"
    ''' <summary>
    ''' InitializeComponent must run first so the controls exist before captions and handlers are
    ''' applied.
    ''' </summary>
    Public Sub New(ByVal v_sTrnType As String)
        InitializeComponent()
        ApplyUIText()

        AddHandler cmbLoanAccCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbLoanAccCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        ' Must be set before Initialise, which reads it to decide whether the date controls are
        ' shown.
        sTrnType = v_sTrnType
        rdgLoan.Visible = False
        Call Initialise()
        Me.CenterToScreen()
    End Sub
    Private Sub Initialise()
        ' Starts the account filter at "%%", the same value the unfiltered lookup puts in its
        ' first row.
        cmbLoanAccCode.SetMyValue("%%")

        rdgLoan.SelectedIndex = 0

        dtpMaturityDate.EditValue = dtBizDate
        dtpMaturityDate.Properties.MaxValue = dtBizDate

        If sTrnType <> "LM" And sTrnType <> "LT" Then
            lblMaturityDate.Visible = False
            dtpMaturityDate.Visible = False
        End If
        DT = Nothing

    End Sub
    Private Sub LoadLoanHolding()
        Select Case sTrnType
            Case "LM", "LT"
                ' The second filter argument is always "%%" here; only the account code and, for
                ' maturity types, the picked date vary.
                DT = FendarenServices.RadarLoanService.GetCurLoanHoldingForLoanMaturity(cmbLoanAccCode.EditValue, "%%", dtpMaturityDate.EditValue)
            Case Else
                DT = FendarenServices.RadarLoanService.GetCurLoanHolding(cmbLoanAccCode.EditValue, "%%")
        End Select
        gcLoan.DataSource = DT
        gvLoan.BestFitColumns()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Try
            Dim SelectedRows As Integer()
            ' With nothing selected the user gets a message and the form stays open, so the stored
            ' IDs keep their earlier values.
            If gvLoan.SelectedRowsCount = 0 Then
                MsgBox(MYLanguage.Str_BndHoldingNil, MsgBoxStyle.Critical, MYLanguage.Str_BndHoldingNilTitle)
                Exit Sub
            Else
                SelectedRows = gvLoan.GetSelectedRows()
                ' Only the first selected row is used, even when several are selected; the cells
                ' are read by the column names "ParcelID" and "qMasterID".
                sParcelID = gvLoan.GetRowCellValue(SelectedRows(0), "ParcelID")
                sMasterID = gvLoan.GetRowCellValue(SelectedRows(0), "qMasterID")
                Me.Close()
            End If

        Catch ex As Exception
            ' The exception is rethrown only when the presentation policy returns True; otherwise
            ' it is treated as handled.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "LookUp"

    '*********************************************************
    'Name:             LoadCMB
    'Description:      LoadCMB Loan Acc
    '*********************************************************

    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim dtLookUp As FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

            ' Chooses the lookup by the control's name, compared in upper case, so one routine can
            ' serve several combos.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBLOANACCCODE"
                    dtLookUp = FendarenServices.UtilityService.GetLookUpData("qLoanAccCode|qBorrowerCode", "BoLonApplicationSdf", v_sKey, "Status = 'A'", Nothing, Nothing)
                    ' The ellipsis path passes Nothing; VB also treats an empty string as equal to
                    ' Nothing, but the typed-text path only calls with non-empty text, so only the
                    ' unfiltered list gets the leading "%%" row.
                    If v_sKey = Nothing Then
                        Dim dtrNewRow As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = dtLookUp.NewGeneralLookUpRow
                        dtrNewRow("qLoanAccCode") = "%%"
                        dtrNewRow("qBorrowerCode") = "%%"
                        dtLookUp.Rows.InsertAt(dtrNewRow, 0)
                    End If
                    ' Shows account code and borrower code as two columns, 100 and 250 wide.
                    SetCMB(v_ObjCmb, dtLookUp, "qLoanAccCode|qBorrowerCode", MYLanguage.Stt_LoanAccCode & "|" & MYLanguage.Stt_BorrowerCode, "100|250", 0, 0)

                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, "Fund Code|Fund Name", Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    '***********************************************
    'Name:             cmbControl_ButtonPressed
    '***********************************************
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button reloads and opens the lookup; other button kinds are
            ' ignored.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender, Nothing)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    '*********************************************************
    'Name:             CmbControl_ProcessNewValue
    'Description:      process When User type a new key
    '*********************************************************
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Meant to be called after the form closes. The IDs are Nothing if Select never succeeded, DT
    ''' is Nothing if List was never pressed, and r_iType comes from the hidden radio group, set to
    ''' 0 by Initialise.
    ''' </summary>
    Public Function ReturnSelectedMethod(ByRef r_sParcelID As String, ByRef r_sMasterID As String, ByRef r_iType As Integer) As DataTable
        r_sMasterID = sMasterID
        r_sParcelID = sParcelID
        r_iType = rdgLoan.SelectedIndex
        Return DT
    End Function

    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click
        Try
            ' Each click queries again with the current filters and replaces DT and the grid's
            ' data.
            Call LoadLoanHolding()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If

        End Try
    End Sub
  
End Class
