' Holds the lookup loading, default-value helpers and button or editor handlers of a unit-trust
' deal entry control. The helpers read shared fields (sFundCode, sStockcode, sAgentcode,
' sFundCompanyID, bCalc) and push service lookups into editors, or into fields such as
' dCheckTotalUnit and iUpfrCalMethod. Lookup editors are refilled through LoadCmb, keyed by
' control name, with typed text as an optional filter. Buttons route to Initialise, LoadOrder,
' SaveOrder and ResetScreen. Most handlers pass exceptions to ExceptionPolicy with
' "PresentationPolicy" and rethrow only when it returns True.
Imports FendarenMultilingual.clsMultilingual
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarUTF.DsProUTFFo
Imports System.ComponentModel
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.Menu
Imports System.Drawing
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ButtonPanel
Imports FendarenServiceRef.ClassInfo_NonDB
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports FendarenServiceRef.ClassInfo_Non_DB.clsEOD
Imports FendarenServiceRef.ClassInfo_Non_DB
Imports FendarenServiceRef.SharedClass
Imports Newtonsoft.Json.Linq
Imports DevExpress.XtraSpreadsheet.TableStyles
Imports Newtonsoft.Json
Partial Public Class UCRPUTFDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Local Variable"

#End Region

    ''' <summary>
    ''' Runs only when a fund code is set and bCalc is True; the fund's AgentCode column from
    ''' aaAAAFundSdf becomes the selected agent.
    ''' </summary>
    Private Sub SetAgentCode()
        If sFundCode <> "" And bCalc = True Then
            cmbAgentCode.SetMyValue(UtilityService.GetDesc("AgentCode", "aaAAAFundSdf", "qFundCode", sFundCode, ""))
        End If
    End Sub

    ''' <summary>
    ''' Same guard as SetAgentCode; the service supplies the fund's default bank account number.
    ''' </summary>
    Private Sub SetBankAccNo()
        If sFundCode <> "" And bCalc = True Then
            cmbBankAccNo.SetMyValue(RadarUTFService.GetDefBankAccNo(sFundCode))
        End If
    End Sub

    ''' <summary>
    ''' Maps the displayed transaction name to a two-letter code, falling back to "UP" for unmatched
    ''' text, then shows that code's EPF code. For example "Switch Out" upper-cases to "SWITCH OUT",
    ''' gives "UO" and looks up EPFTrnCode for "UO". The box is cleared when the fund's EPFFlag text
    ''' is not exactly "True", and left untouched when the guard fails.
    ''' </summary>
    Private Sub GetEPFTrnCode()
        Dim sTrnCode As String = "UP"
        If sFundCode <> "" And bCalc = True Then
            If UtilityService.GetDesc("EPFFlag", "aaAAAFundSdfExt", "qFundCode", sFundCode, "") = "True" Then
                Select Case UCase(cmbTrnCode.EditValue)
                    Case "PURCHASE"
                        sTrnCode = "UP"
                    Case "REDEEM"
                        sTrnCode = "US"
                    Case "SWITCH IN"
                        sTrnCode = "UI"
                    Case "SWITCH OUT"
                        sTrnCode = "UO"
                    Case "TRANSFER IN"
                        sTrnCode = "UJ"
                    Case "TRANSFER OUT"
                        sTrnCode = "UK"
                End Select
                txtEPFTransactionCode.Text = UtilityService.GetDesc("EPFTrnCode", "aaAAATransactionSdf", "qTrnCode", sTrnCode, "")
            Else
                txtEPFTransactionCode.Text = ""
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Works out the units and value still available to redeem. Current holdings from the service
    ''' are adjusted by unsaved grid rows for the same stock, fund and agent.
    ''' </summary>
    Private Sub CheckRedemptionUnis()
        Dim dtResult As New sp_UTFGetCurrentUnitnValueForRedeemptionDataTable
        dtResult = RadarUTFService.GetCurrentUnitsValueforRedemption(dtpTradeDate.DateTime, sFundCode, sStockcode, txtOrderID.Text, sAgentcode, sFundCompanyID)
        Dim dtGrid As New DataTable
        ' Requires gcOrderList to be bound to a DataTable, since Compute and Select are called on
        ' it directly.
        dtGrid = gcOrderList.DataSource
        Dim objBuy, objSell As Object
        Dim nCountFullRedeem As Integer = 0
        Dim dBuyUnit As Double = 0
        Dim dBuyValue As Double = 0
        ' Sums only unsaved ('NEW') sell-side rows (US, UO, UK) for this stock, fund and agent.
        ' Compute yields DBNull when nothing matches, which the checks below turn into 0.
        objBuy = dtGrid.Compute("SUM(TranUnit)", "qUTFTrnID = 'NEW' And qStockCode = '" & sStockcode & "' And qFundCode = '" & sFundCode & "' And qAgentCode = '" & sAgentcode & "' And qTrnCode in ('US','UO','UK')")
        objSell = dtGrid.Compute("SUM(NetProceed)", "qUTFTrnID = 'NEW' And qStockCode = '" & sStockcode & "' And qFundCode = '" & sFundCode & "' And qAgentCode = '" & sAgentcode & "' And qTrnCode in ('US','UO','UK')")
        ' Any pending row flagged FullRedemption means the holding is already fully committed.
        nCountFullRedeem = dtGrid.Select("qUTFTrnID = 'NEW' And qStockCode = '" & sStockcode & "' And qFundCode = '" & sFundCode & "' And qAgentCode = '" & sAgentcode & "' And qTrnCode in ('US','UO','UK') And FullRedemption = True").Count()

        If objBuy IsNot DBNull.Value Then dBuyUnit = CDbl(objBuy)
        If objSell IsNot DBNull.Value Then dBuyValue = CDbl(objSell)

        If dtResult.Rows.Count > 0 Then
            If nCountFullRedeem > 0 Then
                dCheckTotalUnit = 0
                dCheckTotalValue = 0
            Else
                ' Sell rows carry negative amounts, so adding them nets pending redemptions. For
                ' example 1000 held plus a pending -300 gives 700 available.
                dCheckTotalUnit = Convert.ToDouble(dtResult(0).TotalUnits) + dBuyUnit   'sell is minus , buy is positive
                dCheckTotalValue = dtResult(0).TotalValues + dBuyValue
            End If
        Else
            dCheckTotalUnit = 0
            dCheckTotalValue = 0
        End If

        ' The remarks list is rebuilt on every call, showing units to 4 decimals and value to 2.
        ListRemarks.Items.Clear()
        ListRemarks.Items.Add(sStockcode & " - " & sFundCode & " - " & sAgentcode & ":")
        ListRemarks.Items.Add("Total Units Available: " & FormatNumber(dCheckTotalUnit, 4))
        ListRemarks.Items.Add("Total Value Available: " & FormatNumber(dCheckTotalValue, 2))
    End Sub

    ''' <summary>
    ''' iUpfrCalMethod changes only when exactly one security row comes back; otherwise it keeps its
    ''' previous value.
    ''' </summary>
    Private Sub GetUpFrCalMethod()
        If sStockcode <> "" Then
            Dim dtResult As New aaUTFSecurityPdfDataTable
            dtResult = RadarUTFService.getUTFSecurity(sStockcode)
            If dtResult.Rows.Count = 1 Then
                iUpfrCalMethod = dtResult(0).UpFrontCalcMethod
            End If
        End If
    End Sub


    ''' <summary>
    ''' Both dates default to the value date. When stock and agent are set, the service call with
    ''' last argument 1 fills the actual settlement date and the call with 0 fills the expected
    ''' (maximum) date.
    ''' </summary>
    Private Sub SetSettDate()
        If bCalc = True Then
            Dim dSettDate As Date = dtpValueDate.EditValue
            Dim dSettDateMax As Date = dtpValueDate.EditValue

            Dim sTrnCode As String = "UP"
            ' Same name-to-code mapping as GetEPFTrnCode, with "UP" as the fallback.
            Select Case UCase(cmbTrnCode.EditValue)
                Case "PURCHASE"
                    sTrnCode = "UP"
                Case "REDEEM"
                    sTrnCode = "US"
                Case "SWITCH IN"
                    sTrnCode = "UI"
                Case "SWITCH OUT"
                    sTrnCode = "UO"
                Case "TRANSFER IN"
                    sTrnCode = "UJ"
                Case "TRANSFER OUT"
                    sTrnCode = "UK"
            End Select
            If sStockcode <> "" AndAlso sAgentcode <> "" Then
                dSettDate = RadarUTFService.GetUTFSettDate(sFundCode, sAgentcode, sTrnCode, dtpValueDate.EditValue, 1)
                dSettDateMax = RadarUTFService.GetUTFSettDate(sFundCode, sAgentcode, sTrnCode, dtpValueDate.EditValue, 0)
            End If
            dtpExpSettleDate.EditValue = dSettDateMax
            dtpActualSettle.EditValue = dSettDate
            ' The user is warned whenever the two service results differ, but both values are kept
            ' as returned.
            If dSettDateMax <> dSettDate Then
                MessageBox.Show("Actual Settlement Date Changed based on Maximum Settlement Date Rule!", "Settlement Date Check!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Picks the lookup source by editor name, so the "E" enquiry editors share sources with their
    ''' entry counterparts. v_sKey is the typed filter text, and a name not listed does nothing.
    ''' </summary>
    Public Sub LoadCmb(v_ObjCmb As LookUpEdit, Optional v_sKey As String = "")
        Try
            Select Case v_ObjCmb.Name
                Case "cmbStockCode"
                    QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbAgentCode"
                    QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbFundCode"
                    QuickCMBLoad("UTFFUNDSDF", v_ObjCmb, v_sKey, sFundCompanyID, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbEStockCode"
                    QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbEAgentCode"
                    QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbEFundCode"
                    QuickCMBLoad("UTFFUNDSDF", v_ObjCmb, v_sKey, sFundCompanyID, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbCampaignCode"
                    QuickCMBLoad("CAMPAIGNSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 1)
                Case "cmbBankAccNo"
                    ' Single quotes in the fund code are doubled before being placed in the
                    ' SQL-style filter, so O'X becomes O''X.
                    QuickCMBLoad("UTF_BANKACCNO", v_ObjCmb, v_sKey, "B.qFundCode = '" & Replace(sFundCode, "'", "''") & "'", Nothing, Nothing, Nothing, 0, 1)
                Case "cmbSettleMethod"
                    QuickCMBLoad("UTFATTRIBUTESDF", v_ObjCmb, v_sKey, "AttributeCode = 'SettleMethod'", Nothing, Nothing, Nothing, 0, 0)
                Case "cmbPRSContributeType"
                    QuickCMBLoad("UTFATTRIBUTESDF", v_ObjCmb, v_sKey, "AttributeCode = 'PRSContribType'", Nothing, Nothing, Nothing, 0, 0)
                Case "cmbCPCode"
                    QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The Delete button reloads the editor with an empty key, giving the unfiltered list, and
    ''' reopens its popup. sender is late-bound, so any editor passed here must have ShowPopup.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Delete Then
                LoadCmb(sender, "")
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Close Then
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Text typed that is not in the list becomes the filter key: the lookup is reloaded with that
    ''' text and its popup shown.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            If sender.Text IsNot Nothing Then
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
    ''' Marking the spin as handled stops the editor from stepping to a neighbouring item.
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

    Private Sub btnEnquiry_Click(sender As Object, e As EventArgs) Handles btnEnquiry.Click
        Try
            ' The grid is unbound before LoadOrder, so a failed load leaves it empty rather than
            ' showing the previous result.
            gcOrderList.DataSource = Nothing
            LoadOrder()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Caches the enquiry date range in dtStartDate and dtEndDate, choosing the target by the
    ''' sender's upper-cased name.
    ''' </summary>
    Private Sub dtpEDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpEEndDate.EditValueChanged, dtpEStartDate.EditValueChanged
        Try
            Select Case UCase(sender.Name)
                Case "DTPESTARTDATE"
                    dtStartDate = dtpEStartDate.DateTime
                Case "DTPEENDDATE"
                    dtEndDate = dtpEEndDate.DateTime
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ceBackDated_CheckedChanged(sender As Object, e As EventArgs) Handles ceBackDated.CheckedChanged
        ' Unchecking restores the business date and locks the editor; checking only unlocks it and
        ' keeps the current date.
        If ceBackDated.Checked = False Then
            deAccBackDated.EditValue = g_dtBizDate
            deAccBackDated.Enabled = False
        Else
            deAccBackDated.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' After Initialise, Save stays disabled and both dates start at the business date. "NEW" marks
    ''' the order as unsaved, the same marker CheckRedemptionUnis filters on.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs)
        Try
            Initialise()
            btnSave.Enabled = False
            dtpTradeDate.EditValue = g_dtBizDate
            dtpValueDate.EditValue = dtpTradeDate.EditValue
            txtOrderID.EditValue = "NEW"
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs)
        Try
            ' Clears the grid binding before ResetScreen restores the editors.
            gcOrderList.DataSource = Nothing
            ResetScreen()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' SaveOrder reports success and fills sMessage with semicolon-separated exceptions. For
    ''' example "A;B" is shown as "Data Successfully Saved With Exceptions." followed by A and B on
    ''' separate lines.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ShowWaitForm(True)
            Dim sMessage As String = ""
            If SaveOrder(sMessage) = True Then
                Dim sExceptions As String = ""
                If sMessage <> "" Then
                    sExceptions = Replace(sMessage, ";", vbNewLine)
                End If
                ' The wait form is closed before any message box, and on the failure and exception
                ' paths too, so it never stays over a dialog.
                ShowWaitForm(False)
                MessageBox.Show("Data Successfully Saved" + IIf(sMessage = "", ".", " With Exceptions." + vbNewLine + sExceptions), "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                gcOrderList.DataSource = Nothing
                ResetScreen()
            Else
                ShowWaitForm(False)
                MessageBox.Show("Process Aborted! " & sMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles only the enquiry stock and fund editors and ignores a null value. A fund change
    ''' fills the enquiry agent with that fund's agent, and a stock change calls GetFundCompanyID.
    ''' </summary>
    Private Sub cmbE_EditValueChanged(sender As Object, e As EventArgs) Handles cmbEStockCode.EditValueChanged, cmbEFundCode.EditValueChanged
        Try
            If IsNothing(sender.editvalue) Then Exit Sub
            Select Case UCase(sender.Name)
                Case "CMBEFUNDCODE"
                    If cmbEFundCode.EditValue <> "" Then
                        cmbEAgentCode.SetMyValue(UtilityService.GetDesc("AgentCode", "aaAAAFundSdf", "qFundCode", cmbEFundCode.EditValue, ""))
                    End If
                Case "CMBESTOCKCODE"
                    If cmbEStockCode.EditValue <> "" Then
                        GetFundCompanyID()
                    End If
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#Region " Designer Generated Code "


#End Region

End Class
