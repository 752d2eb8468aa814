' Lets the user pick a broker, a fund manager and a trade date, then either previews the Crystal
' dealing-instruction report or exports it to PDF and attaches it to a new Outlook mail. Both
' lookup combos fill on demand through LoadCMB, either when the ellipsis button is pressed or when
' unknown text is typed. Each button validates the inputs and then calls ReportPara with the same
' report path and a purpose word, either "Preview" or "Send". A previewed report document stays
' open until its window closes, and ReportForm_FormClosed then releases it through the window's
' Tag.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.Shared
Imports System.IO
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports Outlook = Microsoft.Office.Interop.Outlook

Public Class FormRadarStockDealingInstruction
    Public Sub New()
        InitializeComponent()

        ApplyUIText()

        ' Both combos share the same two handlers, and LoadCMB tells them apart only by control
        ' Name, so renaming a combo stops its list from loading.
        AddHandler CmbCounterParty.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbCounterParty.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

        AddHandler CmbManagerCode.ButtonPressed, AddressOf ComboControl_ButtonPressed
        AddHandler CmbManagerCode.ProcessNewValue, AddressOf ComboControl_ProcessNewValue

        ' The trade date defaults to the business date from the service, so the user normally only
        ' picks the broker and manager.
        DtpTradeDate.DateTime = UtilityService.GetBoBizDate(0, 0)

    End Sub
    ''' <summary>
    ''' Only the ellipsis button reloads the list from the database. Other button kinds keep the
    ''' control's default behaviour.
    ''' </summary>
    Private Sub ComboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try

            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                ' sender is typed Object, so ShowPopup is a late-bound call that needs Option
                ' Strict off.
                sender.ShowPopup()
            End If

        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it; otherwise it is
            ' swallowed and the form stays usable.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub ApplyUIText()
        LblManagerCode.Text = MYLanguage.Lbl_ManagerCode
        LblBrokerCode.Text = MYLanguage.Lbl_BrokerCode
        LblTradeDate.Text = MYLanguage.Lbl_TradeDate
        BtnPreview.Text = MYLanguage.Btn_Preview
        BtnSend.Text = MYLanguage.Btn_Send
        GrpFilter.Text = MYLanguage.Hdr_DealingInstruction
        LblTitle.Text = MYLanguage.Hdr_SendDealingInstruction
        Me.Text = MYLanguage.Hdr_SendDealingInstruction
        CmbCounterParty.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_BrokerCode, MYLanguage.Stc_BrokerCode)
        CmbManagerCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundManager, MYLanguage.Stc_FundManager)
        DtpTradeDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        BtnPreview.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Preview, MYLanguage.Stc_PreviewReport)
        BtnSend.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Send, MYLanguage.Stc_SendReport)
    End Sub
    ''' <summary>
    ''' Raised when typed text does not match an item in the list. The list is reloaded with the
    ''' text passed as the key, and the popup is opened so the user can choose.
    ''' </summary>
    Private Sub ComboControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            ' For a String, comparing with Nothing is the same as comparing with "", so both null
            ' and empty text skip the reload.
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
    ''' <summary>
    ''' The field, caption and width strings are parallel and separated by "|", one part per column,
    ''' with the first field as the value column. The Name match ignores case, and a name matching
    ''' neither case leaves the combo unchanged.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim dtbSource As DataTable
            Dim v_sField As String
            Dim v_sCaption As String
            Dim v_sWidth As String

            Select Case UCase(v_ObjCmb.Name)
                Case "CMBMANAGERCODE"
                    ' These locals always start as Nothing, so Len returns 0 and the defaults are
                    ' always used.
                    If Len(v_sField) = 0 Then
                        v_sField = "qManagerCode|ManagerName"
                    End If

                    If Len(v_sCaption) = 0 Then
                        v_sCaption = "Manager Code|Manager Name"
                    End If

                    If Len(v_sWidth) = 0 Then
                        v_sWidth = "100|250"
                    End If

                    ' Reads the distinct manager codes found in the position table. The left join
                    ' keeps codes that have no master row, and those show an empty name.
                    dtbSource = UtilityService.GetDynamicData("Select Distinct FoE.qManagerCode,Mng.ManagerName from FoEqtPositionTrn as FoE left join aaAAAMngSdf as Mng on FoE.qManagerCode=Mng.qManagerCode")
                    SetCMB(v_ObjCmb, dtbSource, v_sField, v_sCaption, v_sWidth, 0, 0)
                Case "CMBCOUNTERPARTY"
                    If Len(v_sField) = 0 Then
                        v_sField = "qCPCode|CPName"
                    End If

                    If Len(v_sCaption) = 0 Then
                        v_sCaption = "Broker Code|Broker Name"
                    End If

                    If Len(v_sWidth) = 0 Then
                        v_sWidth = "100|250"
                    End If


                    ' Same pattern as the manager list, keyed on counterparty codes from the
                    ' positions, with names from the counterparty master.
                    dtbSource = UtilityService.GetDynamicData("Select Distinct FoE.qCPCode,CP.CPName from FoEqtPositionTrn as FoE left join aaAAACounterPartySdf as CP on FoE.qCPCode=CP.qCPCode")
                    SetCMB(v_ObjCmb, dtbSource, v_sField, v_sCaption, v_sWidth, 0, 0)


            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' ToString on EditValue needs a value, so it runs only after validation passes. The report
    ''' path is built by plain concatenation, so the setting must end with a path separator. The
    ''' form closes after the mail is prepared.
    ''' </summary>
    Private Sub BtnEmail_Click(sender As Object, e As EventArgs) Handles BtnSend.Click
        Try

            If DvpDealingInstruction.Validate() Then
                Dim sPath As String = UtilityService.GetCompanySetting("CrystalReportPath") + "CrDealingInstruction.rpt"
                ReportPara(CmbCounterParty.EditValue.ToString, CmbManagerCode.EditValue.ToString, DtpTradeDate.DateTime, sPath, "Send")
                Me.Close()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Unlike Send, this leaves the form open so the user can change the filters and preview again.
    ''' </summary>
    Private Sub BtnPreview_Click(sender As Object, e As EventArgs) Handles BtnPreview.Click
        Try

            If DvpDealingInstruction.Validate() Then
                Dim sPath As String = UtilityService.GetCompanySetting("CrystalReportPath") + "CrDealingInstruction.rpt"
                ReportPara(CmbCounterParty.EditValue.ToString, CmbManagerCode.EditValue.ToString, DtpTradeDate.DateTime, sPath, "Preview")
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Sub ReportPara(CPCode As String, ManagerCode As String, Tradedate As Date, sPath As String, Purpose As String)
        Dim sParameter As String
        Dim server As String
        Dim UserID As String = ""
        Dim Password As String = ""
        Dim dbName As String = ""
        Dim dbserver As String = ""
        Dim myReportForm As New UCRRReportPreview
        Dim myConnectionInfo As New ConnectionInfo
        Dim myReportDocument As New ReportDocument
        Dim myReportView As New CrystalReportViewer
        Dim myStr() As String
        ' Builds the report parameters in order: broker, manager, date, user ID, company ID. A
        ' code containing ";" would split into extra values and shift every later index.
        sParameter = CPCode + ";" + ManagerCode + ";" + Tradedate + ";" + SecurityManager.CurrentUser.U_ID + ";" + g_CurrentCompanyID
        myStr = sParameter.Split(";")

        myReportView.ActiveViewIndex = 0
        myReportView.BorderStyle = BorderStyle.FixedSingle
        myReportView.Dock = DockStyle.Fill
        myReportView.Location = New Point(0, 0)
        myReportView.Name = "CrystalReportViewer"

        Dim myGetConnInfo() As String
        ' Each entry is a "key=value" connection-string part, which the loop below sorts into
        ' login fields.
        myGetConnInfo = RadarReportService.GetConnectionInfo()
        Dim strReportPath As String
        strReportPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)        'get Mydocuments path
        Dim strPDFName As String
        strPDFName = "DealingInstruction"

        Dim myDiskFileDestinationOptions As New DiskFileDestinationOptions
        Dim myPdfRtfWordFormatOptions As New PdfRtfWordFormatOptions

        Dim myExportOptions As ExportOptions

        If Purpose = "Send" Then
            MsgBox("Please be patience, the process may take some time", vbInformation, MYLanguage.Btn_Process)
        End If
        For Each dbName In myGetConnInfo
            Dim myGetConnInfoDetail As String
            Dim myGetConnInfoFinal As String
            ' Only the text after the first "=" is kept and trimmed, so a value that itself
            ' contains "=" is kept whole. Keys that match no pattern below leave
            ' their field empty.
            myGetConnInfoDetail = Trim(dbName.Substring(dbName.IndexOf("=") + 1))
            myGetConnInfoFinal = (myGetConnInfoDetail)
            ' For example, "Data Source = SRV" gives "SRV", which goes into the server name.
            ' "Initial Catalog" fills the database name.
            If (dbName Like "Data Source*") Then
                dbserver = myGetConnInfoFinal
            End If
            If dbName Like "Initial Catalog*" Then
                server = myGetConnInfoFinal
            End If
            If dbName Like "User ID*" Then
                UserID = myGetConnInfoFinal
            End If
            If dbName Like "Password*" Then
                Password = myGetConnInfoFinal
            End If
        Next

        With myConnectionInfo
            .ServerName = dbserver
            .DatabaseName = server
            .UserID = UserID
            .Password = Password
            ' Integrated security is switched off so the user ID and password read above are used.
            .IntegratedSecurity = False
        End With
        ' The report must be loaded before the logons are applied, and the logons must be set
        ' before the parameters are filled.
        myReportDocument.Load(sPath)
        myReportForm.SetDBLogonForSubreports(myConnectionInfo, myReportDocument) 'used to configure database for subreports
        myReportForm.SetDBLogonForReport(myConnectionInfo, myReportDocument)     'used to configure database for mainreport

        myReportDocument.SetParameterValue(0, g_CurrentCompanyID)

        ' Assigns each value by position, so report parameter 0 receives the broker code and
        ' parameter 4 the company ID.
        For j As Integer = 0 To myStr.GetUpperBound(0)
            myReportDocument.SetParameterValue(j, myStr(j))
        Next

        ' Preview hands the document to a new maximized window and stores it in that window's Tag,
        ' so it is released only when the window closes.
        If Purpose = "Preview" Then
            myReportView.ToolPanelView = ToolPanelViewType.None
            myReportView.ReportSource = myReportDocument
            Dim myForm As New Form
            myForm.Controls.Add(myReportView)
            myForm.WindowState = FormWindowState.Maximized
            myForm.Tag = myReportDocument
            AddHandler myForm.FormClosed, AddressOf ReportForm_FormClosed
            myForm.Show()
        ElseIf Purpose = "Send" Then

            ' The file name is fixed in My Documents, so each send overwrites the previous export.
            myDiskFileDestinationOptions.DiskFileName = strReportPath + "\" + strPDFName + ".pdf"
            myExportOptions = myReportDocument.ExportOptions
            With myExportOptions
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .ExportDestinationOptions = myDiskFileDestinationOptions
                .ExportFormatOptions = myPdfRtfWordFormatOptions
            End With
            ' Once the PDF is on disk, the report document and viewer are no longer needed and are
            ' released here.
            myReportDocument.Export()
            myReportDocument.Close()
            myReportDocument.Dispose()
            myReportView.Dispose()

            Dim myOutlook As Outlook.Application
            Dim myMailItem As Outlook.MailItem

            ' GetObject reuses a running Outlook. Its error is suppressed, so when none is running
            ' myOutlook stays Nothing and a new instance is created.
            On Error Resume Next
            myOutlook = GetObject(, "Outlook.Application")
            On Error GoTo 0

            If myOutlook Is Nothing Then
                myOutlook = CreateObject("Outlook.Application")
            End If


            ' Recipients and subject are blank, and Display opens the mail for the user to fill in
            ' and send, rather than sending it.
            myMailItem = myOutlook.CreateItem(Outlook.OlItemType.olMailItem)
            With myMailItem
                .To = ""
                .CC = ""
                .BCC = ""
                .Subject = ""
                .BodyFormat = Outlook.OlBodyFormat.olFormatHTML
                .Attachments.Add(strReportPath + "\" + strPDFName + ".pdf")
                .Display()
            End With
            ' The PDF is removed right after being attached, so no copy is left in My Documents.
            System.IO.File.Delete(strReportPath + "\" + strPDFName + ".pdf")
        End If


    End Sub

    ''' <summary>
    ''' Gets the report document stored in Tag when the preview opened and releases it once its
    ''' window is gone.
    ''' </summary>
    Private Sub ReportForm_FormClosed(sender As Object, e As FormClosedEventArgs)
        Dim myReportDocument As ReportDocument = CType(sender, Form).Tag
        myReportDocument.Close()
        myReportDocument.Dispose()
    End Sub
End Class
