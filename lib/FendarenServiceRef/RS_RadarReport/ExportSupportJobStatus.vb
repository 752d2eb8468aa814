' Stand-in for the RS_RadarReport service reference: the state of a support export job (StartExportSupportJob, GetExportSupportJobStatus).
Imports System.Runtime.Serialization

Namespace RS_RadarReport

    <DataContract()>
    Public Class ExportSupportJobStatus

        <DataMember()>
        Public Property JobId As String

        <DataMember()>
        Public Property Status As String

        <DataMember()>
        Public Property Message As String

        <DataMember()>
        Public Property ErrorMessage As String

        <DataMember()>
        Public Property FileName As String

    End Class

End Namespace
