' Drives the cash-flow tab of a report-printing control: it loads cash-flow rows from the
' RadarCash service into the GcCashFlow grid and previews them through one shared
' PrintableComponentLink. Control flows from the print button to btnLoadNOCF_Click, then
' LoadCashFlow, then CreateDocument, which raises the header, detail and footer events handled
' here. Those events read shared fields: PrintFlag picks the title and header layout, DTCompany
' and logoImage supply company branding, and DTCP supplies the counterparty block. So DTCompany
' must be filled on Load and DTCP by a load with rows before any document is built. The Trustee
' and FI lookups and the date pickers on the placement tabs are reset by init when those tabs
' open.
Imports System.IO
Imports FendarenServiceRef.FendarenServices.UtilityService
Imports FendarenServiceRef.FendarenServices.SDFCommonService
Imports FendarenServiceRef.FendarenServices.SDFCPService
Imports FendarenServiceRef.FendarenServices.RadarCashService
Imports FendarenServiceRef.FendarenServices.GPService
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Links
Imports DevExpress.Export
Imports ADODB

Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCommon.dsSDFCommon
Imports FendarenServiceRef.RS_RadarCash.dsProCshFo
Imports FendarenServiceRef.RS_RadarCash
Imports FendarenServiceRef.RS_SDFCP.dsSDFCP

