' Stand-in for the fault detail of the RS_RadarUTF service reference.
Imports System.Runtime.Serialization

Namespace RS_RadarUTF

    <DataContract()>
    Public Class ServiceFault

        <DataMember()>
        Public Property StackTraceText As String

    End Class

End Namespace
