' Stand-in for the fault detail of the RS_RadarBond service reference.
Imports System.Runtime.Serialization

Namespace RS_RadarBond

    <DataContract()>
    Public Class ServiceFault

        <DataMember()>
        Public Property StackTraceText As String

    End Class

End Namespace
