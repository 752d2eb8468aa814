' Stand-in for the fault detail of the RS_UtilityService service reference.
Imports System.Runtime.Serialization

Namespace RS_UtilityService

    <DataContract()>
    Public Class ServiceFault

        <DataMember()>
        Public Property StackTraceText As String

    End Class

End Namespace
