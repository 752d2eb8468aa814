' Stand-in for the fault detail of the RS_MatchingEngine service reference.
Imports System.Runtime.Serialization

Namespace RS_MatchingEngine

    <DataContract()>
    Public Class ServiceFault

        <DataMember()>
        Public Property StackTraceText As String

    End Class

End Namespace
