' Stand-in for the fault detail of the RS_CALSAVORateRef service reference.
Imports System.Runtime.Serialization

Namespace RS_CALSAVORateRef

    <DataContract()>
    Public Class ServiceFault

        <DataMember()>
        Public Property StackTraceText As String

    End Class

End Namespace
