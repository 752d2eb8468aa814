' Builds an HTML allocation summary for the counterparty chosen in a combo box and opens it as an
' unsent mail item in Outlook. The combo's list is filled only when its dropdown button is pressed
' or a new value is typed, from the distinct counterparty codes in the position table. On the
' button click, the code checks the registry for a default mail client, then queries companies,
' the counterparty's funds and its grouped stock lines. It writes one table for each company that
' has a fund trading with that counterparty, then sets the page as the body of a new mail item and
' displays it.
#Region " Imports "

Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports DevExpress.XtraEditors.Controls
Imports System.Runtime.InteropServices
Imports ObreRo.ErrorMessageTextDisplayHandler

#End Region

Public Class FormRadarStockGenBroComEmail

#Region " Constructors & Destructor "

    ''' <summary>
    ''' Captions and event handlers are applied after InitializeComponent because the controls only
    ''' exist from then on. The combo's list stays empty until one of the two handlers loads it.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ApplyUIText()

        AddHandler CmbCounterParty.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

        AddHandler CmbCounterParty.ButtonPressed, AddressOf ComboControl_ButtonPressed
        ' Add any initialization after the InitializeComponent() call.
    End Sub

#End Region

    ''' <summary>
    ''' Both the window caption and the header label use the same language string.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_GenerateBrokerConfirmationEmail
        LblTitle.Text = MYLanguage.Hdr_GenerateBrokerConfirmationEmail
        LblBroker.Text = MYLanguage.Lbl_Broker
        BtnGen.Text = MYLanguage.Btn_GenerateEmail
        CmbCounterParty.SuperTip = GetSuperTips(MYLanguage.Stt_Broker, MYLanguage.Stc_Broker)
        BtnGen.SuperTip = GetSuperTips(MYLanguage.Stt_GenerateEmail, MYLanguage.Stc_GenerateEmail)
    End Sub
    ''' <summary>
    ''' Only the editor's Combo-kind dropdown button reloads the list, so it reflects current data
    ''' each time it opens. Other buttons are ignored. The sender is typed Object, so ShowPopup is
    ''' resolved at run time.
    ''' </summary>
    Private Sub ComboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            ' After the policy handles the error, it is rethrown only when HandleException returns
            ' True; otherwise the handler ends quietly.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Fires when the typed text matches no list item. The list is reloaded with that text passed
    ''' as the key, and the popup is reopened.
    ''' </summary>
    Private Sub ComboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In Visual Basic a string compared with Nothing is treated as empty, so both empty
            ' and Nothing text skip the reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the control name after UCase, so the match ignores case; any other name loads
    ''' nothing. Columns are given as pipe-separated lists matched by position: qCPCode shows under
    ''' "Broker Code" at width 100, and CPName under "Broker Name" at width 250.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Dim v_sDisplayMember, v_sValueMember, v_sWidth As String
        Dim v_dt As DataTable

        Try

            Select Case UCase(v_ObjCmb.Name)
                Case "CMBCOUNTERPARTY"
                    ' The locals are always empty on entry, so these defaults always apply.
                    If Len(v_sValueMember) = 0 Then v_sValueMember = "qCPCode|CPName"
                    If Len(v_sDisplayMember) = 0 Then v_sDisplayMember = "Broker Code|Broker Name"
                    If Len(v_sWidth) = 0 Then v_sWidth = "100|250"

                    ' The left join keeps codes that have no counterparty record; their name comes
                    ' back empty.
                    v_dt = FendarenServices.UtilityService.GetDynamicData("Select Distinct FoE.qCPCode,CP.CPName from FoEqtPositionTrn as FoE left join aaAAACounterPartySdf as CP on FoE.qCPCode=CP.qCPCode")
                    Call ModClientUtility.SetCMB(v_ObjCmb, v_dt, v_sValueMember, v_sDisplayMember, v_sWidth, 0, 0)
            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    Private Sub BtnGen_Click(sender As Object, e As EventArgs) Handles BtnGen.Click
        ' GetValue returns Nothing when the key is missing and "None" when the default value is
        ' missing. Both cases map to "None" and stop with the message below.
        Dim dssInstalledProgs As Object = Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Clients\Mail", "", "None")
        Dim strProgName As String = If(dssInstalledProgs Is Nothing, "None", dssInstalledProgs.ToString)
        If (strProgName = "None") Then
            XtraMessageBox.Show("No default email client detected, unable to generate confirmation email", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            'DiSplay To Email//
            Dim strEmail As String
            ' Accumulates the tables of every company; the order of companies in dtCompany decides
            ' their order in the mail.
            strEmail = ""

            Dim drCP, drStockCP As DataTable
            Dim vMyOutlook As Object

            Dim dtCompany As DataTable
            dtCompany = FendarenServices.UtilityService.GetDynamicData("Select qCompanyID , CompanyName  From aaAAACompanySdf")

            ' Distinct fund and company pairs for this counterparty with non-zero allocation and
            ' Uploaded other than 'C'. Apostrophes in the combo text are doubled so they stay
            ' inside the SQL literal.
            drCP = FendarenServices.UtilityService.GetDynamicData("Select Distinct Fo.qFundCode,F.qCompanyID from FoEqtPositionTrn FO LEFT OUTER JOIN aaAAAFundSDF F On Fo.qFundCode = F.qFundCode Where Fo.qCPCode = '" & Replace(CmbCounterParty.Text, "'", "''") & "' and Fo.AlloQty <> 0 and Fo.Uploaded <> 'C'")
            ' Grouping by stock, trade code, company and price makes each combination its own
            ' column. Example: buying 1,000 at 10.5 and 500 at 10.6 of one stock gives two
            ' columns, with totals 1,000 and 500.
            drStockCP = FendarenServices.UtilityService.GetDynamicData("Select Distinct Sec.StockName, Fo.qTrnCode, Fo.qStockCode,F.qCompanyID , Fo.AlloPrice, SUM(AlloQty) as AlloQty from FoEqtPositionTrn Fo left outer join aaAAASecuritySdf Sec On Fo.qStockCode = Sec.qStockCode LEFT OUTER JOIN aaAAAFundSdf F On Fo.qFundCode = F.qFundCode  Where Fo.qCPCode = '" & Replace(CmbCounterParty.Text, "'", "''") & "' and Fo.AlloQty <> 0 and Uploaded <> 'C' GROUP BY Sec.StockName , Fo.qTrnCode , Fo.qStockCode,F.qCompanyID , Fo.AlloPrice")

            ' A company gets a section only if at least one row of drCP carries its qCompanyID.
            For i As Integer = 0 To dtCompany.Rows.Count - 1
                Dim blnIsDtCompany As Boolean = False
                For k As Integer = 0 To drCP.Rows.Count - 1
                    If drCP(k)("qCompanyID") = dtCompany(i)("qCompanyID") Then
                        blnIsDtCompany = True
                        Exit For
                    End If
                Next

                If blnIsDtCompany Then
                    ' The company name is written as bare text before its table.
                    strEmail = strEmail & dtCompany(i)("CompanyName")
                    '-- Table Header --'
                    If drStockCP.Rows.Count > 0 Then
                        ' The first header cell holds the business date from GetBoBizDate; the
                        ' remaining cells name each stock column of this company.
                        strEmail = strEmail & ("<TABLE  cellpadding=3>" &
                                            "<TR>" &
                                            "<TD width=200 align=center>" & FendarenServices.UtilityService.GetBoBizDate(0, 0).ToShortDateString & "</TD>")
                        ' Every row loop below repeats this same company filter over drStockCP in
                        ' the same order, which keeps the cells of each row under the right
                        ' column.
                        For j As Integer = 0 To drStockCP.Rows.Count - 1
                            If drStockCP(j)("qCompanyID") = dtCompany(i)("qCompanyID") Then
                                strEmail = strEmail & ("<TD width=150 align=center>" &
                                                     drStockCP(j)("StockName").ToString &
                                                                "</TD>")
                            End If
                        Next
                        strEmail = strEmail & ("</TR>" &
                                                "<TR>" &
                                                "<TD width=200>" & "BUY / SELL" & "</TD>")

                        For j As Integer = 0 To drStockCP.Rows.Count - 1
                            If drStockCP(j)("qCompanyID") = dtCompany(i)("qCompanyID") Then
                                strEmail = strEmail & ("<TD width=150 align=center>")
                                ' Trade code "SP" is shown as BUY; every other code is shown as
                                ' SELL.
                                strEmail = strEmail & ((IIf(drStockCP(j)("qTrnCode").ToString = "SP", "BUY", "SELL")))
                                strEmail = strEmail & ("</TD>")
                            End If
                        Next
                        strEmail = strEmail & ("</TR>")
                        '--Account----'
                        For i2 As Integer = 0 To drCP.Rows.Count - 1
                            ' Adds one row per fund of this company, with the fund code in the
                            ' first cell.
                            If drCP(i2)("qCompanyID") = dtCompany(i)("qCompanyID") Then
                                strEmail = strEmail & ("<TR>" &
                                                    "<TD width=200>" & drCP(i2)("qFundCode").ToString & "</TD>")

                                For iStock As Integer = 0 To drStockCP.Rows.Count - 1
                                    If drStockCP(iStock)("qCompanyID") = dtCompany(i)("qCompanyID") Then
                                        strEmail = strEmail & ("<TD width=150 align=center>")
                                        Dim drTAPReport As FendarenServiceRef.RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
                                        drTAPReport = New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
                                        ' One service call per fund and stock. The lookup takes no
                                        ' trade code or price, so the fund's rows of this column's
                                        ' trade code and price are added up here, with the same
                                        ' AlloQty and Uploaded filters as the column's total.
                                        drTAPReport = FendarenServices.RadarStockService.GetFoEqtPositionTrnByFundStockCP(drCP(i2)("qFundCode").ToString, drStockCP(iStock)("qStockCode"), CmbCounterParty.Text)
                                        Dim decAlloQty As Decimal = 0
                                        Dim blnHasAllo As Boolean = False
                                        For Each drTrn As RS_RadarStock.DsProEqtFo.FoEqtPositionTrnRow In drTAPReport.Rows
                                            ' Prices are compared for exact equality with the
                                            ' grouped price. Example: two matching rows of 300 and
                                            ' 200 at 10.5 give a cell of 500.
                                            If drTrn("Uploaded").ToString <> "C" AndAlso drTrn("qTrnCode").ToString = drStockCP(iStock)("qTrnCode").ToString AndAlso drTrn.AlloQty <> 0 AndAlso drTrn.AlloPrice = drStockCP(iStock)("AlloPrice") Then
                                                decAlloQty = decAlloQty + drTrn.AlloQty
                                                blnHasAllo = True
                                            End If
                                        Next
                                        ' The flag separates "no matching rows" (a dash) from rows
                                        ' that sum to zero. For example, rows of +100 and -100
                                        ' print "0", not a dash.
                                        If blnHasAllo Then
                                            ' The value is rounded to whole units and grouped with
                                            ' thousands separators, so 1234.6 becomes "1,235".
                                            ' Math.Round defaults to banker's rounding, so 2.5
                                            ' becomes 2.
                                            strEmail = strEmail & (FormatNumber(Math.Round(decAlloQty, 0).ToString, 0, TriState.False, TriState.UseDefault, TriState.True))
                                            strEmail = strEmail & ("</TD>")
                                        Else
                                            ' A dash marks a fund with no allocation in that
                                            ' column.
                                            strEmail = strEmail & ("-</TD>")
                                        End If
                                    End If
                                Next
                                strEmail = strEmail & ("</TR>")
                            End If
                        Next

                        strEmail = strEmail & ("</TR>" &
                                                "<TR>" &
                                                "<TD width=200>" & "<B>Total Done</B>" & "</TD>")
                        '--Total node--'
                        For jStock As Integer = 0 To drStockCP.Rows.Count - 1
                            If drStockCP(jStock)("qCompanyID") = dtCompany(i)("qCompanyID") Then
                                strEmail = strEmail & ("<TD width=150 align=center>" &
                                                       "<B>" & FormatNumber(Math.Round(drStockCP(jStock)("AlloQty"), 0).ToString, 0, TriState.False, TriState.UseDefault, TriState.True) & "</B></TD>"
                                                       )
                            End If
                        Next


                        strEmail = strEmail & ("</TR>" &
                                                "<TR>" &
                                                "<TD width=200>" & "Price Done" & "</TD>")
                        '--Price node--'
                        For kStock As Integer = 0 To drStockCP.Rows.Count - 1
                            If drStockCP(kStock)("qCompanyID") = dtCompany(i)("qCompanyID") Then
                                ' Prices keep four decimals with a leading zero, so 0.5 prints as
                                ' "0.5000".
                                strEmail = strEmail & ("<TD width=150 align=center>" &
                                                       FormatNumber(Math.Round(drStockCP(kStock)("AlloPrice"), 4).ToString, 4, TriState.True, TriState.UseDefault, TriState.True) & "</TD>")
                            End If
                        Next

                        strEmail = strEmail & ("</TR></TABLE>")
                    End If
                End If
            Next

            ' GetObject without a path raises an error when Outlook is not running. That error is
            ' ignored here, so vMyOutlook stays Nothing and a new instance is created below.
            On Error Resume Next
            vMyOutlook = GetObject(, "Outlook.Application")

            ' Normal error handling resumes here, so a failing CreateObject raises out of the
            ' click handler, since no Try surrounds it.
            On Error GoTo 0
            If vMyOutlook Is Nothing Then vMyOutlook = CreateObject("Outlook.Application")

            If Not vMyOutlook Is Nothing Then
                ' Item type 0 is an Outlook mail item. No recipient is set. The subject uses
                ' today's local date, which can differ from the business date in the table header.
                Dim MyMsgItem As Object = vMyOutlook.CreateItem(0)

                'Donot specify To Email Address
                MyMsgItem.Subject = "Client Trades " & System.DateTime.Now.ToShortDateString & " (" & CmbCounterParty.Text & ")"


                ' The inline style sets Calibri for paragraphs and gives tables and cells single
                ' collapsed black borders.
                Dim strBody As String = "<!DOCTYPE html>" & "<html>" & "<head>" & "<style>" & "p" & "{" & "font-family: calibri;" & "}" & "table {" & "border-collapse: collapse;" & "}" & "table, td, th " & "{" & "border: 1px solid black;" & "}" & "</style>" & "</head>" & "<body>"
                strBody = strBody & "<p>Dear all,<BR><BR>"

                strBody = strBody & "Allocation for today's trades:<BR><BR>"
                ' The firm's description is fetched with GetDesc from the counterparty table by
                ' the code shown in the combo.
                strBody = strBody & "Executing Firm: " & CmbCounterParty.Text & " - " & FendarenServices.UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", CmbCounterParty.Text, "") & "<BR><BR>"
                strBody = strBody & strEmail & "<BR><BR>"

                ' The closing instructions are fixed text, the same for every counterparty.
                strBody = strBody & "All trades confirmation please <U>email</U> to:" & "<BR><BR>" &
                                    "<U>operations@fund-manager.example</U>" & "<BR><BR>" &
                                    "and <U>fax</U> to our custodian:" & "<BR><BR>" &
                                    "Example Trust Company" & "<BR>" &
                                    "Attn: Jane Doe" & "<BR>" &
                                    "555-0100" & "<BR><BR>" &
                                    "Thank you.<BR><BR>"

                strBody = strBody & "</p>" & "</body>" & "</html>"

                ' HTMLBody is assigned last, so the HTML version is what Outlook shows.
                MyMsgItem.Body = strBody
                MyMsgItem.HTMLBody = strBody
                ' Display(True) opens the item modally; the call returns only when the user closes
                ' the message window.
                MyMsgItem.Display(True)

            End If

        End If

    End Sub

End Class
