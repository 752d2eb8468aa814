' Collates several Crystal Reports that belong to one task into a single run that can be
' previewed, exported to files or mailed as attachments. Init loads the task row, its ordered
' report list and its mail group, and LoadObj builds one shared input control per task parameter.
' On a button click, ExportReport fills each report's parameters from those controls by name and
' exports each report to the chosen folder. For a send, SendReport may password-protect the PDFs,
' mails them and then deletes them. sFund and sReportDate are set during export and read when
' sending, so export must run first.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports CrystalDecisions.CrystalReports.Engine

Imports System.Drawing.Printing

Imports CrystalDecisions.Shared
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO
Imports CrystalDecisions.Windows.Forms
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_UtilityService

Public Class FormRRReportCollate

    ''' <summary>
    ''' Key for every lookup in Init; it must be set before Init is called.
    ''' </summary>
    Friend sTaskID As String
    ''' <summary>
    ''' Task settings; only row 0 is read, and its Parameter, Type, SubSearchInfo, DefValue and
    ''' ArrCaption columns are parallel pipe-separated lists.
    ''' </summary>
    Dim DT_Task As New DataTable
    ''' <summary>
    ''' One row per report in the task, in Sequence order, joined with the report wizard table for
    ''' qRepID and RptPath.
    ''' </summary>
    Dim DT_Report As New DataTable
    ''' <summary>
    ''' Mail rows for the task's group; only row 0 is used, for both the export format (sType) and
    ''' the recipient.
    ''' </summary>
    Dim DT_Mail As New DataTable
    Dim clsRptExport As New ReportExport
    ''' <summary>
    ''' Export locations, one slot per report row in the same order; these are the attachments when
    ''' no PDF password is applied.
    ''' </summary>
    Dim arAtt() As String
    ''' <summary>
    ''' Taken from the last fund-code parameter filled during export; SendReport builds the password
    ''' and mail text from it.
    ''' </summary>
    Dim sFund As String
    ''' <summary>
    ''' Taken from the last end or valuation date parameter; if none was filled it keeps the default
    ''' Date, and the mail shows "Jan 0001".
    ''' </summary>
    Dim sReportDate As Date

    ''' <summary>
    ''' Init the Form to collate the selected task into 1 single preview/excel/email
    ''' </summary>
    Friend Sub Init()
        ' If the task has no row, DT_Task(0) throws and only the error message is shown, with no
        ' controls built.
        Try
            DT_Task = FendarenServices.UtilityService.GetLookUpData("Task_ID|TaskName|Parameter|Type|SubSearchInfo|DefValue|ArrCaption|MailGroup", "_CollateParamSetting", sTaskID, Nothing, "Task_ID", Nothing)
            DT_Report = FendarenServices.RadarReportService.GetDynamicReportData(1, "_CollateParam A Inner Join aaAAARepWizSDF B On A.Report_ID=B.qRepID ", "*", "A.Task_ID", sTaskID, "=", Nothing, "A.Sequence")
            DT_Mail = FendarenServices.UtilityService.GetLookUpData("MailGroup|Email|sType", "_RptMailList", CStr(DT_Task(0)("MailGroup")), "MailGroup='" & CStr(DT_Task(0)("MailGroup")).Replace("'", "''") & "'", "MailGroup", Nothing)
            ' Sized before any export so ExportReport can write each report's location at its row
            ' index.
            ReDim arAtt(0 To DT_Report.Rows.Count - 1)
            Me.Text = CStr(DT_Task(0)("TaskName"))
            LoadObj()
        Catch ex As Exception
            MessageBox.Show(ex.Message, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub LoadObj()
        Dim clsRptSetting = New RptStandardSetting()
        Try
            Dim sParam() As String = Split(DT_Task(0)("Parameter"), "|")
            Dim sType() As String = Split(DT_Task(0)("Type"), "|")
            Dim sSubSearchInfo() As String = Split(DT_Task(0)("SubSearchInfo"), "|")
            Dim sDefVal() As String = Split(DT_Task(0)("DefValue"), "|")
            Dim sOverrideCaption() As String = Split(DT_Task(0)("ArrCaption"), "|")
            Dim indexCounter As Integer = 0

            ' Captions are matched to generated controls by position, so ArrCaption needs at least
            ' as many entries as there are controls; otherwise the exception stops the loop and
            ' later controls are not added.
            For Each o In clsRptSetting.CreateControlByDataType(sParam, sType, sSubSearchInfo, sDefVal)
                Dim fpnl = New FlowLayoutPanel() With {
                        .Name = "panel" & o.name,
                        .Dock = DockStyle.Top,
                        .Visible = True,
                        .Width = LayOut.Width,
                        .AutoSize = True,
                        .AutoSizeMode = Windows.Forms.AutoSizeMode.GrowOnly
                        }
                fpnl.Margin = New Padding(0, 0, 0, 0)
                ' Label takes 30% of the row and the input 60%, leaving room inside the flow panel
                ' so both stay on one line.
                Dim lblCaption = New LabelControl() With {
                    .Name = "lbl" & o.name,
                    .Text = sOverrideCaption(indexCounter),
                    .Width = CInt(0.3 * fpnl.Width),
                    .AutoSizeMode = LabelAutoSizeMode.Horizontal
                }

                With o
                    .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                    .width = CInt(fpnl.Width * 0.6)
                End With

                fpnl.Controls.AddRange(New Control() {lblCaption, CType(o, Control)})

                LayOut.Controls.Add(fpnl)
                indexCounter += 1
            Next
            LayOut.Visible = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ExportReport(ByVal v_sPath As String, ByVal v_sButton As String)
        Try
            Dim frmGetParam = New FormRRAutoParam()
            Dim objCriteria() As Object
            Dim frmPreview = New UCRRReportPreview()
            Dim sCaption() As String
            Dim sCode As String
            Dim sExcelPath As String
            Dim sReportPath As String
            Dim sConsoCriteria() As String
            Dim arRptLoc As New ArrayList

            ' Reset so that a value of 1 or more after the call means the loop completed at least
            ' one report.
            iExport = 0
            MsgBox(MYLanguage.Str_WaitReportToProcess, MsgBoxStyle.Information, MYLanguage.Btn_Process)
            For iRpt As Integer = 0 To DT_Report.Rows.Count - 1
                Dim idxa As Integer = 0
                Dim idxb As Integer = 0
                ' Parameter lists the names of the form controls to read; it lines up only with
                ' the flagged entries of Visible, not with every report parameter.
                sCaption = Split(DT_Report(iRpt)("Parameter"), "|")
                sConsoCriteria = Split(DT_Report(iRpt)("Visible"), "|")
                frmGetParam.GetParamObj = Nothing
                frmGetParam.GetParamCrystalReport(CStr(DT_Report(iRpt)("Report_ID")), Nothing, False)
                objCriteria = frmGetParam.GetParamObj
                ' idxa walks every report parameter and idxb only the flagged ones. Example:
                ' Visible "True||True" with Parameter "FundCode|EndDate" sets parameter 0 from the
                ' FundCode control, leaves parameter 1 as returned, and sets parameter 2 from
                ' EndDate.
                For Each i In objCriteria
                    If sConsoCriteria(idxa) = "" Then sConsoCriteria(idxa) = False
                    If CBool(sConsoCriteria(idxa)) Then
                        ' Find searches nested panels by control Name, and the parameter's value
                        ' becomes the found control's Text.
                        i.EditValue = LayOut.Controls.Find(sCaption(idxb), True)(0).Text
                        If sCaption(idxb).ToUpper Like "*FUNDCODE*" Or sCaption(idxb).ToUpper Like "*FUNDGRPCODE*" Then
                            sFund = LayOut.Controls.Find(sCaption(idxb), True)(0).Text
                        End If
                        ' CDate throws on text that is not a date, which ends the whole export
                        ' through the outer handler.
                        If (sCaption(idxb).ToUpper Like "*ENDDATE*" Or sCaption(idxb).ToUpper Like "*VALDATE*") Then sReportDate = CDate(LayOut.Controls.Find(sCaption(idxb), True)(0).Text)
                        idxb += 1
                    End If
                    idxa += 1
                Next
                ' sCode becomes the output file name without extension.
                sCode = DT_Report(iRpt)("qRepID")
                ' For company FC the name is the report's attribute Value, or else the report ID,
                ' followed by a space and the fund code, e.g. "R01 F100".
                If g_CurrentCompanyID = "FC" Then
                    Dim sFormatCode As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    sFormatCode = FendarenServices.UtilityService.GetLookUpData("Value", "aaAAARptAttributeSdf", Nothing, " qstockcode = '" & sCode.Replace("'", "''") & "' ", Nothing, Nothing)
                    If sFormatCode.Rows.Count > 0 Then
                        sCode = sFormatCode.Rows(0).ItemArray(0).ToString & " " & sFund
                    Else
                        sCode = sCode & " " & sFund
                    End If


                End If
                sReportPath = DT_Report(iRpt)("RptPath")
                frmPreview.arrObj = frmGetParam.GetParamObj
                frmPreview.ConfigureCrystalReports(Nothing, False, sReportPath, False)
                Try
                    clsRptExport.ObjRpt = frmPreview.reportDocument
                    ' Every report uses the first mail row's format; formats other than PDF or
                    ' EXCEL are still exported but are not added to arRptLoc, so they are not
                    ' previewed, protected or deleted.
                    sExcelPath = DT_Mail(0)("sType")
                    clsRptExport.Export(v_sPath, Trim(sExcelPath.ToUpper), sCode, Nothing)
                    arAtt(iRpt) = clsRptExport.sRptLocation
                    If Trim(sExcelPath.ToUpper) = "PDF" Then
                        ' The path is rebuilt from folder, code and extension, so it has to match
                        ' the name Export writes for sCode.
                        If v_sButton = "Preview" Then Process.Start(v_sPath & "\" & sCode & ".pdf")
                        arRptLoc.Add(v_sPath & "\" & sCode & ".pdf")
                    ElseIf Trim(sExcelPath.ToUpper) = "EXCEL" Then
                        If v_sButton = "Preview" Then Process.Start(v_sPath & "\" & sCode & ".xls")
                        arRptLoc.Add(v_sPath & "\" & sCode & ".xls")
                    End If
                Finally
                    ' Runs even when the export fails, so each report document is released before
                    ' the next report reuses frmPreview.
                    frmPreview.reportDocument.Close()
                    frmPreview.reportDocument.Dispose()
                End Try
                ' Counts finished reports; the catch below puts it back to 0.
                iExport = iRpt + 1
            Next

            ' Mailing starts only after every report exported without an exception.
            If v_sButton = "Send" Then SendReport(arRptLoc)

        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Critical)
            MsgBox(MYLanguage.Str_ExportFailed, MsgBoxStyle.Critical, MYLanguage.Str_ExportFailed)
            iExport = 0
        End Try
    End Sub
    Private Sub SendReport(v_arRptLoc As ArrayList)
        Dim arPwdAtt() As String = Nothing
        Try
            Dim sExt As String = DT_Mail(0)("sType")

            Dim bPassword As Boolean
            Dim sStartWordFile As String
            Dim spw As New RS_Setting.dsClSetting._SettingDataTable
            ' S_Value turns protection on and S_CaptionLine is the password prefix; with no
            ' setting row there is no password and an empty prefix.
            spw = FendarenServices.SettingService.GetSettingBySettingName("AutoReportPassword")
            If spw.Rows.Count = 0 Then
                bPassword = False : sStartWordFile = ""
            Else
                bPassword = spw(0).S_Value
                sStartWordFile = spw(0).S_CaptionLine
            End If

            Dim sFundCode, sBriefFund, sFundShort, sPassword, sOtherPassword As String
            If g_CurrentCompanyID = "FC" Then
                sOtherPassword = "+"
            Else
                sOtherPassword = ""
            End If
            sBriefFund = FendarenServices.UtilityService.GetDesc("IC", "aaAAAFundSdf", "qFundCode", sFund, "")

            sFundCode = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", sFund, "")
            sFundShort = sFundCode.Replace(" ", String.Empty)
            ' The fund name without spaces must have at least four characters, or Substring throws
            ' and nothing is mailed, even when no password is used.
            sFundShort = Trim(sFundShort.Substring(0, 4).ToUpper)
            ' Password is prefix + last four characters of the fund's IC value, or of the short
            ' name when IC is empty, plus "+" for FC. Example: prefix "AB", IC "XY123456", company
            ' FC gives "AB3456+".
            If sBriefFund.Length = 0 Then
                sPassword = sStartWordFile & sFundShort & sOtherPassword
            Else
                sPassword = sStartWordFile & sBriefFund.Substring(sBriefFund.Length - 4) & sOtherPassword
            End If
            Dim sMsg As String
            Dim dts As RS_SDFGeneral.dsSDFGeneral._EmailSettingDataTable
            Dim dtr As RS_SDFGeneral.dsSDFGeneral._EmailSettingRow
            Dim sEmail As String
            If Trim(sExt.ToUpper) = "PDF" And bPassword Then
                ReDim arPwdAtt(0 To v_arRptLoc.Count - 1)
                For idx As Integer = 0 To v_arRptLoc.Count - 1
                    Dim document As PdfDocument = PdfReader.Open(v_arRptLoc(idx).ToString, PdfDocumentOpenMode.Modify)
                    document.SecuritySettings.UserPassword = sPassword
                    ' The original file is deleted and the encrypted copy is saved under the same
                    ' path, so the attachment names stay the same.
                    System.IO.File.Delete(v_arRptLoc(idx).ToString)
                    document.Save(v_arRptLoc(idx).ToString)
                    arPwdAtt(idx) = v_arRptLoc(idx).ToString
                Next
            End If
            dts = New RS_SDFGeneral.dsSDFGeneral._EmailSettingDataTable
            dts = FendarenServices.SDFGeneralService.GetEmailSetting("STT01")
            If dts.Rows.Count = 0 Then
                sMsg = ""
            Else
                dtr = dts(0)
                ' The five stored lines form the body, and the placeholders are filled with the
                ' full fund name and the report month, e.g. "Mar 2024".
                sMsg = dtr.EmailLine1 & vbCrLf & dtr.EmailLine2 & vbCrLf & dtr.EmailLine3 & vbCrLf & dtr.EmailLine4 & vbCrLf & dtr.EmailLine5
                sMsg = sMsg.Replace("{FundName}", sFundCode)
                sMsg = sMsg.Replace("{ReportDate}", sReportDate.ToString("MMM yyyy"))
            End If
            sEmail = DT_Mail(0)("Email")
            If Trim(sExt.ToUpper) = "PDF" And bPassword Then
                ' Subject is the task name; the protected list is sent only for PDF with a
                ' password, and otherwise the locations recorded by the exporter.
                clsRptExport.Email(sEmail, "", "", CStr(DT_Task(0)("TaskName")), sMsg, arPwdAtt)
            Else
                clsRptExport.Email(sEmail, "", "", CStr(DT_Task(0)("TaskName")), sMsg, arAtt)
            End If

            ' Exported files are removed after mailing; if any earlier step throws, they stay in
            ' the chosen folder.
            For idx As Integer = 0 To v_arRptLoc.Count - 1
                System.IO.File.Delete(v_arRptLoc(idx).ToString)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' One handler for all three buttons; each picks a folder, and the sender decides whether files
    ''' are only written, opened or mailed.
    ''' </summary>
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles BtnPreview.Click, BtnSend.Click, BtnExport.Click
        Try
            If FolderDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim sPath As String = FolderDialog.SelectedPath
            If sPath = "" Then Exit Sub

            Select Case True
                Case sender Is BtnExport
                    ExportReport(sPath, "Export")
                    ' Only Export confirms success; Preview opens the files itself and Send ends
                    ' with the mail.
                    If iExport >= 1 Then MsgBox(MYLanguage.Str_ExportSuccess, MsgBoxStyle.Information, MYLanguage.Str_ExportSuccess)
                Case sender Is BtnSend
                    ExportReport(sPath, "Send")
                Case sender Is BtnPreview
                    ExportReport(sPath, "Preview")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the controls and captions only; the caller still sets sTaskID and calls Init.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
    End Sub
    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_ReportCollate
        BtnPreview.Text = MYLanguage.Btn_Preview
        BtnExport.Text = MYLanguage.Btn_Export
        BtnSend.Text = MYLanguage.Btn_ExportNSend
        BtnExport.SuperTip = GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_ExportReport)
        BtnPreview.SuperTip = GetSuperTips(MYLanguage.Stt_Preview, MYLanguage.Stc_PreviewReport)
        BtnSend.SuperTip = GetSuperTips(MYLanguage.Stt_Send, MYLanguage.Stc_SendReport)
    End Sub

    ''' <summary>
    ''' Read by the click handler to tell whether ExportReport finished.
    ''' </summary>
    Public iExport As Integer
End Class