Partial Public Class UCRCRptPrinting
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Company row used by the page header; it is replaced on Load, and every header read takes row
    ''' 0.
    ''' </summary>
    Dim DTCompany As New RS_SDFCommon.dsSDFCommon.aaAAACompanySdfDataTable
    Dim DTPlacement As New RS_RadarCash.dsProCshFo.rptCshPlacementSlipToTrusteeDataTable
    ''' <summary>
    ''' Counterparty table read as row 0 by the report header; LoadCashFlow refills it from the
    ''' first cash-flow row.
    ''' </summary>
    Dim DTCP As New RS_SDFCP.dsSDFCP.aaAAACounterPartySdfDataTable
    ''' <summary>
    ''' Set before a document is built: "CashFlow", "Holding" or anything else chooses the title,
    ''' and "CashFlow" or "Placement" chooses the report-header block.
    ''' </summary>
    Dim PrintFlag As String = ""

    ''' <summary>
    ''' Field initialisers run once when the control is constructed, so report titles keep this date
    ''' and the page limit stays fixed for the control's lifetime.
    ''' </summary>
    Dim dtBizdate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim iMaxPrintPage As Integer = FendarenServiceRef.FendarenServices.RadarCashService.GetMaxPrintPage()

    '---------------------------------------------
    Dim boThisIsFI As Boolean
    Dim sPrintPlacementMode As String = ""
    Dim strMsgErrorLoadingCashFlow As String = ""
    Dim strMsgErrorLoading As String = ""

    Dim strMsgNoMMTrn As String = ""
    Dim strMsgSelectTrusteeToPrint As String = ""
    Dim strMsgSelectFIToPrint As String = ""
    Dim strMsgSelctFITrusteeToPrint As String = ""
    Dim strMsgErrorLoadingHolding As String = ""
    Dim strMsgKeyInHoldingDateOrMaturityDate As String = ""

    ''' <summary>
    ''' Each lookup shares the same two handlers, so the lookup's Name decides which list LoadCMB
    ''' fetches. Any exception goes to HandleException under the presentation policy and is rethrown
    ''' only when that returns True; otherwise it is swallowed, which is the pattern used by every
    ''' handler here.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            ApplyUIText()
            AddHandler cmbTrustee.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbTrustee.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler cmbFundHolding.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundHolding.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
            AddHandler cmbFI.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFI.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Loads the current company and decodes its logo bytes into logoImage, which the marginal
    ''' header draws on every page. If the company table has no rows, DTCompany(0) throws and the
    ''' rest of this handler is skipped.
    ''' </summary>
    Private Sub UCRCRptPrinting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim stream As New ADODB.Stream()

            DTCompany = FendarenServiceRef.FendarenServices.SDFCommonService.GetCompanyByID(MdlGlobalVariable.g_CurrentCompanyID)

            Dim logoData As Byte() = DTCompany(0).CompanyLogo
            Dim logoStream As New MemoryStream(logoData)
            logoImage = Image.FromStream(logoStream)

            ' Hosts a UcRRMain filling the TPReports tab, with "Cash" set as its psRptType before
            ' it is shown.
            Dim UC As New UcRRMain()
            UC.psRptType = "Cash"
            UC.Dock = DockStyle.Fill
            TPReports.Controls.Add(UC)
            UC.Show()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The control name is upper-cased, so matching ignores case. A name not listed here loads
    ''' nothing, and v_sKey is passed through unchanged as the filter text.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = Nothing)
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBTRUSTEE"
                QuickCMBLoad("CUSTODIANSDF", v_ObjCmb, v_sKey)
            Case "CMBFUNDHOLDING"
                QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey)
            Case "CMBFI"
                QuickCMBLoad("BROKERSDF", v_ObjCmb, v_sKey)
        End Select
    End Sub

    ''' <summary>
    ''' sender is Object, so LoadCMB and ShowPopup bind late. Ellipsis is not Combo, so both
    ''' branches do the same thing: every button kind except the dropdown (Combo) refreshes the list
    ''' and opens it, and the dropdown button keeps the list already loaded.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind <> DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Typed text that matches no list item reloads the list filtered by that text. Comparing to
    ''' Nothing treats an empty Text as equal, so a cleared editor does nothing.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' A second handler on the same Load event sets the defaults: auto-print across page flags is
    ''' on, and the single page flag starts at 0.
    ''' </summary>
    Private Sub UCRCRPTPrinitng_Load() Handles MyBase.Load
        Try
            chkAutoPrintByPrintPageFlag.Checked = True
            txtPrintPageFlag.BackColor = Color.LightYellow : txtPrintPageFlag.EditValue = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Unchecking rbBroker raises rbBroker_CheckedChanged, but that handler only acts when its
    ''' button is checked, so the two handlers do not bounce. Only the Trustee lookup stays enabled,
    ''' and both lookups are cleared.
    ''' </summary>
    Private Sub rbTrustee_CheckedChanged(sender As Object, e As EventArgs) Handles rbTrustee.CheckedChanged
        Try
            If rbTrustee.Checked = True Then
                rbBroker.Checked = False

                cmbTrustee.Enabled = True : cmbTrustee.BackColor = Color.LightGoldenrodYellow : cmbTrustee.EditValue = ""

                chkAutoPrintByPagePlacement.Checked = True

                cmbFI.EditValue = "" : cmbFI.Enabled = False : cmbFI.BackColor = Color.White
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the trustee handler: only the FI lookup is enabled, and both lookups are cleared.
    ''' </summary>
    Private Sub rbBroker_CheckedChanged(sender As Object, e As EventArgs) Handles rbBroker.CheckedChanged
        Try
            If rbBroker.Checked = True Then
                rbTrustee.Checked = False

                cmbFI.Enabled = True : cmbFI.EditValue = "" : cmbFI.BackColor = Color.LightGoldenrodYellow

                cmbTrustee.EditValue = "" : cmbTrustee.Enabled = False : cmbTrustee.BackColor = Color.White
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Tabs 1 and 2 reset their inputs through init every time they are selected; tab 0 keeps its
    ''' state.
    ''' </summary>
    Private Sub TCPlacement_Selected(sender As Object, e As TabControlEventArgs) Handles TCPlacement.Selected

        Try
            If TCPlacement.SelectedIndex = 1 Then
                init()
            ElseIf TCPlacement.SelectedIndex = 2 Then
                init()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The radio is checked first because its CheckedChanged handler clears cmbTrustee. Setting
    ''' Text to "%%" afterwards keeps the clear from wiping it out. The lookups are filled with the
    ''' same "%%" value btnLoadNOCF uses as its filter.
    ''' </summary>
    Sub init()
        Try
            rbTrustee.Checked = True
            QuickCMBLoad("CUSTODIANSDF", cmbTrustee, , , , , , , 1) : cmbTrustee.Text = "%%"

            QuickCMBLoad("BROKERSDF", cmbFI, , , , , , , 1) : cmbFI.Text = "%%"
            ' The history date gets GetBoBizDate(0, -1), and the maturity date gets the (0, 0)
            ' value that dtBizdate also uses.
            dtHistoryDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, -1)
            dtMaturityDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The text box holds the page flag and is converted to the Integer parameter on the call.
    ''' Non-numeric text throws here and goes to the policy handler. The error box appears only when
    ''' LoadCashFlow returns False, which happens only when it swallows an exception, because both
    ''' of its normal paths return True.
    ''' </summary>
    Private Sub btnLoadNOCF_Click(sender As Object, e As EventArgs) Handles btnLoadNOCF.Click
        Try
            Dim sPlaceFlag As String = "%%"
            Dim v_sFund As String = "%%"

            If LoadCashFlow(sPlaceFlag, v_sFund, txtPrintPageFlag.Text) <> True Then
                MsgBox(strMsgErrorLoadingCashFlow, vbCritical, strMsgErrorLoading)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub


    ''' <summary>
    ''' This local table hides the class-level DTPlacement, so this method never changes that field.
    ''' </summary>
    Private Function LoadCashFlow(v_sPlaceFlag As String, v_sFund As String, v_iPrintPageFlag As Integer) As Boolean

        Try
            LoadCashFlow = False
            Dim DTPlacement As New RS_RadarCash.dsProCshFo.sp_RptRCCashFlowDetailsDataTable

            ' Clearing the grid first matters: when no rows come back the method exits with
            ' DataSource still Nothing, and the print paths test exactly that to skip a page flag.
            Me.GcCashFlow.DataSource = Nothing
            DTPlacement.Rows.Clear()

            ' The processing date is read again on each call instead of reusing dtBizdate.
            Dim dtCFProcessingDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)

            DTPlacement = FendarenServiceRef.FendarenServices.RadarCashService.GetRptCashFlowDetails(v_sPlaceFlag, v_sFund, dtCFProcessingDate, v_iPrintPageFlag)


            Dim strCPCustCode As String
            ' An empty result counts as success: the no-rows message is shown and True is
            ' returned.
            If DTPlacement.Rows.Count = 0 Then
                MessageBox.Show(strMsgNoMMTrn)
                LoadCashFlow = True
                Exit Function
            Else
                ' Only the first row's counterparty code is looked up, so a document covering
                ' several counterparties shows the first one's details in its report header.
                strCPCustCode = DTPlacement(0).qCPCode
                DTCP = FendarenServiceRef.FendarenServices.SDFCPService.GetCounterPartyByCPCode(strCPCustCode)
            End If

            GcCashFlow.Enabled = True
            GcCashFlow.DataSource = DTPlacement

            ' Column widths are fitted to the data first. Headers then wrap on word boundaries in
            ' a 70-high column panel, so long captions print on several lines.
            Me.GvCashFlow.BestFitColumns()
            Me.GvCashFlow.OptionsPrint.UsePrintStyles = True
            Me.GvCashFlow.AppearancePrint.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Word
            Me.GvCashFlow.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
            Me.GvCashFlow.ColumnPanelRowHeight = 70


            LoadCashFlow = True

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' PrintFlag must be set before CreateDocument, because the header events read it while the
    ''' document is built.
    ''' </summary>
    Private Sub btnPrintNOCF_Click(sender As Object, e As EventArgs) Handles btnPrintNOCF.Click
        Try
            PrintFlag = "CashFlow"
            If chkAutoPrintByPrintPageFlag.Checked = True Then
                Dim iPageFlag, iMaxPrintPages As Integer
                iPageFlag = FendarenServiceRef.FendarenServices.RadarCashService.GetMaxPrintPage()
                iMaxPrintPages = iMaxPrintPage
                iPageFlag = 0
                ' The bound is inclusive: with iMaxPrintPages = 3 the loop loads page flags 0, 1,
                ' 2 and 3, and previews each one that has cash-flow rows.
                Do While iPageFlag <= iMaxPrintPages
                    ' Writing the flag into the text box is how btnLoadNOCF_Click receives it.
                    ' After the loop the box is left holding the last flag tried.
                    txtPrintPageFlag.Text = iPageFlag
                    btnLoadNOCF_Click(sender, e)
                    ' An empty page flag leaves DataSource Nothing. The counter must be advanced
                    ' before Continue Do, or the loop would retry the same flag forever.
                    If GcCashFlow.DataSource Is Nothing Then iPageFlag += 1 : Continue Do

                    ' Each pass builds a new PrintingSystem, so each page flag with rows gets its
                    ' own document and preview.
                    PrintingSystem1 = New PrintingSystem()
                    ' Builds an A4 landscape document from the grid with a 150 top margin, which
                    ' leaves room for the marginal header, and 50 on the other sides.
                    ' CreateDocument raises the Create*Area handlers below.
                    Me.PrintableComponentLink1.Component = Me.GcCashFlow
                    PrintableComponentLink1.EnablePageDialog = True
                    Me.PrintableComponentLink1.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
                    Me.PrintingSystem1.PageSettings.Landscape = True

                    Me.PrintingSystem1.PageSettings.TopMargin = 150
                    Me.PrintingSystem1.PageSettings.LeftMargin = 50
                    Me.PrintingSystem1.PageSettings.RightMargin = 50
                    Me.PrintingSystem1.PageSettings.BottomMargin = 50
                    Me.PrintableComponentLink1.CreateDocument(PrintingSystem1)

                    ' Applied after the document exists, this scales the grid so each page is one
                    ' page wide. The preview then opens for that page flag.
                    Me.PrintingSystem1.Document.AutoFitToPagesWidth = 1
                    Me.PrintableComponentLink1.ShowPreview()
                    iPageFlag += 1
                Loop
            Else
                ' Manual mode prints only the page flag typed in the text box. It uses the same
                ' build steps as one pass of the loop and stops if that flag has no rows.
                btnLoadNOCF_Click(sender, e)
                If GcCashFlow.DataSource Is Nothing Then Exit Sub

                PrintingSystem1 = New PrintingSystem()
                Me.PrintableComponentLink1.Component = Me.GcCashFlow
                PrintableComponentLink1.EnablePageDialog = True
                Me.PrintableComponentLink1.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
                Me.PrintingSystem1.PageSettings.Landscape = True

                Me.PrintingSystem1.PageSettings.TopMargin = 150
                Me.PrintingSystem1.PageSettings.LeftMargin = 50
                Me.PrintingSystem1.PageSettings.RightMargin = 50
                Me.PrintingSystem1.PageSettings.BottomMargin = 50
                Me.PrintableComponentLink1.CreateDocument(PrintingSystem1)

                Me.PrintingSystem1.Document.AutoFitToPagesWidth = 1
                Me.PrintableComponentLink1.ShowPreview()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    '______________CommonPrinting

    Private Sub PrintableComponentLink1_CreateDetailArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles PrintableComponentLink1.CreateDetailArea
        ' Grid rows print as black text on white, whatever colours the screen uses.
        e.Graph.ForeColor = Color.Black
        e.Graph.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Each page gets a right-aligned "Page X of Y" line, 20 high, spanning the printable width.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs) Handles PrintableComponentLink1.CreateMarginalFooterArea
        Try
            Dim PageInfoRect As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 20)
            e.Graph.BackColor = Color.White
            e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Far)
            e.Graph.Font = New Font("Tahoma", 8, FontStyle.Regular)
            e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, "Page {0} of {1}", Color.Black, PageInfoRect, BorderSide.None)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Repeated on every page: the logo at the top left, the company name at y 100, the title
    ''' beside it from x 300, the address block below from y 120, and a sign-off box at x 750.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateMarginalHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs) Handles PrintableComponentLink1.CreateMarginalHeaderArea
        Try

            Dim rectLogo As New RectangleF(0, 30, 150, 60)
            e.Graph.DrawImage(logoImage, rectLogo)

            Dim strCompanyName As String = DTCompany(0).CompanyName
            e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Near)
            e.Graph.Font = New Font("Arial", 11, FontStyle.Regular)


            Dim rectCPName = New RectangleF(0, 100, 400, 20)
            e.Graph.DrawString(String.Concat(strCompanyName, vbCrLf), Color.Black, rectCPName, BorderSide.None)

            Dim strReportTitle As String
            Dim strUserInfo As String
            strUserInfo = ""

            ' Cash-flow and holding titles use dtBizdate, which was captured when the control was
            ' built. Any other flag, such as "Placement", uses g_dtSysNow and also fills the
            ' sign-off text.
            If PrintFlag = "CashFlow" Then
                strReportTitle = "Fund Cash Flow Summary As At " & dtBizdate & vbCrLf
            ElseIf PrintFlag = "Holding" Then
                strReportTitle = "Holding Summary As At " & dtBizdate & vbCrLf
            Else
                strReportTitle = "Placement Details As At " & FendarenServices.UtilityService.g_dtSysNow & vbCrLf

                e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Near)
                ' For CashFlow and Holding strUserInfo stays empty, so the box at x 750 draws
                ' nothing; for CashFlow the sign-off block is drawn in the report header instead.
                strUserInfo = "Prepared By: " + SecurityManager.CurrentUser.U_ID + vbCrLf _
                        + "Time Stamp : " & FendarenServices.UtilityService.g_dtSysNow & vbCrLf _
                        + "Check By   : " & vbCrLf _
                        + vbCrLf + "Approved By   : " & vbCrLf & Chr(9) & "-------------------------------------------------- " & vbCrLf & Chr(9) & "     Authorised Signatures"
            End If

            e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Near)
            e.Graph.Font = New Font("Arial", 12, FontStyle.Bold)
            Dim PageHeaderRect2 As New RectangleF(300, 100, e.Graph.ClientPageSize.Width, 50)
            e.Graph.DrawString(strReportTitle, Color.Black, PageHeaderRect2, BorderSide.None)

            ' Prefixing "" turns a Nothing address into an empty string before it is drawn.
            Dim CpAddr As String = "" & DTCompany(0).Address

            e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Near)
            e.Graph.Font = New Font("Arial", 9, FontStyle.Regular)
            Dim PageHeaderRect3 As New RectangleF(0, 120, 300, 150)
            e.Graph.DrawString(CpAddr, Color.Black, PageHeaderRect3, BorderSide.None)


            e.Graph.Font = New Font("Arial", 10, FontStyle.Regular)
            Dim PageHeaderRect4 As New RectangleF(750, 80, 400, 120)
            e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Near)
            e.Graph.DrawString(strUserInfo, Color.Black, PageHeaderRect4, BorderSide.None)



        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Drawn once at the start of the document. It relies on DTCP holding at least one row, which
    ''' printing guarantees because it only builds a document after a load that returned rows, and
    ''' such a load refills DTCP. Any other PrintFlag, such as Holding, draws no report header.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs) Handles PrintableComponentLink1.CreateReportHeaderArea
        Try
            If PrintFlag = "CashFlow" Then

                ' The cash-flow branch trims the counterparty fields; the placement branch below
                ' uses them as stored.
                Dim CpContactPerson = Trim(DTCP(0).CPContactPerson)
                Dim TrusteeName As String = Trim(DTCP(0).CPName)
                Dim CpAddr As String = Trim(DTCP(0).CPAddress)

                Dim stnInfo = "Attention  : " & CpContactPerson & vbCrLf _
                                   + "Trustee     : " & TrusteeName & vbCrLf _
                                   + "Address   : " & CpAddr & vbCrLf


                e.Graph.Font = New Font("Arial", 10, FontStyle.Regular)
                Dim PageHeaderRect As New RectangleF(0, 2, 500, 100)
                e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Near)
                e.Graph.DrawString(stnInfo, Color.Black, PageHeaderRect, BorderSide.None)

                Dim strUserInfo As String = "Prepared By: " + SecurityManager.CurrentUser.U_ID + vbCrLf _
                            + "Time Stamp : " & FendarenServices.UtilityService.g_dtSysNow & vbCrLf _
                            + "Check By   : " & vbCrLf _
                            + vbCrLf + "Approved By: " & vbCrLf & Chr(9) & "-------------------------------------------------- " & vbCrLf & Chr(9) & "     Authorised Signatures"

                e.Graph.Font = New Font("Arial", 10, FontStyle.Regular)
                Dim PageHeaderRect2 As New RectangleF(700, 2, 400, 120)
                e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Near)
                e.Graph.DrawString(strUserInfo, Color.Black, PageHeaderRect2, BorderSide.None)

            ElseIf PrintFlag = "Placement" Then

                Dim CpContactPerson = DTCP(0).CPContactPerson
                Dim CpName As String = DTCP(0).CPName
                Dim CPAddress As String = DTCP(0).CPAddress
                Dim HeaderInfo As String

                ' The placement label follows the radio choice: Trustee when rbTrustee is checked,
                ' Financial Institution otherwise. Both use the same three counterparty fields.
                If rbTrustee.Checked = True Then

                    HeaderInfo = "Attention  : " & CpContactPerson & vbCrLf _
                                       + "Trustee     : " & CpName & vbCrLf _
                                       + "Address   : " & CPAddress & vbCrLf
                Else

                    HeaderInfo = "Attention                 : " & CpContactPerson & vbCrLf _
                                       + "Financial Institution  : " & CpName & vbCrLf _
                                       + "Address                  : " & CPAddress & vbCrLf
                End If


                e.Graph.Font = New Font("Arial", 10, FontStyle.Regular)
                Dim PageHeaderRect As New RectangleF(0, 2, 500, 100)
                e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Near)
                e.Graph.DrawString(HeaderInfo, Color.Black, PageHeaderRect, BorderSide.None)

                ' The same sign-off block as the cash-flow branch, placed at x 700 on the right of
                ' the header.
                Dim strUserInfo As String = "Prepared By: " + SecurityManager.CurrentUser.U_ID + vbCrLf _
                            + "Time Stamp : " & FendarenServices.UtilityService.g_dtSysNow & vbCrLf _
                            + "Check By   : " & vbCrLf _
                            + vbCrLf + "Approved By   : " & vbCrLf & Chr(9) & "-------------------------------------------------- " & vbCrLf & Chr(9) & "     Authorised Signatures"

                e.Graph.Font = New Font("Arial", 10, FontStyle.Regular)
                Dim PageHeaderRect2 As New RectangleF(700, 2, 400, 120)
                e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Near)
                e.Graph.DrawString(strUserInfo, Color.Black, PageHeaderRect2, BorderSide.None)

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' The mode is stored in the class field before the call. boIsFI is passed as declared and
    ''' starts out False.
    ''' </summary>
    Private Sub btnLoadPlacement_Click(sender As Object, e As EventArgs) Handles btnLoadPlacement.Click
        Dim boIsFI As Boolean
        Try
            sPrintPlacementMode = "Load"

            LoadPlacement(boIsFI)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
