' Stand-in for the fault detail of the CTM_WCF service reference.
Imports System.Runtime.Serialization

Namespace CTM_WCF

    <DataContract()>
    Public Class ServiceFault

        <DataMember()>
        Public Property StackTraceText As String

    End Class

End Namespace
