' Runs a form for adding or editing the income distribution method ("C" or "R") of a fund and
' stock pair through the RadarUTF service. If setCode is called with codes before the form loads,
' the form opens in edit mode with both lookups locked; otherwise it opens in new-entry mode. The
' fund lookup's change handler stores the fund's company ID, and LoadCmb uses that ID to filter
' the stock lookup. On save, new entries are checked for duplicates first, and all changes are
' written back with a single update call.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarUTF

Public Class FormUTFHomeIncomeDistMethod

    ''' <summary>
    ''' The codes passed to setCode. When both are empty, Load and Save treat the form as a new
    ''' entry.
    ''' </summary>
    Dim m_FundCode As String = ""
    Dim m_StockCode As String = ""
    ''' <summary>
    ''' The company ID of the selected fund, kept by cmbFundCode_EditValueChanged and read by
    ''' LoadCmb to filter the stock list.
    ''' </summary>
    Dim sFundCoID As String = ""

    ''' <summary>
    ''' Must be called before the form loads, because the Load handler reads these fields only once.
    ''' </summary>
    Public Sub setCode(v_sFundCode As String, v_sStockCode As String)
        m_FundCode = v_sFundCode
        m_StockCode = v_sStockCode
    End Sub

    Private Sub FormSdfIncomeDistMethod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim obj As RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistMethodSdfDataTable

        Try
            ' Edit mode starts when either code is non-empty, since And evaluates both sides and
            ' the empty branch needs both to be blank.
            If m_FundCode = "" And m_StockCode = "" Then

            Else
                cmbFundCode.Enabled = False
                cmbFundCode.SetMyValue(m_FundCode)
                If cmbFundCode.Text = "%%" Then
                    ChkAllFund.Checked = True
                End If
                ChkAllFund.Enabled = False
                cmbStockCode.Enabled = False
                cmbStockCode.SetMyValue(m_StockCode)

                obj = New RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistMethodSdfDataTable
                obj = FendarenServices.RadarUTFService.GetIncomeDistMethodByFundByStock(m_FundCode, m_StockCode)
                ' Every returned row overwrites the selection, so the last row wins. "C" maps to
                ' index 0 and any other value maps to index 1, which is the same mapping Save uses
                ' in reverse.
                For Each rwRow As RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistMethodSdfRow In obj.Rows
                    cmbDistributionMethod.Text = rwRow.DistMethod
                    If rwRow.DistMethod = "C" Then
                        cmbDistributionMethod.SelectedIndex = 0
                    Else
                        cmbDistributionMethod.SelectedIndex = 1
                    End If
                Next
            End If

        Catch ex As Exception
            ' HandleException decides by policy whether to rethrow; when it returns False, the
            ' error is swallowed and the form stays open.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

#Region " DB Events "

    ''' <summary>
    ''' Picks the lookup source from the control's name, so renaming either control in the designer
    ''' would stop its list from loading.
    ''' </summary>
    Public Sub LoadCmb(v_ObjCmb As LookUpEdit, Optional v_sKey As String = "")
        Try
            Select Case v_ObjCmb.Name
                Case "cmbFundCode"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbStockCode"
                    ' When the fund is "%%", no filter is applied; otherwise stocks are limited to
                    ' sFundCoID, with single quotes doubled so the ID stays inside the quoted
                    ' literal.
                    QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, IIf(cmbFundCode.Text = "%%", "", "qCompanyID = '" & Replace(sFundCoID, "'", "''") & "'"), Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The ellipsis button reloads the full list with no key before opening the popup; the combo
    ''' button is left to its default behaviour.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCmb(sender, "")
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Combo Then

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Text that is not in the list is used as the key to reload the list, and then the popup is
    ''' shown. The sender is late-bound, so this handler works for either lookup.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            If sender.Text Is Nothing Then
                Exit Sub
            Else
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Marking spins as handled stops the keyboard or wheel from stepping through values, so values
    ''' change only through the popup.
    ''' </summary>
    Private Sub CmbControl_Spin(sender As Object, e As SpinEventArgs)
        Try
            e.Handled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#Region " Initialize "

    ''' <summary>
    ''' Both lookups share the same three handlers, which are attached here rather than in the
    ''' designer.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        'Assign DB Events
        AddHandler cmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbStockCode.Spin, AddressOf CmbControl_Spin

        AddHandler cmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFundCode.Spin, AddressOf CmbControl_Spin

        Initialize()
    End Sub

    ''' <summary>
    ''' Index 0 is saved as "C", so new entries default to that method.
    ''' </summary>
    Private Sub Initialize()
        cmbStockCode.EditValue = ""
        cmbFundCode.EditValue = ""
        cmbDistributionMethod.SelectedIndex = 0
        cmbStockCode.Enabled = True
        sFundCoID = ""
    End Sub

#End Region

#End Region

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim objDt As RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistMethodSdfDataTable
        Try
            ' Or does not short-circuit, so Validate always runs and marks blank fields. A checked
            ' ChkAllFund lets the save go ahead when the stock code is filled and passes its own
            ' validation.
            If dvpIncDist.Validate Or (ChkAllFund.Checked AndAlso cmbStockCode.Text <> "" AndAlso dvpIncDist.Validate(cmbStockCode)) Then
                objDt = New RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistMethodSdfDataTable

                ' New-entry path. Two reads check for an existing row: the exact fund and stock
                ' pair, and the "%%" all-fund row for the same stock.
                If m_FundCode = "" And m_StockCode = "" Then
                    Dim objMainDtCheck As RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistMethodSdfDataTable
                    objMainDtCheck = New RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistMethodSdfDataTable
                    objMainDtCheck = FendarenServices.RadarUTFService.GetIncomeDistMethodByFundByStock(cmbFundCode.Text, cmbStockCode.Text)

                    Dim objMainDtCheckAll As RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistMethodSdfDataTable
                    objMainDtCheckAll = New RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistMethodSdfDataTable
                    objMainDtCheckAll = FendarenServices.RadarUTFService.GetIncomeDistMethodByFundByStock("%%", cmbStockCode.Text)

                    ' Example: saving fund F1 with stock S1 while a "%%"/S1 row exists shows the
                    ' second message. If F1/S1 itself exists, the first message takes priority.
                    If objMainDtCheck.Rows.Count > 0 Or objMainDtCheckAll.Rows.Count > 0 Then
                        MessageBox.Show(IIf(objMainDtCheck.Rows.Count > 0, _
                                            "Data Already Existed.", _
                                            "Data Already Included by All Funds (%%) by Stock: " & cmbStockCode.Text), "Failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If


                    Dim stRow As RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistMethodSdfRow = objDt.NewaaUTFIncomeDistMethodSdfRow
                    If ChkAllFund.Checked Then
                        ' This delete is sent before the new row is added and before the update
                        ' call below, so it has already run by the time the update is attempted.
                        FendarenServices.RadarUTFService.DeleteIncomeDistMethodByStock(cmbStockCode.Text)

                        With stRow
                            .qFundCode = "%%"
                            .qStockCode = cmbStockCode.Text
                            If cmbDistributionMethod.SelectedIndex = 0 Then
                                .DistMethod = "C"
                            Else
                                .DistMethod = "R"
                            End If

                            ' New rows take the local clock, while edited rows below take
                            ' UtilityService.g_dtSysNow.
                            .KeyInDate = Date.Now
                            .KeyInBy = SecurityManager.CurrentUser.U_ID
                        End With
                        objDt.Rows.Add(stRow)
                    Else
                        With stRow
                            .qFundCode = cmbFundCode.Text
                            .qStockCode = cmbStockCode.Text
                            If cmbDistributionMethod.SelectedIndex = 0 Then
                                .DistMethod = "C"
                            Else
                                .DistMethod = "R"
                            End If

                            .KeyInDate = Date.Now
                            .KeyInBy = SecurityManager.CurrentUser.U_ID
                        End With
                        objDt.Rows.Add(stRow)
                    End If
                Else
                    ' Edit path. The rows for the original codes are fetched again and rewritten
                    ' in place, so every matching row gets the same method and key-in details.
                    objDt = FendarenServices.RadarUTFService.GetIncomeDistMethodByFundByStock(m_FundCode, m_StockCode)

                    For Each rwRow As RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistMethodSdfRow In objDt.Rows
                        With rwRow
                            .qFundCode = cmbFundCode.Text
                            .qStockCode = cmbStockCode.Text
                            If cmbDistributionMethod.SelectedIndex = 0 Then
                                .DistMethod = "C"
                            Else
                                .DistMethod = "R"
                            End If

                            .KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                            .KeyInBy = SecurityManager.CurrentUser.U_ID
                        End With
                    Next
                End If
                ' Sends the added or modified rows in one call. The form closes only after this
                ' returns without an exception.
                FendarenServices.RadarUTFService.UpdateIncomeDistMethodSdf(objDt)
                MessageBox.Show("Data Successfully Saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()

            Else
                Exit Sub
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Also runs on GotFocus. Checking the box forces "%%" and locks the fund lookup. Unchecking
    ''' clears the fund only when it is "%%", so a real fund code set through setCode is kept.
    ''' </summary>
    Private Sub ChkAllFund_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAllFund.CheckedChanged, ChkAllFund.GotFocus
        Try
            If ChkAllFund.Checked Then
                cmbFundCode.SetMyValue("%%")
                cmbFundCode.Enabled = False
            Else
                If cmbFundCode.Text = "%%" Then
                    cmbFundCode.SetMyValue("")
                End If
                cmbFundCode.Enabled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        Try
            ' Looks up the fund's qCompanyID in aaAAAFundSdf. That value feeds the stock list
            ' filter in LoadCmb, so the fund should be chosen before the stock list is loaded.
            If cmbFundCode.EditValue <> "" Then
                sFundCoID = FendarenServices.UtilityService.GetDesc("qCompanyID", "aaAAAFundSdf", "qFundCode", cmbFundCode.EditValue, "")
            Else
                sFundCoID = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
