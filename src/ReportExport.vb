' Writes a Crystal Reports document to disk in a chosen format and opens a pre-filled Outlook
' message. Export configures the options of ObjRpt, which must be loaded before the call, builds
' the target file path from a folder, a request ID and a format-specific extension, keeps it in
' sRptLocation, and asks before replacing an existing file. Email creates a new Outlook mail item
' with an HTML body and optional attachments, shows it and saves it.
Imports System.IO
Public Class ReportExport
    ''' <summary>
    ''' Holds the path built by the last Export call, even when the user declines to overwrite and
    ''' nothing is written.
    ''' </summary>
    Friend sRptLocation As String
    Friend ObjRpt As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Friend Sub Export(ByVal v_sRptPath As String, ByVal v_sExportType As String, ByVal v_sReqID As String, Optional ByVal ov_ExcelFormatOptions As CrystalDecisions.Shared.ExcelFormatOptions = Nothing)

        Dim ObjDiskOpts As CrystalDecisions.Shared.DiskFileDestinationOptions
        Dim ObjExpOpts As CrystalDecisions.Shared.ExportOptions
        ObjExpOpts = ObjRpt.ExportOptions
        ObjExpOpts.ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
        ' Matching is case-insensitive, so "pdf" and "PDF" both apply; for example folder "C:\R",
        ' ID "42" and "Excel" give "C:\R\42.xls". An unlisted type leaves the format and
        ' sRptLocation as they were before.
        Select Case UCase(v_sExportType)
            Case "PDF"
                ObjExpOpts.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                sRptLocation = v_sRptPath & "\" & v_sReqID & ".pdf"
            Case "EXCEL"
                ObjExpOpts.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.Excel
                sRptLocation = v_sRptPath & "\" & v_sReqID & ".xls"
                ' Excel format options are applied only when supplied; otherwise the report keeps
                ' whatever format options it already holds.
                If ov_ExcelFormatOptions IsNot Nothing Then
                    ObjExpOpts.ExportFormatOptions = ov_ExcelFormatOptions
                End If
            Case "CSV"
                ObjExpOpts.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.CharacterSeparatedValues
                sRptLocation = v_sRptPath & "\" & v_sReqID & ".csv"
            Case "CRYSTAL REPORT"
                ObjExpOpts.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.CrystalReport
                sRptLocation = v_sRptPath & "\" & v_sReqID & ".rpt"
            ' Word and Rich Text both use editable RTF and differ only in the file extension.
            Case "WORD"
                ObjExpOpts.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.EditableRTF
                sRptLocation = v_sRptPath & "\" & v_sReqID & ".doc"
            Case "RICH TEXT"
                ObjExpOpts.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.EditableRTF
                sRptLocation = v_sRptPath & "\" & v_sReqID & ".rtf"
        End Select
        ObjExpOpts.DestinationOptions = ObjDiskOpts
        ObjDiskOpts = New CrystalDecisions.Shared.DiskFileDestinationOptions()
        ObjDiskOpts.DiskFileName = sRptLocation
        ObjExpOpts.DestinationOptions = ObjDiskOpts


        ObjExpOpts = Nothing
        ' On Yes, the old file is deleted before exporting; on No, the method returns without
        ' exporting.
        If File.Exists(sRptLocation) Then
            Dim result As DialogResult = MessageBox.Show(MYLanguage.Str_ReplaceExistReport, MYLanguage.Str_ExistReport, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                File.Delete(sRptLocation)
                ObjRpt.Export()

            Else
                Exit Sub

            End If

        Else
            ObjRpt.Export()


        End If
    End Sub

    Friend Sub Email(ByVal v_sTo As String, ByVal v_sCC As String, ByVal v_sBCC As String, _
                ByVal v_sSubject As String, ByVal sEmailBody As String, Optional ByVal ov_arAtt() As String = Nothing)

        Dim objOutlook As New Microsoft.Office.Interop.Outlook.Application
        Dim objMailItm As Microsoft.Office.Interop.Outlook.MailItem
        objMailItm = objOutlook.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem)
        With objMailItm
            .To = (v_sTo)
            .CC = (v_sCC)
            .BCC = (v_sBCC)

            .Subject = (v_sSubject)
            .BodyFormat = Microsoft.Office.Interop.Outlook.OlBodyFormat.olFormatHTML
            .HTMLBody = sEmailBody

            ' Each attachment path is added in array order; a Nothing array adds none.
            If Not IsNothing(ov_arAtt) Then
                For Each sPath As String In ov_arAtt
                    .Attachments.Add(sPath) 'attachment location 
                Next
            End If
            ' Display shows the message for the user to review, and nothing is sent from this
            ' method.
            .Display()
            .Save()
        End With
        objMailItm = Nothing

    End Sub




End Class
