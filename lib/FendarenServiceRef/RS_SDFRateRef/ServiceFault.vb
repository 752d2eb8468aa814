' Stand-in for the fault detail of the RS_SDFRateRef service reference.
Imports System.Runtime.Serialization

Namespace RS_SDFRateRef

    <DataContract()>
    Public Class ServiceFault

        <DataMember()>
        Public Property StackTraceText As String

    End Class

End Namespace
