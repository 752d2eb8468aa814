' Stand-in for the fault detail of the LOGIFY service reference.
Imports System.Runtime.Serialization

Namespace LOGIFY

    <DataContract()>
    Public Class ServiceFault

        <DataMember()>
        Public Property StackTraceText As String

    End Class

End Namespace
