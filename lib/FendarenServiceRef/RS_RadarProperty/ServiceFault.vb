' Stand-in for the fault detail of the RS_RadarProperty service reference.
Imports System.Runtime.Serialization

Namespace RS_RadarProperty

    <DataContract()>
    Public Class ServiceFault

        <DataMember()>
        Public Property StackTraceText As String

    End Class

End Namespace
